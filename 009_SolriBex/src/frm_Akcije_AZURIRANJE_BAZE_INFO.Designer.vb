<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Akcije_AZURIRANJE_BAZE_INFO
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Akcije_AZURIRANJE_BAZE_INFO))
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btn_update = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LBL_HEADLINE = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_verzija_pritario = New System.Windows.Forms.Label()
        Me.lbl_verzija_baza_podataka = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        'btn_cancel
        Me.btn_cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_cancel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_cancel.ForeColor = System.Drawing.Color.Black
        Me.btn_cancel.Location = New System.Drawing.Point(264, 169)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 30)
        Me.btn_cancel.TabIndex = 5
        Me.btn_cancel.Text = "Izlaz"
        Me.btn_cancel.UseVisualStyleBackColor = False
        'btn_update
        Me.btn_update.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_update.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_update.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_update.ForeColor = System.Drawing.Color.Black
        Me.btn_update.Location = New System.Drawing.Point(168, 169)
        Me.btn_update.Name = "btn_update"
        Me.btn_update.Size = New System.Drawing.Size(90, 30)
        Me.btn_update.TabIndex = 4
        Me.btn_update.Text = "Ažuriraj"
        Me.btn_update.UseVisualStyleBackColor = False
        'Label1
        Me.Label1.ForeColor = System.Drawing.Color.Silver
        Me.Label1.Location = New System.Drawing.Point(8, 107)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(170, 24)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Verzija baze podataka:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'LBL_HEADLINE
        Me.LBL_HEADLINE.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LBL_HEADLINE.ForeColor = System.Drawing.Color.Gold
        Me.LBL_HEADLINE.Location = New System.Drawing.Point(8, 9)
        Me.LBL_HEADLINE.Name = "LBL_HEADLINE"
        Me.LBL_HEADLINE.Size = New System.Drawing.Size(348, 48)
        Me.LBL_HEADLINE.TabIndex = 7
        Me.LBL_HEADLINE.Text = "AŽURIRANJE BAZE PODATAKA"
        Me.LBL_HEADLINE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label3
        Me.Label3.ForeColor = System.Drawing.Color.Silver
        Me.Label3.Location = New System.Drawing.Point(8, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(170, 24)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Verzija Pritario:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lbl_verzija_pritario
        Me.lbl_verzija_pritario.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_verzija_pritario.ForeColor = System.Drawing.Color.White
        Me.lbl_verzija_pritario.Location = New System.Drawing.Point(184, 71)
        Me.lbl_verzija_pritario.Name = "lbl_verzija_pritario"
        Me.lbl_verzija_pritario.Size = New System.Drawing.Size(170, 24)
        Me.lbl_verzija_pritario.TabIndex = 10
        Me.lbl_verzija_pritario.Text = "21.7.0."
        Me.lbl_verzija_pritario.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lbl_verzija_baza_podataka
        Me.lbl_verzija_baza_podataka.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_verzija_baza_podataka.ForeColor = System.Drawing.Color.White
        Me.lbl_verzija_baza_podataka.Location = New System.Drawing.Point(184, 107)
        Me.lbl_verzija_baza_podataka.Name = "lbl_verzija_baza_podataka"
        Me.lbl_verzija_baza_podataka.Size = New System.Drawing.Size(170, 24)
        Me.lbl_verzija_baza_podataka.TabIndex = 9
        Me.lbl_verzija_baza_podataka.Text = "21.7.0."
        Me.lbl_verzija_baza_podataka.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Frm_DB_Update_Info
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(366, 210)
        Me.Controls.Add(Me.lbl_verzija_pritario)
        Me.Controls.Add(Me.lbl_verzija_baza_podataka)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LBL_HEADLINE)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_update)
        Me.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_DB_Update_Info"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AŽURIRANJE BAZE PODATAKA"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_update As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LBL_HEADLINE As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_verzija_pritario As System.Windows.Forms.Label
    Friend WithEvents lbl_verzija_baza_podataka As System.Windows.Forms.Label
End Class
