<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_MessageBox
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_MessageBox))
        Me.lbl_message = New System.Windows.Forms.Label()
        Me.Button_Prihvati = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_message
        '
        Me.lbl_message.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_message.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_message.Location = New System.Drawing.Point(8, 4)
        Me.lbl_message.Name = "lbl_message"
        Me.lbl_message.Size = New System.Drawing.Size(606, 150)
        Me.lbl_message.TabIndex = 0
        Me.lbl_message.Text = "X MASSAGE GOES HERE"
        Me.lbl_message.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Prihvati
        '
        Me.Button_Prihvati.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button_Prihvati.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Prihvati.ForeColor = System.Drawing.Color.Black
        Me.Button_Prihvati.Location = New System.Drawing.Point(381, 160)
        Me.Button_Prihvati.Name = "Button_Prihvati"
        Me.Button_Prihvati.Size = New System.Drawing.Size(230, 72)
        Me.Button_Prihvati.TabIndex = 1
        Me.Button_Prihvati.Text = "Prihvati (ENTER)"
        Me.Button_Prihvati.UseVisualStyleBackColor = False
        '
        'frm_MessageBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(620, 241)
        Me.Controls.Add(Me.Button_Prihvati)
        Me.Controls.Add(Me.lbl_message)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_MessageBox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Blue POS"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lbl_message As Label
    Friend WithEvents Button_Prihvati As Button
End Class
