<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Osnovno_DOBAVLJACI_Item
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
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_f_options = New System.Windows.Forms.Label()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat_name = New System.Windows.Forms.Label()
        Me.txt_name = New System.Windows.Forms.TextBox()
        Me.lbl_stat_sifra = New System.Windows.Forms.Label()
        Me.txt_sifra = New System.Windows.Forms.TextBox()
        Me.lbl_stat_oib = New System.Windows.Forms.Label()
        Me.txt_oib = New System.Windows.Forms.TextBox()
        Me.lbl_stat_mb = New System.Windows.Forms.Label()
        Me.txt_mb = New System.Windows.Forms.TextBox()
        Me.lbl_stat_porezni_broj = New System.Windows.Forms.Label()
        Me.txt_porezni_broj = New System.Windows.Forms.TextBox()
        Me.lbl_stat_address = New System.Windows.Forms.Label()
        Me.txt_address = New System.Windows.Forms.TextBox()
        Me.lbl_stat_place = New System.Windows.Forms.Label()
        Me.txt_place = New System.Windows.Forms.TextBox()
        Me.lbl_stat_drzava = New System.Windows.Forms.Label()
        Me.txt_drzava = New System.Windows.Forms.TextBox()
        Me.lbl_stat_tel = New System.Windows.Forms.Label()
        Me.txt_tel = New System.Windows.Forms.TextBox()
        Me.lbl_stat_fax = New System.Windows.Forms.Label()
        Me.txt_fax = New System.Windows.Forms.TextBox()
        Me.lbl_stat_ziro_racun = New System.Windows.Forms.Label()
        Me.txt_ziro_racun = New System.Windows.Forms.TextBox()
        Me.lbl_stat_kontakt = New System.Windows.Forms.Label()
        Me.txt_kontakt = New System.Windows.Forms.TextBox()
        Me.lbl_stat_kontakt_mob = New System.Windows.Forms.Label()
        Me.txt_kontakt_mob = New System.Windows.Forms.TextBox()
        Me.lbl_stat_note = New System.Windows.Forms.Label()
        Me.txt_note = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.Location = New System.Drawing.Point(8, 3)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(620, 40)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x DOBAVLJAČ"
        '
        'lbl_stat_name
        '
        Me.lbl_stat_name.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_name.Location = New System.Drawing.Point(12, 53)
        Me.lbl_stat_name.Name = "lbl_stat_name"
        Me.lbl_stat_name.Size = New System.Drawing.Size(200, 23)
        Me.lbl_stat_name.Text = "x Naziv"
        '
        'txt_name
        '
        Me.txt_name.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_name.Location = New System.Drawing.Point(218, 50)
        Me.txt_name.MaxLength = 50
        Me.txt_name.Name = "txt_name"
        Me.txt_name.Size = New System.Drawing.Size(410, 26)
        Me.txt_name.TabIndex = 1
        '
        'lbl_stat_sifra
        '
        Me.lbl_stat_sifra.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_sifra.Location = New System.Drawing.Point(12, 85)
        Me.lbl_stat_sifra.Name = "lbl_stat_sifra"
        Me.lbl_stat_sifra.Size = New System.Drawing.Size(200, 23)
        Me.lbl_stat_sifra.Text = "x Sifra"
        '
        'txt_sifra
        '
        Me.txt_sifra.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_sifra.Location = New System.Drawing.Point(218, 82)
        Me.txt_sifra.MaxLength = 25
        Me.txt_sifra.Name = "txt_sifra"
        Me.txt_sifra.Size = New System.Drawing.Size(410, 26)
        Me.txt_sifra.TabIndex = 2
        '
        'lbl_stat_oib
        '
        Me.lbl_stat_oib.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_oib.Location = New System.Drawing.Point(12, 117)
        Me.lbl_stat_oib.Name = "lbl_stat_oib"
        Me.lbl_stat_oib.Size = New System.Drawing.Size(200, 23)
        Me.lbl_stat_oib.Text = "x OIB"
        '
        'txt_oib
        '
        Me.txt_oib.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_oib.Location = New System.Drawing.Point(218, 114)
        Me.txt_oib.MaxLength = 25
        Me.txt_oib.Name = "txt_oib"
        Me.txt_oib.Size = New System.Drawing.Size(410, 26)
        Me.txt_oib.TabIndex = 3
        '
        'lbl_stat_mb
        '
        Me.lbl_stat_mb.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_mb.Location = New System.Drawing.Point(12, 149)
        Me.lbl_stat_mb.Name = "lbl_stat_mb"
        Me.lbl_stat_mb.Size = New System.Drawing.Size(200, 23)
        Me.lbl_stat_mb.Text = "x MB"
        '
        'txt_mb
        '
        Me.txt_mb.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_mb.Location = New System.Drawing.Point(218, 146)
        Me.txt_mb.MaxLength = 25
        Me.txt_mb.Name = "txt_mb"
        Me.txt_mb.Size = New System.Drawing.Size(410, 26)
        Me.txt_mb.TabIndex = 4
        '
        'lbl_stat_porezni_broj
        '
        Me.lbl_stat_porezni_broj.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_porezni_broj.Location = New System.Drawing.Point(12, 181)
        Me.lbl_stat_porezni_broj.Name = "lbl_stat_porezni_broj"
        Me.lbl_stat_porezni_broj.Size = New System.Drawing.Size(200, 23)
        Me.lbl_stat_porezni_broj.Text = "x PorezniBroj"
        '
        'txt_porezni_broj
        '
        Me.txt_porezni_broj.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_porezni_broj.Location = New System.Drawing.Point(218, 178)
        Me.txt_porezni_broj.MaxLength = 50
        Me.txt_porezni_broj.Name = "txt_porezni_broj"
        Me.txt_porezni_broj.Size = New System.Drawing.Size(410, 26)
        Me.txt_porezni_broj.TabIndex = 5
        '
        'lbl_stat_address
        '
        Me.lbl_stat_address.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_address.Location = New System.Drawing.Point(12, 213)
        Me.lbl_stat_address.Name = "lbl_stat_address"
        Me.lbl_stat_address.Size = New System.Drawing.Size(200, 23)
        Me.lbl_stat_address.Text = "x Adresa"
        '
        'txt_address
        '
        Me.txt_address.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_address.Location = New System.Drawing.Point(218, 210)
        Me.txt_address.MaxLength = 50
        Me.txt_address.Name = "txt_address"
        Me.txt_address.Size = New System.Drawing.Size(410, 26)
        Me.txt_address.TabIndex = 6
        '
        'lbl_stat_place
        '
        Me.lbl_stat_place.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_place.Location = New System.Drawing.Point(12, 245)
        Me.lbl_stat_place.Name = "lbl_stat_place"
        Me.lbl_stat_place.Size = New System.Drawing.Size(200, 23)
        Me.lbl_stat_place.Text = "x Mjesto"
        '
        'txt_place
        '
        Me.txt_place.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_place.Location = New System.Drawing.Point(218, 242)
        Me.txt_place.MaxLength = 50
        Me.txt_place.Name = "txt_place"
        Me.txt_place.Size = New System.Drawing.Size(410, 26)
        Me.txt_place.TabIndex = 7
        '
        'lbl_stat_drzava
        '
        Me.lbl_stat_drzava.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_drzava.Location = New System.Drawing.Point(12, 277)
        Me.lbl_stat_drzava.Name = "lbl_stat_drzava"
        Me.lbl_stat_drzava.Size = New System.Drawing.Size(200, 23)
        Me.lbl_stat_drzava.Text = "x Drzava"
        '
        'txt_drzava
        '
        Me.txt_drzava.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_drzava.Location = New System.Drawing.Point(218, 274)
        Me.txt_drzava.MaxLength = 50
        Me.txt_drzava.Name = "txt_drzava"
        Me.txt_drzava.Size = New System.Drawing.Size(410, 26)
        Me.txt_drzava.TabIndex = 8
        '
        'lbl_stat_tel
        '
        Me.lbl_stat_tel.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_tel.Location = New System.Drawing.Point(12, 309)
        Me.lbl_stat_tel.Name = "lbl_stat_tel"
        Me.lbl_stat_tel.Size = New System.Drawing.Size(200, 23)
        Me.lbl_stat_tel.Text = "x Tel"
        '
        'txt_tel
        '
        Me.txt_tel.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_tel.Location = New System.Drawing.Point(218, 306)
        Me.txt_tel.MaxLength = 15
        Me.txt_tel.Name = "txt_tel"
        Me.txt_tel.Size = New System.Drawing.Size(410, 26)
        Me.txt_tel.TabIndex = 9
        '
        'lbl_stat_fax
        '
        Me.lbl_stat_fax.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_fax.Location = New System.Drawing.Point(12, 341)
        Me.lbl_stat_fax.Name = "lbl_stat_fax"
        Me.lbl_stat_fax.Size = New System.Drawing.Size(200, 23)
        Me.lbl_stat_fax.Text = "x Fax"
        '
        'txt_fax
        '
        Me.txt_fax.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_fax.Location = New System.Drawing.Point(218, 338)
        Me.txt_fax.MaxLength = 15
        Me.txt_fax.Name = "txt_fax"
        Me.txt_fax.Size = New System.Drawing.Size(410, 26)
        Me.txt_fax.TabIndex = 10
        '
        'lbl_stat_ziro_racun
        '
        Me.lbl_stat_ziro_racun.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_ziro_racun.Location = New System.Drawing.Point(12, 373)
        Me.lbl_stat_ziro_racun.Name = "lbl_stat_ziro_racun"
        Me.lbl_stat_ziro_racun.Size = New System.Drawing.Size(200, 23)
        Me.lbl_stat_ziro_racun.Text = "x ZiroRacun"
        '
        'txt_ziro_racun
        '
        Me.txt_ziro_racun.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_ziro_racun.Location = New System.Drawing.Point(218, 370)
        Me.txt_ziro_racun.MaxLength = 25
        Me.txt_ziro_racun.Name = "txt_ziro_racun"
        Me.txt_ziro_racun.Size = New System.Drawing.Size(410, 26)
        Me.txt_ziro_racun.TabIndex = 11
        '
        'lbl_stat_kontakt
        '
        Me.lbl_stat_kontakt.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_kontakt.Location = New System.Drawing.Point(12, 405)
        Me.lbl_stat_kontakt.Name = "lbl_stat_kontakt"
        Me.lbl_stat_kontakt.Size = New System.Drawing.Size(200, 23)
        Me.lbl_stat_kontakt.Text = "x KontaktOsoba"
        '
        'txt_kontakt
        '
        Me.txt_kontakt.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_kontakt.Location = New System.Drawing.Point(218, 402)
        Me.txt_kontakt.MaxLength = 25
        Me.txt_kontakt.Name = "txt_kontakt"
        Me.txt_kontakt.Size = New System.Drawing.Size(410, 26)
        Me.txt_kontakt.TabIndex = 12
        '
        'lbl_stat_kontakt_mob
        '
        Me.lbl_stat_kontakt_mob.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_kontakt_mob.Location = New System.Drawing.Point(12, 437)
        Me.lbl_stat_kontakt_mob.Name = "lbl_stat_kontakt_mob"
        Me.lbl_stat_kontakt_mob.Size = New System.Drawing.Size(200, 23)
        Me.lbl_stat_kontakt_mob.Text = "x KontaktOsoba_Mob"
        '
        'txt_kontakt_mob
        '
        Me.txt_kontakt_mob.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_kontakt_mob.Location = New System.Drawing.Point(218, 434)
        Me.txt_kontakt_mob.MaxLength = 15
        Me.txt_kontakt_mob.Name = "txt_kontakt_mob"
        Me.txt_kontakt_mob.Size = New System.Drawing.Size(410, 26)
        Me.txt_kontakt_mob.TabIndex = 13
        '
        'lbl_stat_note
        '
        Me.lbl_stat_note.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_note.Location = New System.Drawing.Point(12, 469)
        Me.lbl_stat_note.Name = "lbl_stat_note"
        Me.lbl_stat_note.Size = New System.Drawing.Size(200, 23)
        Me.lbl_stat_note.Text = "x Zabiljeska"
        '
        'txt_note
        '
        Me.txt_note.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_note.Location = New System.Drawing.Point(218, 466)
        Me.txt_note.MaxLength = 40
        Me.txt_note.Name = "txt_note"
        Me.txt_note.Size = New System.Drawing.Size(410, 26)
        Me.txt_note.TabIndex = 14
        '
        'lbl_f_options
        '
        Me.lbl_f_options.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_f_options.Location = New System.Drawing.Point(12, 506)
        Me.lbl_f_options.Name = "lbl_f_options"
        Me.lbl_f_options.Size = New System.Drawing.Size(616, 23)
        Me.lbl_f_options.Text = "x F9 - Prihvati izmjene    ESC - Odustani"
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.Location = New System.Drawing.Point(326, 534)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Me.UltraButton_OK.Size = New System.Drawing.Size(148, 43)
        Me.UltraButton_OK.TabIndex = 20
        Me.UltraButton_OK.Text = "x OK (F9)"
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(480, 534)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(148, 43)
        Me.UltraButton_Cancel.TabIndex = 21
        Me.UltraButton_Cancel.Text = "x Odustani (ESC)"
        '
        'frm_Osnovno_DOBAVLJACI_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(640, 588)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lbl_stat_name)
        Me.Controls.Add(Me.txt_name)
        Me.Controls.Add(Me.lbl_stat_sifra)
        Me.Controls.Add(Me.txt_sifra)
        Me.Controls.Add(Me.lbl_stat_oib)
        Me.Controls.Add(Me.txt_oib)
        Me.Controls.Add(Me.lbl_stat_mb)
        Me.Controls.Add(Me.txt_mb)
        Me.Controls.Add(Me.lbl_stat_porezni_broj)
        Me.Controls.Add(Me.txt_porezni_broj)
        Me.Controls.Add(Me.lbl_stat_address)
        Me.Controls.Add(Me.txt_address)
        Me.Controls.Add(Me.lbl_stat_place)
        Me.Controls.Add(Me.txt_place)
        Me.Controls.Add(Me.lbl_stat_drzava)
        Me.Controls.Add(Me.txt_drzava)
        Me.Controls.Add(Me.lbl_stat_tel)
        Me.Controls.Add(Me.txt_tel)
        Me.Controls.Add(Me.lbl_stat_fax)
        Me.Controls.Add(Me.txt_fax)
        Me.Controls.Add(Me.lbl_stat_ziro_racun)
        Me.Controls.Add(Me.txt_ziro_racun)
        Me.Controls.Add(Me.lbl_stat_kontakt)
        Me.Controls.Add(Me.txt_kontakt)
        Me.Controls.Add(Me.lbl_stat_kontakt_mob)
        Me.Controls.Add(Me.txt_kontakt_mob)
        Me.Controls.Add(Me.lbl_stat_note)
        Me.Controls.Add(Me.txt_note)
        Me.Controls.Add(Me.lbl_f_options)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Osnovno_DOBAVLJACI_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Osnovno_DOBAVLJACI_Item"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_main As Label
    Friend WithEvents lbl_f_options As Label
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat_name As Label
    Friend WithEvents txt_name As TextBox
    Friend WithEvents lbl_stat_sifra As Label
    Friend WithEvents txt_sifra As TextBox
    Friend WithEvents lbl_stat_oib As Label
    Friend WithEvents txt_oib As TextBox
    Friend WithEvents lbl_stat_mb As Label
    Friend WithEvents txt_mb As TextBox
    Friend WithEvents lbl_stat_porezni_broj As Label
    Friend WithEvents txt_porezni_broj As TextBox
    Friend WithEvents lbl_stat_address As Label
    Friend WithEvents txt_address As TextBox
    Friend WithEvents lbl_stat_place As Label
    Friend WithEvents txt_place As TextBox
    Friend WithEvents lbl_stat_drzava As Label
    Friend WithEvents txt_drzava As TextBox
    Friend WithEvents lbl_stat_tel As Label
    Friend WithEvents txt_tel As TextBox
    Friend WithEvents lbl_stat_fax As Label
    Friend WithEvents txt_fax As TextBox
    Friend WithEvents lbl_stat_ziro_racun As Label
    Friend WithEvents txt_ziro_racun As TextBox
    Friend WithEvents lbl_stat_kontakt As Label
    Friend WithEvents txt_kontakt As TextBox
    Friend WithEvents lbl_stat_kontakt_mob As Label
    Friend WithEvents txt_kontakt_mob As TextBox
    Friend WithEvents lbl_stat_note As Label
    Friend WithEvents txt_note As TextBox
End Class
