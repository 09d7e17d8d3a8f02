Partial Class UserControl_LOGIN
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControl_LOGIN))
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ultra_panel_back = New Infragistics.Win.Misc.UltraPanel()
        Me.ultra_panel_down_1 = New Infragistics.Win.Misc.UltraPanel()
        Me.lbl_popust = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_version = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_plavo2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_time = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_BluePOS_server_activity = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_plavo1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultra_panel_fisk_info = New Infragistics.Win.Misc.UltraPanel()
        Me.lbl_nefiskal_eracuni_info = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_nefiskal_napojnice_info = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_nefiskal_racuni_info = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_sustav_pdv = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_certifikat_settings = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_nap_posl_prostor_settings = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_nap_uredaj_settings = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_fiskalizacija_settings = New Infragistics.Win.Misc.UltraLabel()
        Me.ultra_panel_up_1 = New Infragistics.Win.Misc.UltraPanel()
        Me.btn_master = New Infragistics.Win.Misc.UltraButton()
        Me.picbox_logo = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.lbl_ObjectType = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_ObjectName = New Infragistics.Win.Misc.UltraLabel()
        Me.ultra_panel_center = New Infragistics.Win.Misc.UltraPanel()
        Me.ultra_panel_Login = New Infragistics.Win.Misc.UltraPanel()
        Me.TextBox_password = New System.Windows.Forms.TextBox()
        Me.picbox_keys = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.btn_key_2 = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat1 = New Infragistics.Win.Misc.UltraLabel()
        Me.btn_key_DEL = New Infragistics.Win.Misc.UltraButton()
        Me.btn_clear = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_0 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_7 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_3 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_exit = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_1 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_8 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_4 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_ENTER = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_RIGHT = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_6 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_5 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_LEFT = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_BACKSPACE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_9 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_exit_pc = New Infragistics.Win.Misc.UltraButton()
        Me.ultra_panel_down_2 = New Infragistics.Win.Misc.UltraPanel()
        Me.lbl_message_ping = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_licence_expire = New Infragistics.Win.Misc.UltraLabel()
        Me.ultra_panel_up_2 = New Infragistics.Win.Misc.UltraPanel()
        Me.lbl_message_dugovanje = New Infragistics.Win.Misc.UltraLabel()
        Me.TimerTyping = New System.Windows.Forms.Timer(Me.components)
        Me.ultra_panel_back.ClientArea.SuspendLayout()
        Me.ultra_panel_back.SuspendLayout()
        Me.ultra_panel_down_1.ClientArea.SuspendLayout()
        Me.ultra_panel_down_1.SuspendLayout()
        Me.ultra_panel_fisk_info.ClientArea.SuspendLayout()
        Me.ultra_panel_fisk_info.SuspendLayout()
        Me.ultra_panel_up_1.ClientArea.SuspendLayout()
        Me.ultra_panel_up_1.SuspendLayout()
        Me.ultra_panel_center.ClientArea.SuspendLayout()
        Me.ultra_panel_center.SuspendLayout()
        Me.ultra_panel_Login.ClientArea.SuspendLayout()
        Me.ultra_panel_Login.SuspendLayout()
        Me.ultra_panel_down_2.ClientArea.SuspendLayout()
        Me.ultra_panel_down_2.SuspendLayout()
        Me.ultra_panel_up_2.ClientArea.SuspendLayout()
        Me.ultra_panel_up_2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultra_panel_back
        '
        Appearance1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ultra_panel_back.Appearance = Appearance1
        '
        'ultra_panel_back.ClientArea
        '
        Me.ultra_panel_back.ClientArea.Controls.Add(Me.ultra_panel_down_1)
        Me.ultra_panel_back.ClientArea.Controls.Add(Me.ultra_panel_up_1)
        Me.ultra_panel_back.ClientArea.Controls.Add(Me.ultra_panel_center)
        Me.ultra_panel_back.ClientArea.Controls.Add(Me.ultra_panel_down_2)
        Me.ultra_panel_back.ClientArea.Controls.Add(Me.ultra_panel_up_2)
        Me.ultra_panel_back.Location = New System.Drawing.Point(0, 0)
        Me.ultra_panel_back.Name = "ultra_panel_back"
        Me.ultra_panel_back.Size = New System.Drawing.Size(1012, 756)
        Me.ultra_panel_back.TabIndex = 1
        '
        'ultra_panel_down_1
        '
        Me.ultra_panel_down_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.Color.LightGray
        Me.ultra_panel_down_1.Appearance = Appearance2
        '
        'ultra_panel_down_1.ClientArea
        '
        Me.ultra_panel_down_1.ClientArea.Controls.Add(Me.lbl_popust)
        Me.ultra_panel_down_1.ClientArea.Controls.Add(Me.lbl_version)
        Me.ultra_panel_down_1.ClientArea.Controls.Add(Me.lbl_plavo2)
        Me.ultra_panel_down_1.ClientArea.Controls.Add(Me.lbl_time)
        Me.ultra_panel_down_1.ClientArea.Controls.Add(Me.lbl_BluePOS_server_activity)
        Me.ultra_panel_down_1.ClientArea.Controls.Add(Me.lbl_plavo1)
        Me.ultra_panel_down_1.ClientArea.Controls.Add(Me.ultra_panel_fisk_info)
        Me.ultra_panel_down_1.Location = New System.Drawing.Point(0, 676)
        Me.ultra_panel_down_1.Name = "ultra_panel_down_1"
        Me.ultra_panel_down_1.Size = New System.Drawing.Size(1012, 80)
        Me.ultra_panel_down_1.TabIndex = 3
        '
        'lbl_popust
        '
        Me.lbl_popust.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackColor = System.Drawing.Color.Black
        Appearance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(161, Byte), Integer))
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance3.TextVAlignAsString = "Middle"
        Me.lbl_popust.Appearance = Appearance3
        Me.lbl_popust.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_popust.Location = New System.Drawing.Point(279, 52)
        Me.lbl_popust.Name = "lbl_popust"
        Me.lbl_popust.Size = New System.Drawing.Size(442, 14)
        Me.lbl_popust.TabIndex = 3
        Me.lbl_popust.Text = "x Popust: Na artikle sa popustom na cijenu"
        Me.lbl_popust.Visible = False
        '
        'lbl_version
        '
        Me.lbl_version.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackColor = System.Drawing.Color.Black
        Appearance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(125, Byte), Integer))
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance4.TextVAlignAsString = "Middle"
        Me.lbl_version.Appearance = Appearance4
        Me.lbl_version.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_version.Location = New System.Drawing.Point(729, 52)
        Me.lbl_version.Name = "lbl_version"
        Me.lbl_version.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_version.Size = New System.Drawing.Size(76, 27)
        Me.lbl_version.TabIndex = 5
        Me.lbl_version.Text = "x V 12.12.12"
        '
        'lbl_plavo2
        '
        Me.lbl_plavo2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.Black
        Appearance5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance5.TextVAlignAsString = "Middle"
        Me.lbl_plavo2.Appearance = Appearance5
        Me.lbl_plavo2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_plavo2.Location = New System.Drawing.Point(893, 52)
        Me.lbl_plavo2.Name = "lbl_plavo2"
        Me.lbl_plavo2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_plavo2.Size = New System.Drawing.Size(114, 27)
        Me.lbl_plavo2.TabIndex = 7
        Me.lbl_plavo2.Text = "x www.primjer.example"
        '
        'lbl_time
        '
        Appearance6.BackColor = System.Drawing.Color.Black
        Appearance6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(202, Byte), Integer))
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance6.TextVAlignAsString = "Middle"
        Me.lbl_time.Appearance = Appearance6
        Me.lbl_time.Font = New System.Drawing.Font("Tahoma", 15.75!)
        Me.lbl_time.Location = New System.Drawing.Point(9, 52)
        Me.lbl_time.Name = "lbl_time"
        Me.lbl_time.Size = New System.Drawing.Size(263, 27)
        Me.lbl_time.TabIndex = 2
        Me.lbl_time.Text = "x 21.09.2009 13:34"
        '
        'lbl_BluePOS_server_activity
        '
        Me.lbl_BluePOS_server_activity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.BackColor = System.Drawing.Color.Black
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance7.TextVAlignAsString = "Middle"
        Me.lbl_BluePOS_server_activity.Appearance = Appearance7
        Me.lbl_BluePOS_server_activity.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_BluePOS_server_activity.Location = New System.Drawing.Point(279, 66)
        Me.lbl_BluePOS_server_activity.Name = "lbl_BluePOS_server_activity"
        Me.lbl_BluePOS_server_activity.Size = New System.Drawing.Size(442, 14)
        Me.lbl_BluePOS_server_activity.TabIndex = 4
        Me.lbl_BluePOS_server_activity.Text = "x Narudzba - Stol 12, Kon: Ime Prezime koji moze ici u par linija"
        Me.lbl_BluePOS_server_activity.Visible = False
        '
        'lbl_plavo1
        '
        Me.lbl_plavo1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.BackColor = System.Drawing.Color.Black
        Appearance8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(125, Byte), Integer))
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance8.TextVAlignAsString = "Middle"
        Me.lbl_plavo1.Appearance = Appearance8
        Me.lbl_plavo1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_plavo1.Location = New System.Drawing.Point(806, 52)
        Me.lbl_plavo1.Name = "lbl_plavo1"
        Me.lbl_plavo1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_plavo1.Size = New System.Drawing.Size(86, 27)
        Me.lbl_plavo1.TabIndex = 6
        Me.lbl_plavo1.Text = "x Primjer d.o.o."
        '
        'ultra_panel_fisk_info
        '
        Me.ultra_panel_fisk_info.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BackColor = System.Drawing.Color.Gray
        Me.ultra_panel_fisk_info.Appearance = Appearance9
        '
        'ultra_panel_fisk_info.ClientArea
        '
        Me.ultra_panel_fisk_info.ClientArea.Controls.Add(Me.lbl_nefiskal_eracuni_info)
        Me.ultra_panel_fisk_info.ClientArea.Controls.Add(Me.lbl_nefiskal_napojnice_info)
        Me.ultra_panel_fisk_info.ClientArea.Controls.Add(Me.lbl_nefiskal_racuni_info)
        Me.ultra_panel_fisk_info.ClientArea.Controls.Add(Me.lbl_sustav_pdv)
        Me.ultra_panel_fisk_info.ClientArea.Controls.Add(Me.lbl_certifikat_settings)
        Me.ultra_panel_fisk_info.ClientArea.Controls.Add(Me.lbl_nap_posl_prostor_settings)
        Me.ultra_panel_fisk_info.ClientArea.Controls.Add(Me.lbl_nap_uredaj_settings)
        Me.ultra_panel_fisk_info.ClientArea.Controls.Add(Me.lbl_fiskalizacija_settings)
        Me.ultra_panel_fisk_info.Location = New System.Drawing.Point(4, 1)
        Me.ultra_panel_fisk_info.Name = "ultra_panel_fisk_info"
        Me.ultra_panel_fisk_info.Size = New System.Drawing.Size(1002, 50)
        Me.ultra_panel_fisk_info.TabIndex = 1
        '
        'lbl_nefiskal_eracuni_info
        '
        Me.lbl_nefiskal_eracuni_info.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.BackColor = System.Drawing.Color.Black
        Appearance10.ForeColor = System.Drawing.Color.Red
        Appearance10.TextHAlignAsString = "Center"
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance10.TextVAlignAsString = "Middle"
        Me.lbl_nefiskal_eracuni_info.Appearance = Appearance10
        Me.lbl_nefiskal_eracuni_info.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_nefiskal_eracuni_info.Location = New System.Drawing.Point(294, 33)
        Me.lbl_nefiskal_eracuni_info.Name = "lbl_nefiskal_eracuni_info"
        Me.lbl_nefiskal_eracuni_info.Size = New System.Drawing.Size(413, 16)
        Me.lbl_nefiskal_eracuni_info.TabIndex = 6
        Me.lbl_nefiskal_eracuni_info.Text = "x Postoje ERacuni na cekanju (12345)"
        '
        'lbl_nefiskal_napojnice_info
        '
        Me.lbl_nefiskal_napojnice_info.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.BackColor = System.Drawing.Color.Black
        Appearance11.ForeColor = System.Drawing.Color.Red
        Appearance11.TextHAlignAsString = "Center"
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance11.TextVAlignAsString = "Middle"
        Me.lbl_nefiskal_napojnice_info.Appearance = Appearance11
        Me.lbl_nefiskal_napojnice_info.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_nefiskal_napojnice_info.Location = New System.Drawing.Point(294, 18)
        Me.lbl_nefiskal_napojnice_info.Name = "lbl_nefiskal_napojnice_info"
        Me.lbl_nefiskal_napojnice_info.Size = New System.Drawing.Size(413, 16)
        Me.lbl_nefiskal_napojnice_info.TabIndex = 5
        Me.lbl_nefiskal_napojnice_info.Text = "x Postoje nefiskalizirane napojnice (12345)"
        '
        'lbl_nefiskal_racuni_info
        '
        Me.lbl_nefiskal_racuni_info.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.BackColor = System.Drawing.Color.Black
        Appearance12.ForeColor = System.Drawing.Color.Red
        Appearance12.TextHAlignAsString = "Center"
        Appearance12.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance12.TextVAlignAsString = "Middle"
        Me.lbl_nefiskal_racuni_info.Appearance = Appearance12
        Me.lbl_nefiskal_racuni_info.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lbl_nefiskal_racuni_info.Location = New System.Drawing.Point(294, 0)
        Me.lbl_nefiskal_racuni_info.Name = "lbl_nefiskal_racuni_info"
        Me.lbl_nefiskal_racuni_info.Size = New System.Drawing.Size(413, 18)
        Me.lbl_nefiskal_racuni_info.TabIndex = 0
        Me.lbl_nefiskal_racuni_info.Text = "x Postoje nefiskalizirani racuni (12345)"
        '
        'lbl_sustav_pdv
        '
        Appearance13.BackColor = System.Drawing.Color.Black
        Appearance13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(202, Byte), Integer))
        Appearance13.TextHAlignAsString = "Center"
        Appearance13.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance13.TextVAlignAsString = "Middle"
        Me.lbl_sustav_pdv.Appearance = Appearance13
        Me.lbl_sustav_pdv.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sustav_pdv.Location = New System.Drawing.Point(1, 30)
        Me.lbl_sustav_pdv.Name = "lbl_sustav_pdv"
        Me.lbl_sustav_pdv.Size = New System.Drawing.Size(290, 15)
        Me.lbl_sustav_pdv.TabIndex = 2
        Me.lbl_sustav_pdv.Text = "x U sustavu PDVa: DA"
        '
        'lbl_certifikat_settings
        '
        Appearance14.BackColor = System.Drawing.Color.Black
        Appearance14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(202, Byte), Integer))
        Appearance14.TextHAlignAsString = "Center"
        Appearance14.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance14.TextVAlignAsString = "Middle"
        Me.lbl_certifikat_settings.Appearance = Appearance14
        Me.lbl_certifikat_settings.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_certifikat_settings.Location = New System.Drawing.Point(1, 15)
        Me.lbl_certifikat_settings.Name = "lbl_certifikat_settings"
        Me.lbl_certifikat_settings.Size = New System.Drawing.Size(290, 15)
        Me.lbl_certifikat_settings.TabIndex = 1
        Me.lbl_certifikat_settings.Text = "x Certifikat: Greška"
        '
        'lbl_nap_posl_prostor_settings
        '
        Me.lbl_nap_posl_prostor_settings.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.BackColor = System.Drawing.Color.Black
        Appearance15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(202, Byte), Integer))
        Appearance15.TextHAlignAsString = "Center"
        Appearance15.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance15.TextVAlignAsString = "Middle"
        Me.lbl_nap_posl_prostor_settings.Appearance = Appearance15
        Me.lbl_nap_posl_prostor_settings.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nap_posl_prostor_settings.Location = New System.Drawing.Point(711, 0)
        Me.lbl_nap_posl_prostor_settings.Name = "lbl_nap_posl_prostor_settings"
        Me.lbl_nap_posl_prostor_settings.Size = New System.Drawing.Size(290, 20)
        Me.lbl_nap_posl_prostor_settings.TabIndex = 4
        Me.lbl_nap_posl_prostor_settings.Text = "X Posl.Prostor: Poslovnica 1"
        '
        'lbl_nap_uredaj_settings
        '
        Me.lbl_nap_uredaj_settings.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance16.BackColor = System.Drawing.Color.Black
        Appearance16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(202, Byte), Integer))
        Appearance16.TextHAlignAsString = "Center"
        Appearance16.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance16.TextVAlignAsString = "Middle"
        Me.lbl_nap_uredaj_settings.Appearance = Appearance16
        Me.lbl_nap_uredaj_settings.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nap_uredaj_settings.Location = New System.Drawing.Point(711, 20)
        Me.lbl_nap_uredaj_settings.Name = "lbl_nap_uredaj_settings"
        Me.lbl_nap_uredaj_settings.Size = New System.Drawing.Size(290, 20)
        Me.lbl_nap_uredaj_settings.TabIndex = 3
        Me.lbl_nap_uredaj_settings.Text = "X Nap.uređaj: 123     Slij: P"
        '
        'lbl_fiskalizacija_settings
        '
        Appearance17.BackColor = System.Drawing.Color.Black
        Appearance17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(202, Byte), Integer))
        Appearance17.TextHAlignAsString = "Center"
        Appearance17.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance17.TextVAlignAsString = "Middle"
        Me.lbl_fiskalizacija_settings.Appearance = Appearance17
        Me.lbl_fiskalizacija_settings.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_fiskalizacija_settings.Location = New System.Drawing.Point(1, 0)
        Me.lbl_fiskalizacija_settings.Name = "lbl_fiskalizacija_settings"
        Me.lbl_fiskalizacija_settings.Size = New System.Drawing.Size(290, 15)
        Me.lbl_fiskalizacija_settings.TabIndex = 0
        Me.lbl_fiskalizacija_settings.Text = "x Fiskalizacija:DA  DEMO"
        '
        'ultra_panel_up_1
        '
        Me.ultra_panel_up_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.BackColor = System.Drawing.Color.LightGray
        Me.ultra_panel_up_1.Appearance = Appearance18
        '
        'ultra_panel_up_1.ClientArea
        '
        Me.ultra_panel_up_1.ClientArea.Controls.Add(Me.btn_master)
        Me.ultra_panel_up_1.ClientArea.Controls.Add(Me.picbox_logo)
        Me.ultra_panel_up_1.ClientArea.Controls.Add(Me.lbl_ObjectType)
        Me.ultra_panel_up_1.ClientArea.Controls.Add(Me.lbl_ObjectName)
        Me.ultra_panel_up_1.Location = New System.Drawing.Point(0, 0)
        Me.ultra_panel_up_1.Name = "ultra_panel_up_1"
        Me.ultra_panel_up_1.Size = New System.Drawing.Size(1012, 116)
        Me.ultra_panel_up_1.TabIndex = 0
        '
        'btn_master
        '
        Me.btn_master.AcceptsFocus = False
        Appearance19.BackColor = System.Drawing.Color.PowderBlue
        Appearance19.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.ForeColor = System.Drawing.Color.Black
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_master.Appearance = Appearance19
        Me.btn_master.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_master.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_master.ImageSize = New System.Drawing.Size(64, 64)
        Me.btn_master.Location = New System.Drawing.Point(395, 6)
        Me.btn_master.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_master.Name = "btn_master"
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_master.PressedAppearance = Appearance20
        Me.btn_master.Size = New System.Drawing.Size(82, 56)
        Me.btn_master.TabIndex = 3
        Me.btn_master.Text = "MASTER"
        Me.btn_master.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btn_master.Visible = False
        '
        'picbox_logo
        '
        Appearance21.BackColor = System.Drawing.Color.Black
        Me.picbox_logo.Appearance = Appearance21
        Me.picbox_logo.BorderShadowColor = System.Drawing.Color.Empty
        Me.picbox_logo.Image = CType(resources.GetObject("picbox_logo.Image"), Object)
        Me.picbox_logo.Location = New System.Drawing.Point(8, 11)
        Me.picbox_logo.Name = "picbox_logo"
        Me.picbox_logo.Size = New System.Drawing.Size(350, 100)
        Me.picbox_logo.TabIndex = 0
        '
        'lbl_ObjectType
        '
        Me.lbl_ObjectType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.BackColor = System.Drawing.Color.Black
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance22.TextVAlignAsString = "Middle"
        Me.lbl_ObjectType.Appearance = Appearance22
        Me.lbl_ObjectType.Font = New System.Drawing.Font("Tahoma", 26.25!)
        Me.lbl_ObjectType.Location = New System.Drawing.Point(366, 3)
        Me.lbl_ObjectType.Name = "lbl_ObjectType"
        Me.lbl_ObjectType.Size = New System.Drawing.Size(625, 40)
        Me.lbl_ObjectType.TabIndex = 1
        Me.lbl_ObjectType.Text = "x CAFFE BAR"
        '
        'lbl_ObjectName
        '
        Me.lbl_ObjectName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.BackColor = System.Drawing.Color.Black
        Appearance23.TextHAlignAsString = "Right"
        Appearance23.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance23.TextVAlignAsString = "Middle"
        Me.lbl_ObjectName.Appearance = Appearance23
        Me.lbl_ObjectName.Font = New System.Drawing.Font("Tahoma", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ObjectName.Location = New System.Drawing.Point(366, 44)
        Me.lbl_ObjectName.Name = "lbl_ObjectName"
        Me.lbl_ObjectName.Size = New System.Drawing.Size(633, 70)
        Me.lbl_ObjectName.TabIndex = 2
        Me.lbl_ObjectName.Text = "NOSČĆTRADAMUS"
        '
        'ultra_panel_center
        '
        Me.ultra_panel_center.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.BackColor = System.Drawing.Color.DimGray
        Me.ultra_panel_center.Appearance = Appearance24
        '
        'ultra_panel_center.ClientArea
        '
        Me.ultra_panel_center.ClientArea.Controls.Add(Me.ultra_panel_Login)
        Me.ultra_panel_center.Location = New System.Drawing.Point(9, 170)
        Me.ultra_panel_center.Name = "ultra_panel_center"
        Me.ultra_panel_center.Size = New System.Drawing.Size(988, 456)
        Me.ultra_panel_center.TabIndex = 4
        '
        'ultra_panel_Login
        '
        Appearance25.BackColor = System.Drawing.Color.DarkGray
        Me.ultra_panel_Login.Appearance = Appearance25
        '
        'ultra_panel_Login.ClientArea
        '
        Me.ultra_panel_Login.ClientArea.Controls.Add(Me.TextBox_password)
        Me.ultra_panel_Login.ClientArea.Controls.Add(Me.picbox_keys)
        Me.ultra_panel_Login.ClientArea.Controls.Add(Me.btn_key_2)
        Me.ultra_panel_Login.ClientArea.Controls.Add(Me.lbl_stat1)
        Me.ultra_panel_Login.ClientArea.Controls.Add(Me.btn_key_DEL)
        Me.ultra_panel_Login.ClientArea.Controls.Add(Me.btn_clear)
        Me.ultra_panel_Login.ClientArea.Controls.Add(Me.btn_key_0)
        Me.ultra_panel_Login.ClientArea.Controls.Add(Me.btn_key_7)
        Me.ultra_panel_Login.ClientArea.Controls.Add(Me.btn_key_3)
        Me.ultra_panel_Login.ClientArea.Controls.Add(Me.btn_exit)
        Me.ultra_panel_Login.ClientArea.Controls.Add(Me.btn_key_1)
        Me.ultra_panel_Login.ClientArea.Controls.Add(Me.btn_key_8)
        Me.ultra_panel_Login.ClientArea.Controls.Add(Me.btn_key_4)
        Me.ultra_panel_Login.ClientArea.Controls.Add(Me.btn_key_ENTER)
        Me.ultra_panel_Login.ClientArea.Controls.Add(Me.btn_key_RIGHT)
        Me.ultra_panel_Login.ClientArea.Controls.Add(Me.btn_key_6)
        Me.ultra_panel_Login.ClientArea.Controls.Add(Me.btn_key_5)
        Me.ultra_panel_Login.ClientArea.Controls.Add(Me.btn_key_LEFT)
        Me.ultra_panel_Login.ClientArea.Controls.Add(Me.btn_key_BACKSPACE)
        Me.ultra_panel_Login.ClientArea.Controls.Add(Me.btn_key_9)
        Me.ultra_panel_Login.ClientArea.Controls.Add(Me.btn_exit_pc)
        Me.ultra_panel_Login.Location = New System.Drawing.Point(245, 5)
        Me.ultra_panel_Login.Name = "ultra_panel_Login"
        Me.ultra_panel_Login.Size = New System.Drawing.Size(527, 420)
        Me.ultra_panel_Login.TabIndex = 0
        '
        'TextBox_password
        '
        Me.TextBox_password.BackColor = System.Drawing.Color.White
        Me.TextBox_password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_password.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_password.ForeColor = System.Drawing.Color.Black
        Me.TextBox_password.Location = New System.Drawing.Point(148, 22)
        Me.TextBox_password.MaxLength = 30
        Me.TextBox_password.Name = "TextBox_password"
        Me.TextBox_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_password.ShortcutsEnabled = False
        Me.TextBox_password.Size = New System.Drawing.Size(237, 33)
        Me.TextBox_password.TabIndex = 2
        '
        'picbox_keys
        '
        Appearance26.BackColor = System.Drawing.Color.Black
        Me.picbox_keys.Appearance = Appearance26
        Me.picbox_keys.BorderShadowColor = System.Drawing.Color.Empty
        Me.picbox_keys.Image = CType(resources.GetObject("picbox_keys.Image"), Object)
        Me.picbox_keys.Location = New System.Drawing.Point(392, 8)
        Me.picbox_keys.Name = "picbox_keys"
        Me.picbox_keys.Size = New System.Drawing.Size(58, 58)
        Me.picbox_keys.TabIndex = 0
        '
        'btn_key_2
        '
        Me.btn_key_2.AcceptsFocus = False
        Appearance27.BackColor = System.Drawing.Color.PowderBlue
        Appearance27.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.ForeColor = System.Drawing.Color.Black
        Me.btn_key_2.Appearance = Appearance27
        Me.btn_key_2.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_2.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_2.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_2.Location = New System.Drawing.Point(141, 322)
        Me.btn_key_2.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_2.Name = "btn_key_2"
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_2.PressedAppearance = Appearance28
        Me.btn_key_2.Size = New System.Drawing.Size(120, 80)
        Me.btn_key_2.TabIndex = 17
        Me.btn_key_2.Text = "2"
        Me.btn_key_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat1
        '
        Appearance29.BackColor = System.Drawing.Color.Black
        Appearance29.TextHAlignAsString = "Right"
        Appearance29.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance29.TextVAlignAsString = "Middle"
        Me.lbl_stat1.Appearance = Appearance29
        Me.lbl_stat1.Font = New System.Drawing.Font("Tahoma", 15.75!)
        Me.lbl_stat1.Location = New System.Drawing.Point(5, 22)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(136, 32)
        Me.lbl_stat1.TabIndex = 1
        Me.lbl_stat1.Text = "x Unos šifre:"
        '
        'btn_key_DEL
        '
        Me.btn_key_DEL.AcceptsFocus = False
        Appearance30.BackColor = System.Drawing.Color.PowderBlue
        Appearance30.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance30.FontData.BoldAsString = "True"
        Appearance30.ForeColor = System.Drawing.Color.Black
        Me.btn_key_DEL.Appearance = Appearance30
        Me.btn_key_DEL.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_DEL.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_DEL.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_DEL.Location = New System.Drawing.Point(389, 154)
        Me.btn_key_DEL.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_DEL.Name = "btn_key_DEL"
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_DEL.PressedAppearance = Appearance31
        Me.btn_key_DEL.Size = New System.Drawing.Size(120, 80)
        Me.btn_key_DEL.TabIndex = 11
        Me.btn_key_DEL.Text = "DEL"
        Me.btn_key_DEL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_clear
        '
        Me.btn_clear.AcceptsFocus = False
        Appearance32.BackColor = System.Drawing.Color.PowderBlue
        Appearance32.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance32.FontData.BoldAsString = "True"
        Appearance32.ForeColor = System.Drawing.Color.Black
        Appearance32.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Appearance32.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance32.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_clear.Appearance = Appearance32
        Me.btn_clear.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_clear.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_clear.ImageSize = New System.Drawing.Size(32, 32)
        Me.btn_clear.Location = New System.Drawing.Point(461, 17)
        Me.btn_clear.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_clear.Name = "btn_clear"
        Appearance33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_clear.PressedAppearance = Appearance33
        Me.btn_clear.Size = New System.Drawing.Size(48, 44)
        Me.btn_clear.TabIndex = 3
        Me.btn_clear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_0
        '
        Me.btn_key_0.AcceptsFocus = False
        Appearance34.BackColor = System.Drawing.Color.PowderBlue
        Appearance34.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance34.FontData.BoldAsString = "True"
        Appearance34.ForeColor = System.Drawing.Color.Black
        Me.btn_key_0.Appearance = Appearance34
        Me.btn_key_0.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_0.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_0.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_0.Location = New System.Drawing.Point(265, 70)
        Me.btn_key_0.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_0.Name = "btn_key_0"
        Appearance35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_0.PressedAppearance = Appearance35
        Me.btn_key_0.Size = New System.Drawing.Size(120, 80)
        Me.btn_key_0.TabIndex = 6
        Me.btn_key_0.Text = "0"
        Me.btn_key_0.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_7
        '
        Me.btn_key_7.AcceptsFocus = False
        Appearance36.BackColor = System.Drawing.Color.PowderBlue
        Appearance36.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance36.FontData.BoldAsString = "True"
        Appearance36.ForeColor = System.Drawing.Color.Black
        Me.btn_key_7.Appearance = Appearance36
        Me.btn_key_7.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_7.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_7.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_7.Location = New System.Drawing.Point(17, 154)
        Me.btn_key_7.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_7.Name = "btn_key_7"
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_7.PressedAppearance = Appearance37
        Me.btn_key_7.Size = New System.Drawing.Size(120, 80)
        Me.btn_key_7.TabIndex = 8
        Me.btn_key_7.Text = "7"
        Me.btn_key_7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_3
        '
        Me.btn_key_3.AcceptsFocus = False
        Appearance38.BackColor = System.Drawing.Color.PowderBlue
        Appearance38.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.ForeColor = System.Drawing.Color.Black
        Me.btn_key_3.Appearance = Appearance38
        Me.btn_key_3.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_3.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_3.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_3.Location = New System.Drawing.Point(265, 322)
        Me.btn_key_3.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_3.Name = "btn_key_3"
        Appearance39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_3.PressedAppearance = Appearance39
        Me.btn_key_3.Size = New System.Drawing.Size(120, 80)
        Me.btn_key_3.TabIndex = 18
        Me.btn_key_3.Text = "3"
        Me.btn_key_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_exit
        '
        Me.btn_exit.AcceptsFocus = False
        Appearance40.BackColor = System.Drawing.Color.PowderBlue
        Appearance40.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.FontData.BoldAsString = "True"
        Appearance40.ForeColor = System.Drawing.Color.Black
        Appearance40.Image = CType(resources.GetObject("Appearance51.Image"), Object)
        Appearance40.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance40.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_exit.Appearance = Appearance40
        Me.btn_exit.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_exit.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_exit.ImageSize = New System.Drawing.Size(64, 64)
        Me.btn_exit.Location = New System.Drawing.Point(389, 70)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_exit.Name = "btn_exit"
        Appearance41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_exit.PressedAppearance = Appearance41
        Me.btn_exit.Size = New System.Drawing.Size(120, 80)
        Me.btn_exit.TabIndex = 7
        Me.btn_exit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_1
        '
        Me.btn_key_1.AcceptsFocus = False
        Appearance42.BackColor = System.Drawing.Color.PowderBlue
        Appearance42.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance42.FontData.BoldAsString = "True"
        Appearance42.ForeColor = System.Drawing.Color.Black
        Me.btn_key_1.Appearance = Appearance42
        Me.btn_key_1.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_1.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_1.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_1.Location = New System.Drawing.Point(17, 322)
        Me.btn_key_1.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_1.Name = "btn_key_1"
        Appearance43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_1.PressedAppearance = Appearance43
        Me.btn_key_1.Size = New System.Drawing.Size(120, 80)
        Me.btn_key_1.TabIndex = 16
        Me.btn_key_1.Text = "1"
        Me.btn_key_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_8
        '
        Me.btn_key_8.AcceptsFocus = False
        Appearance44.BackColor = System.Drawing.Color.PowderBlue
        Appearance44.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance44.FontData.BoldAsString = "True"
        Appearance44.ForeColor = System.Drawing.Color.Black
        Me.btn_key_8.Appearance = Appearance44
        Me.btn_key_8.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_8.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_8.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_8.Location = New System.Drawing.Point(141, 154)
        Me.btn_key_8.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_8.Name = "btn_key_8"
        Appearance45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_8.PressedAppearance = Appearance45
        Me.btn_key_8.Size = New System.Drawing.Size(120, 80)
        Me.btn_key_8.TabIndex = 9
        Me.btn_key_8.Text = "8"
        Me.btn_key_8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_4
        '
        Me.btn_key_4.AcceptsFocus = False
        Appearance46.BackColor = System.Drawing.Color.PowderBlue
        Appearance46.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance46.FontData.BoldAsString = "True"
        Appearance46.ForeColor = System.Drawing.Color.Black
        Me.btn_key_4.Appearance = Appearance46
        Me.btn_key_4.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_4.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_4.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_4.Location = New System.Drawing.Point(17, 238)
        Me.btn_key_4.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_4.Name = "btn_key_4"
        Appearance47.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_4.PressedAppearance = Appearance47
        Me.btn_key_4.Size = New System.Drawing.Size(120, 80)
        Me.btn_key_4.TabIndex = 12
        Me.btn_key_4.Text = "4"
        Me.btn_key_4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_ENTER
        '
        Me.btn_key_ENTER.AcceptsFocus = False
        Appearance48.BackColor = System.Drawing.Color.PowderBlue
        Appearance48.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance48.FontData.BoldAsString = "True"
        Appearance48.ForeColor = System.Drawing.Color.Black
        Me.btn_key_ENTER.Appearance = Appearance48
        Me.btn_key_ENTER.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_ENTER.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_ENTER.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_ENTER.Location = New System.Drawing.Point(389, 322)
        Me.btn_key_ENTER.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_ENTER.Name = "btn_key_ENTER"
        Appearance49.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_ENTER.PressedAppearance = Appearance49
        Me.btn_key_ENTER.Size = New System.Drawing.Size(120, 80)
        Me.btn_key_ENTER.TabIndex = 19
        Me.btn_key_ENTER.Text = "ENTER"
        Me.btn_key_ENTER.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_RIGHT
        '
        Me.btn_key_RIGHT.AcceptsFocus = False
        Appearance50.BackColor = System.Drawing.Color.PowderBlue
        Appearance50.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance50.FontData.BoldAsString = "True"
        Appearance50.ForeColor = System.Drawing.Color.Black
        Appearance50.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.btn_key_RIGHT.Appearance = Appearance50
        Me.btn_key_RIGHT.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_RIGHT.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold)
        Me.btn_key_RIGHT.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_RIGHT.Location = New System.Drawing.Point(141, 70)
        Me.btn_key_RIGHT.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_RIGHT.Name = "btn_key_RIGHT"
        Appearance51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_RIGHT.PressedAppearance = Appearance51
        Me.btn_key_RIGHT.Size = New System.Drawing.Size(120, 80)
        Me.btn_key_RIGHT.TabIndex = 5
        Me.btn_key_RIGHT.Text = "->"
        Me.btn_key_RIGHT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_6
        '
        Me.btn_key_6.AcceptsFocus = False
        Appearance52.BackColor = System.Drawing.Color.PowderBlue
        Appearance52.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance52.FontData.BoldAsString = "True"
        Appearance52.ForeColor = System.Drawing.Color.Black
        Me.btn_key_6.Appearance = Appearance52
        Me.btn_key_6.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_6.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_6.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_6.Location = New System.Drawing.Point(265, 238)
        Me.btn_key_6.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_6.Name = "btn_key_6"
        Appearance53.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_6.PressedAppearance = Appearance53
        Me.btn_key_6.Size = New System.Drawing.Size(120, 80)
        Me.btn_key_6.TabIndex = 14
        Me.btn_key_6.Text = "6"
        Me.btn_key_6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_5
        '
        Me.btn_key_5.AcceptsFocus = False
        Appearance54.BackColor = System.Drawing.Color.PowderBlue
        Appearance54.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance54.FontData.BoldAsString = "True"
        Appearance54.ForeColor = System.Drawing.Color.Black
        Me.btn_key_5.Appearance = Appearance54
        Me.btn_key_5.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_5.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_5.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_5.Location = New System.Drawing.Point(141, 238)
        Me.btn_key_5.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_5.Name = "btn_key_5"
        Appearance55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_5.PressedAppearance = Appearance55
        Me.btn_key_5.Size = New System.Drawing.Size(120, 80)
        Me.btn_key_5.TabIndex = 13
        Me.btn_key_5.Text = "5"
        Me.btn_key_5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_LEFT
        '
        Me.btn_key_LEFT.AcceptsFocus = False
        Appearance56.BackColor = System.Drawing.Color.PowderBlue
        Appearance56.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance56.FontData.BoldAsString = "True"
        Appearance56.ForeColor = System.Drawing.Color.Black
        Appearance56.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.btn_key_LEFT.Appearance = Appearance56
        Me.btn_key_LEFT.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_LEFT.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold)
        Me.btn_key_LEFT.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_LEFT.Location = New System.Drawing.Point(17, 70)
        Me.btn_key_LEFT.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_LEFT.Name = "btn_key_LEFT"
        Appearance57.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_LEFT.PressedAppearance = Appearance57
        Me.btn_key_LEFT.Size = New System.Drawing.Size(120, 80)
        Me.btn_key_LEFT.TabIndex = 4
        Me.btn_key_LEFT.Text = "<-"
        Me.btn_key_LEFT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_BACKSPACE
        '
        Me.btn_key_BACKSPACE.AcceptsFocus = False
        Appearance58.BackColor = System.Drawing.Color.PowderBlue
        Appearance58.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance58.FontData.BoldAsString = "True"
        Appearance58.ForeColor = System.Drawing.Color.Black
        Appearance58.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.btn_key_BACKSPACE.Appearance = Appearance58
        Me.btn_key_BACKSPACE.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_BACKSPACE.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold)
        Me.btn_key_BACKSPACE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_BACKSPACE.Location = New System.Drawing.Point(389, 238)
        Me.btn_key_BACKSPACE.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_BACKSPACE.Name = "btn_key_BACKSPACE"
        Appearance59.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_BACKSPACE.PressedAppearance = Appearance59
        Me.btn_key_BACKSPACE.Size = New System.Drawing.Size(120, 80)
        Me.btn_key_BACKSPACE.TabIndex = 15
        Me.btn_key_BACKSPACE.Text = "<----"
        Me.btn_key_BACKSPACE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_9
        '
        Me.btn_key_9.AcceptsFocus = False
        Appearance60.BackColor = System.Drawing.Color.PowderBlue
        Appearance60.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance60.FontData.BoldAsString = "True"
        Appearance60.ForeColor = System.Drawing.Color.Black
        Me.btn_key_9.Appearance = Appearance60
        Me.btn_key_9.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_9.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_9.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_9.Location = New System.Drawing.Point(265, 154)
        Me.btn_key_9.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_9.Name = "btn_key_9"
        Appearance61.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_9.PressedAppearance = Appearance61
        Me.btn_key_9.Size = New System.Drawing.Size(120, 80)
        Me.btn_key_9.TabIndex = 10
        Me.btn_key_9.Text = "9"
        Me.btn_key_9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_exit_pc
        '
        Me.btn_exit_pc.AcceptsFocus = False
        Appearance62.BackColor = System.Drawing.Color.PowderBlue
        Appearance62.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance62.FontData.BoldAsString = "True"
        Appearance62.ForeColor = System.Drawing.Color.Black
        Appearance62.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance62.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance62.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_exit_pc.Appearance = Appearance62
        Me.btn_exit_pc.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_exit_pc.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_exit_pc.ImageSize = New System.Drawing.Size(32, 32)
        Me.btn_exit_pc.Location = New System.Drawing.Point(466, 17)
        Me.btn_exit_pc.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_exit_pc.Name = "btn_exit_pc"
        Appearance63.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_exit_pc.PressedAppearance = Appearance63
        Me.btn_exit_pc.Size = New System.Drawing.Size(48, 44)
        Me.btn_exit_pc.TabIndex = 20
        Me.btn_exit_pc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ultra_panel_down_2
        '
        Me.ultra_panel_down_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance64.BackColor = System.Drawing.Color.Gray
        Me.ultra_panel_down_2.Appearance = Appearance64
        '
        'ultra_panel_down_2.ClientArea
        '
        Me.ultra_panel_down_2.ClientArea.Controls.Add(Me.lbl_message_ping)
        Me.ultra_panel_down_2.ClientArea.Controls.Add(Me.lbl_licence_expire)
        Me.ultra_panel_down_2.Location = New System.Drawing.Point(0, 628)
        Me.ultra_panel_down_2.Name = "ultra_panel_down_2"
        Me.ultra_panel_down_2.Size = New System.Drawing.Size(1012, 48)
        Me.ultra_panel_down_2.TabIndex = 2
        '
        'lbl_message_ping
        '
        Me.lbl_message_ping.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance65.BackColor = System.Drawing.Color.Black
        Appearance65.ForeColor = System.Drawing.Color.Red
        Appearance65.TextHAlignAsString = "Center"
        Appearance65.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance65.TextVAlignAsString = "Middle"
        Me.lbl_message_ping.Appearance = Appearance65
        Me.lbl_message_ping.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lbl_message_ping.Location = New System.Drawing.Point(6, 0)
        Me.lbl_message_ping.Name = "lbl_message_ping"
        Me.lbl_message_ping.Size = New System.Drawing.Size(1000, 22)
        Me.lbl_message_ping.TabIndex = 0
        Me.lbl_message_ping.Text = "x Message from Master server goes here"
        '
        'lbl_licence_expire
        '
        Me.lbl_licence_expire.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance66.BackColor = System.Drawing.Color.Black
        Appearance66.ForeColor = System.Drawing.Color.Red
        Appearance66.TextHAlignAsString = "Center"
        Appearance66.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance66.TextVAlignAsString = "Middle"
        Me.lbl_licence_expire.Appearance = Appearance66
        Me.lbl_licence_expire.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lbl_licence_expire.Location = New System.Drawing.Point(6, 23)
        Me.lbl_licence_expire.Name = "lbl_licence_expire"
        Me.lbl_licence_expire.Size = New System.Drawing.Size(1000, 22)
        Me.lbl_licence_expire.TabIndex = 1
        Me.lbl_licence_expire.Text = "YOUR LICENCE HAS EXPIRED.PLEASE CONTACT PROGRAM OWNER!!! YOUR LICENCE HAS EXPIRE" & _
            "D.PLEASE CONTACT PROGRAM OWNER!!!"
        '
        'ultra_panel_up_2
        '
        Me.ultra_panel_up_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance67.BackColor = System.Drawing.Color.Gray
        Me.ultra_panel_up_2.Appearance = Appearance67
        '
        'ultra_panel_up_2.ClientArea
        '
        Me.ultra_panel_up_2.ClientArea.Controls.Add(Me.lbl_message_dugovanje)
        Me.ultra_panel_up_2.Location = New System.Drawing.Point(0, 116)
        Me.ultra_panel_up_2.Name = "ultra_panel_up_2"
        Me.ultra_panel_up_2.Size = New System.Drawing.Size(1012, 52)
        Me.ultra_panel_up_2.TabIndex = 1
        '
        'lbl_message_dugovanje
        '
        Me.lbl_message_dugovanje.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance68.BackColor = System.Drawing.Color.Black
        Appearance68.ForeColor = System.Drawing.Color.Red
        Appearance68.TextHAlignAsString = "Center"
        Appearance68.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance68.TextVAlignAsString = "Middle"
        Me.lbl_message_dugovanje.Appearance = Appearance68
        Me.lbl_message_dugovanje.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lbl_message_dugovanje.Location = New System.Drawing.Point(4, 0)
        Me.lbl_message_dugovanje.Name = "lbl_message_dugovanje"
        Me.lbl_message_dugovanje.Size = New System.Drawing.Size(1003, 50)
        Me.lbl_message_dugovanje.TabIndex = 0
        Me.lbl_message_dugovanje.Text = "x POŠTOVANI. DOSPJELA POTRAŽIVANJA SU I DALJE NEPODMIRENA. MOLIMO VAS DA ISTE PO" & _
            "DMIRITE! BLUE POS JE U OGRANIČENOM MODU RADA. AKO STE DUGOVANJE PODMIRILI, KONT" & _
            "AKTIRAJTE DISTRIBUTERA."
        '
        'TimerTyping
        '
        Me.TimerTyping.Interval = 1000
        '
        'UserControl_LOGIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.Controls.Add(Me.ultra_panel_back)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "UserControl_LOGIN"
        Me.Size = New System.Drawing.Size(1024, 768)
        Me.ultra_panel_back.ClientArea.ResumeLayout(False)
        Me.ultra_panel_back.ResumeLayout(False)
        Me.ultra_panel_down_1.ClientArea.ResumeLayout(False)
        Me.ultra_panel_down_1.ResumeLayout(False)
        Me.ultra_panel_fisk_info.ClientArea.ResumeLayout(False)
        Me.ultra_panel_fisk_info.ResumeLayout(False)
        Me.ultra_panel_up_1.ClientArea.ResumeLayout(False)
        Me.ultra_panel_up_1.ResumeLayout(False)
        Me.ultra_panel_center.ClientArea.ResumeLayout(False)
        Me.ultra_panel_center.ResumeLayout(False)
        Me.ultra_panel_Login.ClientArea.ResumeLayout(False)
        Me.ultra_panel_Login.ClientArea.PerformLayout()
        Me.ultra_panel_Login.ResumeLayout(False)
        Me.ultra_panel_down_2.ClientArea.ResumeLayout(False)
        Me.ultra_panel_down_2.ResumeLayout(False)
        Me.ultra_panel_up_2.ClientArea.ResumeLayout(False)
        Me.ultra_panel_up_2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
