<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pub_ERROR_WITH_DESCRIPTION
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_pub_ERROR_WITH_DESCRIPTION))
        Me.btn_EXIT = New System.Windows.Forms.Button
        Me.lbl_main = New System.Windows.Forms.Label
        Me.txt_error = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'btn_EXIT
        '
        Me.btn_EXIT.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_EXIT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_EXIT.ForeColor = System.Drawing.Color.White
        Me.btn_EXIT.Location = New System.Drawing.Point(525, 412)
        Me.btn_EXIT.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_EXIT.Name = "btn_EXIT"
        Me.btn_EXIT.Size = New System.Drawing.Size(100, 28)
        Me.btn_EXIT.TabIndex = 2
        Me.btn_EXIT.Text = "Izlaz"
        Me.btn_EXIT.UseVisualStyleBackColor = False
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Courier New", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Red
        Me.lbl_main.Location = New System.Drawing.Point(6, 5)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(619, 42)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "GREŠKA U OBRADI"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_error
        '
        Me.txt_error.BackColor = System.Drawing.Color.Black
        Me.txt_error.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_error.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_error.ForeColor = System.Drawing.Color.Red
        Me.txt_error.Location = New System.Drawing.Point(10, 54)
        Me.txt_error.Multiline = True
        Me.txt_error.Name = "txt_error"
        Me.txt_error.ReadOnly = True
        Me.txt_error.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txt_error.Size = New System.Drawing.Size(621, 349)
        Me.txt_error.TabIndex = 1
        Me.txt_error.Text = "Text goes here"
        '
        'frm_pub_ERROR_WITH_DESCRIPTION
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(634, 449)
        Me.Controls.Add(Me.txt_error)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.btn_EXIT)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_akcije_prebacivanje_pocetnog_stanja_result"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Greške pri obradi"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_EXIT As System.Windows.Forms.Button
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents txt_error As System.Windows.Forms.TextBox
End Class
