<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Main_SPLASHSCREEN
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Main_SPLASHSCREEN))
        Me.Timer_START = New System.Windows.Forms.Timer(Me.components)
        Me.picbox_logo = New System.Windows.Forms.PictureBox()
        CType(Me.picbox_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer_START
        '
        '
        'picbox_logo
        '
        Me.picbox_logo.BackColor = System.Drawing.Color.Black
        Me.picbox_logo.Image = CType(resources.GetObject("picbox_logo.Image"), System.Drawing.Image)
        Me.picbox_logo.Location = New System.Drawing.Point(0, 0)
        Me.picbox_logo.Name = "picbox_logo"
        Me.picbox_logo.Size = New System.Drawing.Size(400, 300)
        Me.picbox_logo.TabIndex = 0
        Me.picbox_logo.TabStop = False
        '
        'frm_Main_SPLASHSCREEN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(400, 300)
        Me.Controls.Add(Me.picbox_logo)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Main_SPLASHSCREEN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Blue Chef"
        CType(Me.picbox_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Timer_START As System.Windows.Forms.Timer
    Friend WithEvents picbox_logo As System.Windows.Forms.PictureBox
End Class
