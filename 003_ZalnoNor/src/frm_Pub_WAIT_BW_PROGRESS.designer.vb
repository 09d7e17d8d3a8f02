<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_Pub_WAIT_BW_PROGRESS
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Pub_WAIT_BW_PROGRESS))
        Me.lbl_count = New System.Windows.Forms.Label()
        Me.lbl_current = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.UltraProgressBarMain = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.bw_main = New System.ComponentModel.BackgroundWorker()
        Me.SuspendLayout()
        '
        'lbl_count
        '
        Me.lbl_count.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_count.Location = New System.Drawing.Point(420, 161)
        Me.lbl_count.Name = "lbl_count"
        Me.lbl_count.Size = New System.Drawing.Size(177, 28)
        Me.lbl_count.TabIndex = 2
        Me.lbl_count.Text = "x 123456/123456"
        Me.lbl_count.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_current
        '
        Me.lbl_current.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_current.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_current.Location = New System.Drawing.Point(10, 161)
        Me.lbl_current.Name = "lbl_current"
        Me.lbl_current.Size = New System.Drawing.Size(409, 28)
        Me.lbl_current.TabIndex = 1
        Me.lbl_current.Text = "xBroj tiskanih racuna:"
        Me.lbl_current.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(2, 2)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(606, 158)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x MAIN DESCRIPTION TEXT GOES HERE, PRICEKAJTE TRENUTAK..."
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraProgressBarMain
        '
        Appearance1.BackColor = System.Drawing.Color.Black
        Appearance1.FontData.SizeInPoints = 14.0!
        Appearance1.ForeColor = System.Drawing.Color.LightBlue
        Me.UltraProgressBarMain.Appearance = Appearance1
        Me.UltraProgressBarMain.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Appearance2.BackColor = System.Drawing.Color.LightBlue
        Appearance2.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.UltraProgressBarMain.FillAppearance = Appearance2
        Me.UltraProgressBarMain.Location = New System.Drawing.Point(7, 192)
        Me.UltraProgressBarMain.Name = "UltraProgressBarMain"
        Me.UltraProgressBarMain.Size = New System.Drawing.Size(596, 30)
        Me.UltraProgressBarMain.TabIndex = 3
        Me.UltraProgressBarMain.Text = "[Formatted]"
        Me.UltraProgressBarMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBarMain.Value = 49
        '
        'bw_main
        '
        '
        'frm_Pub_WAIT_BW_PROGRESS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(610, 232)
        Me.Controls.Add(Me.lbl_count)
        Me.Controls.Add(Me.lbl_current)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.UltraProgressBarMain)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Pub_WAIT_BW_PROGRESS"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Pub_WAIT_BW_PROGRESS"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_count As System.Windows.Forms.Label
    Friend WithEvents lbl_current As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents UltraProgressBarMain As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents bw_main As System.ComponentModel.BackgroundWorker
End Class
