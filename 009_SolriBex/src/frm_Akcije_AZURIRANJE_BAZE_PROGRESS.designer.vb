<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Akcije_AZURIRANJE_BAZE_PROGRESS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Akcije_AZURIRANJE_BAZE_PROGRESS))
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_db_name = New System.Windows.Forms.Label()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_stat_4 = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_done_nr = New System.Windows.Forms.Label()
        Me.lbl_actions_nr = New System.Windows.Forms.Label()
        Me.lbl_errors_nr = New System.Windows.Forms.Label()
        Me.ProgressBarMain = New System.Windows.Forms.ProgressBar()
        Me.bw_main = New System.ComponentModel.BackgroundWorker()
        Me.SuspendLayout()
        '
        'lbl_headline
        '
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_headline.Location = New System.Drawing.Point(7, 8)
        Me.lbl_headline.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(454, 90)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "xx Akcija izvršavanja SQL skripti na bazu podataka u tijeku. Pričekajte trenutak"& _
            "..."
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.Black
        Me.lbl_stat_1.Location = New System.Drawing.Point(10, 148)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(202, 26)
        Me.lbl_stat_1.TabIndex = 3
        Me.lbl_stat_1.Text = "Ukupan broj akcija:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_db_name
        '
        Me.lbl_db_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_db_name.ForeColor = System.Drawing.Color.Black
        Me.lbl_db_name.Location = New System.Drawing.Point(213, 107)
        Me.lbl_db_name.Name = "lbl_db_name"
        Me.lbl_db_name.Size = New System.Drawing.Size(247, 26)
        Me.lbl_db_name.TabIndex = 2
        Me.lbl_db_name.Text = "x BluePOS_2013"
        Me.lbl_db_name.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.Red
        Me.lbl_stat_3.Location = New System.Drawing.Point(10, 204)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(202, 26)
        Me.lbl_stat_3.TabIndex = 7
        Me.lbl_stat_3.Text = "Ukupan broj grešaka:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_4.ForeColor = System.Drawing.Color.Black
        Me.lbl_stat_4.Location = New System.Drawing.Point(10, 107)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(202, 26)
        Me.lbl_stat_4.TabIndex = 1
        Me.lbl_stat_4.Text = "Baza podataka:"
        Me.lbl_stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.Black
        Me.lbl_stat_2.Location = New System.Drawing.Point(10, 176)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(202, 26)
        Me.lbl_stat_2.TabIndex = 5
        Me.lbl_stat_2.Text = "Ukupan odrađenih akcija:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_done_nr
        '
        Me.lbl_done_nr.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_done_nr.ForeColor = System.Drawing.Color.Black
        Me.lbl_done_nr.Location = New System.Drawing.Point(213, 176)
        Me.lbl_done_nr.Name = "lbl_done_nr"
        Me.lbl_done_nr.Size = New System.Drawing.Size(247, 26)
        Me.lbl_done_nr.TabIndex = 6
        Me.lbl_done_nr.Text = "x 12345"
        Me.lbl_done_nr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_actions_nr
        '
        Me.lbl_actions_nr.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_actions_nr.ForeColor = System.Drawing.Color.Black
        Me.lbl_actions_nr.Location = New System.Drawing.Point(213, 148)
        Me.lbl_actions_nr.Name = "lbl_actions_nr"
        Me.lbl_actions_nr.Size = New System.Drawing.Size(247, 26)
        Me.lbl_actions_nr.TabIndex = 4
        Me.lbl_actions_nr.Text = "x 12345"
        Me.lbl_actions_nr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_errors_nr
        '
        Me.lbl_errors_nr.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_errors_nr.ForeColor = System.Drawing.Color.Red
        Me.lbl_errors_nr.Location = New System.Drawing.Point(213, 204)
        Me.lbl_errors_nr.Name = "lbl_errors_nr"
        Me.lbl_errors_nr.Size = New System.Drawing.Size(247, 26)
        Me.lbl_errors_nr.TabIndex = 8
        Me.lbl_errors_nr.Text = "x 12345"
        Me.lbl_errors_nr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ProgressBarMain
        '
        Me.ProgressBarMain.ForeColor = System.Drawing.Color.Black
        Me.ProgressBarMain.Location = New System.Drawing.Point(10, 240)
        Me.ProgressBarMain.Name = "ProgressBarMain"
        Me.ProgressBarMain.Size = New System.Drawing.Size(450, 23)
        Me.ProgressBarMain.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBarMain.TabIndex = 9
        Me.ProgressBarMain.Value = 67
        '
        'bw_main
        '
        '
        'frm_Akcije_AZURIRANJE_BAZE_PROGRESS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(468, 272)
        Me.Controls.Add(Me.ProgressBarMain)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.lbl_db_name)
        Me.Controls.Add(Me.lbl_stat_3)
        Me.Controls.Add(Me.lbl_stat_4)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.lbl_done_nr)
        Me.Controls.Add(Me.lbl_actions_nr)
        Me.Controls.Add(Me.lbl_errors_nr)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Akcije_AZURIRANJE_BAZE_PROGRESS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Izvršavanje SQL skripti"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_db_name As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_done_nr As System.Windows.Forms.Label
    Friend WithEvents lbl_actions_nr As System.Windows.Forms.Label
    Friend WithEvents lbl_errors_nr As System.Windows.Forms.Label
    Friend WithEvents ProgressBarMain As System.Windows.Forms.ProgressBar
    Friend WithEvents bw_main As System.ComponentModel.BackgroundWorker
End Class
