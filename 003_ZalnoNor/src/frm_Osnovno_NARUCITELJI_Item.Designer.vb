<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Osnovno_NARUCITELJI_Item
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Osnovno_NARUCITELJI_Item))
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
        Me.txt_tel_company = New System.Windows.Forms.TextBox()
        Me.txt_tel_private = New System.Windows.Forms.TextBox()
        Me.txt_mob_private = New System.Windows.Forms.TextBox()
        Me.txt_address = New System.Windows.Forms.TextBox()
        Me.txt_place = New System.Windows.Forms.TextBox()
        Me.txt_note = New System.Windows.Forms.TextBox()
        Me.lbl_note = New System.Windows.Forms.Label()
        Me.lbl_stat7 = New System.Windows.Forms.Label()
        Me.lbl_place = New System.Windows.Forms.Label()
        Me.lbl_stat6 = New System.Windows.Forms.Label()
        Me.lbl_address = New System.Windows.Forms.Label()
        Me.lbl_stat5 = New System.Windows.Forms.Label()
        Me.lbl_mob_private = New System.Windows.Forms.Label()
        Me.lbl_stat4 = New System.Windows.Forms.Label()
        Me.lbl_tel_private = New System.Windows.Forms.Label()
        Me.lbl_stat3 = New System.Windows.Forms.Label()
        Me.lbl_tel_company = New System.Windows.Forms.Label()
        Me.lbl_stat2 = New System.Windows.Forms.Label()
        Me.txt_name = New System.Windows.Forms.TextBox()
        Me.lbl_name = New System.Windows.Forms.Label()
        Me.lbl_stat1 = New System.Windows.Forms.Label()
        Me.lbl_stat8 = New System.Windows.Forms.Label()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.lbl_company = New System.Windows.Forms.Label()
        Me.txt_company = New System.Windows.Forms.TextBox()
        Me.txt_djelatno_mjesto = New System.Windows.Forms.TextBox()
        Me.lbl_djelatno_mjesto = New System.Windows.Forms.Label()
        Me.lbl_stat9 = New System.Windows.Forms.Label()
        Me.lbl_company_ID = New System.Windows.Forms.Label()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_SelectCompany = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_SelectCompany_Clear = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.txt_kartica = New System.Windows.Forms.TextBox()
        Me.lbl_kartica = New System.Windows.Forms.Label()
        Me.lbl_stat10 = New System.Windows.Forms.Label()
        Me.txt_popust = New System.Windows.Forms.TextBox()
        Me.lbl_popust = New System.Windows.Forms.Label()
        Me.lbl_stat11 = New System.Windows.Forms.Label()
        Me.txt_oib = New System.Windows.Forms.TextBox()
        Me.lbl_oib = New System.Windows.Forms.Label()
        Me.lbl_stat12 = New System.Windows.Forms.Label()
        Me.txt_address_nr = New System.Windows.Forms.TextBox()
        Me.lbl_address_nr = New System.Windows.Forms.Label()
        Me.lbl_stat13 = New System.Windows.Forms.Label()
        Me.txt_postanski_broj = New System.Windows.Forms.TextBox()
        Me.lbl_postanski_broj = New System.Windows.Forms.Label()
        Me.lbl_stat14 = New System.Windows.Forms.Label()
        Me.txt_drzava = New System.Windows.Forms.TextBox()
        Me.lbl_drzava = New System.Windows.Forms.Label()
        Me.lbl_stat15 = New System.Windows.Forms.Label()
        Me.txt_porezni_broj = New System.Windows.Forms.TextBox()
        Me.lbl_porezni_broj = New System.Windows.Forms.Label()
        Me.lbl_stat16 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txt_tel_company
        '
        Me.txt_tel_company.BackColor = System.Drawing.Color.White
        Me.txt_tel_company.ForeColor = System.Drawing.Color.Black
        Me.txt_tel_company.Location = New System.Drawing.Point(181, 430)
        Me.txt_tel_company.MaxLength = 15
        Me.txt_tel_company.Name = "txt_tel_company"
        Me.txt_tel_company.Size = New System.Drawing.Size(426, 30)
        Me.txt_tel_company.TabIndex = 40
        Me.txt_tel_company.Visible = False
        '
        'txt_tel_private
        '
        Me.txt_tel_private.BackColor = System.Drawing.Color.White
        Me.txt_tel_private.ForeColor = System.Drawing.Color.Black
        Me.txt_tel_private.Location = New System.Drawing.Point(181, 464)
        Me.txt_tel_private.MaxLength = 15
        Me.txt_tel_private.Name = "txt_tel_private"
        Me.txt_tel_private.Size = New System.Drawing.Size(426, 30)
        Me.txt_tel_private.TabIndex = 43
        Me.txt_tel_private.Visible = False
        '
        'txt_mob_private
        '
        Me.txt_mob_private.BackColor = System.Drawing.Color.White
        Me.txt_mob_private.ForeColor = System.Drawing.Color.Black
        Me.txt_mob_private.Location = New System.Drawing.Point(181, 498)
        Me.txt_mob_private.MaxLength = 15
        Me.txt_mob_private.Name = "txt_mob_private"
        Me.txt_mob_private.Size = New System.Drawing.Size(426, 30)
        Me.txt_mob_private.TabIndex = 46
        Me.txt_mob_private.Visible = False
        '
        'txt_address
        '
        Me.txt_address.BackColor = System.Drawing.Color.White
        Me.txt_address.ForeColor = System.Drawing.Color.Black
        Me.txt_address.Location = New System.Drawing.Point(181, 42)
        Me.txt_address.MaxLength = 25
        Me.txt_address.Name = "txt_address"
        Me.txt_address.Size = New System.Drawing.Size(426, 30)
        Me.txt_address.TabIndex = 4
        Me.txt_address.Visible = False
        '
        'txt_place
        '
        Me.txt_place.BackColor = System.Drawing.Color.White
        Me.txt_place.ForeColor = System.Drawing.Color.Black
        Me.txt_place.Location = New System.Drawing.Point(181, 114)
        Me.txt_place.MaxLength = 25
        Me.txt_place.Name = "txt_place"
        Me.txt_place.Size = New System.Drawing.Size(426, 30)
        Me.txt_place.TabIndex = 10
        Me.txt_place.Visible = False
        '
        'txt_note
        '
        Me.txt_note.BackColor = System.Drawing.Color.White
        Me.txt_note.ForeColor = System.Drawing.Color.Black
        Me.txt_note.Location = New System.Drawing.Point(181, 532)
        Me.txt_note.MaxLength = 40
        Me.txt_note.Name = "txt_note"
        Me.txt_note.Size = New System.Drawing.Size(426, 30)
        Me.txt_note.TabIndex = 49
        Me.txt_note.Visible = False
        '
        'lbl_note
        '
        Me.lbl_note.AutoEllipsis = True
        Me.lbl_note.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_note.Location = New System.Drawing.Point(180, 531)
        Me.lbl_note.Name = "lbl_note"
        Me.lbl_note.Size = New System.Drawing.Size(434, 40)
        Me.lbl_note.TabIndex = 50
        Me.lbl_note.Text = "Text goes here"
        '
        'lbl_stat7
        '
        Me.lbl_stat7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat7.Location = New System.Drawing.Point(12, 531)
        Me.lbl_stat7.Name = "lbl_stat7"
        Me.lbl_stat7.Size = New System.Drawing.Size(167, 31)
        Me.lbl_stat7.TabIndex = 48
        Me.lbl_stat7.Text = "x Napomena:"
        Me.lbl_stat7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_place
        '
        Me.lbl_place.AutoEllipsis = True
        Me.lbl_place.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_place.Location = New System.Drawing.Point(180, 113)
        Me.lbl_place.Name = "lbl_place"
        Me.lbl_place.Size = New System.Drawing.Size(434, 31)
        Me.lbl_place.TabIndex = 11
        Me.lbl_place.Text = "Text goes here"
        Me.lbl_place.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat6
        '
        Me.lbl_stat6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat6.Location = New System.Drawing.Point(12, 113)
        Me.lbl_stat6.Name = "lbl_stat6"
        Me.lbl_stat6.Size = New System.Drawing.Size(167, 31)
        Me.lbl_stat6.TabIndex = 9
        Me.lbl_stat6.Text = "x Mjesto:"
        Me.lbl_stat6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_address
        '
        Me.lbl_address.AutoEllipsis = True
        Me.lbl_address.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_address.Location = New System.Drawing.Point(180, 41)
        Me.lbl_address.Name = "lbl_address"
        Me.lbl_address.Size = New System.Drawing.Size(434, 31)
        Me.lbl_address.TabIndex = 5
        Me.lbl_address.Text = "Text goes here"
        Me.lbl_address.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat5
        '
        Me.lbl_stat5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat5.Location = New System.Drawing.Point(12, 41)
        Me.lbl_stat5.Name = "lbl_stat5"
        Me.lbl_stat5.Size = New System.Drawing.Size(167, 31)
        Me.lbl_stat5.TabIndex = 3
        Me.lbl_stat5.Text = "x Adresa:"
        Me.lbl_stat5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_mob_private
        '
        Me.lbl_mob_private.AutoEllipsis = True
        Me.lbl_mob_private.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_mob_private.Location = New System.Drawing.Point(180, 497)
        Me.lbl_mob_private.Name = "lbl_mob_private"
        Me.lbl_mob_private.Size = New System.Drawing.Size(434, 31)
        Me.lbl_mob_private.TabIndex = 47
        Me.lbl_mob_private.Text = "Text goes here"
        Me.lbl_mob_private.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat4
        '
        Me.lbl_stat4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat4.Location = New System.Drawing.Point(12, 497)
        Me.lbl_stat4.Name = "lbl_stat4"
        Me.lbl_stat4.Size = New System.Drawing.Size(167, 31)
        Me.lbl_stat4.TabIndex = 45
        Me.lbl_stat4.Text = "x Kontakt mobitel:"
        Me.lbl_stat4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_tel_private
        '
        Me.lbl_tel_private.AutoEllipsis = True
        Me.lbl_tel_private.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_tel_private.Location = New System.Drawing.Point(180, 463)
        Me.lbl_tel_private.Name = "lbl_tel_private"
        Me.lbl_tel_private.Size = New System.Drawing.Size(434, 31)
        Me.lbl_tel_private.TabIndex = 44
        Me.lbl_tel_private.Text = "Text goes here"
        Me.lbl_tel_private.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat3
        '
        Me.lbl_stat3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat3.Location = New System.Drawing.Point(12, 463)
        Me.lbl_stat3.Name = "lbl_stat3"
        Me.lbl_stat3.Size = New System.Drawing.Size(167, 31)
        Me.lbl_stat3.TabIndex = 42
        Me.lbl_stat3.Text = "x Privatni telefon:"
        Me.lbl_stat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_tel_company
        '
        Me.lbl_tel_company.AutoEllipsis = True
        Me.lbl_tel_company.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_tel_company.Location = New System.Drawing.Point(180, 429)
        Me.lbl_tel_company.Name = "lbl_tel_company"
        Me.lbl_tel_company.Size = New System.Drawing.Size(434, 31)
        Me.lbl_tel_company.TabIndex = 41
        Me.lbl_tel_company.Text = "Text goes here"
        Me.lbl_tel_company.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat2
        '
        Me.lbl_stat2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat2.Location = New System.Drawing.Point(12, 429)
        Me.lbl_stat2.Name = "lbl_stat2"
        Me.lbl_stat2.Size = New System.Drawing.Size(167, 31)
        Me.lbl_stat2.TabIndex = 39
        Me.lbl_stat2.Text = "x Telefon u tvrtci:"
        Me.lbl_stat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_name
        '
        Me.txt_name.BackColor = System.Drawing.Color.White
        Me.txt_name.ForeColor = System.Drawing.Color.Black
        Me.txt_name.Location = New System.Drawing.Point(181, 6)
        Me.txt_name.MaxLength = 100
        Me.txt_name.Name = "txt_name"
        Me.txt_name.Size = New System.Drawing.Size(426, 30)
        Me.txt_name.TabIndex = 1
        Me.txt_name.Visible = False
        '
        'lbl_name
        '
        Me.lbl_name.AutoEllipsis = True
        Me.lbl_name.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_name.Location = New System.Drawing.Point(180, 5)
        Me.lbl_name.Name = "lbl_name"
        Me.lbl_name.Size = New System.Drawing.Size(434, 31)
        Me.lbl_name.TabIndex = 2
        Me.lbl_name.Text = "Text goes here"
        Me.lbl_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1.Location = New System.Drawing.Point(12, 5)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(167, 31)
        Me.lbl_stat1.TabIndex = 0
        Me.lbl_stat1.Text = "x Ime i prezime:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat8
        '
        Me.lbl_stat8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat8.Location = New System.Drawing.Point(12, 361)
        Me.lbl_stat8.Name = "lbl_stat8"
        Me.lbl_stat8.Size = New System.Drawing.Size(167, 31)
        Me.lbl_stat8.TabIndex = 30
        Me.lbl_stat8.Text = "x Naziv tvrtke:"
        Me.lbl_stat8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(0, 628)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(620, 26)
        Me.lab_F_options_2.TabIndex = 51
        Me.lab_F_options_2.Text = "x ENTER - Nastavak    ESC - Izlaz"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_company
        '
        Me.lbl_company.AutoEllipsis = True
        Me.lbl_company.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_company.ForeColor = System.Drawing.Color.White
        Me.lbl_company.Location = New System.Drawing.Point(180, 361)
        Me.lbl_company.Name = "lbl_company"
        Me.lbl_company.Size = New System.Drawing.Size(434, 31)
        Me.lbl_company.TabIndex = 33
        Me.lbl_company.Text = "Text goes here"
        Me.lbl_company.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_company
        '
        Me.txt_company.BackColor = System.Drawing.Color.White
        Me.txt_company.ForeColor = System.Drawing.Color.Black
        Me.txt_company.Location = New System.Drawing.Point(181, 362)
        Me.txt_company.MaxLength = 25
        Me.txt_company.Name = "txt_company"
        Me.txt_company.ReadOnly = True
        Me.txt_company.Size = New System.Drawing.Size(281, 30)
        Me.txt_company.TabIndex = 32
        Me.txt_company.Visible = False
        '
        'txt_djelatno_mjesto
        '
        Me.txt_djelatno_mjesto.BackColor = System.Drawing.Color.White
        Me.txt_djelatno_mjesto.ForeColor = System.Drawing.Color.Black
        Me.txt_djelatno_mjesto.Location = New System.Drawing.Point(181, 396)
        Me.txt_djelatno_mjesto.MaxLength = 20
        Me.txt_djelatno_mjesto.Name = "txt_djelatno_mjesto"
        Me.txt_djelatno_mjesto.Size = New System.Drawing.Size(426, 30)
        Me.txt_djelatno_mjesto.TabIndex = 37
        Me.txt_djelatno_mjesto.Visible = False
        '
        'lbl_djelatno_mjesto
        '
        Me.lbl_djelatno_mjesto.AutoEllipsis = True
        Me.lbl_djelatno_mjesto.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_djelatno_mjesto.Location = New System.Drawing.Point(180, 395)
        Me.lbl_djelatno_mjesto.Name = "lbl_djelatno_mjesto"
        Me.lbl_djelatno_mjesto.Size = New System.Drawing.Size(434, 31)
        Me.lbl_djelatno_mjesto.TabIndex = 38
        Me.lbl_djelatno_mjesto.Text = "Text goes here"
        Me.lbl_djelatno_mjesto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat9
        '
        Me.lbl_stat9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat9.Location = New System.Drawing.Point(12, 395)
        Me.lbl_stat9.Name = "lbl_stat9"
        Me.lbl_stat9.Size = New System.Drawing.Size(167, 31)
        Me.lbl_stat9.TabIndex = 36
        Me.lbl_stat9.Text = "x Djelatno mjesto:"
        Me.lbl_stat9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_company_ID
        '
        Me.lbl_company_ID.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_company_ID.Location = New System.Drawing.Point(127, 361)
        Me.lbl_company_ID.Name = "lbl_company_ID"
        Me.lbl_company_ID.Size = New System.Drawing.Size(52, 31)
        Me.lbl_company_ID.TabIndex = 31
        Me.lbl_company_ID.Text = "cID"
        Me.lbl_company_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_company_ID.Visible = False
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ForeColor = System.Drawing.Color.Gray
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance1
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(129, 577)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance2
        Me.UltraButton_down.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_down.TabIndex = 54
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance3
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(251, 577)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance4
        Me.UltraButton_up.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_up.TabIndex = 55
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Me.UltraButton_Keyboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.ForeColor = System.Drawing.Color.Gray
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance5
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(7, 577)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance6
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_Keyboard.TabIndex = 53
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance7
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(495, 577)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance8
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_Cancel.TabIndex = 57
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Me.UltraButton_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.White
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance9
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(373, 577)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance10
        Me.UltraButton_OK.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_OK.TabIndex = 56
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_SelectCompany
        '
        Me.UltraButton_SelectCompany.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.ForeColor = System.Drawing.Color.White
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_SelectCompany.Appearance = Appearance11
        Me.UltraButton_SelectCompany.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_SelectCompany.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_SelectCompany.Location = New System.Drawing.Point(472, 361)
        Me.UltraButton_SelectCompany.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_SelectCompany.Name = "UltraButton_SelectCompany"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_SelectCompany.PressedAppearance = Appearance12
        Me.UltraButton_SelectCompany.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_SelectCompany.TabIndex = 34
        Me.UltraButton_SelectCompany.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_SelectCompany_Clear
        '
        Me.UltraButton_SelectCompany_Clear.AcceptsFocus = False
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.ForeColor = System.Drawing.Color.White
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_SelectCompany_Clear.Appearance = Appearance13
        Me.UltraButton_SelectCompany_Clear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_SelectCompany_Clear.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_SelectCompany_Clear.Location = New System.Drawing.Point(545, 361)
        Me.UltraButton_SelectCompany_Clear.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_SelectCompany_Clear.Name = "UltraButton_SelectCompany_Clear"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_SelectCompany_Clear.PressedAppearance = Appearance14
        Me.UltraButton_SelectCompany_Clear.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_SelectCompany_Clear.TabIndex = 35
        Me.UltraButton_SelectCompany_Clear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(0, 602)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(620, 26)
        Me.lab_F_options_1.TabIndex = 52
        Me.lab_F_options_1.Text = "x ENTER - Nastavak    ESC - Izlaz"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_kartica
        '
        Me.txt_kartica.BackColor = System.Drawing.Color.White
        Me.txt_kartica.ForeColor = System.Drawing.Color.Black
        Me.txt_kartica.Location = New System.Drawing.Point(181, 294)
        Me.txt_kartica.MaxLength = 25
        Me.txt_kartica.Name = "txt_kartica"
        Me.txt_kartica.Size = New System.Drawing.Size(426, 30)
        Me.txt_kartica.TabIndex = 25
        Me.txt_kartica.Visible = False
        '
        'lbl_kartica
        '
        Me.lbl_kartica.AutoEllipsis = True
        Me.lbl_kartica.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_kartica.Location = New System.Drawing.Point(180, 293)
        Me.lbl_kartica.Name = "lbl_kartica"
        Me.lbl_kartica.Size = New System.Drawing.Size(434, 31)
        Me.lbl_kartica.TabIndex = 26
        Me.lbl_kartica.Text = "Text goes here"
        Me.lbl_kartica.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat10
        '
        Me.lbl_stat10.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat10.Location = New System.Drawing.Point(12, 293)
        Me.lbl_stat10.Name = "lbl_stat10"
        Me.lbl_stat10.Size = New System.Drawing.Size(167, 31)
        Me.lbl_stat10.TabIndex = 24
        Me.lbl_stat10.Text = "x Broj kartice:"
        Me.lbl_stat10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_popust
        '
        Me.txt_popust.BackColor = System.Drawing.Color.White
        Me.txt_popust.ForeColor = System.Drawing.Color.Black
        Me.txt_popust.Location = New System.Drawing.Point(182, 328)
        Me.txt_popust.MaxLength = 7
        Me.txt_popust.Name = "txt_popust"
        Me.txt_popust.Size = New System.Drawing.Size(173, 30)
        Me.txt_popust.TabIndex = 28
        Me.txt_popust.Visible = False
        '
        'lbl_popust
        '
        Me.lbl_popust.AutoEllipsis = True
        Me.lbl_popust.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_popust.Location = New System.Drawing.Point(181, 327)
        Me.lbl_popust.Name = "lbl_popust"
        Me.lbl_popust.Size = New System.Drawing.Size(181, 31)
        Me.lbl_popust.TabIndex = 29
        Me.lbl_popust.Text = "Text goes here"
        Me.lbl_popust.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat11
        '
        Me.lbl_stat11.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat11.Location = New System.Drawing.Point(12, 327)
        Me.lbl_stat11.Name = "lbl_stat11"
        Me.lbl_stat11.Size = New System.Drawing.Size(167, 31)
        Me.lbl_stat11.TabIndex = 27
        Me.lbl_stat11.Text = "x Popust (%):"
        Me.lbl_stat11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_oib
        '
        Me.txt_oib.BackColor = System.Drawing.Color.White
        Me.txt_oib.ForeColor = System.Drawing.Color.Black
        Me.txt_oib.Location = New System.Drawing.Point(181, 222)
        Me.txt_oib.MaxLength = 15
        Me.txt_oib.Name = "txt_oib"
        Me.txt_oib.Size = New System.Drawing.Size(426, 30)
        Me.txt_oib.TabIndex = 19
        Me.txt_oib.Visible = False
        '
        'lbl_oib
        '
        Me.lbl_oib.AutoEllipsis = True
        Me.lbl_oib.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_oib.Location = New System.Drawing.Point(180, 221)
        Me.lbl_oib.Name = "lbl_oib"
        Me.lbl_oib.Size = New System.Drawing.Size(434, 31)
        Me.lbl_oib.TabIndex = 20
        Me.lbl_oib.Text = "Text goes here"
        Me.lbl_oib.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat12
        '
        Me.lbl_stat12.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat12.Location = New System.Drawing.Point(12, 221)
        Me.lbl_stat12.Name = "lbl_stat12"
        Me.lbl_stat12.Size = New System.Drawing.Size(167, 31)
        Me.lbl_stat12.TabIndex = 18
        Me.lbl_stat12.Text = "x OIB osobe:"
        Me.lbl_stat12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_address_nr
        '
        Me.txt_address_nr.BackColor = System.Drawing.Color.White
        Me.txt_address_nr.ForeColor = System.Drawing.Color.Black
        Me.txt_address_nr.Location = New System.Drawing.Point(181, 78)
        Me.txt_address_nr.MaxLength = 10
        Me.txt_address_nr.Name = "txt_address_nr"
        Me.txt_address_nr.Size = New System.Drawing.Size(174, 30)
        Me.txt_address_nr.TabIndex = 7
        Me.txt_address_nr.Visible = False
        '
        'lbl_address_nr
        '
        Me.lbl_address_nr.AutoEllipsis = True
        Me.lbl_address_nr.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_address_nr.Location = New System.Drawing.Point(180, 77)
        Me.lbl_address_nr.Name = "lbl_address_nr"
        Me.lbl_address_nr.Size = New System.Drawing.Size(434, 31)
        Me.lbl_address_nr.TabIndex = 8
        Me.lbl_address_nr.Text = "Text goes here"
        Me.lbl_address_nr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat13
        '
        Me.lbl_stat13.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat13.Location = New System.Drawing.Point(12, 77)
        Me.lbl_stat13.Name = "lbl_stat13"
        Me.lbl_stat13.Size = New System.Drawing.Size(167, 31)
        Me.lbl_stat13.TabIndex = 6
        Me.lbl_stat13.Text = "x Adresa broj:"
        Me.lbl_stat13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_postanski_broj
        '
        Me.txt_postanski_broj.BackColor = System.Drawing.Color.White
        Me.txt_postanski_broj.ForeColor = System.Drawing.Color.Black
        Me.txt_postanski_broj.Location = New System.Drawing.Point(181, 150)
        Me.txt_postanski_broj.MaxLength = 10
        Me.txt_postanski_broj.Name = "txt_postanski_broj"
        Me.txt_postanski_broj.Size = New System.Drawing.Size(174, 30)
        Me.txt_postanski_broj.TabIndex = 13
        Me.txt_postanski_broj.Visible = False
        '
        'lbl_postanski_broj
        '
        Me.lbl_postanski_broj.AutoEllipsis = True
        Me.lbl_postanski_broj.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_postanski_broj.Location = New System.Drawing.Point(180, 149)
        Me.lbl_postanski_broj.Name = "lbl_postanski_broj"
        Me.lbl_postanski_broj.Size = New System.Drawing.Size(434, 31)
        Me.lbl_postanski_broj.TabIndex = 14
        Me.lbl_postanski_broj.Text = "Text goes here"
        Me.lbl_postanski_broj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat14
        '
        Me.lbl_stat14.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat14.Location = New System.Drawing.Point(12, 149)
        Me.lbl_stat14.Name = "lbl_stat14"
        Me.lbl_stat14.Size = New System.Drawing.Size(167, 31)
        Me.lbl_stat14.TabIndex = 12
        Me.lbl_stat14.Text = "x Postanski broj:"
        Me.lbl_stat14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_drzava
        '
        Me.txt_drzava.BackColor = System.Drawing.Color.White
        Me.txt_drzava.ForeColor = System.Drawing.Color.Black
        Me.txt_drzava.Location = New System.Drawing.Point(181, 186)
        Me.txt_drzava.MaxLength = 50
        Me.txt_drzava.Name = "txt_drzava"
        Me.txt_drzava.Size = New System.Drawing.Size(426, 30)
        Me.txt_drzava.TabIndex = 16
        Me.txt_drzava.Visible = False
        '
        'lbl_drzava
        '
        Me.lbl_drzava.AutoEllipsis = True
        Me.lbl_drzava.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_drzava.Location = New System.Drawing.Point(180, 185)
        Me.lbl_drzava.Name = "lbl_drzava"
        Me.lbl_drzava.Size = New System.Drawing.Size(434, 31)
        Me.lbl_drzava.TabIndex = 17
        Me.lbl_drzava.Text = "Text goes here"
        Me.lbl_drzava.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat15
        '
        Me.lbl_stat15.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat15.Location = New System.Drawing.Point(12, 185)
        Me.lbl_stat15.Name = "lbl_stat15"
        Me.lbl_stat15.Size = New System.Drawing.Size(167, 31)
        Me.lbl_stat15.TabIndex = 15
        Me.lbl_stat15.Text = "x Drzava:"
        Me.lbl_stat15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_porezni_broj
        '
        Me.txt_porezni_broj.BackColor = System.Drawing.Color.White
        Me.txt_porezni_broj.ForeColor = System.Drawing.Color.Black
        Me.txt_porezni_broj.Location = New System.Drawing.Point(181, 258)
        Me.txt_porezni_broj.MaxLength = 50
        Me.txt_porezni_broj.Name = "txt_porezni_broj"
        Me.txt_porezni_broj.Size = New System.Drawing.Size(426, 30)
        Me.txt_porezni_broj.TabIndex = 22
        Me.txt_porezni_broj.Visible = False
        '
        'lbl_porezni_broj
        '
        Me.lbl_porezni_broj.AutoEllipsis = True
        Me.lbl_porezni_broj.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_porezni_broj.Location = New System.Drawing.Point(180, 257)
        Me.lbl_porezni_broj.Name = "lbl_porezni_broj"
        Me.lbl_porezni_broj.Size = New System.Drawing.Size(434, 31)
        Me.lbl_porezni_broj.TabIndex = 23
        Me.lbl_porezni_broj.Text = "Text goes here"
        Me.lbl_porezni_broj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat16
        '
        Me.lbl_stat16.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat16.Location = New System.Drawing.Point(12, 257)
        Me.lbl_stat16.Name = "lbl_stat16"
        Me.lbl_stat16.Size = New System.Drawing.Size(167, 31)
        Me.lbl_stat16.TabIndex = 21
        Me.lbl_stat16.Text = "x Porezni broj:"
        Me.lbl_stat16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Osnovno_NARUCITELJI_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(618, 656)
        Me.Controls.Add(Me.txt_porezni_broj)
        Me.Controls.Add(Me.lbl_porezni_broj)
        Me.Controls.Add(Me.lbl_stat16)
        Me.Controls.Add(Me.txt_drzava)
        Me.Controls.Add(Me.lbl_drzava)
        Me.Controls.Add(Me.lbl_stat15)
        Me.Controls.Add(Me.txt_postanski_broj)
        Me.Controls.Add(Me.lbl_postanski_broj)
        Me.Controls.Add(Me.lbl_stat14)
        Me.Controls.Add(Me.txt_address_nr)
        Me.Controls.Add(Me.lbl_address_nr)
        Me.Controls.Add(Me.lbl_stat13)
        Me.Controls.Add(Me.txt_oib)
        Me.Controls.Add(Me.lbl_oib)
        Me.Controls.Add(Me.lbl_stat12)
        Me.Controls.Add(Me.txt_popust)
        Me.Controls.Add(Me.lbl_popust)
        Me.Controls.Add(Me.lbl_stat11)
        Me.Controls.Add(Me.txt_kartica)
        Me.Controls.Add(Me.lbl_kartica)
        Me.Controls.Add(Me.lbl_stat10)
        Me.Controls.Add(Me.UltraButton_SelectCompany_Clear)
        Me.Controls.Add(Me.UltraButton_SelectCompany)
        Me.Controls.Add(Me.txt_company)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lbl_company_ID)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Controls.Add(Me.txt_djelatno_mjesto)
        Me.Controls.Add(Me.lbl_djelatno_mjesto)
        Me.Controls.Add(Me.lbl_stat9)
        Me.Controls.Add(Me.lbl_company)
        Me.Controls.Add(Me.lbl_stat8)
        Me.Controls.Add(Me.txt_tel_company)
        Me.Controls.Add(Me.txt_tel_private)
        Me.Controls.Add(Me.txt_mob_private)
        Me.Controls.Add(Me.txt_address)
        Me.Controls.Add(Me.txt_place)
        Me.Controls.Add(Me.txt_note)
        Me.Controls.Add(Me.lbl_note)
        Me.Controls.Add(Me.lbl_stat7)
        Me.Controls.Add(Me.lbl_place)
        Me.Controls.Add(Me.lbl_stat6)
        Me.Controls.Add(Me.lbl_address)
        Me.Controls.Add(Me.lbl_stat5)
        Me.Controls.Add(Me.lbl_mob_private)
        Me.Controls.Add(Me.lbl_stat4)
        Me.Controls.Add(Me.lbl_tel_private)
        Me.Controls.Add(Me.lbl_stat3)
        Me.Controls.Add(Me.lbl_tel_company)
        Me.Controls.Add(Me.lbl_stat2)
        Me.Controls.Add(Me.txt_name)
        Me.Controls.Add(Me.lbl_name)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Osnovno_NARUCITELJI_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Osnovno_NARUCITELJI_Item"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_tel_company As System.Windows.Forms.TextBox
    Friend WithEvents txt_tel_private As System.Windows.Forms.TextBox
    Friend WithEvents txt_mob_private As System.Windows.Forms.TextBox
    Friend WithEvents txt_address As System.Windows.Forms.TextBox
    Friend WithEvents txt_place As System.Windows.Forms.TextBox
    Friend WithEvents txt_note As System.Windows.Forms.TextBox
    Friend WithEvents lbl_note As System.Windows.Forms.Label
    Friend WithEvents lbl_stat7 As System.Windows.Forms.Label
    Friend WithEvents lbl_place As System.Windows.Forms.Label
    Friend WithEvents lbl_stat6 As System.Windows.Forms.Label
    Friend WithEvents lbl_address As System.Windows.Forms.Label
    Friend WithEvents lbl_stat5 As System.Windows.Forms.Label
    Friend WithEvents lbl_mob_private As System.Windows.Forms.Label
    Friend WithEvents lbl_stat4 As System.Windows.Forms.Label
    Friend WithEvents lbl_tel_private As System.Windows.Forms.Label
    Friend WithEvents lbl_stat3 As System.Windows.Forms.Label
    Friend WithEvents lbl_tel_company As System.Windows.Forms.Label
    Friend WithEvents lbl_stat2 As System.Windows.Forms.Label
    Friend WithEvents txt_name As System.Windows.Forms.TextBox
    Friend WithEvents lbl_name As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat8 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_company As System.Windows.Forms.Label
    Friend WithEvents txt_company As System.Windows.Forms.TextBox
    Friend WithEvents txt_djelatno_mjesto As System.Windows.Forms.TextBox
    Friend WithEvents lbl_djelatno_mjesto As System.Windows.Forms.Label
    Friend WithEvents lbl_stat9 As System.Windows.Forms.Label
    Friend WithEvents lbl_company_ID As System.Windows.Forms.Label
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_SelectCompany As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_SelectCompany_Clear As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents txt_kartica As System.Windows.Forms.TextBox
    Friend WithEvents lbl_kartica As System.Windows.Forms.Label
    Friend WithEvents lbl_stat10 As System.Windows.Forms.Label
    Friend WithEvents txt_popust As System.Windows.Forms.TextBox
    Friend WithEvents lbl_popust As System.Windows.Forms.Label
    Friend WithEvents lbl_stat11 As System.Windows.Forms.Label
    Friend WithEvents txt_oib As System.Windows.Forms.TextBox
    Friend WithEvents lbl_oib As System.Windows.Forms.Label
    Friend WithEvents lbl_stat12 As System.Windows.Forms.Label
    Friend WithEvents txt_address_nr As System.Windows.Forms.TextBox
    Friend WithEvents lbl_address_nr As System.Windows.Forms.Label
    Friend WithEvents lbl_stat13 As System.Windows.Forms.Label
    Friend WithEvents txt_postanski_broj As System.Windows.Forms.TextBox
    Friend WithEvents lbl_postanski_broj As System.Windows.Forms.Label
    Friend WithEvents lbl_stat14 As System.Windows.Forms.Label
    Friend WithEvents txt_drzava As System.Windows.Forms.TextBox
    Friend WithEvents lbl_drzava As System.Windows.Forms.Label
    Friend WithEvents lbl_stat15 As System.Windows.Forms.Label
    Friend WithEvents txt_porezni_broj As System.Windows.Forms.TextBox
    Friend WithEvents lbl_porezni_broj As System.Windows.Forms.Label
    Friend WithEvents lbl_stat16 As System.Windows.Forms.Label
End Class
