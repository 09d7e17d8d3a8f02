<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Install_STARTUP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Install_STARTUP))
        Me.btn_UGO = New System.Windows.Forms.Button()
        Me.btn_MAL = New System.Windows.Forms.Button()
        Me.btn_EXIT = New System.Windows.Forms.Button()
        Me.picbox_main = New System.Windows.Forms.PictureBox()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_verzija = New System.Windows.Forms.Label()
        CType(Me.picbox_main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_UGO
        '
        Me.btn_UGO.BackColor = System.Drawing.Color.Silver
        Me.btn_UGO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_UGO.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btn_UGO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_UGO.Location = New System.Drawing.Point(327, 69)
        Me.btn_UGO.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btn_UGO.Name = "btn_UGO"
        Me.btn_UGO.Size = New System.Drawing.Size(201, 30)
        Me.btn_UGO.TabIndex = 3
        Me.btn_UGO.Text = "Blue POS Ugostiteljstvo"
        Me.btn_UGO.UseVisualStyleBackColor = False
        '
        'btn_MAL
        '
        Me.btn_MAL.BackColor = System.Drawing.Color.Silver
        Me.btn_MAL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_MAL.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btn_MAL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_MAL.Location = New System.Drawing.Point(327, 105)
        Me.btn_MAL.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btn_MAL.Name = "btn_MAL"
        Me.btn_MAL.Size = New System.Drawing.Size(201, 30)
        Me.btn_MAL.TabIndex = 4
        Me.btn_MAL.Text = "Blue POS Maloprodaja"
        Me.btn_MAL.UseVisualStyleBackColor = False
        '
        'btn_EXIT
        '
        Me.btn_EXIT.BackColor = System.Drawing.Color.DarkRed
        Me.btn_EXIT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_EXIT.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btn_EXIT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_EXIT.ForeColor = System.Drawing.Color.White
        Me.btn_EXIT.Location = New System.Drawing.Point(327, 141)
        Me.btn_EXIT.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btn_EXIT.Name = "btn_EXIT"
        Me.btn_EXIT.Size = New System.Drawing.Size(201, 30)
        Me.btn_EXIT.TabIndex = 5
        Me.btn_EXIT.Text = "Izlaz"
        Me.btn_EXIT.UseVisualStyleBackColor = False
        '
        'picbox_main
        '
        Me.picbox_main.Image = CType(resources.GetObject("picbox_main.Image"), System.Drawing.Image)
        Me.picbox_main.Location = New System.Drawing.Point(6, 6)
        Me.picbox_main.Name = "picbox_main"
        Me.picbox_main.Size = New System.Drawing.Size(133, 132)
        Me.picbox_main.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picbox_main.TabIndex = 4
        Me.picbox_main.TabStop = False
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.AutoEllipsis = True
        Me.lbl_stat_2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.Black
        Me.lbl_stat_2.Location = New System.Drawing.Point(153, 30)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(375, 22)
        Me.lbl_stat_2.TabIndex = 2
        Me.lbl_stat_2.Text = "Odaberite željeni program za početak instalacije."
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.AutoEllipsis = True
        Me.lbl_stat_1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.Black
        Me.lbl_stat_1.Location = New System.Drawing.Point(153, 7)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(58, 22)
        Me.lbl_stat_1.TabIndex = 0
        Me.lbl_stat_1.Text = "Verzija:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_verzija
        '
        Me.lbl_verzija.AutoEllipsis = True
        Me.lbl_verzija.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_verzija.ForeColor = System.Drawing.Color.Black
        Me.lbl_verzija.Location = New System.Drawing.Point(212, 7)
        Me.lbl_verzija.Name = "lbl_verzija"
        Me.lbl_verzija.Size = New System.Drawing.Size(316, 22)
        Me.lbl_verzija.TabIndex = 1
        Me.lbl_verzija.Text = "x 21.2.3."
        Me.lbl_verzija.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Install_STARTUP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(535, 179)
        Me.Controls.Add(Me.lbl_verzija)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.picbox_main)
        Me.Controls.Add(Me.btn_EXIT)
        Me.Controls.Add(Me.btn_MAL)
        Me.Controls.Add(Me.btn_UGO)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Install_STARTUP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BLUE POS INSTALACIJA"
        CType(Me.picbox_main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_UGO As System.Windows.Forms.Button
    Friend WithEvents btn_MAL As System.Windows.Forms.Button
    Friend WithEvents btn_EXIT As System.Windows.Forms.Button
    Friend WithEvents picbox_main As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_verzija As System.Windows.Forms.Label
End Class
