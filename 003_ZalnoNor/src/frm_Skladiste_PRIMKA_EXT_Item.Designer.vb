<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Skladiste_PRIMKA_EXT_Item
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Skladiste_PRIMKA_EXT_Item))
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim AppearanceTab_SalonMAP As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook_SalonMap As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.UltraButton_Uvoz_ExternaPrimka = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.lbl_stat_23 = New System.Windows.Forms.Label()
        Me.lbl_stat_21 = New System.Windows.Forms.Label()
        Me.lbl_Ukupno_POV_NAK = New System.Windows.Forms.Label()
        Me.lbl_stat_22 = New System.Windows.Forms.Label()
        Me.lbl_Ukupno_PDV = New System.Windows.Forms.Label()
        Me.lbl_stat_20 = New System.Windows.Forms.Label()
        Me.lbl_Ukupno_VPC = New System.Windows.Forms.Label()
        Me.lbl_stat_15 = New System.Windows.Forms.Label()
        Me.lbl_note_4 = New System.Windows.Forms.Label()
        Me.lbl_stat_14 = New System.Windows.Forms.Label()
        Me.lbl_note_3 = New System.Windows.Forms.Label()
        Me.lbl_stat_13 = New System.Windows.Forms.Label()
        Me.lbl_note_2 = New System.Windows.Forms.Label()
        Me.lbl_stat_12 = New System.Windows.Forms.Label()
        Me.lbl_note_1 = New System.Windows.Forms.Label()
        Me.lbl_stat_11 = New System.Windows.Forms.Label()
        Me.lbl_datum_isporuke = New System.Windows.Forms.Label()
        Me.lbl_stat_10 = New System.Windows.Forms.Label()
        Me.lbl_datum_knjizenja = New System.Windows.Forms.Label()
        Me.lbl_stat_9 = New System.Windows.Forms.Label()
        Me.lbl_datum_dospijeca = New System.Windows.Forms.Label()
        Me.lbl_stat_8 = New System.Windows.Forms.Label()
        Me.lbl_datum = New System.Windows.Forms.Label()
        Me.lbl_stat_7 = New System.Windows.Forms.Label()
        Me.lbl_Source = New System.Windows.Forms.Label()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_broj = New System.Windows.Forms.Label()
        Me.lbl_stat_6 = New System.Windows.Forms.Label()
        Me.lbl_dob_iban = New System.Windows.Forms.Label()
        Me.lbl_stat_5 = New System.Windows.Forms.Label()
        Me.lbl_dob_oib = New System.Windows.Forms.Label()
        Me.lbl_stat_4 = New System.Windows.Forms.Label()
        Me.lbl_dob_mjesto = New System.Windows.Forms.Label()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_dob_adresa = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_dob_naziv = New System.Windows.Forms.Label()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.lbl_Ukupno_MPC = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.PanelMain.SuspendLayout()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Uvoz_ExternaPrimka)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(8, 636)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(982, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 135
        '
        'UltraButton_Uvoz_ExternaPrimka
        '
        Me.UltraButton_Uvoz_ExternaPrimka.AcceptsFocus = False
        Me.UltraButton_Uvoz_ExternaPrimka.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Uvoz_ExternaPrimka.Appearance = Appearance27
        Me.UltraButton_Uvoz_ExternaPrimka.Location = New System.Drawing.Point(552, 4)
        Me.UltraButton_Uvoz_ExternaPrimka.Name = "UltraButton_Uvoz_ExternaPrimka"
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Uvoz_ExternaPrimka.PressedAppearance = Appearance5
        Me.UltraButton_Uvoz_ExternaPrimka.Size = New System.Drawing.Size(210, 72)
        Me.UltraButton_Uvoz_ExternaPrimka.TabIndex = 4
        Me.UltraButton_Uvoz_ExternaPrimka.Text = "x Kreiranje externe primke"
        Me.UltraButton_Uvoz_ExternaPrimka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance19
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(770, 4)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance16
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(210, 72)
        Me.UltraButton_Cancel.TabIndex = 3
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(3, 692)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(996, 26)
        Me.lab_F_options.TabIndex = 136
        Me.lab_F_options.Text = "xxx F2 - Redoslijed    F7 - Ispis    F8 - Briši narudžbu    F12 - Briši sv" & _
            "e narudžbe    ENTER - Detalji narudžbe    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_23
        '
        Me.lbl_stat_23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_23.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_23.Location = New System.Drawing.Point(725, 578)
        Me.lbl_stat_23.Name = "lbl_stat_23"
        Me.lbl_stat_23.Size = New System.Drawing.Size(169, 20)
        Me.lbl_stat_23.TabIndex = 133
        Me.lbl_stat_23.Text = "x Ukupno MPC:"
        Me.lbl_stat_23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_21
        '
        Me.lbl_stat_21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_21.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_21.Location = New System.Drawing.Point(475, 578)
        Me.lbl_stat_21.Name = "lbl_stat_21"
        Me.lbl_stat_21.Size = New System.Drawing.Size(124, 20)
        Me.lbl_stat_21.TabIndex = 131
        Me.lbl_stat_21.Text = "x Ukupno POV.NAK:"
        Me.lbl_stat_21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Ukupno_POV_NAK
        '
        Me.lbl_Ukupno_POV_NAK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Ukupno_POV_NAK.AutoEllipsis = True
        Me.lbl_Ukupno_POV_NAK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Ukupno_POV_NAK.ForeColor = System.Drawing.Color.White
        Me.lbl_Ukupno_POV_NAK.Location = New System.Drawing.Point(475, 599)
        Me.lbl_Ukupno_POV_NAK.Name = "lbl_Ukupno_POV_NAK"
        Me.lbl_Ukupno_POV_NAK.Size = New System.Drawing.Size(124, 31)
        Me.lbl_Ukupno_POV_NAK.TabIndex = 132
        Me.lbl_Ukupno_POV_NAK.Text = "x1.123.456,78"
        Me.lbl_Ukupno_POV_NAK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_22
        '
        Me.lbl_stat_22.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_22.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_22.Location = New System.Drawing.Point(600, 578)
        Me.lbl_stat_22.Name = "lbl_stat_22"
        Me.lbl_stat_22.Size = New System.Drawing.Size(124, 20)
        Me.lbl_stat_22.TabIndex = 129
        Me.lbl_stat_22.Text = "x Ukupno PDV:"
        Me.lbl_stat_22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Ukupno_PDV
        '
        Me.lbl_Ukupno_PDV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Ukupno_PDV.AutoEllipsis = True
        Me.lbl_Ukupno_PDV.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Ukupno_PDV.ForeColor = System.Drawing.Color.White
        Me.lbl_Ukupno_PDV.Location = New System.Drawing.Point(600, 599)
        Me.lbl_Ukupno_PDV.Name = "lbl_Ukupno_PDV"
        Me.lbl_Ukupno_PDV.Size = New System.Drawing.Size(124, 31)
        Me.lbl_Ukupno_PDV.TabIndex = 130
        Me.lbl_Ukupno_PDV.Text = "x1.123.456,78"
        Me.lbl_Ukupno_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_20
        '
        Me.lbl_stat_20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_20.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_20.Location = New System.Drawing.Point(350, 578)
        Me.lbl_stat_20.Name = "lbl_stat_20"
        Me.lbl_stat_20.Size = New System.Drawing.Size(124, 20)
        Me.lbl_stat_20.TabIndex = 127
        Me.lbl_stat_20.Text = "x Ukupno VPC:"
        Me.lbl_stat_20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Ukupno_VPC
        '
        Me.lbl_Ukupno_VPC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Ukupno_VPC.AutoEllipsis = True
        Me.lbl_Ukupno_VPC.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Ukupno_VPC.ForeColor = System.Drawing.Color.White
        Me.lbl_Ukupno_VPC.Location = New System.Drawing.Point(350, 599)
        Me.lbl_Ukupno_VPC.Name = "lbl_Ukupno_VPC"
        Me.lbl_Ukupno_VPC.Size = New System.Drawing.Size(124, 31)
        Me.lbl_Ukupno_VPC.TabIndex = 128
        Me.lbl_Ukupno_VPC.Text = "x1.123.456,78"
        Me.lbl_Ukupno_VPC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_15
        '
        Me.lbl_stat_15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_15.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_15.Location = New System.Drawing.Point(686, 162)
        Me.lbl_stat_15.Name = "lbl_stat_15"
        Me.lbl_stat_15.Size = New System.Drawing.Size(86, 26)
        Me.lbl_stat_15.TabIndex = 125
        Me.lbl_stat_15.Text = "x Zabiljeska 4:"
        Me.lbl_stat_15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_note_4
        '
        Me.lbl_note_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_note_4.AutoEllipsis = True
        Me.lbl_note_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_note_4.ForeColor = System.Drawing.Color.White
        Me.lbl_note_4.Location = New System.Drawing.Point(773, 162)
        Me.lbl_note_4.Name = "lbl_note_4"
        Me.lbl_note_4.Size = New System.Drawing.Size(221, 26)
        Me.lbl_note_4.TabIndex = 126
        Me.lbl_note_4.Text = "x Text goes here"
        Me.lbl_note_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_14
        '
        Me.lbl_stat_14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_14.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_14.Location = New System.Drawing.Point(686, 135)
        Me.lbl_stat_14.Name = "lbl_stat_14"
        Me.lbl_stat_14.Size = New System.Drawing.Size(86, 26)
        Me.lbl_stat_14.TabIndex = 123
        Me.lbl_stat_14.Text = "x Zabiljeska 3:"
        Me.lbl_stat_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_note_3
        '
        Me.lbl_note_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_note_3.AutoEllipsis = True
        Me.lbl_note_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_note_3.ForeColor = System.Drawing.Color.White
        Me.lbl_note_3.Location = New System.Drawing.Point(773, 135)
        Me.lbl_note_3.Name = "lbl_note_3"
        Me.lbl_note_3.Size = New System.Drawing.Size(221, 26)
        Me.lbl_note_3.TabIndex = 124
        Me.lbl_note_3.Text = "x Text goes here"
        Me.lbl_note_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_13
        '
        Me.lbl_stat_13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_13.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_13.Location = New System.Drawing.Point(686, 108)
        Me.lbl_stat_13.Name = "lbl_stat_13"
        Me.lbl_stat_13.Size = New System.Drawing.Size(86, 26)
        Me.lbl_stat_13.TabIndex = 121
        Me.lbl_stat_13.Text = "x Zabiljeska 2:"
        Me.lbl_stat_13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_note_2
        '
        Me.lbl_note_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_note_2.AutoEllipsis = True
        Me.lbl_note_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_note_2.ForeColor = System.Drawing.Color.White
        Me.lbl_note_2.Location = New System.Drawing.Point(773, 108)
        Me.lbl_note_2.Name = "lbl_note_2"
        Me.lbl_note_2.Size = New System.Drawing.Size(221, 26)
        Me.lbl_note_2.TabIndex = 122
        Me.lbl_note_2.Text = "x Text goes here"
        Me.lbl_note_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_12
        '
        Me.lbl_stat_12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_12.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_12.Location = New System.Drawing.Point(686, 81)
        Me.lbl_stat_12.Name = "lbl_stat_12"
        Me.lbl_stat_12.Size = New System.Drawing.Size(86, 26)
        Me.lbl_stat_12.TabIndex = 119
        Me.lbl_stat_12.Text = "x Zabiljeska 1:"
        Me.lbl_stat_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_note_1
        '
        Me.lbl_note_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_note_1.AutoEllipsis = True
        Me.lbl_note_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_note_1.ForeColor = System.Drawing.Color.White
        Me.lbl_note_1.Location = New System.Drawing.Point(773, 81)
        Me.lbl_note_1.Name = "lbl_note_1"
        Me.lbl_note_1.Size = New System.Drawing.Size(221, 26)
        Me.lbl_note_1.TabIndex = 120
        Me.lbl_note_1.Text = "x Text goes here"
        Me.lbl_note_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_11
        '
        Me.lbl_stat_11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_11.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_11.Location = New System.Drawing.Point(8, 162)
        Me.lbl_stat_11.Name = "lbl_stat_11"
        Me.lbl_stat_11.Size = New System.Drawing.Size(122, 26)
        Me.lbl_stat_11.TabIndex = 117
        Me.lbl_stat_11.Text = "x Datum isporuke:"
        Me.lbl_stat_11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_datum_isporuke
        '
        Me.lbl_datum_isporuke.AutoEllipsis = True
        Me.lbl_datum_isporuke.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_datum_isporuke.ForeColor = System.Drawing.Color.White
        Me.lbl_datum_isporuke.Location = New System.Drawing.Point(131, 162)
        Me.lbl_datum_isporuke.Name = "lbl_datum_isporuke"
        Me.lbl_datum_isporuke.Size = New System.Drawing.Size(186, 26)
        Me.lbl_datum_isporuke.TabIndex = 118
        Me.lbl_datum_isporuke.Text = "x Text goes here"
        Me.lbl_datum_isporuke.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_10
        '
        Me.lbl_stat_10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_10.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_10.Location = New System.Drawing.Point(8, 135)
        Me.lbl_stat_10.Name = "lbl_stat_10"
        Me.lbl_stat_10.Size = New System.Drawing.Size(122, 26)
        Me.lbl_stat_10.TabIndex = 115
        Me.lbl_stat_10.Text = "x Datum knjizenja:"
        Me.lbl_stat_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_datum_knjizenja
        '
        Me.lbl_datum_knjizenja.AutoEllipsis = True
        Me.lbl_datum_knjizenja.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_datum_knjizenja.ForeColor = System.Drawing.Color.White
        Me.lbl_datum_knjizenja.Location = New System.Drawing.Point(131, 135)
        Me.lbl_datum_knjizenja.Name = "lbl_datum_knjizenja"
        Me.lbl_datum_knjizenja.Size = New System.Drawing.Size(186, 26)
        Me.lbl_datum_knjizenja.TabIndex = 116
        Me.lbl_datum_knjizenja.Text = "x Text goes here"
        Me.lbl_datum_knjizenja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_9
        '
        Me.lbl_stat_9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_9.Location = New System.Drawing.Point(8, 108)
        Me.lbl_stat_9.Name = "lbl_stat_9"
        Me.lbl_stat_9.Size = New System.Drawing.Size(122, 26)
        Me.lbl_stat_9.TabIndex = 113
        Me.lbl_stat_9.Text = "x Datum dospijeca:"
        Me.lbl_stat_9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_datum_dospijeca
        '
        Me.lbl_datum_dospijeca.AutoEllipsis = True
        Me.lbl_datum_dospijeca.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_datum_dospijeca.ForeColor = System.Drawing.Color.White
        Me.lbl_datum_dospijeca.Location = New System.Drawing.Point(131, 108)
        Me.lbl_datum_dospijeca.Name = "lbl_datum_dospijeca"
        Me.lbl_datum_dospijeca.Size = New System.Drawing.Size(186, 26)
        Me.lbl_datum_dospijeca.TabIndex = 114
        Me.lbl_datum_dospijeca.Text = "x Text goes here"
        Me.lbl_datum_dospijeca.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_8
        '
        Me.lbl_stat_8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_8.Location = New System.Drawing.Point(8, 81)
        Me.lbl_stat_8.Name = "lbl_stat_8"
        Me.lbl_stat_8.Size = New System.Drawing.Size(122, 26)
        Me.lbl_stat_8.TabIndex = 111
        Me.lbl_stat_8.Text = "x Datum:"
        Me.lbl_stat_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_datum
        '
        Me.lbl_datum.AutoEllipsis = True
        Me.lbl_datum.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_datum.ForeColor = System.Drawing.Color.White
        Me.lbl_datum.Location = New System.Drawing.Point(131, 81)
        Me.lbl_datum.Name = "lbl_datum"
        Me.lbl_datum.Size = New System.Drawing.Size(186, 26)
        Me.lbl_datum.TabIndex = 112
        Me.lbl_datum.Text = "x Text goes here"
        Me.lbl_datum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_7
        '
        Me.lbl_stat_7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_7.Location = New System.Drawing.Point(686, 50)
        Me.lbl_stat_7.Name = "lbl_stat_7"
        Me.lbl_stat_7.Size = New System.Drawing.Size(86, 30)
        Me.lbl_stat_7.TabIndex = 109
        Me.lbl_stat_7.Text = "x Izvor:"
        Me.lbl_stat_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Source
        '
        Me.lbl_Source.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Source.AutoEllipsis = True
        Me.lbl_Source.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Source.ForeColor = System.Drawing.Color.White
        Me.lbl_Source.Location = New System.Drawing.Point(773, 50)
        Me.lbl_Source.Name = "lbl_Source"
        Me.lbl_Source.Size = New System.Drawing.Size(221, 30)
        Me.lbl_Source.TabIndex = 110
        Me.lbl_Source.Text = "x Text goes here"
        Me.lbl_Source.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(8, 50)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(54, 30)
        Me.lbl_stat_1.TabIndex = 107
        Me.lbl_stat_1.Text = "x Broj:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_broj
        '
        Me.lbl_broj.AutoEllipsis = True
        Me.lbl_broj.ForeColor = System.Drawing.Color.White
        Me.lbl_broj.Location = New System.Drawing.Point(63, 50)
        Me.lbl_broj.Name = "lbl_broj"
        Me.lbl_broj.Size = New System.Drawing.Size(254, 30)
        Me.lbl_broj.TabIndex = 108
        Me.lbl_broj.Text = "x Text goes here"
        Me.lbl_broj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_6
        '
        Me.lbl_stat_6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_6.Location = New System.Drawing.Point(318, 168)
        Me.lbl_stat_6.Name = "lbl_stat_6"
        Me.lbl_stat_6.Size = New System.Drawing.Size(122, 20)
        Me.lbl_stat_6.TabIndex = 105
        Me.lbl_stat_6.Text = "x Dobavljač IBAN:"
        Me.lbl_stat_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_dob_iban
        '
        Me.lbl_dob_iban.AutoEllipsis = True
        Me.lbl_dob_iban.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_dob_iban.ForeColor = System.Drawing.Color.White
        Me.lbl_dob_iban.Location = New System.Drawing.Point(441, 168)
        Me.lbl_dob_iban.Name = "lbl_dob_iban"
        Me.lbl_dob_iban.Size = New System.Drawing.Size(244, 20)
        Me.lbl_dob_iban.TabIndex = 106
        Me.lbl_dob_iban.Text = "x Text goes here"
        Me.lbl_dob_iban.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_5
        '
        Me.lbl_stat_5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_5.Location = New System.Drawing.Point(318, 147)
        Me.lbl_stat_5.Name = "lbl_stat_5"
        Me.lbl_stat_5.Size = New System.Drawing.Size(122, 20)
        Me.lbl_stat_5.TabIndex = 103
        Me.lbl_stat_5.Text = "x Dobavljač OIB:"
        Me.lbl_stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_dob_oib
        '
        Me.lbl_dob_oib.AutoEllipsis = True
        Me.lbl_dob_oib.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_dob_oib.ForeColor = System.Drawing.Color.White
        Me.lbl_dob_oib.Location = New System.Drawing.Point(441, 147)
        Me.lbl_dob_oib.Name = "lbl_dob_oib"
        Me.lbl_dob_oib.Size = New System.Drawing.Size(244, 20)
        Me.lbl_dob_oib.TabIndex = 104
        Me.lbl_dob_oib.Text = "x Text goes here"
        Me.lbl_dob_oib.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_4.Location = New System.Drawing.Point(318, 126)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(122, 20)
        Me.lbl_stat_4.TabIndex = 101
        Me.lbl_stat_4.Text = "x Dobavljač mjesto:"
        Me.lbl_stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_dob_mjesto
        '
        Me.lbl_dob_mjesto.AutoEllipsis = True
        Me.lbl_dob_mjesto.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_dob_mjesto.ForeColor = System.Drawing.Color.White
        Me.lbl_dob_mjesto.Location = New System.Drawing.Point(441, 126)
        Me.lbl_dob_mjesto.Name = "lbl_dob_mjesto"
        Me.lbl_dob_mjesto.Size = New System.Drawing.Size(244, 20)
        Me.lbl_dob_mjesto.TabIndex = 102
        Me.lbl_dob_mjesto.Text = "x Text goes here"
        Me.lbl_dob_mjesto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_3.Location = New System.Drawing.Point(318, 105)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(122, 20)
        Me.lbl_stat_3.TabIndex = 99
        Me.lbl_stat_3.Text = "x Dobavljač adresa:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_dob_adresa
        '
        Me.lbl_dob_adresa.AutoEllipsis = True
        Me.lbl_dob_adresa.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_dob_adresa.ForeColor = System.Drawing.Color.White
        Me.lbl_dob_adresa.Location = New System.Drawing.Point(441, 105)
        Me.lbl_dob_adresa.Name = "lbl_dob_adresa"
        Me.lbl_dob_adresa.Size = New System.Drawing.Size(244, 20)
        Me.lbl_dob_adresa.TabIndex = 100
        Me.lbl_dob_adresa.Text = "x Text goes here"
        Me.lbl_dob_adresa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(318, 67)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(122, 20)
        Me.lbl_stat_2.TabIndex = 97
        Me.lbl_stat_2.Text = "x Dobavljač naziv:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_dob_naziv
        '
        Me.lbl_dob_naziv.AutoEllipsis = True
        Me.lbl_dob_naziv.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_dob_naziv.ForeColor = System.Drawing.Color.White
        Me.lbl_dob_naziv.Location = New System.Drawing.Point(441, 67)
        Me.lbl_dob_naziv.Name = "lbl_dob_naziv"
        Me.lbl_dob_naziv.Size = New System.Drawing.Size(244, 20)
        Me.lbl_dob_naziv.TabIndex = 98
        Me.lbl_dob_naziv.Text = "x Text goes here"
        Me.lbl_dob_naziv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_headline
        '
        Me.lbl_headline.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_headline.Location = New System.Drawing.Point(7, 2)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(987, 47)
        Me.lbl_headline.TabIndex = 96
        Me.lbl_headline.Text = "x DETALJI EKSTERNE PRIMKE"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PanelMain
        '
        Me.PanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.PanelMain.Controls.Add(Me.UltraGrid_Main)
        Me.PanelMain.Location = New System.Drawing.Point(0, 191)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(999, 383)
        Me.PanelMain.TabIndex = 137
        '
        'Panel_Buttons_UpDown
        '
        Me.Panel_Buttons_UpDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_down)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_down)
        Me.Panel_Buttons_UpDown.Location = New System.Drawing.Point(918, 0)
        Me.Panel_Buttons_UpDown.Name = "Panel_Buttons_UpDown"
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(80, 380)
        Me.Panel_Buttons_UpDown.TabIndex = 1
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Appearance20.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Appearance20.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance20.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance20
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(3, 3)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance12
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(70, 69)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance18
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(3, 78)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance6
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(70, 69)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Appearance22.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance22.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance22
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(3, 228)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance13
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(70, 69)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance11
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(3, 153)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance9
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(70, 69)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        AppearanceTab_SalonMAP.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = AppearanceTab_SalonMAP
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance4
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance15
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid_Main.DisplayLayout.RowConnectorColor = System.Drawing.Color.Black
        Appearance24.BackColor = System.Drawing.Color.Black
        ScrollBarLook_SalonMap.Appearance = Appearance24
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook_SalonMap
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(914, 380)
        Me.UltraGrid_Main.TabIndex = 2
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_Ukupno_MPC
        '
        Me.lbl_Ukupno_MPC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Ukupno_MPC.AutoEllipsis = True
        Me.lbl_Ukupno_MPC.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Ukupno_MPC.ForeColor = System.Drawing.Color.White
        Me.lbl_Ukupno_MPC.Location = New System.Drawing.Point(725, 599)
        Me.lbl_Ukupno_MPC.Name = "lbl_Ukupno_MPC"
        Me.lbl_Ukupno_MPC.Size = New System.Drawing.Size(169, 31)
        Me.lbl_Ukupno_MPC.TabIndex = 134
        Me.lbl_Ukupno_MPC.Text = "x1.123.456,78"
        Me.lbl_Ukupno_MPC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_Skladiste_PRIMKA_EXT_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.lbl_stat_23)
        Me.Controls.Add(Me.lbl_stat_21)
        Me.Controls.Add(Me.lbl_Ukupno_POV_NAK)
        Me.Controls.Add(Me.lbl_stat_22)
        Me.Controls.Add(Me.lbl_Ukupno_PDV)
        Me.Controls.Add(Me.lbl_stat_20)
        Me.Controls.Add(Me.lbl_Ukupno_VPC)
        Me.Controls.Add(Me.lbl_stat_15)
        Me.Controls.Add(Me.lbl_note_4)
        Me.Controls.Add(Me.lbl_stat_14)
        Me.Controls.Add(Me.lbl_note_3)
        Me.Controls.Add(Me.lbl_stat_13)
        Me.Controls.Add(Me.lbl_note_2)
        Me.Controls.Add(Me.lbl_stat_12)
        Me.Controls.Add(Me.lbl_note_1)
        Me.Controls.Add(Me.lbl_stat_11)
        Me.Controls.Add(Me.lbl_datum_isporuke)
        Me.Controls.Add(Me.lbl_stat_10)
        Me.Controls.Add(Me.lbl_datum_knjizenja)
        Me.Controls.Add(Me.lbl_stat_9)
        Me.Controls.Add(Me.lbl_datum_dospijeca)
        Me.Controls.Add(Me.lbl_stat_8)
        Me.Controls.Add(Me.lbl_datum)
        Me.Controls.Add(Me.lbl_stat_7)
        Me.Controls.Add(Me.lbl_Source)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.lbl_broj)
        Me.Controls.Add(Me.lbl_stat_6)
        Me.Controls.Add(Me.lbl_dob_iban)
        Me.Controls.Add(Me.lbl_stat_5)
        Me.Controls.Add(Me.lbl_dob_oib)
        Me.Controls.Add(Me.lbl_stat_4)
        Me.Controls.Add(Me.lbl_dob_mjesto)
        Me.Controls.Add(Me.lbl_stat_3)
        Me.Controls.Add(Me.lbl_dob_adresa)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.lbl_dob_naziv)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.lbl_Ukupno_MPC)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Skladiste_PRIMKA_EXT_Item"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Skladiste_PRIMKA_EXT_Item"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.PanelMain.ResumeLayout(False)
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_23 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_21 As System.Windows.Forms.Label
    Friend WithEvents lbl_Ukupno_POV_NAK As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_22 As System.Windows.Forms.Label
    Friend WithEvents lbl_Ukupno_PDV As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_20 As System.Windows.Forms.Label
    Friend WithEvents lbl_Ukupno_VPC As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_15 As System.Windows.Forms.Label
    Friend WithEvents lbl_note_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_14 As System.Windows.Forms.Label
    Friend WithEvents lbl_note_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_13 As System.Windows.Forms.Label
    Friend WithEvents lbl_note_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_12 As System.Windows.Forms.Label
    Friend WithEvents lbl_note_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_11 As System.Windows.Forms.Label
    Friend WithEvents lbl_datum_isporuke As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_10 As System.Windows.Forms.Label
    Friend WithEvents lbl_datum_knjizenja As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_9 As System.Windows.Forms.Label
    Friend WithEvents lbl_datum_dospijeca As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_8 As System.Windows.Forms.Label
    Friend WithEvents lbl_datum As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_7 As System.Windows.Forms.Label
    Friend WithEvents lbl_Source As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_broj As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_dob_iban As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_dob_oib As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_dob_mjesto As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_dob_adresa As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_dob_naziv As System.Windows.Forms.Label
    Private WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_Ukupno_MPC As System.Windows.Forms.Label
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraButton_Uvoz_ExternaPrimka As Infragistics.Win.Misc.UltraButton
End Class
