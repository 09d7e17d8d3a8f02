<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pub_WAIT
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_pub_WAIT))
        Me.lbl_msg_1 = New System.Windows.Forms.Label
        Me.bw_main = New System.ComponentModel.BackgroundWorker
        Me.SuspendLayout()
        '
        'lbl_msg_1
        '
        Me.lbl_msg_1.Font = New System.Drawing.Font("Courier New", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_msg_1.ForeColor = System.Drawing.Color.Gold
        Me.lbl_msg_1.Location = New System.Drawing.Point(3, 4)
        Me.lbl_msg_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_msg_1.Name = "lbl_msg_1"
        Me.lbl_msg_1.Size = New System.Drawing.Size(413, 82)
        Me.lbl_msg_1.TabIndex = 0
        Me.lbl_msg_1.Text = "AKCIJA U TIJEKU. PRIČEKAJTE TRENUTAK"
        Me.lbl_msg_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_pub_WAIT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(420, 90)
        Me.Controls.Add(Me.lbl_msg_1)
        Me.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_pub_WAIT"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AKCIJA U TIJEKU..."
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_msg_1 As System.Windows.Forms.Label
    Friend WithEvents bw_main As System.ComponentModel.BackgroundWorker
End Class
