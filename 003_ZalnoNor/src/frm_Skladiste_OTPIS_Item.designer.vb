Partial Class frm_Skladiste_OTPIS_Item
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Skladiste_OTPIS_Item))
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.PanelLine = New System.Windows.Forms.Panel()
        Me.lbl_F_opt_2 = New System.Windows.Forms.Label()
        Me.lbl_F_opt_1 = New System.Windows.Forms.Label()
        Me.lbl_datum = New System.Windows.Forms.Label()
        Me.lbl_Stat_2 = New System.Windows.Forms.Label()
        Me.lbl_Stat_4 = New System.Windows.Forms.Label()
        Me.lbl_Stat_1 = New System.Windows.Forms.Label()
        Me.lbl_broj = New System.Windows.Forms.Label()
        Me.lbl_napomena = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.lbl_Stat_3 = New System.Windows.Forms.Label()
        Me.lbl_opis = New System.Windows.Forms.Label()
        Me.lbl_Stat_5 = New System.Windows.Forms.Label()
        Me.lbl_Count_PDV = New System.Windows.Forms.Label()
        Me.lbl_Stat_6 = New System.Windows.Forms.Label()
        Me.lbl_Count_TOTAL = New System.Windows.Forms.Label()
        Me.lbl_Stat_7 = New System.Windows.Forms.Label()
        Me.lbl_Count_OSNOVICA = New System.Windows.Forms.Label()
        Me.lbl_Stat_8 = New System.Windows.Forms.Label()
        Me.lbl_DozvoljeniOtpis = New System.Windows.Forms.Label()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.PanelMain2 = New System.Windows.Forms.Panel()
        Me.lbl_Stat_9 = New System.Windows.Forms.Label()
        Me.lbl_Count_POV_NAK = New System.Windows.Forms.Label()
        Me.Panel_GridMain = New System.Windows.Forms.Panel()
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_UpisStavke = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_IzmjenaZaglavlja = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_IzmjenaStavke = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Tisak = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_PonistiOtpis = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_KnjizenjeOtpisa = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_BrisanjeStavke = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_DetaljiStavke = New Infragistics.Win.Misc.UltraButton()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.UltraButton_UnosIzArtikla = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Redoslijed = New Infragistics.Win.Misc.UltraButton()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMain.SuspendLayout()
        Me.PanelMain2.SuspendLayout()
        Me.Panel_GridMain.SuspendLayout()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelLine
        '
        Me.PanelLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelLine.BackColor = System.Drawing.Color.DarkKhaki
        Me.PanelLine.Location = New System.Drawing.Point(10, 52)
        Me.PanelLine.Name = "PanelLine"
        Me.PanelLine.Size = New System.Drawing.Size(978, 2)
        Me.PanelLine.TabIndex = 1
        '
        'lbl_F_opt_2
        '
        Me.lbl_F_opt_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_opt_2.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_opt_2.Location = New System.Drawing.Point(0, 694)
        Me.lbl_F_opt_2.Name = "lbl_F_opt_2"
        Me.lbl_F_opt_2.Size = New System.Drawing.Size(1002, 26)
        Me.lbl_F_opt_2.TabIndex = 13
        Me.lbl_F_opt_2.Text = "xxx F8 - Brisi   (slovo) - Trazi    ENTER - Pregled podataka    ESC - Izlaz"
        Me.lbl_F_opt_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F_opt_1
        '
        Me.lbl_F_opt_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_opt_1.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_opt_1.Location = New System.Drawing.Point(0, 668)
        Me.lbl_F_opt_1.Name = "lbl_F_opt_1"
        Me.lbl_F_opt_1.Size = New System.Drawing.Size(1002, 26)
        Me.lbl_F_opt_1.TabIndex = 14
        Me.lbl_F_opt_1.Text = "xxx F2 - Redoslijed    f3 - Notmativ    F5 - upis artikla    F6 - izmjena " & _
    "podataka"
        Me.lbl_F_opt_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_datum
        '
        Me.lbl_datum.AutoEllipsis = True
        Me.lbl_datum.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_datum.Location = New System.Drawing.Point(375, 63)
        Me.lbl_datum.Name = "lbl_datum"
        Me.lbl_datum.Size = New System.Drawing.Size(153, 31)
        Me.lbl_datum.TabIndex = 5
        Me.lbl_datum.Text = "x 12.12. 2009"
        Me.lbl_datum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_2
        '
        Me.lbl_Stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_2.Location = New System.Drawing.Point(234, 63)
        Me.lbl_Stat_2.Name = "lbl_Stat_2"
        Me.lbl_Stat_2.Size = New System.Drawing.Size(140, 31)
        Me.lbl_Stat_2.TabIndex = 4
        Me.lbl_Stat_2.Text = "xDatum otpisa:"
        Me.lbl_Stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_4
        '
        Me.lbl_Stat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_4.Location = New System.Drawing.Point(12, 127)
        Me.lbl_Stat_4.Name = "lbl_Stat_4"
        Me.lbl_Stat_4.Size = New System.Drawing.Size(123, 31)
        Me.lbl_Stat_4.TabIndex = 10
        Me.lbl_Stat_4.Text = "xNapomena:"
        Me.lbl_Stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_1
        '
        Me.lbl_Stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_1.Location = New System.Drawing.Point(12, 63)
        Me.lbl_Stat_1.Name = "lbl_Stat_1"
        Me.lbl_Stat_1.Size = New System.Drawing.Size(123, 31)
        Me.lbl_Stat_1.TabIndex = 2
        Me.lbl_Stat_1.Text = "xBroj otpisa:"
        Me.lbl_Stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_broj
        '
        Me.lbl_broj.AutoEllipsis = True
        Me.lbl_broj.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_broj.Location = New System.Drawing.Point(136, 63)
        Me.lbl_broj.Name = "lbl_broj"
        Me.lbl_broj.Size = New System.Drawing.Size(97, 31)
        Me.lbl_broj.TabIndex = 3
        Me.lbl_broj.Text = "x12345"
        Me.lbl_broj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_napomena
        '
        Me.lbl_napomena.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_napomena.AutoEllipsis = True
        Me.lbl_napomena.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_napomena.Location = New System.Drawing.Point(136, 127)
        Me.lbl_napomena.Name = "lbl_napomena"
        Me.lbl_napomena.Size = New System.Drawing.Size(852, 31)
        Me.lbl_napomena.TabIndex = 11
        Me.lbl_napomena.Text = "623456789052345678901234567890"
        Me.lbl_napomena.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(8, 0)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(985, 51)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x UNOS NOVOG OTPISA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance1
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance2
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance3
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.[Fixed]
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance4
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance5.BackColor = System.Drawing.Color.Black
        ScrollBarLook1.Appearance = Appearance5
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(892, 398)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_Stat_3
        '
        Me.lbl_Stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_3.Location = New System.Drawing.Point(12, 95)
        Me.lbl_Stat_3.Name = "lbl_Stat_3"
        Me.lbl_Stat_3.Size = New System.Drawing.Size(123, 31)
        Me.lbl_Stat_3.TabIndex = 8
        Me.lbl_Stat_3.Text = "xOpis otpisa:"
        Me.lbl_Stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_opis
        '
        Me.lbl_opis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_opis.AutoEllipsis = True
        Me.lbl_opis.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_opis.Location = New System.Drawing.Point(136, 95)
        Me.lbl_opis.Name = "lbl_opis"
        Me.lbl_opis.Size = New System.Drawing.Size(852, 31)
        Me.lbl_opis.TabIndex = 9
        Me.lbl_opis.Text = "623456789052345678901234567890"
        Me.lbl_opis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_5
        '
        Me.lbl_Stat_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_5.Location = New System.Drawing.Point(227, 414)
        Me.lbl_Stat_5.Name = "lbl_Stat_5"
        Me.lbl_Stat_5.Size = New System.Drawing.Size(95, 42)
        Me.lbl_Stat_5.TabIndex = 1
        Me.lbl_Stat_5.Text = "x Osnovica:"
        Me.lbl_Stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Count_PDV
        '
        Me.lbl_Count_PDV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Count_PDV.AutoEllipsis = True
        Me.lbl_Count_PDV.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Count_PDV.Location = New System.Drawing.Point(539, 414)
        Me.lbl_Count_PDV.Name = "lbl_Count_PDV"
        Me.lbl_Count_PDV.Size = New System.Drawing.Size(148, 42)
        Me.lbl_Count_PDV.TabIndex = 4
        Me.lbl_Count_PDV.Text = "4.512.234,56"
        Me.lbl_Count_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_6
        '
        Me.lbl_Stat_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_6.Location = New System.Drawing.Point(472, 414)
        Me.lbl_Stat_6.Name = "lbl_Stat_6"
        Me.lbl_Stat_6.Size = New System.Drawing.Size(66, 42)
        Me.lbl_Stat_6.TabIndex = 3
        Me.lbl_Stat_6.Text = "x PDV:"
        Me.lbl_Stat_6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Count_TOTAL
        '
        Me.lbl_Count_TOTAL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Count_TOTAL.AutoEllipsis = True
        Me.lbl_Count_TOTAL.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Count_TOTAL.Location = New System.Drawing.Point(796, 414)
        Me.lbl_Count_TOTAL.Name = "lbl_Count_TOTAL"
        Me.lbl_Count_TOTAL.Size = New System.Drawing.Size(157, 42)
        Me.lbl_Count_TOTAL.TabIndex = 6
        Me.lbl_Count_TOTAL.Text = "34.542.234,56"
        Me.lbl_Count_TOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_7
        '
        Me.lbl_Stat_7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_7.Location = New System.Drawing.Point(688, 414)
        Me.lbl_Stat_7.Name = "lbl_Stat_7"
        Me.lbl_Stat_7.Size = New System.Drawing.Size(107, 42)
        Me.lbl_Stat_7.TabIndex = 5
        Me.lbl_Stat_7.Text = "x Ukupno:"
        Me.lbl_Stat_7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Count_OSNOVICA
        '
        Me.lbl_Count_OSNOVICA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Count_OSNOVICA.AutoEllipsis = True
        Me.lbl_Count_OSNOVICA.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Count_OSNOVICA.Location = New System.Drawing.Point(323, 414)
        Me.lbl_Count_OSNOVICA.Name = "lbl_Count_OSNOVICA"
        Me.lbl_Count_OSNOVICA.Size = New System.Drawing.Size(148, 42)
        Me.lbl_Count_OSNOVICA.TabIndex = 2
        Me.lbl_Count_OSNOVICA.Text = "4.512.234,56"
        Me.lbl_Count_OSNOVICA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_8
        '
        Me.lbl_Stat_8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_8.Location = New System.Drawing.Point(529, 63)
        Me.lbl_Stat_8.Name = "lbl_Stat_8"
        Me.lbl_Stat_8.Size = New System.Drawing.Size(157, 31)
        Me.lbl_Stat_8.TabIndex = 6
        Me.lbl_Stat_8.Text = "xDozvoljeni otpis:"
        Me.lbl_Stat_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_DozvoljeniOtpis
        '
        Me.lbl_DozvoljeniOtpis.AutoEllipsis = True
        Me.lbl_DozvoljeniOtpis.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_DozvoljeniOtpis.Location = New System.Drawing.Point(687, 63)
        Me.lbl_DozvoljeniOtpis.Name = "lbl_DozvoljeniOtpis"
        Me.lbl_DozvoljeniOtpis.Size = New System.Drawing.Size(63, 31)
        Me.lbl_DozvoljeniOtpis.TabIndex = 7
        Me.lbl_DozvoljeniOtpis.Text = "x DA"
        Me.lbl_DozvoljeniOtpis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelMain
        '
        Me.PanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain.Controls.Add(Me.PanelMain2)
        Me.PanelMain.Location = New System.Drawing.Point(0, 164)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(1000, 503)
        Me.PanelMain.TabIndex = 12
        '
        'PanelMain2
        '
        Me.PanelMain2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain2.Controls.Add(Me.lbl_Stat_9)
        Me.PanelMain2.Controls.Add(Me.lbl_Count_POV_NAK)
        Me.PanelMain2.Controls.Add(Me.Panel_GridMain)
        Me.PanelMain2.Controls.Add(Me.lbl_Stat_5)
        Me.PanelMain2.Controls.Add(Me.lbl_Stat_7)
        Me.PanelMain2.Controls.Add(Me.lbl_Count_PDV)
        Me.PanelMain2.Controls.Add(Me.lbl_Count_OSNOVICA)
        Me.PanelMain2.Controls.Add(Me.lbl_Stat_6)
        Me.PanelMain2.Controls.Add(Me.lbl_Count_TOTAL)
        Me.PanelMain2.Location = New System.Drawing.Point(0, 0)
        Me.PanelMain2.Name = "PanelMain2"
        Me.PanelMain2.Size = New System.Drawing.Size(1000, 471)
        Me.PanelMain2.TabIndex = 0
        '
        'lbl_Stat_9
        '
        Me.lbl_Stat_9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_9.Location = New System.Drawing.Point(-18, 414)
        Me.lbl_Stat_9.Name = "lbl_Stat_9"
        Me.lbl_Stat_9.Size = New System.Drawing.Size(95, 42)
        Me.lbl_Stat_9.TabIndex = 7
        Me.lbl_Stat_9.Text = "x Pov.nak.:"
        Me.lbl_Stat_9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Count_POV_NAK
        '
        Me.lbl_Count_POV_NAK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Count_POV_NAK.AutoEllipsis = True
        Me.lbl_Count_POV_NAK.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Count_POV_NAK.Location = New System.Drawing.Point(78, 414)
        Me.lbl_Count_POV_NAK.Name = "lbl_Count_POV_NAK"
        Me.lbl_Count_POV_NAK.Size = New System.Drawing.Size(148, 42)
        Me.lbl_Count_POV_NAK.TabIndex = 8
        Me.lbl_Count_POV_NAK.Text = "4.512.234,56"
        Me.lbl_Count_POV_NAK.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_GridMain
        '
        Me.Panel_GridMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_GridMain.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.Panel_GridMain.Controls.Add(Me.UltraGrid_Main)
        Me.Panel_GridMain.Location = New System.Drawing.Point(0, 0)
        Me.Panel_GridMain.Name = "Panel_GridMain"
        Me.Panel_GridMain.Size = New System.Drawing.Size(1000, 401)
        Me.Panel_GridMain.TabIndex = 0
        '
        'Panel_Buttons_UpDown
        '
        Me.Panel_Buttons_UpDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_down)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_down)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_up)
        Me.Panel_Buttons_UpDown.Location = New System.Drawing.Point(902, 0)
        Me.Panel_Buttons_UpDown.Name = "Panel_Buttons_UpDown"
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(98, 398)
        Me.Panel_Buttons_UpDown.TabIndex = 1
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.ForeColor = System.Drawing.Color.Gray
        Appearance27.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Appearance27.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance27.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance27
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(1, 264)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance6
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(84, 84)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance10
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(1, 0)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance8
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(84, 84)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Appearance12.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance12
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(1, 176)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance14
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(84, 84)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance15
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(1, 86)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance16
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(84, 84)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_UpisStavke
        '
        Me.UltraButton_UpisStavke.AcceptsFocus = False
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_UpisStavke.Appearance = Appearance17
        Me.UltraButton_UpisStavke.Location = New System.Drawing.Point(416, 3)
        Me.UltraButton_UpisStavke.Name = "UltraButton_UpisStavke"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_UpisStavke.PressedAppearance = Appearance18
        Me.UltraButton_UpisStavke.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_UpisStavke.TabIndex = 4
        Me.UltraButton_UpisStavke.Text = "xUpis stavke"
        Me.UltraButton_UpisStavke.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_IzmjenaZaglavlja
        '
        Me.UltraButton_IzmjenaZaglavlja.AcceptsFocus = False
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_IzmjenaZaglavlja.Appearance = Appearance19
        Me.UltraButton_IzmjenaZaglavlja.Location = New System.Drawing.Point(753, 3)
        Me.UltraButton_IzmjenaZaglavlja.Name = "UltraButton_IzmjenaZaglavlja"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_IzmjenaZaglavlja.PressedAppearance = Appearance20
        Me.UltraButton_IzmjenaZaglavlja.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_IzmjenaZaglavlja.TabIndex = 6
        Me.UltraButton_IzmjenaZaglavlja.Text = "xIzmjena zaglavlja"
        Me.UltraButton_IzmjenaZaglavlja.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_IzmjenaStavke
        '
        Me.UltraButton_IzmjenaStavke.AcceptsFocus = False
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_IzmjenaStavke.Appearance = Appearance21
        Me.UltraButton_IzmjenaStavke.Location = New System.Drawing.Point(334, 3)
        Me.UltraButton_IzmjenaStavke.Name = "UltraButton_IzmjenaStavke"
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_IzmjenaStavke.PressedAppearance = Appearance22
        Me.UltraButton_IzmjenaStavke.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_IzmjenaStavke.TabIndex = 3
        Me.UltraButton_IzmjenaStavke.Text = "xIzmjena stavke"
        Me.UltraButton_IzmjenaStavke.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Tisak
        '
        Me.UltraButton_Tisak.AcceptsFocus = False
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.Appearance = Appearance23
        Me.UltraButton_Tisak.Location = New System.Drawing.Point(835, 3)
        Me.UltraButton_Tisak.Name = "UltraButton_Tisak"
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.PressedAppearance = Appearance24
        Me.UltraButton_Tisak.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_Tisak.TabIndex = 7
        Me.UltraButton_Tisak.Text = "xTisak"
        Me.UltraButton_Tisak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.ForeColor = System.Drawing.Color.White
        Appearance25.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        Appearance25.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance25.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance25
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(917, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance26
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_Cancel.TabIndex = 8
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_PonistiOtpis
        '
        Me.UltraButton_PonistiOtpis.AcceptsFocus = False
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_PonistiOtpis.Appearance = Appearance42
        Me.UltraButton_PonistiOtpis.Location = New System.Drawing.Point(88, 3)
        Me.UltraButton_PonistiOtpis.Name = "UltraButton_PonistiOtpis"
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_PonistiOtpis.PressedAppearance = Appearance28
        Me.UltraButton_PonistiOtpis.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_PonistiOtpis.TabIndex = 0
        Me.UltraButton_PonistiOtpis.Text = "xPonisti otpis"
        Me.UltraButton_PonistiOtpis.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_KnjizenjeOtpisa
        '
        Me.UltraButton_KnjizenjeOtpisa.AcceptsFocus = False
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_KnjizenjeOtpisa.Appearance = Appearance29
        Me.UltraButton_KnjizenjeOtpisa.Location = New System.Drawing.Point(169, 3)
        Me.UltraButton_KnjizenjeOtpisa.Name = "UltraButton_KnjizenjeOtpisa"
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_KnjizenjeOtpisa.PressedAppearance = Appearance9
        Me.UltraButton_KnjizenjeOtpisa.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_KnjizenjeOtpisa.TabIndex = 1
        Me.UltraButton_KnjizenjeOtpisa.Text = "xKnjizenje otpisa"
        Me.UltraButton_KnjizenjeOtpisa.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_BrisanjeStavke
        '
        Me.UltraButton_BrisanjeStavke.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_BrisanjeStavke.Appearance = Appearance11
        Me.UltraButton_BrisanjeStavke.Location = New System.Drawing.Point(251, 3)
        Me.UltraButton_BrisanjeStavke.Name = "UltraButton_BrisanjeStavke"
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_BrisanjeStavke.PressedAppearance = Appearance7
        Me.UltraButton_BrisanjeStavke.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_BrisanjeStavke.TabIndex = 2
        Me.UltraButton_BrisanjeStavke.Text = "xBrisi stavku"
        Me.UltraButton_BrisanjeStavke.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_DetaljiStavke
        '
        Me.UltraButton_DetaljiStavke.AcceptsFocus = False
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_DetaljiStavke.Appearance = Appearance13
        Me.UltraButton_DetaljiStavke.Location = New System.Drawing.Point(498, 3)
        Me.UltraButton_DetaljiStavke.Name = "UltraButton_DetaljiStavke"
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_DetaljiStavke.PressedAppearance = Appearance30
        Me.UltraButton_DetaljiStavke.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_DetaljiStavke.TabIndex = 5
        Me.UltraButton_DetaljiStavke.Text = "xDetalji stavke"
        Me.UltraButton_DetaljiStavke.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_UnosIzArtikla)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Redoslijed)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_PonistiOtpis)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_DetaljiStavke)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_KnjizenjeOtpisa)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_UpisStavke)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_BrisanjeStavke)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_IzmjenaStavke)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_IzmjenaZaglavlja)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Tisak)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(10, 637)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(978, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 15
        '
        'UltraButton_UnosIzArtikla
        '
        Me.UltraButton_UnosIzArtikla.AcceptsFocus = False
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_UnosIzArtikla.Appearance = Appearance31
        Me.UltraButton_UnosIzArtikla.Location = New System.Drawing.Point(584, 3)
        Me.UltraButton_UnosIzArtikla.Name = "UltraButton_UnosIzArtikla"
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_UnosIzArtikla.PressedAppearance = Appearance32
        Me.UltraButton_UnosIzArtikla.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_UnosIzArtikla.TabIndex = 12
        Me.UltraButton_UnosIzArtikla.Text = "xUnos iz artikla"
        Me.UltraButton_UnosIzArtikla.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Redoslijed
        '
        Me.UltraButton_Redoslijed.AcceptsFocus = False
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.Appearance = Appearance33
        Me.UltraButton_Redoslijed.Location = New System.Drawing.Point(6, 3)
        Me.UltraButton_Redoslijed.Name = "UltraButton_Redoslijed"
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.PressedAppearance = Appearance34
        Me.UltraButton_Redoslijed.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_Redoslijed.TabIndex = 9
        Me.UltraButton_Redoslijed.Text = "xRedoslijed"
        Me.UltraButton_Redoslijed.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Skladiste_OTPIS_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.lbl_DozvoljeniOtpis)
        Me.Controls.Add(Me.lbl_Stat_8)
        Me.Controls.Add(Me.lbl_Stat_3)
        Me.Controls.Add(Me.lbl_opis)
        Me.Controls.Add(Me.PanelLine)
        Me.Controls.Add(Me.lbl_F_opt_2)
        Me.Controls.Add(Me.lbl_F_opt_1)
        Me.Controls.Add(Me.lbl_datum)
        Me.Controls.Add(Me.lbl_Stat_2)
        Me.Controls.Add(Me.lbl_Stat_4)
        Me.Controls.Add(Me.lbl_Stat_1)
        Me.Controls.Add(Me.lbl_broj)
        Me.Controls.Add(Me.lbl_napomena)
        Me.Controls.Add(Me.lbl_main)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Skladiste_OTPIS_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Skladiste_OTPIS_Item"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMain.ResumeLayout(False)
        Me.PanelMain2.ResumeLayout(False)
        Me.Panel_GridMain.ResumeLayout(False)
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
