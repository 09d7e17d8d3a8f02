<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Pub_SELECT_OSOBA
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Pub_SELECT_OSOBA))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.picbox_osoba = New System.Windows.Forms.PictureBox()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.lbl_stat11 = New System.Windows.Forms.Label()
        Me.lbl_stat10 = New System.Windows.Forms.Label()
        Me.lbl_stat9 = New System.Windows.Forms.Label()
        Me.lbl_stat8 = New System.Windows.Forms.Label()
        Me.lbl_stat7 = New System.Windows.Forms.Label()
        Me.lbl_stat6 = New System.Windows.Forms.Label()
        Me.lbl_stat5 = New System.Windows.Forms.Label()
        Me.lbl_stat4 = New System.Windows.Forms.Label()
        Me.lbl_stat3 = New System.Windows.Forms.Label()
        Me.lbl_stat2 = New System.Windows.Forms.Label()
        Me.lbl_stat1 = New System.Windows.Forms.Label()
        Me.lbl_djelatno_mjesto = New System.Windows.Forms.Label()
        Me.lbl_note = New System.Windows.Forms.Label()
        Me.lbl_place = New System.Windows.Forms.Label()
        Me.lbl_address = New System.Windows.Forms.Label()
        Me.lbl_mob_private = New System.Windows.Forms.Label()
        Me.lbl_tel_private = New System.Windows.Forms.Label()
        Me.lbl_tel_company = New System.Windows.Forms.Label()
        Me.lbl_popust = New System.Windows.Forms.Label()
        Me.lbl_kartica = New System.Windows.Forms.Label()
        Me.lbl_company = New System.Windows.Forms.Label()
        Me.lbl_name = New System.Windows.Forms.Label()
        Me.UltraButton_OdabirOsobeIzListe = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_Description = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.txt_kartica = New System.Windows.Forms.TextBox()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.TimerTyping = New System.Windows.Forms.Timer(Me.components)
        CType(Me.picbox_osoba, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picbox_osoba
        '
        Me.picbox_osoba.Image = CType(resources.GetObject("picbox_osoba.Image"), System.Drawing.Image)
        Me.picbox_osoba.Location = New System.Drawing.Point(3, 64)
        Me.picbox_osoba.Name = "picbox_osoba"
        Me.picbox_osoba.Size = New System.Drawing.Size(256, 310)
        Me.picbox_osoba.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picbox_osoba.TabIndex = 4
        Me.picbox_osoba.TabStop = False
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.White
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance3
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(397, 493)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance1
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(230, 72)
        Me.UltraButton_Cancel.TabIndex = 28
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(0, 546)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(635, 26)
        Me.lab_F_options_2.TabIndex = 25
        Me.lab_F_options_2.Text = "x ENTER - Nastavak    ESC - Izlaz"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(0, 520)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(635, 26)
        Me.lab_F_options_1.TabIndex = 26
        Me.lab_F_options_1.Text = "x ENTER - Nastavak    ESC - Izlaz"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat11
        '
        Me.lbl_stat11.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_stat11.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat11.Location = New System.Drawing.Point(260, 375)
        Me.lbl_stat11.Name = "lbl_stat11"
        Me.lbl_stat11.Size = New System.Drawing.Size(124, 20)
        Me.lbl_stat11.TabIndex = 22
        Me.lbl_stat11.Text = "x Postotak popusta:"
        Me.lbl_stat11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat10
        '
        Me.lbl_stat10.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat10.Location = New System.Drawing.Point(260, 65)
        Me.lbl_stat10.Name = "lbl_stat10"
        Me.lbl_stat10.Size = New System.Drawing.Size(364, 30)
        Me.lbl_stat10.TabIndex = 1
        Me.lbl_stat10.Text = "x Broj kartice:"
        Me.lbl_stat10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat9
        '
        Me.lbl_stat9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat9.Location = New System.Drawing.Point(260, 228)
        Me.lbl_stat9.Name = "lbl_stat9"
        Me.lbl_stat9.Size = New System.Drawing.Size(124, 20)
        Me.lbl_stat9.TabIndex = 8
        Me.lbl_stat9.Text = "x Djelatno mjesto:"
        Me.lbl_stat9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat8
        '
        Me.lbl_stat8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat8.Location = New System.Drawing.Point(260, 207)
        Me.lbl_stat8.Name = "lbl_stat8"
        Me.lbl_stat8.Size = New System.Drawing.Size(124, 20)
        Me.lbl_stat8.TabIndex = 6
        Me.lbl_stat8.Text = "x Naziv tvrtke:"
        Me.lbl_stat8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat7
        '
        Me.lbl_stat7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat7.Location = New System.Drawing.Point(260, 354)
        Me.lbl_stat7.Name = "lbl_stat7"
        Me.lbl_stat7.Size = New System.Drawing.Size(124, 20)
        Me.lbl_stat7.TabIndex = 20
        Me.lbl_stat7.Text = "x Napomena:"
        Me.lbl_stat7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat6
        '
        Me.lbl_stat6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat6.Location = New System.Drawing.Point(260, 333)
        Me.lbl_stat6.Name = "lbl_stat6"
        Me.lbl_stat6.Size = New System.Drawing.Size(124, 20)
        Me.lbl_stat6.TabIndex = 18
        Me.lbl_stat6.Text = "x Mjesto stanov.:"
        Me.lbl_stat6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat5
        '
        Me.lbl_stat5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat5.Location = New System.Drawing.Point(260, 312)
        Me.lbl_stat5.Name = "lbl_stat5"
        Me.lbl_stat5.Size = New System.Drawing.Size(124, 20)
        Me.lbl_stat5.TabIndex = 16
        Me.lbl_stat5.Text = "x Adresa stanov.:"
        Me.lbl_stat5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat4
        '
        Me.lbl_stat4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat4.Location = New System.Drawing.Point(260, 291)
        Me.lbl_stat4.Name = "lbl_stat4"
        Me.lbl_stat4.Size = New System.Drawing.Size(124, 20)
        Me.lbl_stat4.TabIndex = 14
        Me.lbl_stat4.Text = "x Kontakt mobitel:"
        Me.lbl_stat4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat3
        '
        Me.lbl_stat3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat3.Location = New System.Drawing.Point(260, 270)
        Me.lbl_stat3.Name = "lbl_stat3"
        Me.lbl_stat3.Size = New System.Drawing.Size(124, 20)
        Me.lbl_stat3.TabIndex = 12
        Me.lbl_stat3.Text = "x Privatni telefon:"
        Me.lbl_stat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat2
        '
        Me.lbl_stat2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat2.Location = New System.Drawing.Point(260, 249)
        Me.lbl_stat2.Name = "lbl_stat2"
        Me.lbl_stat2.Size = New System.Drawing.Size(124, 20)
        Me.lbl_stat2.TabIndex = 10
        Me.lbl_stat2.Text = "x Telefon u tvrtci:"
        Me.lbl_stat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1.Location = New System.Drawing.Point(260, 135)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(364, 30)
        Me.lbl_stat1.TabIndex = 4
        Me.lbl_stat1.Text = "x Ime i prezime:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_djelatno_mjesto
        '
        Me.lbl_djelatno_mjesto.AutoEllipsis = True
        Me.lbl_djelatno_mjesto.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_djelatno_mjesto.Location = New System.Drawing.Point(385, 228)
        Me.lbl_djelatno_mjesto.Name = "lbl_djelatno_mjesto"
        Me.lbl_djelatno_mjesto.Size = New System.Drawing.Size(239, 20)
        Me.lbl_djelatno_mjesto.TabIndex = 9
        Me.lbl_djelatno_mjesto.Text = "Text goes here"
        Me.lbl_djelatno_mjesto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_note
        '
        Me.lbl_note.AutoEllipsis = True
        Me.lbl_note.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_note.Location = New System.Drawing.Point(385, 354)
        Me.lbl_note.Name = "lbl_note"
        Me.lbl_note.Size = New System.Drawing.Size(239, 20)
        Me.lbl_note.TabIndex = 21
        Me.lbl_note.Text = "Text goes here"
        Me.lbl_note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_place
        '
        Me.lbl_place.AutoEllipsis = True
        Me.lbl_place.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_place.Location = New System.Drawing.Point(385, 333)
        Me.lbl_place.Name = "lbl_place"
        Me.lbl_place.Size = New System.Drawing.Size(239, 20)
        Me.lbl_place.TabIndex = 19
        Me.lbl_place.Text = "Text goes here"
        Me.lbl_place.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_address
        '
        Me.lbl_address.AutoEllipsis = True
        Me.lbl_address.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_address.Location = New System.Drawing.Point(385, 312)
        Me.lbl_address.Name = "lbl_address"
        Me.lbl_address.Size = New System.Drawing.Size(239, 20)
        Me.lbl_address.TabIndex = 17
        Me.lbl_address.Text = "Text goes here"
        Me.lbl_address.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_mob_private
        '
        Me.lbl_mob_private.AutoEllipsis = True
        Me.lbl_mob_private.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_mob_private.Location = New System.Drawing.Point(385, 291)
        Me.lbl_mob_private.Name = "lbl_mob_private"
        Me.lbl_mob_private.Size = New System.Drawing.Size(239, 20)
        Me.lbl_mob_private.TabIndex = 15
        Me.lbl_mob_private.Text = "Text goes here"
        Me.lbl_mob_private.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_tel_private
        '
        Me.lbl_tel_private.AutoEllipsis = True
        Me.lbl_tel_private.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_tel_private.Location = New System.Drawing.Point(385, 270)
        Me.lbl_tel_private.Name = "lbl_tel_private"
        Me.lbl_tel_private.Size = New System.Drawing.Size(239, 20)
        Me.lbl_tel_private.TabIndex = 13
        Me.lbl_tel_private.Text = "Text goes here"
        Me.lbl_tel_private.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_tel_company
        '
        Me.lbl_tel_company.AutoEllipsis = True
        Me.lbl_tel_company.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_tel_company.Location = New System.Drawing.Point(385, 249)
        Me.lbl_tel_company.Name = "lbl_tel_company"
        Me.lbl_tel_company.Size = New System.Drawing.Size(239, 20)
        Me.lbl_tel_company.TabIndex = 11
        Me.lbl_tel_company.Text = "Text goes here"
        Me.lbl_tel_company.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_popust
        '
        Me.lbl_popust.AutoEllipsis = True
        Me.lbl_popust.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_popust.Location = New System.Drawing.Point(385, 375)
        Me.lbl_popust.Name = "lbl_popust"
        Me.lbl_popust.Size = New System.Drawing.Size(239, 20)
        Me.lbl_popust.TabIndex = 23
        Me.lbl_popust.Text = "Text goes here"
        Me.lbl_popust.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_kartica
        '
        Me.lbl_kartica.AutoEllipsis = True
        Me.lbl_kartica.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_kartica.Location = New System.Drawing.Point(263, 98)
        Me.lbl_kartica.Name = "lbl_kartica"
        Me.lbl_kartica.Size = New System.Drawing.Size(361, 30)
        Me.lbl_kartica.TabIndex = 2
        Me.lbl_kartica.Text = "Text goes here"
        Me.lbl_kartica.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_company
        '
        Me.lbl_company.AutoEllipsis = True
        Me.lbl_company.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_company.ForeColor = System.Drawing.Color.White
        Me.lbl_company.Location = New System.Drawing.Point(385, 207)
        Me.lbl_company.Name = "lbl_company"
        Me.lbl_company.Size = New System.Drawing.Size(239, 20)
        Me.lbl_company.TabIndex = 7
        Me.lbl_company.Text = "Text goes here"
        Me.lbl_company.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_name
        '
        Me.lbl_name.AutoEllipsis = True
        Me.lbl_name.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_name.Location = New System.Drawing.Point(263, 166)
        Me.lbl_name.Name = "lbl_name"
        Me.lbl_name.Size = New System.Drawing.Size(361, 40)
        Me.lbl_name.TabIndex = 5
        Me.lbl_name.Text = "Text goes here"
        Me.lbl_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_OdabirOsobeIzListe
        '
        Me.UltraButton_OdabirOsobeIzListe.AcceptsFocus = False
        Me.UltraButton_OdabirOsobeIzListe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OdabirOsobeIzListe.Appearance = Appearance5
        Me.UltraButton_OdabirOsobeIzListe.Location = New System.Drawing.Point(159, 493)
        Me.UltraButton_OdabirOsobeIzListe.Name = "UltraButton_OdabirOsobeIzListe"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OdabirOsobeIzListe.PressedAppearance = Appearance6
        Me.UltraButton_OdabirOsobeIzListe.Size = New System.Drawing.Size(230, 72)
        Me.UltraButton_OdabirOsobeIzListe.TabIndex = 27
        Me.UltraButton_OdabirOsobeIzListe.Text = "x Odabir osobe iz liste"
        Me.UltraButton_OdabirOsobeIzListe.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_Description
        '
        Me.lbl_Description.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Description.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_Description.Location = New System.Drawing.Point(4, 400)
        Me.lbl_Description.Name = "lbl_Description"
        Me.lbl_Description.Size = New System.Drawing.Size(620, 77)
        Me.lbl_Description.TabIndex = 24
        Me.lbl_Description.Text = "Osoba sa skeniranim bar kod brojem postoji u Blue POS sustavu. Registrirani podac" & _
            "i su u gornjem tekstu prozora."
        Me.lbl_Description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(2, 3)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(622, 58)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x PRETRAGA OSOBE"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_kartica
        '
        Me.txt_kartica.BackColor = System.Drawing.Color.White
        Me.txt_kartica.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_kartica.ForeColor = System.Drawing.Color.Black
        Me.txt_kartica.Location = New System.Drawing.Point(268, 97)
        Me.txt_kartica.MaxLength = 25
        Me.txt_kartica.Name = "txt_kartica"
        Me.txt_kartica.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_kartica.ShortcutsEnabled = False
        Me.txt_kartica.Size = New System.Drawing.Size(356, 36)
        Me.txt_kartica.TabIndex = 3
        Me.txt_kartica.Visible = False
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Me.UltraButton_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance7
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(159, 493)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance8
        Me.UltraButton_OK.Size = New System.Drawing.Size(230, 72)
        Me.UltraButton_OK.TabIndex = 42
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TimerTyping
        '
        Me.TimerTyping.Interval = 1000
        '
        'frm_Pub_SELECT_OSOBA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(634, 573)
        Me.Controls.Add(Me.lbl_Description)
        Me.Controls.Add(Me.lbl_popust)
        Me.Controls.Add(Me.lbl_company)
        Me.Controls.Add(Me.lbl_name)
        Me.Controls.Add(Me.lbl_djelatno_mjesto)
        Me.Controls.Add(Me.lbl_note)
        Me.Controls.Add(Me.lbl_place)
        Me.Controls.Add(Me.lbl_mob_private)
        Me.Controls.Add(Me.lbl_tel_private)
        Me.Controls.Add(Me.lbl_tel_company)
        Me.Controls.Add(Me.lbl_stat11)
        Me.Controls.Add(Me.lbl_stat10)
        Me.Controls.Add(Me.lbl_stat9)
        Me.Controls.Add(Me.lbl_stat8)
        Me.Controls.Add(Me.lbl_stat7)
        Me.Controls.Add(Me.lbl_stat6)
        Me.Controls.Add(Me.lbl_stat5)
        Me.Controls.Add(Me.lbl_stat4)
        Me.Controls.Add(Me.lbl_stat3)
        Me.Controls.Add(Me.lbl_stat2)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.picbox_osoba)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lbl_address)
        Me.Controls.Add(Me.UltraButton_OdabirOsobeIzListe)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Controls.Add(Me.txt_kartica)
        Me.Controls.Add(Me.lbl_kartica)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Pub_SELECT_OSOBA"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Pub_SELECT_OSOBA"
        CType(Me.picbox_osoba, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picbox_osoba As System.Windows.Forms.PictureBox
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat11 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat10 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat9 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat8 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat7 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat6 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat5 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat4 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat3 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat2 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Friend WithEvents lbl_djelatno_mjesto As System.Windows.Forms.Label
    Friend WithEvents lbl_note As System.Windows.Forms.Label
    Friend WithEvents lbl_place As System.Windows.Forms.Label
    Friend WithEvents lbl_address As System.Windows.Forms.Label
    Friend WithEvents lbl_mob_private As System.Windows.Forms.Label
    Friend WithEvents lbl_tel_private As System.Windows.Forms.Label
    Friend WithEvents lbl_tel_company As System.Windows.Forms.Label
    Friend WithEvents lbl_popust As System.Windows.Forms.Label
    Friend WithEvents lbl_kartica As System.Windows.Forms.Label
    Friend WithEvents lbl_company As System.Windows.Forms.Label
    Friend WithEvents lbl_name As System.Windows.Forms.Label
    Friend WithEvents UltraButton_OdabirOsobeIzListe As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_Description As System.Windows.Forms.Label
    Private WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents txt_kartica As System.Windows.Forms.TextBox
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TimerTyping As System.Windows.Forms.Timer
End Class
