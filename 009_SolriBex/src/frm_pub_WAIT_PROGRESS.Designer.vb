<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pub_WAIT_PROGRESS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_pub_WAIT_PROGRESS))
        Me.lbl_count = New System.Windows.Forms.Label
        Me.lbl_current = New System.Windows.Forms.Label
        Me.lbl_main = New System.Windows.Forms.Label
        Me.ProgressBar_Main = New System.Windows.Forms.ProgressBar
        Me.bw_main = New System.ComponentModel.BackgroundWorker
        Me.SuspendLayout()
        '
        'lbl_count
        '
        Me.lbl_count.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_count.Location = New System.Drawing.Point(432, 73)
        Me.lbl_count.Name = "lbl_count"
        Me.lbl_count.Size = New System.Drawing.Size(177, 28)
        Me.lbl_count.TabIndex = 5
        Me.lbl_count.Text = "x 123456/123456"
        Me.lbl_count.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_current
        '
        Me.lbl_current.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_current.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_current.Location = New System.Drawing.Point(3, 73)
        Me.lbl_current.Name = "lbl_current"
        Me.lbl_current.Size = New System.Drawing.Size(423, 28)
        Me.lbl_current.TabIndex = 4
        Me.lbl_current.Text = "xBroj tiskanih racuna:"
        Me.lbl_current.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Gold
        Me.lbl_main.Location = New System.Drawing.Point(3, 3)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(606, 69)
        Me.lbl_main.TabIndex = 3
        Me.lbl_main.Text = "x MAIN DESCRIPTION TEXT GOES HERE, PRICEKAJTE TRENUTAK..."
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar_Main
        '
        Me.ProgressBar_Main.ForeColor = System.Drawing.Color.Khaki
        Me.ProgressBar_Main.Location = New System.Drawing.Point(4, 104)
        Me.ProgressBar_Main.Name = "ProgressBar_Main"
        Me.ProgressBar_Main.Size = New System.Drawing.Size(605, 23)
        Me.ProgressBar_Main.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar_Main.TabIndex = 8
        Me.ProgressBar_Main.Value = 50
        '
        'frm_pub_WAIT_PROGRESS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(614, 133)
        Me.Controls.Add(Me.ProgressBar_Main)
        Me.Controls.Add(Me.lbl_count)
        Me.Controls.Add(Me.lbl_current)
        Me.Controls.Add(Me.lbl_main)
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_pub_WAIT_PROGRESS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Akcija u tijeku..."
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_count As System.Windows.Forms.Label
    Friend WithEvents lbl_current As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents ProgressBar_Main As System.Windows.Forms.ProgressBar
    Friend WithEvents bw_main As System.ComponentModel.BackgroundWorker
End Class
