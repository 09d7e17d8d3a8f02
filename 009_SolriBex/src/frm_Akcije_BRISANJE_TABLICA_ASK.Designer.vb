<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Akcije_BRISANJE_TABLICA_ASK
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Akcije_BRISANJE_TABLICA_ASK))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chk_delete_IZDATNICE = New System.Windows.Forms.CheckBox()
        Me.chk_delete_INVENTURA = New System.Windows.Forms.CheckBox()
        Me.btn_CANCEL = New System.Windows.Forms.Button()
        Me.btn_OK = New System.Windows.Forms.Button()
        Me.chk_delete_DNEVNI_POLOG = New System.Windows.Forms.CheckBox()
        Me.chk_delete_ACTIVITY_LOG = New System.Windows.Forms.CheckBox()
        Me.chk_delete_OTPISI = New System.Windows.Forms.CheckBox()
        Me.chk_delete_PRIMKE = New System.Windows.Forms.CheckBox()
        Me.chk_delete_RACUNI = New System.Windows.Forms.CheckBox()
        Me.chk_delete_RESERVATION = New System.Windows.Forms.CheckBox()
        Me.chk_delete_START_LOG = New System.Windows.Forms.CheckBox()
        Me.chk_delete_NARUDZBE = New System.Windows.Forms.CheckBox()
        Me.chk_delete_OTVORENI_RACUNI = New System.Windows.Forms.CheckBox()
        Me.btn_select_all = New System.Windows.Forms.Button()
        Me.btn_unselect_all = New System.Windows.Forms.Button()
        Me.chk_delete_KONZUMACIJE = New System.Windows.Forms.CheckBox()
        Me.chk_delete_PONUDE = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(356, 55)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Opcija brisanja određenih tablica iz baze podataka. Odaberite tablice koje želite " &
    "izbrisati i pritisite botun PRIHVATI."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chk_delete_IZDATNICE
        '
        Me.chk_delete_IZDATNICE.AutoSize = True
        Me.chk_delete_IZDATNICE.Checked = True
        Me.chk_delete_IZDATNICE.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_delete_IZDATNICE.Location = New System.Drawing.Point(26, 148)
        Me.chk_delete_IZDATNICE.Name = "chk_delete_IZDATNICE"
        Me.chk_delete_IZDATNICE.Size = New System.Drawing.Size(127, 20)
        Me.chk_delete_IZDATNICE.TabIndex = 4
        Me.chk_delete_IZDATNICE.Text = "Brisanje izdatnica"
        Me.chk_delete_IZDATNICE.UseVisualStyleBackColor = False
        '
        'chk_delete_INVENTURA
        '
        Me.chk_delete_INVENTURA.AutoSize = True
        Me.chk_delete_INVENTURA.Checked = True
        Me.chk_delete_INVENTURA.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_delete_INVENTURA.Location = New System.Drawing.Point(26, 122)
        Me.chk_delete_INVENTURA.Name = "chk_delete_INVENTURA"
        Me.chk_delete_INVENTURA.Size = New System.Drawing.Size(130, 20)
        Me.chk_delete_INVENTURA.TabIndex = 3
        Me.chk_delete_INVENTURA.Text = "Brisanje inventura"
        Me.chk_delete_INVENTURA.UseVisualStyleBackColor = False
        '
        'btn_CANCEL
        '
        Me.btn_CANCEL.BackColor = System.Drawing.Color.Silver
        Me.btn_CANCEL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_CANCEL.ForeColor = System.Drawing.Color.Black
        Me.btn_CANCEL.Location = New System.Drawing.Point(270, 450)
        Me.btn_CANCEL.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_CANCEL.Name = "btn_CANCEL"
        Me.btn_CANCEL.Size = New System.Drawing.Size(88, 23)
        Me.btn_CANCEL.TabIndex = 18
        Me.btn_CANCEL.Text = "ODUSTANI"
        Me.btn_CANCEL.UseVisualStyleBackColor = False
        '
        'btn_OK
        '
        Me.btn_OK.BackColor = System.Drawing.Color.Silver
        Me.btn_OK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_OK.ForeColor = System.Drawing.Color.Black
        Me.btn_OK.Location = New System.Drawing.Point(170, 450)
        Me.btn_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(88, 23)
        Me.btn_OK.TabIndex = 17
        Me.btn_OK.Text = "PRIHVATI"
        Me.btn_OK.UseVisualStyleBackColor = False
        '
        'chk_delete_DNEVNI_POLOG
        '
        Me.chk_delete_DNEVNI_POLOG.AutoSize = True
        Me.chk_delete_DNEVNI_POLOG.Checked = True
        Me.chk_delete_DNEVNI_POLOG.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_delete_DNEVNI_POLOG.Location = New System.Drawing.Point(26, 96)
        Me.chk_delete_DNEVNI_POLOG.Name = "chk_delete_DNEVNI_POLOG"
        Me.chk_delete_DNEVNI_POLOG.Size = New System.Drawing.Size(163, 20)
        Me.chk_delete_DNEVNI_POLOG.TabIndex = 2
        Me.chk_delete_DNEVNI_POLOG.Text = "Brisanje dnevnih pologa"
        Me.chk_delete_DNEVNI_POLOG.UseVisualStyleBackColor = False
        '
        'chk_delete_ACTIVITY_LOG
        '
        Me.chk_delete_ACTIVITY_LOG.AutoSize = True
        Me.chk_delete_ACTIVITY_LOG.Checked = True
        Me.chk_delete_ACTIVITY_LOG.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_delete_ACTIVITY_LOG.Location = New System.Drawing.Point(26, 70)
        Me.chk_delete_ACTIVITY_LOG.Name = "chk_delete_ACTIVITY_LOG"
        Me.chk_delete_ACTIVITY_LOG.Size = New System.Drawing.Size(187, 20)
        Me.chk_delete_ACTIVITY_LOG.TabIndex = 1
        Me.chk_delete_ACTIVITY_LOG.Text = "Brisanje aktivnosti konobara"
        Me.chk_delete_ACTIVITY_LOG.UseVisualStyleBackColor = False
        '
        'chk_delete_OTPISI
        '
        Me.chk_delete_OTPISI.AutoSize = True
        Me.chk_delete_OTPISI.Checked = True
        Me.chk_delete_OTPISI.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_delete_OTPISI.Location = New System.Drawing.Point(26, 174)
        Me.chk_delete_OTPISI.Name = "chk_delete_OTPISI"
        Me.chk_delete_OTPISI.Size = New System.Drawing.Size(111, 20)
        Me.chk_delete_OTPISI.TabIndex = 5
        Me.chk_delete_OTPISI.Text = "Brisanje otpisa"
        Me.chk_delete_OTPISI.UseVisualStyleBackColor = False
        '
        'chk_delete_PRIMKE
        '
        Me.chk_delete_PRIMKE.AutoSize = True
        Me.chk_delete_PRIMKE.Checked = True
        Me.chk_delete_PRIMKE.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_delete_PRIMKE.Location = New System.Drawing.Point(26, 200)
        Me.chk_delete_PRIMKE.Name = "chk_delete_PRIMKE"
        Me.chk_delete_PRIMKE.Size = New System.Drawing.Size(112, 20)
        Me.chk_delete_PRIMKE.TabIndex = 6
        Me.chk_delete_PRIMKE.Text = "Brisanje primki"
        Me.chk_delete_PRIMKE.UseVisualStyleBackColor = False
        '
        'chk_delete_RACUNI
        '
        Me.chk_delete_RACUNI.AutoSize = True
        Me.chk_delete_RACUNI.Checked = True
        Me.chk_delete_RACUNI.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_delete_RACUNI.Location = New System.Drawing.Point(26, 226)
        Me.chk_delete_RACUNI.Name = "chk_delete_RACUNI"
        Me.chk_delete_RACUNI.Size = New System.Drawing.Size(116, 20)
        Me.chk_delete_RACUNI.TabIndex = 8
        Me.chk_delete_RACUNI.Text = "Brisanje računa"
        Me.chk_delete_RACUNI.UseVisualStyleBackColor = False
        '
        'chk_delete_RESERVATION
        '
        Me.chk_delete_RESERVATION.AutoSize = True
        Me.chk_delete_RESERVATION.Checked = True
        Me.chk_delete_RESERVATION.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_delete_RESERVATION.Location = New System.Drawing.Point(26, 252)
        Me.chk_delete_RESERVATION.Name = "chk_delete_RESERVATION"
        Me.chk_delete_RESERVATION.Size = New System.Drawing.Size(140, 20)
        Me.chk_delete_RESERVATION.TabIndex = 9
        Me.chk_delete_RESERVATION.Text = "Brisanje rezervacija"
        Me.chk_delete_RESERVATION.UseVisualStyleBackColor = False
        '
        'chk_delete_START_LOG
        '
        Me.chk_delete_START_LOG.AutoSize = True
        Me.chk_delete_START_LOG.Checked = True
        Me.chk_delete_START_LOG.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_delete_START_LOG.Location = New System.Drawing.Point(26, 382)
        Me.chk_delete_START_LOG.Name = "chk_delete_START_LOG"
        Me.chk_delete_START_LOG.Size = New System.Drawing.Size(249, 20)
        Me.chk_delete_START_LOG.TabIndex = 14
        Me.chk_delete_START_LOG.Text = "Brisanje povijesti pokretanja programa"
        Me.chk_delete_START_LOG.UseVisualStyleBackColor = False
        '
        'chk_delete_NARUDZBE
        '
        Me.chk_delete_NARUDZBE.AutoSize = True
        Me.chk_delete_NARUDZBE.Checked = True
        Me.chk_delete_NARUDZBE.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_delete_NARUDZBE.Location = New System.Drawing.Point(26, 330)
        Me.chk_delete_NARUDZBE.Name = "chk_delete_NARUDZBE"
        Me.chk_delete_NARUDZBE.Size = New System.Drawing.Size(126, 20)
        Me.chk_delete_NARUDZBE.TabIndex = 12
        Me.chk_delete_NARUDZBE.Text = "Brisanje narudžbi"
        Me.chk_delete_NARUDZBE.UseVisualStyleBackColor = False
        '
        'chk_delete_OTVORENI_RACUNI
        '
        Me.chk_delete_OTVORENI_RACUNI.AutoSize = True
        Me.chk_delete_OTVORENI_RACUNI.Checked = True
        Me.chk_delete_OTVORENI_RACUNI.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_delete_OTVORENI_RACUNI.Location = New System.Drawing.Point(26, 356)
        Me.chk_delete_OTVORENI_RACUNI.Name = "chk_delete_OTVORENI_RACUNI"
        Me.chk_delete_OTVORENI_RACUNI.Size = New System.Drawing.Size(173, 20)
        Me.chk_delete_OTVORENI_RACUNI.TabIndex = 13
        Me.chk_delete_OTVORENI_RACUNI.Text = "Brisanje otvorenih računa"
        Me.chk_delete_OTVORENI_RACUNI.UseVisualStyleBackColor = False
        '
        'btn_select_all
        '
        Me.btn_select_all.BackColor = System.Drawing.Color.Silver
        Me.btn_select_all.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_select_all.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_select_all.ForeColor = System.Drawing.Color.Black
        Me.btn_select_all.Location = New System.Drawing.Point(292, 70)
        Me.btn_select_all.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_select_all.Name = "btn_select_all"
        Me.btn_select_all.Size = New System.Drawing.Size(71, 23)
        Me.btn_select_all.TabIndex = 15
        Me.btn_select_all.Text = "Obilježi sve"
        Me.btn_select_all.UseVisualStyleBackColor = False
        '
        'btn_unselect_all
        '
        Me.btn_unselect_all.BackColor = System.Drawing.Color.Silver
        Me.btn_unselect_all.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_unselect_all.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_unselect_all.ForeColor = System.Drawing.Color.Black
        Me.btn_unselect_all.Location = New System.Drawing.Point(292, 101)
        Me.btn_unselect_all.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_unselect_all.Name = "btn_unselect_all"
        Me.btn_unselect_all.Size = New System.Drawing.Size(71, 23)
        Me.btn_unselect_all.TabIndex = 16
        Me.btn_unselect_all.Text = "Poništi sve"
        Me.btn_unselect_all.UseVisualStyleBackColor = False
        '
        'chk_delete_KONZUMACIJE
        '
        Me.chk_delete_KONZUMACIJE.AutoSize = True
        Me.chk_delete_KONZUMACIJE.Checked = True
        Me.chk_delete_KONZUMACIJE.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_delete_KONZUMACIJE.Location = New System.Drawing.Point(26, 278)
        Me.chk_delete_KONZUMACIJE.Name = "chk_delete_KONZUMACIJE"
        Me.chk_delete_KONZUMACIJE.Size = New System.Drawing.Size(148, 20)
        Me.chk_delete_KONZUMACIJE.TabIndex = 10
        Me.chk_delete_KONZUMACIJE.Text = "Brisanje konzumacija"
        Me.chk_delete_KONZUMACIJE.UseVisualStyleBackColor = False
        '
        'chk_delete_PONUDE
        '
        Me.chk_delete_PONUDE.AutoSize = True
        Me.chk_delete_PONUDE.Checked = True
        Me.chk_delete_PONUDE.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_delete_PONUDE.Location = New System.Drawing.Point(26, 304)
        Me.chk_delete_PONUDE.Name = "chk_delete_PONUDE"
        Me.chk_delete_PONUDE.Size = New System.Drawing.Size(119, 20)
        Me.chk_delete_PONUDE.TabIndex = 11
        Me.chk_delete_PONUDE.Text = "Brisanje ponuda"
        Me.chk_delete_PONUDE.UseVisualStyleBackColor = False
        '
        'frm_Akcije_BRISANJE_TABLICA_ASK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Khaki
        Me.ClientSize = New System.Drawing.Size(371, 480)
        Me.Controls.Add(Me.chk_delete_PONUDE)
        Me.Controls.Add(Me.chk_delete_KONZUMACIJE)
        Me.Controls.Add(Me.btn_unselect_all)
        Me.Controls.Add(Me.btn_select_all)
        Me.Controls.Add(Me.chk_delete_OTVORENI_RACUNI)
        Me.Controls.Add(Me.chk_delete_NARUDZBE)
        Me.Controls.Add(Me.chk_delete_START_LOG)
        Me.Controls.Add(Me.chk_delete_RESERVATION)
        Me.Controls.Add(Me.chk_delete_RACUNI)
        Me.Controls.Add(Me.chk_delete_PRIMKE)
        Me.Controls.Add(Me.chk_delete_OTPISI)
        Me.Controls.Add(Me.chk_delete_DNEVNI_POLOG)
        Me.Controls.Add(Me.chk_delete_ACTIVITY_LOG)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chk_delete_IZDATNICE)
        Me.Controls.Add(Me.chk_delete_INVENTURA)
        Me.Controls.Add(Me.btn_CANCEL)
        Me.Controls.Add(Me.btn_OK)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Akcije_BRISANJE_TABLICA_ASK"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Brisanje tablica iz baze podataka"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents chk_delete_IZDATNICE As CheckBox
    Friend WithEvents chk_delete_INVENTURA As CheckBox
    Friend WithEvents btn_CANCEL As Button
    Friend WithEvents btn_OK As Button
    Friend WithEvents chk_delete_DNEVNI_POLOG As CheckBox
    Friend WithEvents chk_delete_ACTIVITY_LOG As CheckBox
    Friend WithEvents chk_delete_OTPISI As CheckBox
    Friend WithEvents chk_delete_PRIMKE As CheckBox
    Friend WithEvents chk_delete_RACUNI As CheckBox
    Friend WithEvents chk_delete_RESERVATION As CheckBox
    Friend WithEvents chk_delete_START_LOG As CheckBox
    Friend WithEvents chk_delete_NARUDZBE As CheckBox
    Friend WithEvents chk_delete_OTVORENI_RACUNI As CheckBox
    Friend WithEvents btn_select_all As Button
    Friend WithEvents btn_unselect_all As Button
    Friend WithEvents chk_delete_KONZUMACIJE As CheckBox
    Friend WithEvents chk_delete_PONUDE As CheckBox
End Class
