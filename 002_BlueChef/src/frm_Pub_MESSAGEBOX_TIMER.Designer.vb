<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Pub_MESSAGEBOX_TIMER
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Pub_MESSAGEBOX_TIMER))
        Me.Timer_Close = New System.Windows.Forms.Timer(Me.components)
        Me.lab_message = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Timer_Close
        '
        Me.Timer_Close.Interval = 200
        '
        'lab_message
        '
        Me.lab_message.AutoEllipsis = True
        Me.lab_message.Font = New System.Drawing.Font("Tahoma", 32.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_message.ForeColor = System.Drawing.Color.Red
        Me.lab_message.Location = New System.Drawing.Point(5, 2)
        Me.lab_message.Name = "lab_message"
        Me.lab_message.Size = New System.Drawing.Size(494, 144)
        Me.lab_message.TabIndex = 0
        Me.lab_message.Text = "Message to the user"
        Me.lab_message.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Pub_MESSAGEBOX_TIMER
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(504, 149)
        Me.Controls.Add(Me.lab_message)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Pub_MESSAGEBOX_TIMER"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Pub_MESSAGEBOX_TIMER"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer_Close As System.Windows.Forms.Timer
    Friend WithEvents lab_message As System.Windows.Forms.Label
End Class
