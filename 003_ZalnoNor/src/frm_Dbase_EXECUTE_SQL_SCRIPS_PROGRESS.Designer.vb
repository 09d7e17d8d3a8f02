<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Dbase_EXECUTE_SQL_SCRIPS_PROGRESS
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Dbase_EXECUTE_SQL_SCRIPS_PROGRESS))
        Me.panel_main = New System.Windows.Forms.Panel()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.UltraProgressBarMain = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_db_name = New System.Windows.Forms.Label()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_stat_4 = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_done_nr = New System.Windows.Forms.Label()
        Me.lbl_actions_nr = New System.Windows.Forms.Label()
        Me.lbl_errors_nr = New System.Windows.Forms.Label()
        Me.bw_main = New System.ComponentModel.BackgroundWorker()
        Me.panel_main.SuspendLayout()
        Me.SuspendLayout()
        '
        'panel_main
        '
        Me.panel_main.Controls.Add(Me.lbl_headline)
        Me.panel_main.Controls.Add(Me.UltraProgressBarMain)
        Me.panel_main.Controls.Add(Me.lbl_stat_1)
        Me.panel_main.Controls.Add(Me.lbl_db_name)
        Me.panel_main.Controls.Add(Me.lbl_stat_3)
        Me.panel_main.Controls.Add(Me.lbl_stat_4)
        Me.panel_main.Controls.Add(Me.lbl_stat_2)
        Me.panel_main.Controls.Add(Me.lbl_done_nr)
        Me.panel_main.Controls.Add(Me.lbl_actions_nr)
        Me.panel_main.Controls.Add(Me.lbl_errors_nr)
        Me.panel_main.Location = New System.Drawing.Point(0, 0)
        Me.panel_main.Name = "panel_main"
        Me.panel_main.Size = New System.Drawing.Size(580, 299)
        Me.panel_main.TabIndex = 1
        '
        'lbl_headline
        '
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_headline.Location = New System.Drawing.Point(2, 2)
        Me.lbl_headline.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(575, 90)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "xx Akcija izvršavanja SQL skripti na bazu podataka u tijeku. Pričekajte trenutak..."
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.UltraProgressBarMain.Location = New System.Drawing.Point(12, 265)
        Me.UltraProgressBarMain.Name = "UltraProgressBarMain"
        Me.UltraProgressBarMain.Size = New System.Drawing.Size(556, 30)
        Me.UltraProgressBarMain.TabIndex = 9
        Me.UltraProgressBarMain.Text = "[Formatted]"
        Me.UltraProgressBarMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBarMain.Value = 49
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.White
        Me.lbl_stat_1.Location = New System.Drawing.Point(11, 148)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(394, 36)
        Me.lbl_stat_1.TabIndex = 3
        Me.lbl_stat_1.Text = "Ukupan broj akcija:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_db_name
        '
        Me.lbl_db_name.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_db_name.ForeColor = System.Drawing.Color.White
        Me.lbl_db_name.Location = New System.Drawing.Point(259, 100)
        Me.lbl_db_name.Name = "lbl_db_name"
        Me.lbl_db_name.Size = New System.Drawing.Size(305, 36)
        Me.lbl_db_name.TabIndex = 2
        Me.lbl_db_name.Text = "x BluePOS_2013"
        Me.lbl_db_name.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.Red
        Me.lbl_stat_3.Location = New System.Drawing.Point(11, 222)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(394, 36)
        Me.lbl_stat_3.TabIndex = 7
        Me.lbl_stat_3.Text = "Ukupan broj grešaka:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_4.ForeColor = System.Drawing.Color.White
        Me.lbl_stat_4.Location = New System.Drawing.Point(11, 100)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(242, 36)
        Me.lbl_stat_4.TabIndex = 1
        Me.lbl_stat_4.Text = "x Baza podataka:"
        Me.lbl_stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.White
        Me.lbl_stat_2.Location = New System.Drawing.Point(11, 185)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(394, 36)
        Me.lbl_stat_2.TabIndex = 5
        Me.lbl_stat_2.Text = "Ukupan odrađenih akcija:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_done_nr
        '
        Me.lbl_done_nr.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_done_nr.ForeColor = System.Drawing.Color.White
        Me.lbl_done_nr.Location = New System.Drawing.Point(411, 185)
        Me.lbl_done_nr.Name = "lbl_done_nr"
        Me.lbl_done_nr.Size = New System.Drawing.Size(153, 36)
        Me.lbl_done_nr.TabIndex = 6
        Me.lbl_done_nr.Text = "x 12345"
        Me.lbl_done_nr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_actions_nr
        '
        Me.lbl_actions_nr.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_actions_nr.ForeColor = System.Drawing.Color.White
        Me.lbl_actions_nr.Location = New System.Drawing.Point(411, 148)
        Me.lbl_actions_nr.Name = "lbl_actions_nr"
        Me.lbl_actions_nr.Size = New System.Drawing.Size(153, 36)
        Me.lbl_actions_nr.TabIndex = 4
        Me.lbl_actions_nr.Text = "x 12345"
        Me.lbl_actions_nr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_errors_nr
        '
        Me.lbl_errors_nr.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_errors_nr.ForeColor = System.Drawing.Color.Red
        Me.lbl_errors_nr.Location = New System.Drawing.Point(411, 222)
        Me.lbl_errors_nr.Name = "lbl_errors_nr"
        Me.lbl_errors_nr.Size = New System.Drawing.Size(153, 36)
        Me.lbl_errors_nr.TabIndex = 8
        Me.lbl_errors_nr.Text = "x 12345"
        Me.lbl_errors_nr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_Dbase_EXECUTE_SQL_SCRIPS_PROGRESS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(579, 311)
        Me.Controls.Add(Me.panel_main)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Dbase_EXECUTE_SQL_SCRIPS_PROGRESS"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Dbase_EXECUTE_SQL_SCRIPS_PROGRESS"
        Me.panel_main.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panel_main As System.Windows.Forms.Panel
    Friend WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents UltraProgressBarMain As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_db_name As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_done_nr As System.Windows.Forms.Label
    Friend WithEvents lbl_actions_nr As System.Windows.Forms.Label
    Friend WithEvents lbl_errors_nr As System.Windows.Forms.Label
    Friend WithEvents bw_main As System.ComponentModel.BackgroundWorker
End Class
