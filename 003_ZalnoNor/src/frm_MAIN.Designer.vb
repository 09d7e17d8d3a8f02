<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_MAIN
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_MAIN))
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.TimerTime = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLicence = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_RemoteOrder = New System.Windows.Forms.Timer(Me.components)
        Me.bw_main = New System.ComponentModel.BackgroundWorker()
        Me.TimerNefiskalRacuni = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_AutoPolog = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Dugovanje = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Update = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_AutoRegistration = New System.Windows.Forms.Timer(Me.components)
        Me.TimerBackup_CSV = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'PanelMain
        '
        Me.PanelMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMain.Location = New System.Drawing.Point(0, 0)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(1024, 742)
        Me.PanelMain.TabIndex = 0
        '
        'TimerTime
        '
        Me.TimerTime.Interval = 1000
        '
        'TimerLicence
        '
        Me.TimerLicence.Interval = 60000
        '
        'Timer_RemoteOrder
        '
        Me.Timer_RemoteOrder.Interval = 300
        '
        'TimerNefiskalRacuni
        '
        Me.TimerNefiskalRacuni.Interval = 120000
        '
        'Timer_AutoPolog
        '
        Me.Timer_AutoPolog.Interval = 3600000
        '
        'Timer_Dugovanje
        '
        Me.Timer_Dugovanje.Interval = 60000
        '
        'Timer_Update
        '
        Me.Timer_Update.Interval = 1000
        '
        'Timer_AutoRegistration
        '
        Me.Timer_AutoRegistration.Interval = 1000
        '
        'TimerBackup_CSV
        '
        Me.TimerBackup_CSV.Interval = 1000
        '
        'frm_MAIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1024, 742)
        Me.Controls.Add(Me.PanelMain)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frm_MAIN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_MAIN"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
#Region "Timers"
    Friend WithEvents TimerTime As System.Windows.Forms.Timer
    Friend WithEvents TimerLicence As System.Windows.Forms.Timer
    Friend WithEvents Timer_RemoteOrder As System.Windows.Forms.Timer
    Friend WithEvents bw_main As System.ComponentModel.BackgroundWorker
    Friend WithEvents TimerNefiskalRacuni As System.Windows.Forms.Timer
    Friend WithEvents Timer_AutoPolog As System.Windows.Forms.Timer
    Friend WithEvents Timer_Dugovanje As System.Windows.Forms.Timer
    Friend WithEvents Timer_Update As System.Windows.Forms.Timer
    Friend WithEvents Timer_AutoRegistration As System.Windows.Forms.Timer
    Friend WithEvents TimerBackup_CSV As System.Windows.Forms.Timer
#End Region

End Class
