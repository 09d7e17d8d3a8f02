<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Dbase_BACKUP_CSV_PROGRESS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Dbase_BACKUP_CSV_PROGRESS))
        Me.lbl_count = New System.Windows.Forms.Label()
        Me.lbl_current = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.UltraProgressBarMain = New System.Windows.Forms.ProgressBar()
        Me.bw_main = New System.ComponentModel.BackgroundWorker()
        Me.lbl_line = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbl_count
        '
        Me.lbl_count.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count.ForeColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.lbl_count.Location = New System.Drawing.Point(359, 84)
        Me.lbl_count.Name = "lbl_count"
        Me.lbl_count.Size = New System.Drawing.Size(174, 28)
        Me.lbl_count.TabIndex = 2
        Me.lbl_count.Text = "x 123456/123456"
        Me.lbl_count.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_current
        '
        Me.lbl_current.AutoEllipsis = True
        Me.lbl_current.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_current.ForeColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.lbl_current.Location = New System.Drawing.Point(8, 84)
        Me.lbl_current.Name = "lbl_current"
        Me.lbl_current.Size = New System.Drawing.Size(350, 28)
        Me.lbl_current.TabIndex = 1
        Me.lbl_current.Text = "xTEKST IDE OVDJE TEKST IDE OVDJE TEKST IDE OVDJE"
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.lbl_main.Location = New System.Drawing.Point(8, 11)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(525, 72)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x MAIN DESCRIPTION TEXT GOES HERE, PRICEKAJTE TRENUTAK..."
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraProgressBarMain
        '
        Me.UltraProgressBarMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.UltraProgressBarMain.ForeColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.UltraProgressBarMain.Location = New System.Drawing.Point(10, 155)
        Me.UltraProgressBarMain.Name = "UltraProgressBarMain"
        Me.UltraProgressBarMain.Size = New System.Drawing.Size(518, 23)
        Me.UltraProgressBarMain.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.UltraProgressBarMain.TabIndex = 3
        Me.UltraProgressBarMain.Value = 50
        '
        'bw_main
        '
        '
        'lbl_line
        '
        Me.lbl_line.AutoEllipsis = True
        Me.lbl_line.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_line.ForeColor = System.Drawing.Color.DarkGray
        Me.lbl_line.Location = New System.Drawing.Point(8, 113)
        Me.lbl_line.Name = "lbl_line"
        Me.lbl_line.Size = New System.Drawing.Size(525, 39)
        Me.lbl_line.TabIndex = 4
        Me.lbl_line.Text = "xTEKST IDE OVDJE TEKST IDE OVDJE TEKST IDE OVDJE"
        Me.lbl_line.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Dbase_BACKUP_CSV_PROGRESS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(541, 184)
        Me.Controls.Add(Me.lbl_line)
        Me.Controls.Add(Me.UltraProgressBarMain)
        Me.Controls.Add(Me.lbl_count)
        Me.Controls.Add(Me.lbl_current)
        Me.Controls.Add(Me.lbl_main)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Dbase_BACKUP_CSV_PROGRESS"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AKCIJA U TIJEKU..."
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_count As System.Windows.Forms.Label
    Friend WithEvents lbl_current As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents UltraProgressBarMain As System.Windows.Forms.ProgressBar
    Friend WithEvents bw_main As System.ComponentModel.BackgroundWorker
    Friend WithEvents lbl_line As System.Windows.Forms.Label
End Class
