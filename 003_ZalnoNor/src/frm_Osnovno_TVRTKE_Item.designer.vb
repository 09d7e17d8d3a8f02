<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Osnovno_TVRTKE_Item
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
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Osnovno_TVRTKE_Item))
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.txt_place = New System.Windows.Forms.TextBox()
        Me.txt_address = New System.Windows.Forms.TextBox()
        Me.txt_mb = New System.Windows.Forms.TextBox()
        Me.txt_tel = New System.Windows.Forms.TextBox()
        Me.txt_email = New System.Windows.Forms.TextBox()
        Me.txt_note = New System.Windows.Forms.TextBox()
        Me.txt_IBAN = New System.Windows.Forms.TextBox()
        Me.txt_ContactPerson = New System.Windows.Forms.TextBox()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.lbl_ContactPerson = New System.Windows.Forms.Label()
        Me.lbl_stat9 = New System.Windows.Forms.Label()
        Me.lbl_note = New System.Windows.Forms.Label()
        Me.lbl_stat8 = New System.Windows.Forms.Label()
        Me.lbl_IBAN = New System.Windows.Forms.Label()
        Me.lbl_stat7 = New System.Windows.Forms.Label()
        Me.lbl_email = New System.Windows.Forms.Label()
        Me.lbl_stat6 = New System.Windows.Forms.Label()
        Me.lbl_tel = New System.Windows.Forms.Label()
        Me.lbl_stat5 = New System.Windows.Forms.Label()
        Me.lbl_mb = New System.Windows.Forms.Label()
        Me.lbl_stat4 = New System.Windows.Forms.Label()
        Me.lbl_address = New System.Windows.Forms.Label()
        Me.lbl_stat3 = New System.Windows.Forms.Label()
        Me.lbl_place = New System.Windows.Forms.Label()
        Me.lbl_stat2 = New System.Windows.Forms.Label()
        Me.txt_name = New System.Windows.Forms.TextBox()
        Me.lbl_name = New System.Windows.Forms.Label()
        Me.lbl_stat1 = New System.Windows.Forms.Label()
        Me.txt_broj_dana_odgode = New System.Windows.Forms.TextBox()
        Me.lbl_stat12 = New System.Windows.Forms.Label()
        Me.lbl_broj_dana_odgode = New System.Windows.Forms.Label()
        Me.UltraButton_StopLista_No = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_StopLista_YES = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_StopLista = New System.Windows.Forms.Label()
        Me.lbl_stat13 = New System.Windows.Forms.Label()
        Me.txt_adresa_broj = New System.Windows.Forms.TextBox()
        Me.lbl_adresa_broj = New System.Windows.Forms.Label()
        Me.lbl_stat14 = New System.Windows.Forms.Label()
        Me.txt_mjesto_postanski_broj = New System.Windows.Forms.TextBox()
        Me.lbl_mjesto_postanski_broj = New System.Windows.Forms.Label()
        Me.lbl_stat15 = New System.Windows.Forms.Label()
        Me.txt_oib = New System.Windows.Forms.TextBox()
        Me.lbl_oib = New System.Windows.Forms.Label()
        Me.lbl_stat16 = New System.Windows.Forms.Label()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.txt_StopLista = New System.Windows.Forms.TextBox()
        Me.txt_porezni_broj = New System.Windows.Forms.TextBox()
        Me.txt_drzava = New System.Windows.Forms.TextBox()
        Me.lbl_drzava = New System.Windows.Forms.Label()
        Me.lbl_stat17 = New System.Windows.Forms.Label()
        Me.lbl_porezni_broj = New System.Windows.Forms.Label()
        Me.lbl_stat18 = New System.Windows.Forms.Label()
        Me.txt_sifra = New System.Windows.Forms.TextBox()
        Me.lbl_sifra = New System.Windows.Forms.Label()
        Me.lbl_stat19 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txt_place
        '
        Me.txt_place.BackColor = System.Drawing.Color.White
        Me.txt_place.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_place.ForeColor = System.Drawing.Color.Black
        Me.txt_place.Location = New System.Drawing.Point(168, 113)
        Me.txt_place.MaxLength = 50
        Me.txt_place.Name = "txt_place"
        Me.txt_place.Size = New System.Drawing.Size(432, 27)
        Me.txt_place.TabIndex = 10
        Me.txt_place.Visible = False
        '
        'txt_address
        '
        Me.txt_address.BackColor = System.Drawing.Color.White
        Me.txt_address.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_address.ForeColor = System.Drawing.Color.Black
        Me.txt_address.Location = New System.Drawing.Point(168, 49)
        Me.txt_address.MaxLength = 50
        Me.txt_address.Name = "txt_address"
        Me.txt_address.Size = New System.Drawing.Size(432, 27)
        Me.txt_address.TabIndex = 4
        Me.txt_address.Visible = False
        '
        'txt_mb
        '
        Me.txt_mb.BackColor = System.Drawing.Color.White
        Me.txt_mb.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_mb.ForeColor = System.Drawing.Color.Black
        Me.txt_mb.Location = New System.Drawing.Point(168, 241)
        Me.txt_mb.MaxLength = 25
        Me.txt_mb.Name = "txt_mb"
        Me.txt_mb.Size = New System.Drawing.Size(432, 27)
        Me.txt_mb.TabIndex = 22
        Me.txt_mb.Visible = False
        '
        'txt_tel
        '
        Me.txt_tel.BackColor = System.Drawing.Color.White
        Me.txt_tel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_tel.ForeColor = System.Drawing.Color.Black
        Me.txt_tel.Location = New System.Drawing.Point(168, 369)
        Me.txt_tel.MaxLength = 15
        Me.txt_tel.Name = "txt_tel"
        Me.txt_tel.Size = New System.Drawing.Size(432, 27)
        Me.txt_tel.TabIndex = 34
        Me.txt_tel.Visible = False
        '
        'txt_email
        '
        Me.txt_email.BackColor = System.Drawing.Color.White
        Me.txt_email.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_email.ForeColor = System.Drawing.Color.Black
        Me.txt_email.Location = New System.Drawing.Point(168, 401)
        Me.txt_email.MaxLength = 50
        Me.txt_email.Name = "txt_email"
        Me.txt_email.Size = New System.Drawing.Size(432, 27)
        Me.txt_email.TabIndex = 37
        Me.txt_email.Visible = False
        '
        'txt_note
        '
        Me.txt_note.BackColor = System.Drawing.Color.White
        Me.txt_note.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_note.ForeColor = System.Drawing.Color.Black
        Me.txt_note.Location = New System.Drawing.Point(168, 465)
        Me.txt_note.MaxLength = 40
        Me.txt_note.Name = "txt_note"
        Me.txt_note.Size = New System.Drawing.Size(432, 27)
        Me.txt_note.TabIndex = 43
        Me.txt_note.Visible = False
        '
        'txt_IBAN
        '
        Me.txt_IBAN.BackColor = System.Drawing.Color.White
        Me.txt_IBAN.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_IBAN.ForeColor = System.Drawing.Color.Black
        Me.txt_IBAN.Location = New System.Drawing.Point(168, 337)
        Me.txt_IBAN.MaxLength = 30
        Me.txt_IBAN.Name = "txt_IBAN"
        Me.txt_IBAN.Size = New System.Drawing.Size(432, 27)
        Me.txt_IBAN.TabIndex = 31
        Me.txt_IBAN.Visible = False
        '
        'txt_ContactPerson
        '
        Me.txt_ContactPerson.BackColor = System.Drawing.Color.White
        Me.txt_ContactPerson.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_ContactPerson.ForeColor = System.Drawing.Color.Black
        Me.txt_ContactPerson.Location = New System.Drawing.Point(168, 433)
        Me.txt_ContactPerson.MaxLength = 20
        Me.txt_ContactPerson.Name = "txt_ContactPerson"
        Me.txt_ContactPerson.Size = New System.Drawing.Size(432, 27)
        Me.txt_ContactPerson.TabIndex = 40
        Me.txt_ContactPerson.Visible = False
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(1, 665)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(616, 26)
        Me.lab_F_options.TabIndex = 53
        Me.lab_F_options.Text = "x ENTER - Nastavak    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_ContactPerson
        '
        Me.lbl_ContactPerson.AutoEllipsis = True
        Me.lbl_ContactPerson.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ContactPerson.Location = New System.Drawing.Point(167, 432)
        Me.lbl_ContactPerson.Name = "lbl_ContactPerson"
        Me.lbl_ContactPerson.Size = New System.Drawing.Size(443, 28)
        Me.lbl_ContactPerson.TabIndex = 41
        Me.lbl_ContactPerson.Text = "Text goes here"
        Me.lbl_ContactPerson.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat9
        '
        Me.lbl_stat9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat9.Location = New System.Drawing.Point(12, 464)
        Me.lbl_stat9.Name = "lbl_stat9"
        Me.lbl_stat9.Size = New System.Drawing.Size(154, 28)
        Me.lbl_stat9.TabIndex = 42
        Me.lbl_stat9.Text = "x Napomena:"
        Me.lbl_stat9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_note
        '
        Me.lbl_note.AutoEllipsis = True
        Me.lbl_note.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_note.Location = New System.Drawing.Point(167, 464)
        Me.lbl_note.Name = "lbl_note"
        Me.lbl_note.Size = New System.Drawing.Size(443, 48)
        Me.lbl_note.TabIndex = 44
        Me.lbl_note.Text = "Text goes here Text goes here Text goes here Text goes here"
        '
        'lbl_stat8
        '
        Me.lbl_stat8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat8.Location = New System.Drawing.Point(12, 432)
        Me.lbl_stat8.Name = "lbl_stat8"
        Me.lbl_stat8.Size = New System.Drawing.Size(154, 28)
        Me.lbl_stat8.TabIndex = 39
        Me.lbl_stat8.Text = "x Kontakt osoba:"
        Me.lbl_stat8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_IBAN
        '
        Me.lbl_IBAN.AutoEllipsis = True
        Me.lbl_IBAN.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_IBAN.Location = New System.Drawing.Point(167, 336)
        Me.lbl_IBAN.Name = "lbl_IBAN"
        Me.lbl_IBAN.Size = New System.Drawing.Size(443, 28)
        Me.lbl_IBAN.TabIndex = 32
        Me.lbl_IBAN.Text = "Text goes here"
        Me.lbl_IBAN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat7
        '
        Me.lbl_stat7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat7.Location = New System.Drawing.Point(12, 336)
        Me.lbl_stat7.Name = "lbl_stat7"
        Me.lbl_stat7.Size = New System.Drawing.Size(154, 28)
        Me.lbl_stat7.TabIndex = 30
        Me.lbl_stat7.Text = "x IBAN:"
        Me.lbl_stat7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_email
        '
        Me.lbl_email.AutoEllipsis = True
        Me.lbl_email.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_email.Location = New System.Drawing.Point(167, 400)
        Me.lbl_email.Name = "lbl_email"
        Me.lbl_email.Size = New System.Drawing.Size(443, 28)
        Me.lbl_email.TabIndex = 38
        Me.lbl_email.Text = "Text goes here"
        Me.lbl_email.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat6
        '
        Me.lbl_stat6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat6.Location = New System.Drawing.Point(12, 400)
        Me.lbl_stat6.Name = "lbl_stat6"
        Me.lbl_stat6.Size = New System.Drawing.Size(154, 28)
        Me.lbl_stat6.TabIndex = 36
        Me.lbl_stat6.Text = "x Email:"
        Me.lbl_stat6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_tel
        '
        Me.lbl_tel.AutoEllipsis = True
        Me.lbl_tel.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_tel.Location = New System.Drawing.Point(167, 368)
        Me.lbl_tel.Name = "lbl_tel"
        Me.lbl_tel.Size = New System.Drawing.Size(443, 28)
        Me.lbl_tel.TabIndex = 35
        Me.lbl_tel.Text = "Text goes here"
        Me.lbl_tel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat5
        '
        Me.lbl_stat5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat5.Location = New System.Drawing.Point(12, 368)
        Me.lbl_stat5.Name = "lbl_stat5"
        Me.lbl_stat5.Size = New System.Drawing.Size(154, 28)
        Me.lbl_stat5.TabIndex = 33
        Me.lbl_stat5.Text = "xTelefon:"
        Me.lbl_stat5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_mb
        '
        Me.lbl_mb.AutoEllipsis = True
        Me.lbl_mb.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_mb.Location = New System.Drawing.Point(167, 240)
        Me.lbl_mb.Name = "lbl_mb"
        Me.lbl_mb.Size = New System.Drawing.Size(443, 28)
        Me.lbl_mb.TabIndex = 23
        Me.lbl_mb.Text = "Text goes here"
        Me.lbl_mb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat4
        '
        Me.lbl_stat4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat4.Location = New System.Drawing.Point(12, 240)
        Me.lbl_stat4.Name = "lbl_stat4"
        Me.lbl_stat4.Size = New System.Drawing.Size(154, 28)
        Me.lbl_stat4.TabIndex = 21
        Me.lbl_stat4.Text = "x maticni broj:"
        Me.lbl_stat4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_address
        '
        Me.lbl_address.AutoEllipsis = True
        Me.lbl_address.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_address.Location = New System.Drawing.Point(167, 48)
        Me.lbl_address.Name = "lbl_address"
        Me.lbl_address.Size = New System.Drawing.Size(443, 28)
        Me.lbl_address.TabIndex = 5
        Me.lbl_address.Text = "Text goes here"
        Me.lbl_address.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat3
        '
        Me.lbl_stat3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat3.Location = New System.Drawing.Point(12, 48)
        Me.lbl_stat3.Name = "lbl_stat3"
        Me.lbl_stat3.Size = New System.Drawing.Size(154, 28)
        Me.lbl_stat3.TabIndex = 3
        Me.lbl_stat3.Text = "x Adresa:"
        Me.lbl_stat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_place
        '
        Me.lbl_place.AutoEllipsis = True
        Me.lbl_place.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_place.Location = New System.Drawing.Point(167, 112)
        Me.lbl_place.Name = "lbl_place"
        Me.lbl_place.Size = New System.Drawing.Size(443, 28)
        Me.lbl_place.TabIndex = 11
        Me.lbl_place.Text = "Text goes here"
        Me.lbl_place.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat2
        '
        Me.lbl_stat2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat2.Location = New System.Drawing.Point(12, 112)
        Me.lbl_stat2.Name = "lbl_stat2"
        Me.lbl_stat2.Size = New System.Drawing.Size(154, 28)
        Me.lbl_stat2.TabIndex = 9
        Me.lbl_stat2.Text = "x Mjesto:"
        Me.lbl_stat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_name
        '
        Me.txt_name.BackColor = System.Drawing.Color.White
        Me.txt_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_name.ForeColor = System.Drawing.Color.Black
        Me.txt_name.Location = New System.Drawing.Point(168, 17)
        Me.txt_name.MaxLength = 100
        Me.txt_name.Name = "txt_name"
        Me.txt_name.Size = New System.Drawing.Size(432, 27)
        Me.txt_name.TabIndex = 1
        Me.txt_name.Visible = False
        '
        'lbl_name
        '
        Me.lbl_name.AutoEllipsis = True
        Me.lbl_name.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_name.Location = New System.Drawing.Point(167, 16)
        Me.lbl_name.Name = "lbl_name"
        Me.lbl_name.Size = New System.Drawing.Size(443, 28)
        Me.lbl_name.TabIndex = 2
        Me.lbl_name.Text = "Text goes here"
        Me.lbl_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1.Location = New System.Drawing.Point(12, 16)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(154, 28)
        Me.lbl_stat1.TabIndex = 0
        Me.lbl_stat1.Text = "x Naziv tvrtke:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_broj_dana_odgode
        '
        Me.txt_broj_dana_odgode.BackColor = System.Drawing.Color.White
        Me.txt_broj_dana_odgode.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_broj_dana_odgode.ForeColor = System.Drawing.Color.Black
        Me.txt_broj_dana_odgode.Location = New System.Drawing.Point(168, 521)
        Me.txt_broj_dana_odgode.MaxLength = 4
        Me.txt_broj_dana_odgode.Name = "txt_broj_dana_odgode"
        Me.txt_broj_dana_odgode.Size = New System.Drawing.Size(432, 27)
        Me.txt_broj_dana_odgode.TabIndex = 46
        Me.txt_broj_dana_odgode.Visible = False
        '
        'lbl_stat12
        '
        Me.lbl_stat12.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat12.Location = New System.Drawing.Point(12, 520)
        Me.lbl_stat12.Name = "lbl_stat12"
        Me.lbl_stat12.Size = New System.Drawing.Size(154, 28)
        Me.lbl_stat12.TabIndex = 45
        Me.lbl_stat12.Text = "xOdgoda plac.:"
        Me.lbl_stat12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_broj_dana_odgode
        '
        Me.lbl_broj_dana_odgode.AutoEllipsis = True
        Me.lbl_broj_dana_odgode.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_broj_dana_odgode.Location = New System.Drawing.Point(167, 520)
        Me.lbl_broj_dana_odgode.Name = "lbl_broj_dana_odgode"
        Me.lbl_broj_dana_odgode.Size = New System.Drawing.Size(443, 28)
        Me.lbl_broj_dana_odgode.TabIndex = 47
        Me.lbl_broj_dana_odgode.Text = "Text goes here"
        Me.lbl_broj_dana_odgode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_StopLista_No
        '
        Me.UltraButton_StopLista_No.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Me.UltraButton_StopLista_No.Appearance = Appearance15
        Me.UltraButton_StopLista_No.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_StopLista_No.Location = New System.Drawing.Point(387, 559)
        Me.UltraButton_StopLista_No.Name = "UltraButton_StopLista_No"
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_StopLista_No.PressedAppearance = Appearance7
        Me.UltraButton_StopLista_No.Size = New System.Drawing.Size(101, 31)
        Me.UltraButton_StopLista_No.TabIndex = 51
        Me.UltraButton_StopLista_No.Text = "x Ne"
        Me.UltraButton_StopLista_No.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton_StopLista_No.Visible = False
        '
        'UltraButton_StopLista_YES
        '
        Me.UltraButton_StopLista_YES.AcceptsFocus = False
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance28.ForeColor = System.Drawing.Color.Gray
        Me.UltraButton_StopLista_YES.Appearance = Appearance28
        Me.UltraButton_StopLista_YES.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_StopLista_YES.Location = New System.Drawing.Point(280, 559)
        Me.UltraButton_StopLista_YES.Name = "UltraButton_StopLista_YES"
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_StopLista_YES.PressedAppearance = Appearance29
        Me.UltraButton_StopLista_YES.Size = New System.Drawing.Size(101, 31)
        Me.UltraButton_StopLista_YES.TabIndex = 50
        Me.UltraButton_StopLista_YES.Text = "x Da"
        Me.UltraButton_StopLista_YES.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton_StopLista_YES.Visible = False
        '
        'lbl_StopLista
        '
        Me.lbl_StopLista.AutoEllipsis = True
        Me.lbl_StopLista.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_StopLista.Location = New System.Drawing.Point(167, 558)
        Me.lbl_StopLista.Name = "lbl_StopLista"
        Me.lbl_StopLista.Size = New System.Drawing.Size(443, 28)
        Me.lbl_StopLista.TabIndex = 52
        Me.lbl_StopLista.Text = "Text goes here"
        Me.lbl_StopLista.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat13
        '
        Me.lbl_stat13.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat13.Location = New System.Drawing.Point(12, 558)
        Me.lbl_stat13.Name = "lbl_stat13"
        Me.lbl_stat13.Size = New System.Drawing.Size(154, 28)
        Me.lbl_stat13.TabIndex = 48
        Me.lbl_stat13.Text = "x Tvrtka duznik:"
        Me.lbl_stat13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_adresa_broj
        '
        Me.txt_adresa_broj.BackColor = System.Drawing.Color.White
        Me.txt_adresa_broj.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_adresa_broj.ForeColor = System.Drawing.Color.Black
        Me.txt_adresa_broj.Location = New System.Drawing.Point(168, 81)
        Me.txt_adresa_broj.MaxLength = 10
        Me.txt_adresa_broj.Name = "txt_adresa_broj"
        Me.txt_adresa_broj.Size = New System.Drawing.Size(161, 27)
        Me.txt_adresa_broj.TabIndex = 7
        Me.txt_adresa_broj.Visible = False
        '
        'lbl_adresa_broj
        '
        Me.lbl_adresa_broj.AutoEllipsis = True
        Me.lbl_adresa_broj.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_adresa_broj.Location = New System.Drawing.Point(167, 80)
        Me.lbl_adresa_broj.Name = "lbl_adresa_broj"
        Me.lbl_adresa_broj.Size = New System.Drawing.Size(443, 28)
        Me.lbl_adresa_broj.TabIndex = 8
        Me.lbl_adresa_broj.Text = "Text goes here"
        Me.lbl_adresa_broj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat14
        '
        Me.lbl_stat14.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat14.Location = New System.Drawing.Point(12, 80)
        Me.lbl_stat14.Name = "lbl_stat14"
        Me.lbl_stat14.Size = New System.Drawing.Size(154, 28)
        Me.lbl_stat14.TabIndex = 6
        Me.lbl_stat14.Text = "xAdresa broj:"
        Me.lbl_stat14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_mjesto_postanski_broj
        '
        Me.txt_mjesto_postanski_broj.BackColor = System.Drawing.Color.White
        Me.txt_mjesto_postanski_broj.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_mjesto_postanski_broj.ForeColor = System.Drawing.Color.Black
        Me.txt_mjesto_postanski_broj.Location = New System.Drawing.Point(168, 145)
        Me.txt_mjesto_postanski_broj.MaxLength = 7
        Me.txt_mjesto_postanski_broj.Name = "txt_mjesto_postanski_broj"
        Me.txt_mjesto_postanski_broj.Size = New System.Drawing.Size(161, 27)
        Me.txt_mjesto_postanski_broj.TabIndex = 13
        Me.txt_mjesto_postanski_broj.Visible = False
        '
        'lbl_mjesto_postanski_broj
        '
        Me.lbl_mjesto_postanski_broj.AutoEllipsis = True
        Me.lbl_mjesto_postanski_broj.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_mjesto_postanski_broj.Location = New System.Drawing.Point(167, 144)
        Me.lbl_mjesto_postanski_broj.Name = "lbl_mjesto_postanski_broj"
        Me.lbl_mjesto_postanski_broj.Size = New System.Drawing.Size(443, 28)
        Me.lbl_mjesto_postanski_broj.TabIndex = 14
        Me.lbl_mjesto_postanski_broj.Text = "Text goes here"
        Me.lbl_mjesto_postanski_broj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat15
        '
        Me.lbl_stat15.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat15.Location = New System.Drawing.Point(12, 144)
        Me.lbl_stat15.Name = "lbl_stat15"
        Me.lbl_stat15.Size = New System.Drawing.Size(154, 28)
        Me.lbl_stat15.TabIndex = 12
        Me.lbl_stat15.Text = "x Postanski broj:"
        Me.lbl_stat15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_oib
        '
        Me.txt_oib.BackColor = System.Drawing.Color.White
        Me.txt_oib.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_oib.ForeColor = System.Drawing.Color.Black
        Me.txt_oib.Location = New System.Drawing.Point(168, 273)
        Me.txt_oib.MaxLength = 25
        Me.txt_oib.Name = "txt_oib"
        Me.txt_oib.Size = New System.Drawing.Size(432, 27)
        Me.txt_oib.TabIndex = 25
        Me.txt_oib.Visible = False
        '
        'lbl_oib
        '
        Me.lbl_oib.AutoEllipsis = True
        Me.lbl_oib.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_oib.Location = New System.Drawing.Point(167, 272)
        Me.lbl_oib.Name = "lbl_oib"
        Me.lbl_oib.Size = New System.Drawing.Size(443, 28)
        Me.lbl_oib.TabIndex = 26
        Me.lbl_oib.Text = "Text goes here"
        Me.lbl_oib.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat16
        '
        Me.lbl_stat16.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat16.Location = New System.Drawing.Point(12, 272)
        Me.lbl_stat16.Name = "lbl_stat16"
        Me.lbl_stat16.Size = New System.Drawing.Size(154, 28)
        Me.lbl_stat16.TabIndex = 24
        Me.lbl_stat16.Text = "x OIB:"
        Me.lbl_stat16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.ForeColor = System.Drawing.Color.Gray
        Appearance26.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance26.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance26.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance26
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(129, 612)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance14
        Me.UltraButton_down.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_down.TabIndex = 55
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance18
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(251, 612)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance21
        Me.UltraButton_up.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_up.TabIndex = 56
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Me.UltraButton_Keyboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance22.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance22.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance22
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(7, 612)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance32
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_Keyboard.TabIndex = 54
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.ForeColor = System.Drawing.Color.White
        Appearance6.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance6
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(495, 612)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance19
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_Cancel.TabIndex = 58
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Me.UltraButton_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.ForeColor = System.Drawing.Color.White
        Appearance23.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance23.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance23.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance23
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(373, 612)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance20
        Me.UltraButton_OK.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_OK.TabIndex = 57
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_StopLista
        '
        Me.txt_StopLista.BackColor = System.Drawing.Color.White
        Me.txt_StopLista.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_StopLista.ForeColor = System.Drawing.Color.Black
        Me.txt_StopLista.Location = New System.Drawing.Point(168, 559)
        Me.txt_StopLista.MaxLength = 1
        Me.txt_StopLista.Name = "txt_StopLista"
        Me.txt_StopLista.Size = New System.Drawing.Size(106, 27)
        Me.txt_StopLista.TabIndex = 49
        Me.txt_StopLista.Visible = False
        '
        'txt_porezni_broj
        '
        Me.txt_porezni_broj.BackColor = System.Drawing.Color.White
        Me.txt_porezni_broj.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_porezni_broj.ForeColor = System.Drawing.Color.Black
        Me.txt_porezni_broj.Location = New System.Drawing.Point(168, 305)
        Me.txt_porezni_broj.MaxLength = 50
        Me.txt_porezni_broj.Name = "txt_porezni_broj"
        Me.txt_porezni_broj.Size = New System.Drawing.Size(432, 27)
        Me.txt_porezni_broj.TabIndex = 28
        Me.txt_porezni_broj.Visible = False
        '
        'txt_drzava
        '
        Me.txt_drzava.BackColor = System.Drawing.Color.White
        Me.txt_drzava.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_drzava.ForeColor = System.Drawing.Color.Black
        Me.txt_drzava.Location = New System.Drawing.Point(168, 177)
        Me.txt_drzava.MaxLength = 50
        Me.txt_drzava.Name = "txt_drzava"
        Me.txt_drzava.Size = New System.Drawing.Size(432, 27)
        Me.txt_drzava.TabIndex = 16
        Me.txt_drzava.Visible = False
        '
        'lbl_drzava
        '
        Me.lbl_drzava.AutoEllipsis = True
        Me.lbl_drzava.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_drzava.Location = New System.Drawing.Point(167, 176)
        Me.lbl_drzava.Name = "lbl_drzava"
        Me.lbl_drzava.Size = New System.Drawing.Size(443, 28)
        Me.lbl_drzava.TabIndex = 17
        Me.lbl_drzava.Text = "Text goes here"
        Me.lbl_drzava.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat17
        '
        Me.lbl_stat17.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat17.Location = New System.Drawing.Point(12, 176)
        Me.lbl_stat17.Name = "lbl_stat17"
        Me.lbl_stat17.Size = New System.Drawing.Size(154, 28)
        Me.lbl_stat17.TabIndex = 15
        Me.lbl_stat17.Text = "x Drzava:"
        Me.lbl_stat17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_porezni_broj
        '
        Me.lbl_porezni_broj.AutoEllipsis = True
        Me.lbl_porezni_broj.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_porezni_broj.Location = New System.Drawing.Point(167, 304)
        Me.lbl_porezni_broj.Name = "lbl_porezni_broj"
        Me.lbl_porezni_broj.Size = New System.Drawing.Size(443, 28)
        Me.lbl_porezni_broj.TabIndex = 29
        Me.lbl_porezni_broj.Text = "Text goes here"
        Me.lbl_porezni_broj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat18
        '
        Me.lbl_stat18.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat18.Location = New System.Drawing.Point(12, 304)
        Me.lbl_stat18.Name = "lbl_stat18"
        Me.lbl_stat18.Size = New System.Drawing.Size(154, 28)
        Me.lbl_stat18.TabIndex = 27
        Me.lbl_stat18.Text = "x Porezni broj:"
        Me.lbl_stat18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_sifra
        '
        Me.txt_sifra.BackColor = System.Drawing.Color.White
        Me.txt_sifra.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_sifra.ForeColor = System.Drawing.Color.Black
        Me.txt_sifra.Location = New System.Drawing.Point(168, 209)
        Me.txt_sifra.MaxLength = 30
        Me.txt_sifra.Name = "txt_sifra"
        Me.txt_sifra.Size = New System.Drawing.Size(432, 27)
        Me.txt_sifra.TabIndex = 19
        Me.txt_sifra.Visible = False
        '
        'lbl_sifra
        '
        Me.lbl_sifra.AutoEllipsis = True
        Me.lbl_sifra.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sifra.Location = New System.Drawing.Point(167, 208)
        Me.lbl_sifra.Name = "lbl_sifra"
        Me.lbl_sifra.Size = New System.Drawing.Size(443, 28)
        Me.lbl_sifra.TabIndex = 20
        Me.lbl_sifra.Text = "Text goes here"
        Me.lbl_sifra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat19
        '
        Me.lbl_stat19.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat19.Location = New System.Drawing.Point(12, 208)
        Me.lbl_stat19.Name = "lbl_stat19"
        Me.lbl_stat19.Size = New System.Drawing.Size(154, 28)
        Me.lbl_stat19.TabIndex = 18
        Me.lbl_stat19.Text = "x Sifra tvrtke:"
        Me.lbl_stat19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Osnovno_TVRTKE_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(618, 692)
        Me.Controls.Add(Me.txt_sifra)
        Me.Controls.Add(Me.lbl_sifra)
        Me.Controls.Add(Me.lbl_stat19)
        Me.Controls.Add(Me.txt_porezni_broj)
        Me.Controls.Add(Me.txt_drzava)
        Me.Controls.Add(Me.lbl_drzava)
        Me.Controls.Add(Me.lbl_stat17)
        Me.Controls.Add(Me.lbl_porezni_broj)
        Me.Controls.Add(Me.lbl_stat18)
        Me.Controls.Add(Me.txt_StopLista)
        Me.Controls.Add(Me.txt_mb)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.txt_oib)
        Me.Controls.Add(Me.lbl_oib)
        Me.Controls.Add(Me.lbl_stat16)
        Me.Controls.Add(Me.txt_ContactPerson)
        Me.Controls.Add(Me.txt_mjesto_postanski_broj)
        Me.Controls.Add(Me.lbl_mjesto_postanski_broj)
        Me.Controls.Add(Me.lbl_stat15)
        Me.Controls.Add(Me.txt_tel)
        Me.Controls.Add(Me.txt_adresa_broj)
        Me.Controls.Add(Me.lbl_adresa_broj)
        Me.Controls.Add(Me.lbl_stat14)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.UltraButton_StopLista_No)
        Me.Controls.Add(Me.UltraButton_StopLista_YES)
        Me.Controls.Add(Me.lbl_StopLista)
        Me.Controls.Add(Me.lbl_stat13)
        Me.Controls.Add(Me.txt_broj_dana_odgode)
        Me.Controls.Add(Me.lbl_stat12)
        Me.Controls.Add(Me.lbl_broj_dana_odgode)
        Me.Controls.Add(Me.txt_place)
        Me.Controls.Add(Me.txt_address)
        Me.Controls.Add(Me.txt_email)
        Me.Controls.Add(Me.txt_note)
        Me.Controls.Add(Me.txt_IBAN)
        Me.Controls.Add(Me.lbl_ContactPerson)
        Me.Controls.Add(Me.lbl_stat9)
        Me.Controls.Add(Me.lbl_note)
        Me.Controls.Add(Me.lbl_stat8)
        Me.Controls.Add(Me.lbl_IBAN)
        Me.Controls.Add(Me.lbl_stat7)
        Me.Controls.Add(Me.lbl_email)
        Me.Controls.Add(Me.lbl_stat6)
        Me.Controls.Add(Me.lbl_tel)
        Me.Controls.Add(Me.lbl_stat5)
        Me.Controls.Add(Me.lbl_mb)
        Me.Controls.Add(Me.lbl_stat4)
        Me.Controls.Add(Me.lbl_address)
        Me.Controls.Add(Me.lbl_stat3)
        Me.Controls.Add(Me.lbl_place)
        Me.Controls.Add(Me.lbl_stat2)
        Me.Controls.Add(Me.txt_name)
        Me.Controls.Add(Me.lbl_name)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Osnovno_TVRTKE_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Osnovno_TVRTKE_Item"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txt_place As System.Windows.Forms.TextBox
    Friend WithEvents txt_address As System.Windows.Forms.TextBox
    Friend WithEvents txt_mb As System.Windows.Forms.TextBox
    Friend WithEvents txt_tel As System.Windows.Forms.TextBox
    Friend WithEvents txt_email As System.Windows.Forms.TextBox
    Friend WithEvents txt_note As System.Windows.Forms.TextBox
    Friend WithEvents txt_IBAN As System.Windows.Forms.TextBox
    Friend WithEvents txt_ContactPerson As System.Windows.Forms.TextBox
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents lbl_ContactPerson As System.Windows.Forms.Label
    Friend WithEvents lbl_stat9 As System.Windows.Forms.Label
    Friend WithEvents lbl_note As System.Windows.Forms.Label
    Friend WithEvents lbl_stat8 As System.Windows.Forms.Label
    Friend WithEvents lbl_IBAN As System.Windows.Forms.Label
    Friend WithEvents lbl_stat7 As System.Windows.Forms.Label
    Friend WithEvents lbl_email As System.Windows.Forms.Label
    Friend WithEvents lbl_stat6 As System.Windows.Forms.Label
    Friend WithEvents lbl_tel As System.Windows.Forms.Label
    Friend WithEvents lbl_stat5 As System.Windows.Forms.Label
    Friend WithEvents lbl_mb As System.Windows.Forms.Label
    Friend WithEvents lbl_stat4 As System.Windows.Forms.Label
    Friend WithEvents lbl_address As System.Windows.Forms.Label
    Friend WithEvents lbl_stat3 As System.Windows.Forms.Label
    Friend WithEvents lbl_place As System.Windows.Forms.Label
    Friend WithEvents lbl_stat2 As System.Windows.Forms.Label
    Friend WithEvents txt_name As System.Windows.Forms.TextBox
    Friend WithEvents lbl_name As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Friend WithEvents txt_broj_dana_odgode As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat12 As System.Windows.Forms.Label
    Friend WithEvents lbl_broj_dana_odgode As System.Windows.Forms.Label
    Friend WithEvents UltraButton_StopLista_No As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_StopLista_YES As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_StopLista As System.Windows.Forms.Label
    Friend WithEvents lbl_stat13 As System.Windows.Forms.Label
    Friend WithEvents txt_adresa_broj As System.Windows.Forms.TextBox
    Friend WithEvents lbl_adresa_broj As System.Windows.Forms.Label
    Friend WithEvents lbl_stat14 As System.Windows.Forms.Label
    Friend WithEvents txt_mjesto_postanski_broj As System.Windows.Forms.TextBox
    Friend WithEvents lbl_mjesto_postanski_broj As System.Windows.Forms.Label
    Friend WithEvents lbl_stat15 As System.Windows.Forms.Label
    Friend WithEvents txt_oib As System.Windows.Forms.TextBox
    Friend WithEvents lbl_oib As System.Windows.Forms.Label
    Friend WithEvents lbl_stat16 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_StopLista As System.Windows.Forms.TextBox
    Friend WithEvents txt_porezni_broj As System.Windows.Forms.TextBox
    Friend WithEvents txt_drzava As System.Windows.Forms.TextBox
    Friend WithEvents lbl_drzava As System.Windows.Forms.Label
    Friend WithEvents lbl_stat17 As System.Windows.Forms.Label
    Friend WithEvents lbl_porezni_broj As System.Windows.Forms.Label
    Friend WithEvents lbl_stat18 As System.Windows.Forms.Label
    Friend WithEvents txt_sifra As System.Windows.Forms.TextBox
    Friend WithEvents lbl_sifra As System.Windows.Forms.Label
    Friend WithEvents lbl_stat19 As System.Windows.Forms.Label
End Class
