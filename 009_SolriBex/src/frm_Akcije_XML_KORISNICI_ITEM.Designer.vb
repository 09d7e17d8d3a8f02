<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Akcije_XML_KORISNICI_ITEM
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Akcije_XML_KORISNICI_ITEM))
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_posl_prostor = New System.Windows.Forms.TextBox
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.btn_ok = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_OBJEKT_type = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_OBJEKT_naziv = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_OBJEKT_adresa_naziv = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_OBJEKT_mjesto_postanski_broj = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt_DB_host = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt_DB_prefix = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txt_TVRTKA_mjesto_postanski_broj = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt_TVRTKA_adresa_naziv = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txt_TVRTKA_naziv = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txt_TVRTKA_OIB = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txt_TVRTKA_vlasnik = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txt_TVRTKA_IBAN = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txt_TVRTKA_tel = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txt_TVRTKA_fax = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txt_DB_user = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txt_DB_pswd = New System.Windows.Forms.TextBox
        Me.chk_LIC_stolovi = New System.Windows.Forms.CheckBox
        Me.chk_LIC_skladiste = New System.Windows.Forms.CheckBox
        Me.chk_LIC_narudzbe = New System.Windows.Forms.CheckBox
        Me.chk_REST_u_pdv_u = New System.Windows.Forms.CheckBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txt_REST_napomena = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txt_sifra_objekta = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chk_REST_active = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txt_OBJEKT_mjesto_naziv = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txt_OBJEKT_adresa_broj = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txt_TVRTKA_adresa_broj = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txt_TVRTKA_mjesto_naziv = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(18, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Posl.prostor:"
        '
        'txt_posl_prostor
        '
        Me.txt_posl_prostor.BackColor = System.Drawing.Color.White
        Me.txt_posl_prostor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_posl_prostor.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_posl_prostor.ForeColor = System.Drawing.Color.Black
        Me.txt_posl_prostor.Location = New System.Drawing.Point(142, 24)
        Me.txt_posl_prostor.MaxLength = 50
        Me.txt_posl_prostor.Name = "txt_posl_prostor"
        Me.txt_posl_prostor.Size = New System.Drawing.Size(285, 26)
        Me.txt_posl_prostor.TabIndex = 1
        Me.txt_posl_prostor.Text = "TEST GOES HERE"
        '
        'btn_cancel
        '
        Me.btn_cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_cancel.ForeColor = System.Drawing.Color.White
        Me.btn_cancel.Location = New System.Drawing.Point(804, 643)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 30)
        Me.btn_cancel.TabIndex = 7
        Me.btn_cancel.Text = "Odustani"
        Me.btn_cancel.UseVisualStyleBackColor = False
        '
        'btn_ok
        '
        Me.btn_ok.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_ok.ForeColor = System.Drawing.Color.White
        Me.btn_ok.Location = New System.Drawing.Point(708, 643)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 30)
        Me.btn_ok.TabIndex = 6
        Me.btn_ok.Text = "Prihvati"
        Me.btn_ok.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(18, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 30)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Tip objekta:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_OBJEKT_type
        '
        Me.txt_OBJEKT_type.BackColor = System.Drawing.Color.White
        Me.txt_OBJEKT_type.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_OBJEKT_type.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_OBJEKT_type.ForeColor = System.Drawing.Color.Black
        Me.txt_OBJEKT_type.Location = New System.Drawing.Point(136, 31)
        Me.txt_OBJEKT_type.MaxLength = 50
        Me.txt_OBJEKT_type.Name = "txt_OBJEKT_type"
        Me.txt_OBJEKT_type.Size = New System.Drawing.Size(285, 26)
        Me.txt_OBJEKT_type.TabIndex = 1
        Me.txt_OBJEKT_type.Text = "TEST GOES HERE"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(18, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 30)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Naziv objekta:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_OBJEKT_naziv
        '
        Me.txt_OBJEKT_naziv.BackColor = System.Drawing.Color.White
        Me.txt_OBJEKT_naziv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_OBJEKT_naziv.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_OBJEKT_naziv.ForeColor = System.Drawing.Color.Black
        Me.txt_OBJEKT_naziv.Location = New System.Drawing.Point(136, 63)
        Me.txt_OBJEKT_naziv.MaxLength = 50
        Me.txt_OBJEKT_naziv.Name = "txt_OBJEKT_naziv"
        Me.txt_OBJEKT_naziv.Size = New System.Drawing.Size(285, 26)
        Me.txt_OBJEKT_naziv.TabIndex = 3
        Me.txt_OBJEKT_naziv.Text = "TEST GOES HERE"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(18, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 30)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Adresa objekta naziv:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_OBJEKT_adresa_naziv
        '
        Me.txt_OBJEKT_adresa_naziv.BackColor = System.Drawing.Color.White
        Me.txt_OBJEKT_adresa_naziv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_OBJEKT_adresa_naziv.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_OBJEKT_adresa_naziv.ForeColor = System.Drawing.Color.Black
        Me.txt_OBJEKT_adresa_naziv.Location = New System.Drawing.Point(136, 95)
        Me.txt_OBJEKT_adresa_naziv.MaxLength = 50
        Me.txt_OBJEKT_adresa_naziv.Name = "txt_OBJEKT_adresa_naziv"
        Me.txt_OBJEKT_adresa_naziv.Size = New System.Drawing.Size(285, 26)
        Me.txt_OBJEKT_adresa_naziv.TabIndex = 5
        Me.txt_OBJEKT_adresa_naziv.Text = "TEST GOES HERE"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(18, 156)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 30)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Poštanski broj:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_OBJEKT_mjesto_postanski_broj
        '
        Me.txt_OBJEKT_mjesto_postanski_broj.BackColor = System.Drawing.Color.White
        Me.txt_OBJEKT_mjesto_postanski_broj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_OBJEKT_mjesto_postanski_broj.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_OBJEKT_mjesto_postanski_broj.ForeColor = System.Drawing.Color.Black
        Me.txt_OBJEKT_mjesto_postanski_broj.Location = New System.Drawing.Point(136, 159)
        Me.txt_OBJEKT_mjesto_postanski_broj.MaxLength = 8
        Me.txt_OBJEKT_mjesto_postanski_broj.Name = "txt_OBJEKT_mjesto_postanski_broj"
        Me.txt_OBJEKT_mjesto_postanski_broj.Size = New System.Drawing.Size(107, 26)
        Me.txt_OBJEKT_mjesto_postanski_broj.TabIndex = 9
        Me.txt_OBJEKT_mjesto_postanski_broj.Text = "TEST GOES HERE"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(18, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Poslužitelj:"
        '
        'txt_DB_host
        '
        Me.txt_DB_host.BackColor = System.Drawing.Color.White
        Me.txt_DB_host.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_DB_host.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_DB_host.ForeColor = System.Drawing.Color.Black
        Me.txt_DB_host.Location = New System.Drawing.Point(142, 24)
        Me.txt_DB_host.MaxLength = 50
        Me.txt_DB_host.Name = "txt_DB_host"
        Me.txt_DB_host.Size = New System.Drawing.Size(285, 26)
        Me.txt_DB_host.TabIndex = 1
        Me.txt_DB_host.Text = "TEST GOES HERE"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(18, 60)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 16)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Prefix:"
        '
        'txt_DB_prefix
        '
        Me.txt_DB_prefix.BackColor = System.Drawing.Color.White
        Me.txt_DB_prefix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_DB_prefix.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_DB_prefix.ForeColor = System.Drawing.Color.Black
        Me.txt_DB_prefix.Location = New System.Drawing.Point(142, 56)
        Me.txt_DB_prefix.MaxLength = 50
        Me.txt_DB_prefix.Name = "txt_DB_prefix"
        Me.txt_DB_prefix.Size = New System.Drawing.Size(285, 26)
        Me.txt_DB_prefix.TabIndex = 3
        Me.txt_DB_prefix.Text = "TEST GOES HERE"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(18, 115)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 30)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Poštanski broj:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_TVRTKA_mjesto_postanski_broj
        '
        Me.txt_TVRTKA_mjesto_postanski_broj.BackColor = System.Drawing.Color.White
        Me.txt_TVRTKA_mjesto_postanski_broj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_TVRTKA_mjesto_postanski_broj.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_TVRTKA_mjesto_postanski_broj.ForeColor = System.Drawing.Color.Black
        Me.txt_TVRTKA_mjesto_postanski_broj.Location = New System.Drawing.Point(136, 118)
        Me.txt_TVRTKA_mjesto_postanski_broj.MaxLength = 8
        Me.txt_TVRTKA_mjesto_postanski_broj.Name = "txt_TVRTKA_mjesto_postanski_broj"
        Me.txt_TVRTKA_mjesto_postanski_broj.Size = New System.Drawing.Size(107, 26)
        Me.txt_TVRTKA_mjesto_postanski_broj.TabIndex = 7
        Me.txt_TVRTKA_mjesto_postanski_broj.Text = "TEST GOES HERE"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(18, 53)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 30)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Adresa tvrtke naziv:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_TVRTKA_adresa_naziv
        '
        Me.txt_TVRTKA_adresa_naziv.BackColor = System.Drawing.Color.White
        Me.txt_TVRTKA_adresa_naziv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_TVRTKA_adresa_naziv.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_TVRTKA_adresa_naziv.ForeColor = System.Drawing.Color.Black
        Me.txt_TVRTKA_adresa_naziv.Location = New System.Drawing.Point(136, 56)
        Me.txt_TVRTKA_adresa_naziv.MaxLength = 50
        Me.txt_TVRTKA_adresa_naziv.Name = "txt_TVRTKA_adresa_naziv"
        Me.txt_TVRTKA_adresa_naziv.Size = New System.Drawing.Size(285, 26)
        Me.txt_TVRTKA_adresa_naziv.TabIndex = 3
        Me.txt_TVRTKA_adresa_naziv.Text = "TEST GOES HERE"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(18, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(112, 30)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Naziv tvrtke:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_TVRTKA_naziv
        '
        Me.txt_TVRTKA_naziv.BackColor = System.Drawing.Color.White
        Me.txt_TVRTKA_naziv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_TVRTKA_naziv.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_TVRTKA_naziv.ForeColor = System.Drawing.Color.Black
        Me.txt_TVRTKA_naziv.Location = New System.Drawing.Point(136, 25)
        Me.txt_TVRTKA_naziv.MaxLength = 50
        Me.txt_TVRTKA_naziv.Name = "txt_TVRTKA_naziv"
        Me.txt_TVRTKA_naziv.Size = New System.Drawing.Size(285, 26)
        Me.txt_TVRTKA_naziv.TabIndex = 1
        Me.txt_TVRTKA_naziv.Text = "TEST GOES HERE"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(18, 177)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(112, 30)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "OIB tvrtke:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_TVRTKA_OIB
        '
        Me.txt_TVRTKA_OIB.BackColor = System.Drawing.Color.White
        Me.txt_TVRTKA_OIB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_TVRTKA_OIB.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_TVRTKA_OIB.ForeColor = System.Drawing.Color.Black
        Me.txt_TVRTKA_OIB.Location = New System.Drawing.Point(136, 180)
        Me.txt_TVRTKA_OIB.MaxLength = 50
        Me.txt_TVRTKA_OIB.Name = "txt_TVRTKA_OIB"
        Me.txt_TVRTKA_OIB.Size = New System.Drawing.Size(285, 26)
        Me.txt_TVRTKA_OIB.TabIndex = 11
        Me.txt_TVRTKA_OIB.Text = "TEST GOES HERE"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(18, 208)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(112, 30)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Vlasnik tvrtke:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_TVRTKA_vlasnik
        '
        Me.txt_TVRTKA_vlasnik.BackColor = System.Drawing.Color.White
        Me.txt_TVRTKA_vlasnik.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_TVRTKA_vlasnik.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_TVRTKA_vlasnik.ForeColor = System.Drawing.Color.Black
        Me.txt_TVRTKA_vlasnik.Location = New System.Drawing.Point(136, 211)
        Me.txt_TVRTKA_vlasnik.MaxLength = 50
        Me.txt_TVRTKA_vlasnik.Name = "txt_TVRTKA_vlasnik"
        Me.txt_TVRTKA_vlasnik.Size = New System.Drawing.Size(285, 26)
        Me.txt_TVRTKA_vlasnik.TabIndex = 13
        Me.txt_TVRTKA_vlasnik.Text = "TEST GOES HERE"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(18, 239)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(112, 30)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "IBAN tvrtke:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_TVRTKA_IBAN
        '
        Me.txt_TVRTKA_IBAN.BackColor = System.Drawing.Color.White
        Me.txt_TVRTKA_IBAN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_TVRTKA_IBAN.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_TVRTKA_IBAN.ForeColor = System.Drawing.Color.Black
        Me.txt_TVRTKA_IBAN.Location = New System.Drawing.Point(136, 242)
        Me.txt_TVRTKA_IBAN.MaxLength = 50
        Me.txt_TVRTKA_IBAN.Name = "txt_TVRTKA_IBAN"
        Me.txt_TVRTKA_IBAN.Size = New System.Drawing.Size(285, 26)
        Me.txt_TVRTKA_IBAN.TabIndex = 15
        Me.txt_TVRTKA_IBAN.Text = "TEST GOES HERE"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(18, 270)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(112, 30)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "Tel. tvrtke:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_TVRTKA_tel
        '
        Me.txt_TVRTKA_tel.BackColor = System.Drawing.Color.White
        Me.txt_TVRTKA_tel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_TVRTKA_tel.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_TVRTKA_tel.ForeColor = System.Drawing.Color.Black
        Me.txt_TVRTKA_tel.Location = New System.Drawing.Point(136, 273)
        Me.txt_TVRTKA_tel.MaxLength = 50
        Me.txt_TVRTKA_tel.Name = "txt_TVRTKA_tel"
        Me.txt_TVRTKA_tel.Size = New System.Drawing.Size(285, 26)
        Me.txt_TVRTKA_tel.TabIndex = 17
        Me.txt_TVRTKA_tel.Text = "TEST GOES HERE"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(18, 301)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(112, 30)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Fax tvrtke:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_TVRTKA_fax
        '
        Me.txt_TVRTKA_fax.BackColor = System.Drawing.Color.White
        Me.txt_TVRTKA_fax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_TVRTKA_fax.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_TVRTKA_fax.ForeColor = System.Drawing.Color.Black
        Me.txt_TVRTKA_fax.Location = New System.Drawing.Point(136, 304)
        Me.txt_TVRTKA_fax.MaxLength = 50
        Me.txt_TVRTKA_fax.Name = "txt_TVRTKA_fax"
        Me.txt_TVRTKA_fax.Size = New System.Drawing.Size(285, 26)
        Me.txt_TVRTKA_fax.TabIndex = 19
        Me.txt_TVRTKA_fax.Text = "TEST GOES HERE"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(18, 92)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(112, 16)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "Korisnik:"
        '
        'txt_DB_user
        '
        Me.txt_DB_user.BackColor = System.Drawing.Color.White
        Me.txt_DB_user.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_DB_user.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_DB_user.ForeColor = System.Drawing.Color.Black
        Me.txt_DB_user.Location = New System.Drawing.Point(142, 88)
        Me.txt_DB_user.MaxLength = 50
        Me.txt_DB_user.Name = "txt_DB_user"
        Me.txt_DB_user.Size = New System.Drawing.Size(285, 26)
        Me.txt_DB_user.TabIndex = 5
        Me.txt_DB_user.Text = "TEST GOES HERE"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(18, 124)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(112, 16)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "Lozinka:"
        '
        'txt_DB_pswd
        '
        Me.txt_DB_pswd.BackColor = System.Drawing.Color.White
        Me.txt_DB_pswd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_DB_pswd.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_DB_pswd.ForeColor = System.Drawing.Color.Black
        Me.txt_DB_pswd.Location = New System.Drawing.Point(142, 120)
        Me.txt_DB_pswd.MaxLength = 50
        Me.txt_DB_pswd.Name = "txt_DB_pswd"
        Me.txt_DB_pswd.Size = New System.Drawing.Size(285, 26)
        Me.txt_DB_pswd.TabIndex = 7
        Me.txt_DB_pswd.Text = "TEST GOES HERE"
        '
        'chk_LIC_stolovi
        '
        Me.chk_LIC_stolovi.AutoSize = True
        Me.chk_LIC_stolovi.Location = New System.Drawing.Point(18, 28)
        Me.chk_LIC_stolovi.Name = "chk_LIC_stolovi"
        Me.chk_LIC_stolovi.Size = New System.Drawing.Size(75, 18)
        Me.chk_LIC_stolovi.TabIndex = 0
        Me.chk_LIC_stolovi.Text = "Stolovi"
        Me.chk_LIC_stolovi.UseVisualStyleBackColor = False
        '
        'chk_LIC_skladiste
        '
        Me.chk_LIC_skladiste.AutoSize = True
        Me.chk_LIC_skladiste.Checked = True
        Me.chk_LIC_skladiste.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_LIC_skladiste.Location = New System.Drawing.Point(101, 28)
        Me.chk_LIC_skladiste.Name = "chk_LIC_skladiste"
        Me.chk_LIC_skladiste.Size = New System.Drawing.Size(89, 18)
        Me.chk_LIC_skladiste.TabIndex = 1
        Me.chk_LIC_skladiste.Text = "Skladište"
        Me.chk_LIC_skladiste.UseVisualStyleBackColor = False
        '
        'chk_LIC_narudzbe
        '
        Me.chk_LIC_narudzbe.AutoSize = True
        Me.chk_LIC_narudzbe.Location = New System.Drawing.Point(198, 28)
        Me.chk_LIC_narudzbe.Name = "chk_LIC_narudzbe"
        Me.chk_LIC_narudzbe.Size = New System.Drawing.Size(82, 18)
        Me.chk_LIC_narudzbe.TabIndex = 2
        Me.chk_LIC_narudzbe.Text = "Narudžbe"
        Me.chk_LIC_narudzbe.UseVisualStyleBackColor = False
        '
        'chk_REST_u_pdv_u
        '
        Me.chk_REST_u_pdv_u.AutoSize = True
        Me.chk_REST_u_pdv_u.Checked = True
        Me.chk_REST_u_pdv_u.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_REST_u_pdv_u.Location = New System.Drawing.Point(18, 133)
        Me.chk_REST_u_pdv_u.Name = "chk_REST_u_pdv_u"
        Me.chk_REST_u_pdv_u.Size = New System.Drawing.Size(131, 18)
        Me.chk_REST_u_pdv_u.TabIndex = 6
        Me.chk_REST_u_pdv_u.Text = "U sustavu PDV-a"
        Me.chk_REST_u_pdv_u.UseVisualStyleBackColor = False
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(18, 90)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(112, 16)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "Napomena:"
        '
        'txt_REST_napomena
        '
        Me.txt_REST_napomena.BackColor = System.Drawing.Color.White
        Me.txt_REST_napomena.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_REST_napomena.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_REST_napomena.ForeColor = System.Drawing.Color.Black
        Me.txt_REST_napomena.Location = New System.Drawing.Point(142, 86)
        Me.txt_REST_napomena.MaxLength = 50
        Me.txt_REST_napomena.Name = "txt_REST_napomena"
        Me.txt_REST_napomena.Size = New System.Drawing.Size(285, 26)
        Me.txt_REST_napomena.TabIndex = 5
        Me.txt_REST_napomena.Text = "TEST GOES HERE"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(18, 60)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(112, 16)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Šifra objekta:"
        '
        'txt_sifra_objekta
        '
        Me.txt_sifra_objekta.BackColor = System.Drawing.Color.White
        Me.txt_sifra_objekta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_sifra_objekta.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_sifra_objekta.ForeColor = System.Drawing.Color.Black
        Me.txt_sifra_objekta.Location = New System.Drawing.Point(142, 56)
        Me.txt_sifra_objekta.MaxLength = 50
        Me.txt_sifra_objekta.Name = "txt_sifra_objekta"
        Me.txt_sifra_objekta.Size = New System.Drawing.Size(285, 26)
        Me.txt_sifra_objekta.TabIndex = 3
        Me.txt_sifra_objekta.Text = "TEST GOES HERE"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk_REST_active)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txt_posl_prostor)
        Me.GroupBox1.Controls.Add(Me.chk_REST_u_pdv_u)
        Me.GroupBox1.Controls.Add(Me.txt_sifra_objekta)
        Me.GroupBox1.Controls.Add(Me.txt_REST_napomena)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 285)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(448, 217)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "DODATNO"
        '
        'chk_REST_active
        '
        Me.chk_REST_active.AutoSize = True
        Me.chk_REST_active.Checked = True
        Me.chk_REST_active.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_REST_active.Location = New System.Drawing.Point(18, 175)
        Me.chk_REST_active.Name = "chk_REST_active"
        Me.chk_REST_active.Size = New System.Drawing.Size(75, 18)
        Me.chk_REST_active.TabIndex = 7
        Me.chk_REST_active.Text = "Aktivno"
        Me.chk_REST_active.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txt_OBJEKT_mjesto_naziv)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.txt_OBJEKT_adresa_broj)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txt_OBJEKT_type)
        Me.GroupBox2.Controls.Add(Me.txt_OBJEKT_naziv)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txt_OBJEKT_adresa_naziv)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txt_OBJEKT_mjesto_postanski_broj)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Location = New System.Drawing.Point(462, 44)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(432, 235)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "OBJEKT"
        '
        'txt_OBJEKT_mjesto_naziv
        '
        Me.txt_OBJEKT_mjesto_naziv.BackColor = System.Drawing.Color.White
        Me.txt_OBJEKT_mjesto_naziv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_OBJEKT_mjesto_naziv.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_OBJEKT_mjesto_naziv.ForeColor = System.Drawing.Color.Black
        Me.txt_OBJEKT_mjesto_naziv.Location = New System.Drawing.Point(136, 191)
        Me.txt_OBJEKT_mjesto_naziv.MaxLength = 50
        Me.txt_OBJEKT_mjesto_naziv.Name = "txt_OBJEKT_mjesto_naziv"
        Me.txt_OBJEKT_mjesto_naziv.Size = New System.Drawing.Size(285, 26)
        Me.txt_OBJEKT_mjesto_naziv.TabIndex = 11
        Me.txt_OBJEKT_mjesto_naziv.Text = "TEST GOES HERE"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(18, 188)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(112, 30)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "Mjesto objekta:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_OBJEKT_adresa_broj
        '
        Me.txt_OBJEKT_adresa_broj.BackColor = System.Drawing.Color.White
        Me.txt_OBJEKT_adresa_broj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_OBJEKT_adresa_broj.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_OBJEKT_adresa_broj.ForeColor = System.Drawing.Color.Black
        Me.txt_OBJEKT_adresa_broj.Location = New System.Drawing.Point(136, 127)
        Me.txt_OBJEKT_adresa_broj.MaxLength = 8
        Me.txt_OBJEKT_adresa_broj.Name = "txt_OBJEKT_adresa_broj"
        Me.txt_OBJEKT_adresa_broj.Size = New System.Drawing.Size(107, 26)
        Me.txt_OBJEKT_adresa_broj.TabIndex = 7
        Me.txt_OBJEKT_adresa_broj.Text = "TEST GOES HERE"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(18, 124)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(112, 30)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "Adresa objekta broj:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txt_TVRTKA_adresa_broj)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.txt_TVRTKA_mjesto_naziv)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.txt_TVRTKA_naziv)
        Me.GroupBox3.Controls.Add(Me.txt_TVRTKA_adresa_naziv)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txt_TVRTKA_mjesto_postanski_broj)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txt_TVRTKA_OIB)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.txt_TVRTKA_vlasnik)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.txt_TVRTKA_IBAN)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.txt_TVRTKA_tel)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.txt_TVRTKA_fax)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Location = New System.Drawing.Point(462, 285)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(432, 351)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "TVRTKA"
        '
        'txt_TVRTKA_adresa_broj
        '
        Me.txt_TVRTKA_adresa_broj.BackColor = System.Drawing.Color.White
        Me.txt_TVRTKA_adresa_broj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_TVRTKA_adresa_broj.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_TVRTKA_adresa_broj.ForeColor = System.Drawing.Color.Black
        Me.txt_TVRTKA_adresa_broj.Location = New System.Drawing.Point(136, 87)
        Me.txt_TVRTKA_adresa_broj.MaxLength = 8
        Me.txt_TVRTKA_adresa_broj.Name = "txt_TVRTKA_adresa_broj"
        Me.txt_TVRTKA_adresa_broj.Size = New System.Drawing.Size(107, 26)
        Me.txt_TVRTKA_adresa_broj.TabIndex = 5
        Me.txt_TVRTKA_adresa_broj.Text = "TEST GOES HERE"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(18, 84)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(112, 30)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "Adresa tvrtke broj:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_TVRTKA_mjesto_naziv
        '
        Me.txt_TVRTKA_mjesto_naziv.BackColor = System.Drawing.Color.White
        Me.txt_TVRTKA_mjesto_naziv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_TVRTKA_mjesto_naziv.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_TVRTKA_mjesto_naziv.ForeColor = System.Drawing.Color.Black
        Me.txt_TVRTKA_mjesto_naziv.Location = New System.Drawing.Point(136, 149)
        Me.txt_TVRTKA_mjesto_naziv.MaxLength = 50
        Me.txt_TVRTKA_mjesto_naziv.Name = "txt_TVRTKA_mjesto_naziv"
        Me.txt_TVRTKA_mjesto_naziv.Size = New System.Drawing.Size(285, 26)
        Me.txt_TVRTKA_mjesto_naziv.TabIndex = 9
        Me.txt_TVRTKA_mjesto_naziv.Text = "TEST GOES HERE"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(18, 146)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(112, 30)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "Mjesto tvrtke:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.txt_DB_host)
        Me.GroupBox4.Controls.Add(Me.txt_DB_prefix)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.txt_DB_user)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.txt_DB_pswd)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 44)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(448, 162)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "BAZA PODATAKA"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chk_LIC_stolovi)
        Me.GroupBox5.Controls.Add(Me.chk_LIC_skladiste)
        Me.GroupBox5.Controls.Add(Me.chk_LIC_narudzbe)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 212)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(448, 67)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "LICENCA"
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoEllipsis = True
        Me.Label16.Font = New System.Drawing.Font("Courier New", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(9, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(882, 33)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "DETALJI UDALJENE BLAGAJNE"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Akcije_XML_KORISNICI_ITEM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(901, 680)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_ok)
        Me.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Akcije_XML_KORISNICI_ITEM"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DETALJI UDALJENE BLAGAJNE"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_posl_prostor As System.Windows.Forms.TextBox
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_OBJEKT_type As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_OBJEKT_naziv As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_OBJEKT_adresa_naziv As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_OBJEKT_mjesto_postanski_broj As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_DB_host As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_DB_prefix As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_TVRTKA_mjesto_postanski_broj As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_TVRTKA_adresa_naziv As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt_TVRTKA_naziv As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt_TVRTKA_OIB As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_TVRTKA_vlasnik As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt_TVRTKA_IBAN As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txt_TVRTKA_tel As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txt_TVRTKA_fax As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txt_DB_user As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txt_DB_pswd As System.Windows.Forms.TextBox
    Friend WithEvents chk_LIC_stolovi As System.Windows.Forms.CheckBox
    Friend WithEvents chk_LIC_skladiste As System.Windows.Forms.CheckBox
    Friend WithEvents chk_LIC_narudzbe As System.Windows.Forms.CheckBox
    Friend WithEvents chk_REST_u_pdv_u As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txt_REST_napomena As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txt_sifra_objekta As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents chk_REST_active As System.Windows.Forms.CheckBox
    Friend WithEvents txt_OBJEKT_mjesto_naziv As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txt_OBJEKT_adresa_broj As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txt_TVRTKA_adresa_broj As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txt_TVRTKA_mjesto_naziv As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
End Class
