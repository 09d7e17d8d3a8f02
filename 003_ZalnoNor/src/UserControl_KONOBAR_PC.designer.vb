Partial Class UserControl_KONOBAR_PC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControl_KONOBAR_PC))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TimerTime = New System.Windows.Forms.Timer(Me.components)
        Me.panel_back_1 = New Infragistics.Win.Misc.UltraPanel()
        Me.lbl_nefiskal_eracuni_info = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_nefiskal_napojnice_info = New Infragistics.Win.Misc.UltraLabel()
        Me.panel_back_2 = New Infragistics.Win.Misc.UltraPanel()
        Me.lbl_popust = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_current_slijed = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_PNP_total = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_pnp_static = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_PDV_total = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_pdv_static = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_table = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_table_static = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_kon = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_kon_static = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_napomena_static = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_napomena = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_pred_racun_broj_stat = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_pred_racun_broj = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_iznos_bez_popusta_static = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_Price_BezPopusta = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_discount_stat = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_discount = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_pred_racun_iznos_stat = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_pred_racun_iznos = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_TotalPrice = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.PictureBox_BLUEPOS = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.lbl_date = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_Time = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_plavo_BluePOS_server = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_nap_posl_prostor_settings = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_nap_uredaj_settings = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_nefiskal_racuni_info = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_fiskalizacija_settings = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_certifikat_settings = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_F_option_3 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_F_option_2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_F_option_1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_ObjectType = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_ObjectName = New Infragistics.Win.Misc.UltraLabel()
        Me.panel_back_1.ClientArea.SuspendLayout()
        Me.panel_back_1.SuspendLayout()
        Me.panel_back_2.ClientArea.SuspendLayout()
        Me.panel_back_2.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TimerTime
        '
        Me.TimerTime.Enabled = True
        Me.TimerTime.Interval = 1000
        '
        'panel_back_1
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.panel_back_1.Appearance = Appearance1
        '
        'panel_back_1.ClientArea
        '
        Me.panel_back_1.ClientArea.Controls.Add(Me.lbl_nefiskal_eracuni_info)
        Me.panel_back_1.ClientArea.Controls.Add(Me.lbl_nefiskal_napojnice_info)
        Me.panel_back_1.ClientArea.Controls.Add(Me.panel_back_2)
        Me.panel_back_1.ClientArea.Controls.Add(Me.PictureBox_BLUEPOS)
        Me.panel_back_1.ClientArea.Controls.Add(Me.lbl_date)
        Me.panel_back_1.ClientArea.Controls.Add(Me.lbl_Time)
        Me.panel_back_1.ClientArea.Controls.Add(Me.lbl_plavo_BluePOS_server)
        Me.panel_back_1.ClientArea.Controls.Add(Me.lbl_nap_posl_prostor_settings)
        Me.panel_back_1.ClientArea.Controls.Add(Me.lbl_nap_uredaj_settings)
        Me.panel_back_1.ClientArea.Controls.Add(Me.lbl_nefiskal_racuni_info)
        Me.panel_back_1.ClientArea.Controls.Add(Me.lbl_fiskalizacija_settings)
        Me.panel_back_1.ClientArea.Controls.Add(Me.lbl_certifikat_settings)
        Me.panel_back_1.ClientArea.Controls.Add(Me.lbl_F_option_3)
        Me.panel_back_1.ClientArea.Controls.Add(Me.lbl_F_option_2)
        Me.panel_back_1.ClientArea.Controls.Add(Me.lbl_F_option_1)
        Me.panel_back_1.ClientArea.Controls.Add(Me.lbl_ObjectType)
        Me.panel_back_1.ClientArea.Controls.Add(Me.lbl_ObjectName)
        Me.panel_back_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel_back_1.Location = New System.Drawing.Point(0, 0)
        Me.panel_back_1.Name = "panel_back_1"
        Me.panel_back_1.Size = New System.Drawing.Size(1024, 768)
        Me.panel_back_1.TabIndex = 0
        '
        'lbl_nefiskal_eracuni_info
        '
        Me.lbl_nefiskal_eracuni_info.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance30.ForeColor = System.Drawing.Color.Red
        Appearance30.TextHAlignAsString = "Center"
        Appearance30.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance30.TextVAlignAsString = "Middle"
        Me.lbl_nefiskal_eracuni_info.Appearance = Appearance30
        Me.lbl_nefiskal_eracuni_info.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_nefiskal_eracuni_info.Location = New System.Drawing.Point(236, 156)
        Me.lbl_nefiskal_eracuni_info.Name = "lbl_nefiskal_eracuni_info"
        Me.lbl_nefiskal_eracuni_info.Size = New System.Drawing.Size(562, 14)
        Me.lbl_nefiskal_eracuni_info.TabIndex = 20
        Me.lbl_nefiskal_eracuni_info.Text = "x Postoje ERacuni na cekanju (12345)"
        '
        'lbl_nefiskal_napojnice_info
        '
        Me.lbl_nefiskal_napojnice_info.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance31.ForeColor = System.Drawing.Color.Red
        Appearance31.TextHAlignAsString = "Center"
        Appearance31.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance31.TextVAlignAsString = "Middle"
        Me.lbl_nefiskal_napojnice_info.Appearance = Appearance31
        Me.lbl_nefiskal_napojnice_info.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_nefiskal_napojnice_info.Location = New System.Drawing.Point(236, 141)
        Me.lbl_nefiskal_napojnice_info.Name = "lbl_nefiskal_napojnice_info"
        Me.lbl_nefiskal_napojnice_info.Size = New System.Drawing.Size(562, 14)
        Me.lbl_nefiskal_napojnice_info.TabIndex = 19
        Me.lbl_nefiskal_napojnice_info.Text = "x Postoje nefiskalizirane napojnice (12345)"
        '
        'panel_back_2
        '
        Me.panel_back_2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'panel_back_2.ClientArea
        '
        Me.panel_back_2.ClientArea.Controls.Add(Me.lbl_popust)
        Me.panel_back_2.ClientArea.Controls.Add(Me.lbl_current_slijed)
        Me.panel_back_2.ClientArea.Controls.Add(Me.lbl_PNP_total)
        Me.panel_back_2.ClientArea.Controls.Add(Me.lbl_pnp_static)
        Me.panel_back_2.ClientArea.Controls.Add(Me.lbl_PDV_total)
        Me.panel_back_2.ClientArea.Controls.Add(Me.lbl_pdv_static)
        Me.panel_back_2.ClientArea.Controls.Add(Me.lbl_table)
        Me.panel_back_2.ClientArea.Controls.Add(Me.lbl_table_static)
        Me.panel_back_2.ClientArea.Controls.Add(Me.lbl_kon)
        Me.panel_back_2.ClientArea.Controls.Add(Me.lbl_kon_static)
        Me.panel_back_2.ClientArea.Controls.Add(Me.lbl_napomena_static)
        Me.panel_back_2.ClientArea.Controls.Add(Me.lbl_napomena)
        Me.panel_back_2.ClientArea.Controls.Add(Me.lbl_pred_racun_broj_stat)
        Me.panel_back_2.ClientArea.Controls.Add(Me.lbl_pred_racun_broj)
        Me.panel_back_2.ClientArea.Controls.Add(Me.lbl_iznos_bez_popusta_static)
        Me.panel_back_2.ClientArea.Controls.Add(Me.lbl_Price_BezPopusta)
        Me.panel_back_2.ClientArea.Controls.Add(Me.lbl_discount_stat)
        Me.panel_back_2.ClientArea.Controls.Add(Me.lbl_discount)
        Me.panel_back_2.ClientArea.Controls.Add(Me.lbl_pred_racun_iznos_stat)
        Me.panel_back_2.ClientArea.Controls.Add(Me.lbl_pred_racun_iznos)
        Me.panel_back_2.ClientArea.Controls.Add(Me.lbl_TotalPrice)
        Me.panel_back_2.ClientArea.Controls.Add(Me.UltraGrid_Main)
        Me.panel_back_2.Location = New System.Drawing.Point(6, 190)
        Me.panel_back_2.Name = "panel_back_2"
        Me.panel_back_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.panel_back_2.Size = New System.Drawing.Size(1012, 504)
        Me.panel_back_2.TabIndex = 13
        '
        'lbl_popust
        '
        Me.lbl_popust.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.ForeColor = System.Drawing.Color.LightGreen
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance2.TextVAlignAsString = "Middle"
        Me.lbl_popust.Appearance = Appearance2
        Me.lbl_popust.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lbl_popust.Location = New System.Drawing.Point(308, 384)
        Me.lbl_popust.Name = "lbl_popust"
        Me.lbl_popust.Size = New System.Drawing.Size(282, 16)
        Me.lbl_popust.TabIndex = 16
        Me.lbl_popust.Text = "x Popust: Na artikle sa popustom na cijenu"
        '
        'lbl_current_slijed
        '
        Me.lbl_current_slijed.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.ForeColor = System.Drawing.Color.DarkKhaki
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance7.TextVAlignAsString = "Middle"
        Me.lbl_current_slijed.Appearance = Appearance7
        Me.lbl_current_slijed.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_current_slijed.Location = New System.Drawing.Point(308, 360)
        Me.lbl_current_slijed.Name = "lbl_current_slijed"
        Me.lbl_current_slijed.Size = New System.Drawing.Size(282, 23)
        Me.lbl_current_slijed.TabIndex = 15
        Me.lbl_current_slijed.Text = "xTrenutni slijed: Nije definiran"
        '
        'lbl_PNP_total
        '
        Me.lbl_PNP_total.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.ForeColor = System.Drawing.Color.White
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance8.TextVAlignAsString = "Middle"
        Me.lbl_PNP_total.Appearance = Appearance8
        Me.lbl_PNP_total.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_PNP_total.Location = New System.Drawing.Point(882, 384)
        Me.lbl_PNP_total.Name = "lbl_PNP_total"
        Me.lbl_PNP_total.Size = New System.Drawing.Size(100, 24)
        Me.lbl_PNP_total.TabIndex = 20
        Me.lbl_PNP_total.Text = "2.156,89"
        '
        'lbl_pnp_static
        '
        Me.lbl_pnp_static.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.ForeColor = System.Drawing.Color.DarkKhaki
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance9.TextVAlignAsString = "Middle"
        Me.lbl_pnp_static.Appearance = Appearance9
        Me.lbl_pnp_static.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.lbl_pnp_static.Location = New System.Drawing.Point(808, 384)
        Me.lbl_pnp_static.Name = "lbl_pnp_static"
        Me.lbl_pnp_static.Size = New System.Drawing.Size(73, 24)
        Me.lbl_pnp_static.TabIndex = 19
        Me.lbl_pnp_static.Text = "x PNP:"
        '
        'lbl_PDV_total
        '
        Me.lbl_PDV_total.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.ForeColor = System.Drawing.Color.White
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance10.TextVAlignAsString = "Middle"
        Me.lbl_PDV_total.Appearance = Appearance10
        Me.lbl_PDV_total.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_PDV_total.Location = New System.Drawing.Point(882, 359)
        Me.lbl_PDV_total.Name = "lbl_PDV_total"
        Me.lbl_PDV_total.Size = New System.Drawing.Size(100, 24)
        Me.lbl_PDV_total.TabIndex = 18
        Me.lbl_PDV_total.Text = "2.156,89"
        '
        'lbl_pdv_static
        '
        Me.lbl_pdv_static.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.ForeColor = System.Drawing.Color.DarkKhaki
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance11.TextVAlignAsString = "Middle"
        Me.lbl_pdv_static.Appearance = Appearance11
        Me.lbl_pdv_static.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.lbl_pdv_static.Location = New System.Drawing.Point(808, 359)
        Me.lbl_pdv_static.Name = "lbl_pdv_static"
        Me.lbl_pdv_static.Size = New System.Drawing.Size(73, 24)
        Me.lbl_pdv_static.TabIndex = 17
        Me.lbl_pdv_static.Text = "x PDV:"
        '
        'lbl_table
        '
        Me.lbl_table.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance12.ForeColor = System.Drawing.Color.White
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance12.TextVAlignAsString = "Middle"
        Me.lbl_table.Appearance = Appearance12
        Me.lbl_table.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_table.Location = New System.Drawing.Point(106, 459)
        Me.lbl_table.Name = "lbl_table"
        Me.lbl_table.Size = New System.Drawing.Size(201, 24)
        Me.lbl_table.TabIndex = 12
        Me.lbl_table.Text = "Stol 1"
        '
        'lbl_table_static
        '
        Me.lbl_table_static.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance13.ForeColor = System.Drawing.Color.DarkKhaki
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance13.TextVAlignAsString = "Middle"
        Me.lbl_table_static.Appearance = Appearance13
        Me.lbl_table_static.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.lbl_table_static.Location = New System.Drawing.Point(9, 459)
        Me.lbl_table_static.Name = "lbl_table_static"
        Me.lbl_table_static.Size = New System.Drawing.Size(96, 24)
        Me.lbl_table_static.TabIndex = 11
        Me.lbl_table_static.Text = "xBr.Stola:"
        '
        'lbl_kon
        '
        Me.lbl_kon.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance14.ForeColor = System.Drawing.Color.White
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance14.TextVAlignAsString = "Middle"
        Me.lbl_kon.Appearance = Appearance14
        Me.lbl_kon.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_kon.Location = New System.Drawing.Point(106, 434)
        Me.lbl_kon.Name = "lbl_kon"
        Me.lbl_kon.Size = New System.Drawing.Size(201, 24)
        Me.lbl_kon.TabIndex = 10
        Me.lbl_kon.Text = "Konobar name 1"
        '
        'lbl_kon_static
        '
        Me.lbl_kon_static.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance15.ForeColor = System.Drawing.Color.DarkKhaki
        Appearance15.TextHAlignAsString = "Left"
        Appearance15.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance15.TextVAlignAsString = "Middle"
        Me.lbl_kon_static.Appearance = Appearance15
        Me.lbl_kon_static.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.lbl_kon_static.Location = New System.Drawing.Point(9, 434)
        Me.lbl_kon_static.Name = "lbl_kon_static"
        Me.lbl_kon_static.Size = New System.Drawing.Size(96, 24)
        Me.lbl_kon_static.TabIndex = 9
        Me.lbl_kon_static.Text = "xKonobar:"
        '
        'lbl_napomena_static
        '
        Me.lbl_napomena_static.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance16.ForeColor = System.Drawing.Color.DarkKhaki
        Appearance16.TextHAlignAsString = "Left"
        Appearance16.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance16.TextVAlignAsString = "Middle"
        Me.lbl_napomena_static.Appearance = Appearance16
        Me.lbl_napomena_static.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_napomena_static.Location = New System.Drawing.Point(9, 484)
        Me.lbl_napomena_static.Name = "lbl_napomena_static"
        Me.lbl_napomena_static.Size = New System.Drawing.Size(97, 18)
        Me.lbl_napomena_static.TabIndex = 13
        Me.lbl_napomena_static.Text = "xNapomena:"
        '
        'lbl_napomena
        '
        Me.lbl_napomena.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance17.ForeColor = System.Drawing.Color.White
        Appearance17.TextHAlignAsString = "Left"
        Appearance17.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance17.TextVAlignAsString = "Middle"
        Me.lbl_napomena.Appearance = Appearance17
        Me.lbl_napomena.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_napomena.Location = New System.Drawing.Point(107, 484)
        Me.lbl_napomena.Name = "lbl_napomena"
        Me.lbl_napomena.Size = New System.Drawing.Size(199, 18)
        Me.lbl_napomena.TabIndex = 14
        Me.lbl_napomena.Text = "Napomena je text do cetrdeset znakova te"
        '
        'lbl_pred_racun_broj_stat
        '
        Me.lbl_pred_racun_broj_stat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance18.ForeColor = System.Drawing.Color.DarkKhaki
        Appearance18.TextHAlignAsString = "Left"
        Appearance18.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance18.TextVAlignAsString = "Middle"
        Me.lbl_pred_racun_broj_stat.Appearance = Appearance18
        Me.lbl_pred_racun_broj_stat.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_pred_racun_broj_stat.Location = New System.Drawing.Point(10, 360)
        Me.lbl_pred_racun_broj_stat.Name = "lbl_pred_racun_broj_stat"
        Me.lbl_pred_racun_broj_stat.Size = New System.Drawing.Size(131, 18)
        Me.lbl_pred_racun_broj_stat.TabIndex = 1
        Me.lbl_pred_racun_broj_stat.Text = "xPredhodni racun:"
        '
        'lbl_pred_racun_broj
        '
        Me.lbl_pred_racun_broj.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance19.ForeColor = System.Drawing.Color.White
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance19.TextVAlignAsString = "Middle"
        Me.lbl_pred_racun_broj.Appearance = Appearance19
        Me.lbl_pred_racun_broj.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_pred_racun_broj.Location = New System.Drawing.Point(142, 360)
        Me.lbl_pred_racun_broj.Name = "lbl_pred_racun_broj"
        Me.lbl_pred_racun_broj.Size = New System.Drawing.Size(165, 18)
        Me.lbl_pred_racun_broj.TabIndex = 2
        Me.lbl_pred_racun_broj.Text = "x 201108170005"
        '
        'lbl_iznos_bez_popusta_static
        '
        Me.lbl_iznos_bez_popusta_static.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance20.ForeColor = System.Drawing.Color.DarkKhaki
        Appearance20.TextHAlignAsString = "Left"
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance20.TextVAlignAsString = "Middle"
        Me.lbl_iznos_bez_popusta_static.Appearance = Appearance20
        Me.lbl_iznos_bez_popusta_static.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_iznos_bez_popusta_static.Location = New System.Drawing.Point(10, 417)
        Me.lbl_iznos_bez_popusta_static.Name = "lbl_iznos_bez_popusta_static"
        Me.lbl_iznos_bez_popusta_static.Size = New System.Drawing.Size(131, 16)
        Me.lbl_iznos_bez_popusta_static.TabIndex = 7
        Me.lbl_iznos_bez_popusta_static.Text = "xIznos bez popusta:"
        '
        'lbl_Price_BezPopusta
        '
        Me.lbl_Price_BezPopusta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance21.ForeColor = System.Drawing.Color.White
        Appearance21.TextHAlignAsString = "Left"
        Appearance21.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance21.TextVAlignAsString = "Middle"
        Me.lbl_Price_BezPopusta.Appearance = Appearance21
        Me.lbl_Price_BezPopusta.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Price_BezPopusta.Location = New System.Drawing.Point(142, 417)
        Me.lbl_Price_BezPopusta.Name = "lbl_Price_BezPopusta"
        Me.lbl_Price_BezPopusta.Size = New System.Drawing.Size(165, 16)
        Me.lbl_Price_BezPopusta.TabIndex = 8
        Me.lbl_Price_BezPopusta.Text = "12.156,89"
        '
        'lbl_discount_stat
        '
        Me.lbl_discount_stat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance22.ForeColor = System.Drawing.Color.DarkKhaki
        Appearance22.TextHAlignAsString = "Left"
        Appearance22.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance22.TextVAlignAsString = "Middle"
        Me.lbl_discount_stat.Appearance = Appearance22
        Me.lbl_discount_stat.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_discount_stat.Location = New System.Drawing.Point(9, 398)
        Me.lbl_discount_stat.Name = "lbl_discount_stat"
        Me.lbl_discount_stat.Size = New System.Drawing.Size(69, 18)
        Me.lbl_discount_stat.TabIndex = 5
        Me.lbl_discount_stat.Text = "xPopust:"
        '
        'lbl_discount
        '
        Me.lbl_discount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance23.ForeColor = System.Drawing.Color.White
        Appearance23.TextHAlignAsString = "Left"
        Appearance23.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance23.TextVAlignAsString = "Middle"
        Me.lbl_discount.Appearance = Appearance23
        Me.lbl_discount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_discount.Location = New System.Drawing.Point(79, 398)
        Me.lbl_discount.Name = "lbl_discount"
        Me.lbl_discount.Size = New System.Drawing.Size(228, 18)
        Me.lbl_discount.TabIndex = 6
        Me.lbl_discount.Text = "50%"
        '
        'lbl_pred_racun_iznos_stat
        '
        Me.lbl_pred_racun_iznos_stat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance27.ForeColor = System.Drawing.Color.DarkKhaki
        Appearance27.TextHAlignAsString = "Left"
        Appearance27.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance27.TextVAlignAsString = "Middle"
        Me.lbl_pred_racun_iznos_stat.Appearance = Appearance27
        Me.lbl_pred_racun_iznos_stat.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_pred_racun_iznos_stat.Location = New System.Drawing.Point(10, 379)
        Me.lbl_pred_racun_iznos_stat.Name = "lbl_pred_racun_iznos_stat"
        Me.lbl_pred_racun_iznos_stat.Size = New System.Drawing.Size(131, 18)
        Me.lbl_pred_racun_iznos_stat.TabIndex = 3
        Me.lbl_pred_racun_iznos_stat.Text = "xIznos pr. racuna:"
        '
        'lbl_pred_racun_iznos
        '
        Me.lbl_pred_racun_iznos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance24.ForeColor = System.Drawing.Color.White
        Appearance24.TextHAlignAsString = "Left"
        Appearance24.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance24.TextVAlignAsString = "Middle"
        Me.lbl_pred_racun_iznos.Appearance = Appearance24
        Me.lbl_pred_racun_iznos.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_pred_racun_iznos.Location = New System.Drawing.Point(142, 379)
        Me.lbl_pred_racun_iznos.Name = "lbl_pred_racun_iznos"
        Me.lbl_pred_racun_iznos.Size = New System.Drawing.Size(165, 18)
        Me.lbl_pred_racun_iznos.TabIndex = 4
        Me.lbl_pred_racun_iznos.Text = "x 34.345,23"
        '
        'lbl_TotalPrice
        '
        Me.lbl_TotalPrice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance25.ForeColor = System.Drawing.Color.Gold
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance25.TextVAlignAsString = "Middle"
        Me.lbl_TotalPrice.Appearance = Appearance25
        Me.lbl_TotalPrice.Font = New System.Drawing.Font("Tahoma", 62.25!)
        Me.lbl_TotalPrice.Location = New System.Drawing.Point(308, 401)
        Me.lbl_TotalPrice.Name = "lbl_TotalPrice"
        Me.lbl_TotalPrice.Size = New System.Drawing.Size(701, 101)
        Me.lbl_TotalPrice.TabIndex = 21
        Me.lbl_TotalPrice.Text = "23.156,89"
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid_Main.DisplayLayout.Override.TemplateAddRowSpacingAfter = 8
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid_Main.Location = New System.Drawing.Point(4, 4)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(1004, 348)
        Me.UltraGrid_Main.TabIndex = 23
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PictureBox_BLUEPOS
        '
        Me.PictureBox_BLUEPOS.BorderShadowColor = System.Drawing.Color.Empty
        Me.PictureBox_BLUEPOS.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.PictureBox_BLUEPOS.Image = CType(resources.GetObject("PictureBox_BLUEPOS.Image"), Object)
        Me.PictureBox_BLUEPOS.Location = New System.Drawing.Point(0, 2)
        Me.PictureBox_BLUEPOS.Name = "PictureBox_BLUEPOS"
        Me.PictureBox_BLUEPOS.Size = New System.Drawing.Size(230, 60)
        Me.PictureBox_BLUEPOS.TabIndex = 0
        '
        'lbl_date
        '
        Me.lbl_date.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.ForeColor = System.Drawing.Color.White
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance3.TextVAlignAsString = "Middle"
        Me.lbl_date.Appearance = Appearance3
        Me.lbl_date.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_date.Location = New System.Drawing.Point(782, 2)
        Me.lbl_date.Name = "lbl_date"
        Me.lbl_date.Size = New System.Drawing.Size(232, 24)
        Me.lbl_date.TabIndex = 3
        Me.lbl_date.Text = "x 23.12.2010"
        '
        'lbl_Time
        '
        Me.lbl_Time.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.ForeColor = System.Drawing.Color.White
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance4.TextVAlignAsString = "Middle"
        Me.lbl_Time.Appearance = Appearance4
        Me.lbl_Time.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_Time.Location = New System.Drawing.Point(782, 27)
        Me.lbl_Time.Name = "lbl_Time"
        Me.lbl_Time.Size = New System.Drawing.Size(232, 32)
        Me.lbl_Time.TabIndex = 4
        Me.lbl_Time.Text = "x 15:34:45"
        '
        'lbl_plavo_BluePOS_server
        '
        Me.lbl_plavo_BluePOS_server.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance29.ForeColor = System.Drawing.Color.White
        Appearance29.TextHAlignAsString = "Center"
        Appearance29.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance29.TextVAlignAsString = "Middle"
        Me.lbl_plavo_BluePOS_server.Appearance = Appearance29
        Me.lbl_plavo_BluePOS_server.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_plavo_BluePOS_server.Location = New System.Drawing.Point(10, 173)
        Me.lbl_plavo_BluePOS_server.Name = "lbl_plavo_BluePOS_server"
        Me.lbl_plavo_BluePOS_server.Size = New System.Drawing.Size(1004, 14)
        Me.lbl_plavo_BluePOS_server.TabIndex = 11
        Me.lbl_plavo_BluePOS_server.Text = "plavo info data / Blue POS server"
        '
        'lbl_nap_posl_prostor_settings
        '
        Me.lbl_nap_posl_prostor_settings.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance32.ForeColor = System.Drawing.Color.White
        Appearance32.TextHAlignAsString = "Center"
        Appearance32.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance32.TextVAlignAsString = "Middle"
        Me.lbl_nap_posl_prostor_settings.Appearance = Appearance32
        Me.lbl_nap_posl_prostor_settings.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_nap_posl_prostor_settings.Location = New System.Drawing.Point(804, 124)
        Me.lbl_nap_posl_prostor_settings.Name = "lbl_nap_posl_prostor_settings"
        Me.lbl_nap_posl_prostor_settings.Size = New System.Drawing.Size(210, 21)
        Me.lbl_nap_posl_prostor_settings.TabIndex = 9
        Me.lbl_nap_posl_prostor_settings.Text = "X Posl.Prostor: Poslovnica 1"
        '
        'lbl_nap_uredaj_settings
        '
        Me.lbl_nap_uredaj_settings.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance33.ForeColor = System.Drawing.Color.White
        Appearance33.TextHAlignAsString = "Center"
        Appearance33.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance33.TextVAlignAsString = "Middle"
        Me.lbl_nap_uredaj_settings.Appearance = Appearance33
        Me.lbl_nap_uredaj_settings.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_nap_uredaj_settings.Location = New System.Drawing.Point(804, 146)
        Me.lbl_nap_uredaj_settings.Name = "lbl_nap_uredaj_settings"
        Me.lbl_nap_uredaj_settings.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_nap_uredaj_settings.Size = New System.Drawing.Size(210, 21)
        Me.lbl_nap_uredaj_settings.TabIndex = 10
        Me.lbl_nap_uredaj_settings.Text = "X Nap.uređaj: 123     Slij: P"
        '
        'lbl_nefiskal_racuni_info
        '
        Me.lbl_nefiskal_racuni_info.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance34.ForeColor = System.Drawing.Color.Red
        Appearance34.TextHAlignAsString = "Center"
        Appearance34.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance34.TextVAlignAsString = "Middle"
        Me.lbl_nefiskal_racuni_info.Appearance = Appearance34
        Me.lbl_nefiskal_racuni_info.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.lbl_nefiskal_racuni_info.Location = New System.Drawing.Point(236, 124)
        Me.lbl_nefiskal_racuni_info.Name = "lbl_nefiskal_racuni_info"
        Me.lbl_nefiskal_racuni_info.Size = New System.Drawing.Size(562, 16)
        Me.lbl_nefiskal_racuni_info.TabIndex = 8
        Me.lbl_nefiskal_racuni_info.Text = "x Postoje nefiskalizirani racuni (12345)"
        '
        'lbl_fiskalizacija_settings
        '
        Appearance36.ForeColor = System.Drawing.Color.White
        Appearance36.TextHAlignAsString = "Center"
        Appearance36.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance36.TextVAlignAsString = "Middle"
        Me.lbl_fiskalizacija_settings.Appearance = Appearance36
        Me.lbl_fiskalizacija_settings.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_fiskalizacija_settings.Location = New System.Drawing.Point(10, 124)
        Me.lbl_fiskalizacija_settings.Name = "lbl_fiskalizacija_settings"
        Me.lbl_fiskalizacija_settings.Size = New System.Drawing.Size(220, 21)
        Me.lbl_fiskalizacija_settings.TabIndex = 6
        Me.lbl_fiskalizacija_settings.Text = "x Fiskalizacija:DA  DEMO"
        '
        'lbl_certifikat_settings
        '
        Appearance5.ForeColor = System.Drawing.Color.White
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance5.TextVAlignAsString = "Middle"
        Me.lbl_certifikat_settings.Appearance = Appearance5
        Me.lbl_certifikat_settings.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_certifikat_settings.Location = New System.Drawing.Point(10, 146)
        Me.lbl_certifikat_settings.Name = "lbl_certifikat_settings"
        Me.lbl_certifikat_settings.Size = New System.Drawing.Size(220, 21)
        Me.lbl_certifikat_settings.TabIndex = 7
        Me.lbl_certifikat_settings.Text = "x Certifikat: Greška (DEMO)"
        '
        'lbl_F_option_3
        '
        Me.lbl_F_option_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.ForeColor = System.Drawing.Color.Gold
        Appearance6.TextHAlignAsString = "Center"
        Appearance6.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance6.TextVAlignAsString = "Middle"
        Me.lbl_F_option_3.Appearance = Appearance6
        Me.lbl_F_option_3.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.lbl_F_option_3.Location = New System.Drawing.Point(0, 744)
        Me.lbl_F_option_3.Name = "lbl_F_option_3"
        Me.lbl_F_option_3.Size = New System.Drawing.Size(1024, 22)
        Me.lbl_F_option_3.TabIndex = 16
        Me.lbl_F_option_3.Text = "x F10 - Kalkulator    F11 - Slijed    F12 - Otvori ladicu    Alt+F4 - Izlaz" & _
            " iz programa    ESC - Povratak na login"
        '
        'lbl_F_option_2
        '
        Me.lbl_F_option_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance35.ForeColor = System.Drawing.Color.Gold
        Appearance35.TextHAlignAsString = "Center"
        Appearance35.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance35.TextVAlignAsString = "Middle"
        Me.lbl_F_option_2.Appearance = Appearance35
        Me.lbl_F_option_2.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.lbl_F_option_2.Location = New System.Drawing.Point(0, 722)
        Me.lbl_F_option_2.Name = "lbl_F_option_2"
        Me.lbl_F_option_2.Size = New System.Drawing.Size(1024, 22)
        Me.lbl_F_option_2.TabIndex = 15
        Me.lbl_F_option_2.Text = "x Alt+F6 - Cijena stavke    F6 - Narudžba    F7 - Zaključak računa (n.p.)   " & _
            " F8 - Briši stavku    F9 - Briši sve stavke"
        '
        'lbl_F_option_1
        '
        Me.lbl_F_option_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.ForeColor = System.Drawing.Color.Gold
        Appearance28.TextHAlignAsString = "Center"
        Appearance28.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance28.TextVAlignAsString = "Middle"
        Me.lbl_F_option_1.Appearance = Appearance28
        Me.lbl_F_option_1.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.lbl_F_option_1.Location = New System.Drawing.Point(0, 700)
        Me.lbl_F_option_1.Name = "lbl_F_option_1"
        Me.lbl_F_option_1.Size = New System.Drawing.Size(1024, 22)
        Me.lbl_F_option_1.TabIndex = 14
        Me.lbl_F_option_1.Text = "x F1 - Pomoć    F2 - Izbornik    F3 - Artikli    F4 - Napomena narudzba    F" & _
            "5 - Zaključak računa    Alt+F5 - Zaključak R1"
        '
        'lbl_ObjectType
        '
        Me.lbl_ObjectType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance37.TextHAlignAsString = "Center"
        Appearance37.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance37.TextVAlignAsString = "Middle"
        Me.lbl_ObjectType.Appearance = Appearance37
        Me.lbl_ObjectType.Font = New System.Drawing.Font("Tahoma", 20.0!)
        Me.lbl_ObjectType.Location = New System.Drawing.Point(231, 3)
        Me.lbl_ObjectType.Name = "lbl_ObjectType"
        Me.lbl_ObjectType.Size = New System.Drawing.Size(550, 56)
        Me.lbl_ObjectType.TabIndex = 17
        Me.lbl_ObjectType.Text = "x CAFFE BAR"
        '
        'lbl_ObjectName
        '
        Me.lbl_ObjectName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance26.ForeColor = System.Drawing.Color.Gold
        Appearance26.TextHAlignAsString = "Center"
        Appearance26.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance26.TextVAlignAsString = "Middle"
        Me.lbl_ObjectName.Appearance = Appearance26
        Me.lbl_ObjectName.Font = New System.Drawing.Font("Tahoma", 30.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_ObjectName.Location = New System.Drawing.Point(10, 63)
        Me.lbl_ObjectName.Name = "lbl_ObjectName"
        Me.lbl_ObjectName.Size = New System.Drawing.Size(1004, 60)
        Me.lbl_ObjectName.TabIndex = 18
        Me.lbl_ObjectName.Text = "ŠČĆNOSTRADAMUS"
        Me.lbl_ObjectName.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'UserControl_KONOBAR_PC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.panel_back_1)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "UserControl_KONOBAR_PC"
        Me.Size = New System.Drawing.Size(1024, 768)
        Me.panel_back_1.ClientArea.ResumeLayout(False)
        Me.panel_back_1.ResumeLayout(False)
        Me.panel_back_2.ClientArea.ResumeLayout(False)
        Me.panel_back_2.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
