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
        Me.chk_delete_START_LOG = New System.Windows.Forms.CheckBox
        Me.chk_delete_ZPC = New System.Windows.Forms.CheckBox
        Me.chk_delete_RACUNI = New System.Windows.Forms.CheckBox
        Me.chk_delete_PRIMKE = New System.Windows.Forms.CheckBox
        Me.chk_delete_POCETNO_STANJE = New System.Windows.Forms.CheckBox
        Me.chk_delete_DNEVNI_POLOG = New System.Windows.Forms.CheckBox
        Me.chk_delete_ACTIVITY_LOG = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chk_delete_IZDATNICE = New System.Windows.Forms.CheckBox
        Me.chk_delete_INVENTURA = New System.Windows.Forms.CheckBox
        Me.btn_CANCEL = New System.Windows.Forms.Button
        Me.btn_OK = New System.Windows.Forms.Button
        Me.btn_unselect_all = New System.Windows.Forms.Button
        Me.btn_select_all = New System.Windows.Forms.Button
        Me.chk_delete_NARUDZBENICA = New System.Windows.Forms.CheckBox
        Me.chk_delete_PONUDA = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'chk_delete_START_LOG
        '
        Me.chk_delete_START_LOG.AutoSize = True
        Me.chk_delete_START_LOG.Checked = True
        Me.chk_delete_START_LOG.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_delete_START_LOG.Location = New System.Drawing.Point(24, 322)
        Me.chk_delete_START_LOG.Name = "chk_delete_START_LOG"
        Me.chk_delete_START_LOG.Size = New System.Drawing.Size(232, 18)
        Me.chk_delete_START_LOG.TabIndex = 12
        Me.chk_delete_START_LOG.Text = "Brisanje povijesti pokretanja programa"
        Me.chk_delete_START_LOG.UseVisualStyleBackColor = False
        '
        'chk_delete_ZPC
        '
        Me.chk_delete_ZPC.AutoSize = True
        Me.chk_delete_ZPC.Checked = True
        Me.chk_delete_ZPC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_delete_ZPC.Location = New System.Drawing.Point(24, 250)
        Me.chk_delete_ZPC.Name = "chk_delete_ZPC"
        Me.chk_delete_ZPC.Size = New System.Drawing.Size(102, 18)
        Me.chk_delete_ZPC.TabIndex = 9
        Me.chk_delete_ZPC.Text = "Brisanje ZPC-a"
        Me.chk_delete_ZPC.UseVisualStyleBackColor = False
        '
        'chk_delete_RACUNI
        '
        Me.chk_delete_RACUNI.AutoSize = True
        Me.chk_delete_RACUNI.Checked = True
        Me.chk_delete_RACUNI.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_delete_RACUNI.Location = New System.Drawing.Point(24, 226)
        Me.chk_delete_RACUNI.Name = "chk_delete_RACUNI"
        Me.chk_delete_RACUNI.Size = New System.Drawing.Size(107, 18)
        Me.chk_delete_RACUNI.TabIndex = 7
        Me.chk_delete_RACUNI.Text = "Brisanje računa"
        Me.chk_delete_RACUNI.UseVisualStyleBackColor = False
        '
        'chk_delete_PRIMKE
        '
        Me.chk_delete_PRIMKE.AutoSize = True
        Me.chk_delete_PRIMKE.Checked = True
        Me.chk_delete_PRIMKE.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_delete_PRIMKE.Location = New System.Drawing.Point(24, 200)
        Me.chk_delete_PRIMKE.Name = "chk_delete_PRIMKE"
        Me.chk_delete_PRIMKE.Size = New System.Drawing.Size(102, 18)
        Me.chk_delete_PRIMKE.TabIndex = 6
        Me.chk_delete_PRIMKE.Text = "Brisanje primki"
        Me.chk_delete_PRIMKE.UseVisualStyleBackColor = False
        '
        'chk_delete_POCETNO_STANJE
        '
        Me.chk_delete_POCETNO_STANJE.AutoSize = True
        Me.chk_delete_POCETNO_STANJE.Checked = True
        Me.chk_delete_POCETNO_STANJE.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_delete_POCETNO_STANJE.Location = New System.Drawing.Point(24, 174)
        Me.chk_delete_POCETNO_STANJE.Name = "chk_delete_POCETNO_STANJE"
        Me.chk_delete_POCETNO_STANJE.Size = New System.Drawing.Size(160, 18)
        Me.chk_delete_POCETNO_STANJE.TabIndex = 5
        Me.chk_delete_POCETNO_STANJE.Text = "Brisanje početnog stanja"
        Me.chk_delete_POCETNO_STANJE.UseVisualStyleBackColor = False
        '
        'chk_delete_DNEVNI_POLOG
        '
        Me.chk_delete_DNEVNI_POLOG.AutoSize = True
        Me.chk_delete_DNEVNI_POLOG.Checked = True
        Me.chk_delete_DNEVNI_POLOG.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_delete_DNEVNI_POLOG.Location = New System.Drawing.Point(24, 96)
        Me.chk_delete_DNEVNI_POLOG.Name = "chk_delete_DNEVNI_POLOG"
        Me.chk_delete_DNEVNI_POLOG.Size = New System.Drawing.Size(154, 18)
        Me.chk_delete_DNEVNI_POLOG.TabIndex = 2
        Me.chk_delete_DNEVNI_POLOG.Text = "Brisanje dnevnih pologa"
        Me.chk_delete_DNEVNI_POLOG.UseVisualStyleBackColor = False
        '
        'chk_delete_ACTIVITY_LOG
        '
        Me.chk_delete_ACTIVITY_LOG.AutoSize = True
        Me.chk_delete_ACTIVITY_LOG.Checked = True
        Me.chk_delete_ACTIVITY_LOG.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_delete_ACTIVITY_LOG.Location = New System.Drawing.Point(24, 70)
        Me.chk_delete_ACTIVITY_LOG.Name = "chk_delete_ACTIVITY_LOG"
        Me.chk_delete_ACTIVITY_LOG.Size = New System.Drawing.Size(177, 18)
        Me.chk_delete_ACTIVITY_LOG.TabIndex = 1
        Me.chk_delete_ACTIVITY_LOG.Text = "Brisanje aktivnosti djelatnika"
        Me.chk_delete_ACTIVITY_LOG.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(351, 55)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Opcija brisanja određenih tablica iz baze podataka. Odaberite tablice koje želite " & _
            "izbrisati i pritisite botun PRIHVATI."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chk_delete_IZDATNICE
        '
        Me.chk_delete_IZDATNICE.AutoSize = True
        Me.chk_delete_IZDATNICE.Checked = True
        Me.chk_delete_IZDATNICE.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_delete_IZDATNICE.Location = New System.Drawing.Point(24, 148)
        Me.chk_delete_IZDATNICE.Name = "chk_delete_IZDATNICE"
        Me.chk_delete_IZDATNICE.Size = New System.Drawing.Size(117, 18)
        Me.chk_delete_IZDATNICE.TabIndex = 4
        Me.chk_delete_IZDATNICE.Text = "Brisanje izdatnica"
        Me.chk_delete_IZDATNICE.UseVisualStyleBackColor = False
        '
        'chk_delete_INVENTURA
        '
        Me.chk_delete_INVENTURA.AutoSize = True
        Me.chk_delete_INVENTURA.Checked = True
        Me.chk_delete_INVENTURA.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_delete_INVENTURA.Location = New System.Drawing.Point(24, 122)
        Me.chk_delete_INVENTURA.Name = "chk_delete_INVENTURA"
        Me.chk_delete_INVENTURA.Size = New System.Drawing.Size(122, 18)
        Me.chk_delete_INVENTURA.TabIndex = 3
        Me.chk_delete_INVENTURA.Text = "Brisanje inventura"
        Me.chk_delete_INVENTURA.UseVisualStyleBackColor = False
        '
        'btn_CANCEL
        '
        Me.btn_CANCEL.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_CANCEL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_CANCEL.ForeColor = System.Drawing.Color.White
        Me.btn_CANCEL.Location = New System.Drawing.Point(268, 401)
        Me.btn_CANCEL.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_CANCEL.Name = "btn_CANCEL"
        Me.btn_CANCEL.Size = New System.Drawing.Size(88, 23)
        Me.btn_CANCEL.TabIndex = 16
        Me.btn_CANCEL.Text = "ODUSTANI"
        Me.btn_CANCEL.UseVisualStyleBackColor = False
        '
        'btn_OK
        '
        Me.btn_OK.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_OK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_OK.ForeColor = System.Drawing.Color.White
        Me.btn_OK.Location = New System.Drawing.Point(168, 401)
        Me.btn_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(88, 23)
        Me.btn_OK.TabIndex = 15
        Me.btn_OK.Text = "PRIHVATI"
        Me.btn_OK.UseVisualStyleBackColor = False
        '
        'btn_unselect_all
        '
        Me.btn_unselect_all.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_unselect_all.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_unselect_all.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_unselect_all.ForeColor = System.Drawing.Color.White
        Me.btn_unselect_all.Location = New System.Drawing.Point(285, 99)
        Me.btn_unselect_all.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_unselect_all.Name = "btn_unselect_all"
        Me.btn_unselect_all.Size = New System.Drawing.Size(71, 23)
        Me.btn_unselect_all.TabIndex = 14
        Me.btn_unselect_all.Text = "Poništi sve"
        Me.btn_unselect_all.UseVisualStyleBackColor = False
        '
        'btn_select_all
        '
        Me.btn_select_all.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_select_all.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_select_all.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_select_all.ForeColor = System.Drawing.Color.White
        Me.btn_select_all.Location = New System.Drawing.Point(285, 68)
        Me.btn_select_all.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_select_all.Name = "btn_select_all"
        Me.btn_select_all.Size = New System.Drawing.Size(71, 23)
        Me.btn_select_all.TabIndex = 13
        Me.btn_select_all.Text = "Obilježi sve"
        Me.btn_select_all.UseVisualStyleBackColor = False
        '
        'chk_delete_NARUDZBENICA
        '
        Me.chk_delete_NARUDZBENICA.AutoSize = True
        Me.chk_delete_NARUDZBENICA.Checked = True
        Me.chk_delete_NARUDZBENICA.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_delete_NARUDZBENICA.Location = New System.Drawing.Point(24, 274)
        Me.chk_delete_NARUDZBENICA.Name = "chk_delete_NARUDZBENICA"
        Me.chk_delete_NARUDZBENICA.Size = New System.Drawing.Size(142, 18)
        Me.chk_delete_NARUDZBENICA.TabIndex = 10
        Me.chk_delete_NARUDZBENICA.Text = "Brisanje narudžbenica"
        Me.chk_delete_NARUDZBENICA.UseVisualStyleBackColor = False
        '
        'chk_delete_PONUDA
        '
        Me.chk_delete_PONUDA.AutoSize = True
        Me.chk_delete_PONUDA.Checked = True
        Me.chk_delete_PONUDA.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_delete_PONUDA.Location = New System.Drawing.Point(24, 298)
        Me.chk_delete_PONUDA.Name = "chk_delete_PONUDA"
        Me.chk_delete_PONUDA.Size = New System.Drawing.Size(112, 18)
        Me.chk_delete_PONUDA.TabIndex = 11
        Me.chk_delete_PONUDA.Text = "Brisanje ponuda"
        Me.chk_delete_PONUDA.UseVisualStyleBackColor = False
        '
        'frm_Akcije_BRISANJE_TABLICA_ASK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(364, 434)
        Me.Controls.Add(Me.chk_delete_PONUDA)
        Me.Controls.Add(Me.chk_delete_NARUDZBENICA)
        Me.Controls.Add(Me.btn_unselect_all)
        Me.Controls.Add(Me.btn_select_all)
        Me.Controls.Add(Me.chk_delete_START_LOG)
        Me.Controls.Add(Me.chk_delete_ZPC)
        Me.Controls.Add(Me.chk_delete_RACUNI)
        Me.Controls.Add(Me.chk_delete_PRIMKE)
        Me.Controls.Add(Me.chk_delete_POCETNO_STANJE)
        Me.Controls.Add(Me.chk_delete_DNEVNI_POLOG)
        Me.Controls.Add(Me.chk_delete_ACTIVITY_LOG)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chk_delete_IZDATNICE)
        Me.Controls.Add(Me.chk_delete_INVENTURA)
        Me.Controls.Add(Me.btn_CANCEL)
        Me.Controls.Add(Me.btn_OK)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Akcije_BRISANJE_TABLICA_ASK"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Brisanje tablica iz baze podataka"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chk_delete_START_LOG As System.Windows.Forms.CheckBox
    Friend WithEvents chk_delete_ZPC As System.Windows.Forms.CheckBox
    Friend WithEvents chk_delete_RACUNI As System.Windows.Forms.CheckBox
    Friend WithEvents chk_delete_PRIMKE As System.Windows.Forms.CheckBox
    Friend WithEvents chk_delete_POCETNO_STANJE As System.Windows.Forms.CheckBox
    Friend WithEvents chk_delete_DNEVNI_POLOG As System.Windows.Forms.CheckBox
    Friend WithEvents chk_delete_ACTIVITY_LOG As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chk_delete_IZDATNICE As System.Windows.Forms.CheckBox
    Friend WithEvents chk_delete_INVENTURA As System.Windows.Forms.CheckBox
    Friend WithEvents btn_CANCEL As System.Windows.Forms.Button
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents btn_unselect_all As System.Windows.Forms.Button
    Friend WithEvents btn_select_all As System.Windows.Forms.Button
    Friend WithEvents chk_delete_NARUDZBENICA As System.Windows.Forms.CheckBox
    Friend WithEvents chk_delete_PONUDA As System.Windows.Forms.CheckBox
End Class
