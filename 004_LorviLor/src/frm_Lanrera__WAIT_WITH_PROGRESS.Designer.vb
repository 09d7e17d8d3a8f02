<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Lanrera__WAIT_WITH_PROGRESS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Lanrera__WAIT_WITH_PROGRESS))
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.bw_main = New System.ComponentModel.BackgroundWorker()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_postojeci_broj = New System.Windows.Forms.Label()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_uneseni_broj = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_greske_broj = New System.Windows.Forms.Label()
        Me.lbl_item = New System.Windows.Forms.Label()
        Me.UltraProgressBarMain = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.lbl_counter = New System.Windows.Forms.Label()
        Me.lbl_primke_izvan_posl_godine = New System.Windows.Forms.Label()
        Me.lbl_stat_4 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bw_main
        '
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(222, 94)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.Location = New System.Drawing.Point(240, 8)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(380, 94)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x AKCIJA U TIJEKU, PRIČEKAJTE..."
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_postojeci_broj
        '
        Me.lbl_postojeci_broj.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_postojeci_broj.Location = New System.Drawing.Point(329, 208)
        Me.lbl_postojeci_broj.Name = "lbl_postojeci_broj"
        Me.lbl_postojeci_broj.Size = New System.Drawing.Size(124, 32)
        Me.lbl_postojeci_broj.TabIndex = 3
        Me.lbl_postojeci_broj.Text = "X1234"
        Me.lbl_postojeci_broj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.Location = New System.Drawing.Point(11, 208)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(317, 32)
        Me.lbl_stat_1.TabIndex = 2
        Me.lbl_stat_1.Text = "x Ukupan broj postojecih racuna:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_uneseni_broj
        '
        Me.lbl_uneseni_broj.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_uneseni_broj.Location = New System.Drawing.Point(329, 175)
        Me.lbl_uneseni_broj.Name = "lbl_uneseni_broj"
        Me.lbl_uneseni_broj.Size = New System.Drawing.Size(124, 32)
        Me.lbl_uneseni_broj.TabIndex = 5
        Me.lbl_uneseni_broj.Text = "X1234"
        Me.lbl_uneseni_broj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.Location = New System.Drawing.Point(11, 175)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(317, 32)
        Me.lbl_stat_2.TabIndex = 4
        Me.lbl_stat_2.Text = "x Ukupan broj unesenih racuna:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.Location = New System.Drawing.Point(11, 274)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(317, 32)
        Me.lbl_stat_3.TabIndex = 6
        Me.lbl_stat_3.Text = "x Ukupan broj gresaka u obradi:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_greske_broj
        '
        Me.lbl_greske_broj.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_greske_broj.Location = New System.Drawing.Point(329, 274)
        Me.lbl_greske_broj.Name = "lbl_greske_broj"
        Me.lbl_greske_broj.Size = New System.Drawing.Size(124, 32)
        Me.lbl_greske_broj.TabIndex = 7
        Me.lbl_greske_broj.Text = "X1234"
        Me.lbl_greske_broj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_item
        '
        Me.lbl_item.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_item.Location = New System.Drawing.Point(12, 122)
        Me.lbl_item.Name = "lbl_item"
        Me.lbl_item.Size = New System.Drawing.Size(608, 43)
        Me.lbl_item.TabIndex = 1
        Me.lbl_item.Text = "X1234"
        Me.lbl_item.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraProgressBarMain
        '
        Appearance85.BackColor = System.Drawing.Color.Black
        Appearance85.FontData.SizeInPoints = 14.0!
        Appearance85.ForeColor = System.Drawing.Color.LightBlue
        Me.UltraProgressBarMain.Appearance = Appearance85
        Me.UltraProgressBarMain.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Appearance35.BackColor = System.Drawing.Color.LightBlue
        Appearance35.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.ForeColor = System.Drawing.Color.Black
        Me.UltraProgressBarMain.FillAppearance = Appearance35
        Me.UltraProgressBarMain.Location = New System.Drawing.Point(8, 328)
        Me.UltraProgressBarMain.Name = "UltraProgressBarMain"
        Me.UltraProgressBarMain.Size = New System.Drawing.Size(612, 30)
        Me.UltraProgressBarMain.TabIndex = 9
        Me.UltraProgressBarMain.Text = "[Formatted]"
        Me.UltraProgressBarMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBarMain.Value = 49
        '
        'lbl_counter
        '
        Me.lbl_counter.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_counter.Location = New System.Drawing.Point(454, 274)
        Me.lbl_counter.Name = "lbl_counter"
        Me.lbl_counter.Size = New System.Drawing.Size(166, 32)
        Me.lbl_counter.TabIndex = 8
        Me.lbl_counter.Text = "X1234"
        Me.lbl_counter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_primke_izvan_posl_godine
        '
        Me.lbl_primke_izvan_posl_godine.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_primke_izvan_posl_godine.Location = New System.Drawing.Point(329, 241)
        Me.lbl_primke_izvan_posl_godine.Name = "lbl_primke_izvan_posl_godine"
        Me.lbl_primke_izvan_posl_godine.Size = New System.Drawing.Size(124, 32)
        Me.lbl_primke_izvan_posl_godine.TabIndex = 11
        Me.lbl_primke_izvan_posl_godine.Text = "X1234"
        Me.lbl_primke_izvan_posl_godine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.Location = New System.Drawing.Point(11, 241)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(317, 32)
        Me.lbl_stat_4.TabIndex = 10
        Me.lbl_stat_4.Text = "x Primke izvan poslovne godine:"
        Me.lbl_stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Lanrera__WAIT_WITH_PROGRESS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(628, 367)
        Me.Controls.Add(Me.lbl_primke_izvan_posl_godine)
        Me.Controls.Add(Me.lbl_stat_4)
        Me.Controls.Add(Me.lbl_counter)
        Me.Controls.Add(Me.UltraProgressBarMain)
        Me.Controls.Add(Me.lbl_item)
        Me.Controls.Add(Me.lbl_greske_broj)
        Me.Controls.Add(Me.lbl_stat_3)
        Me.Controls.Add(Me.lbl_uneseni_broj)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.lbl_postojeci_broj)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lbl_main)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Lanrera__WAIT_WITH_PROGRESS"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Lanrera__WAIT_WITH_PROGRESS"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bw_main As System.ComponentModel.BackgroundWorker
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_postojeci_broj As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_uneseni_broj As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_greske_broj As System.Windows.Forms.Label
    Friend WithEvents lbl_item As System.Windows.Forms.Label
    Friend WithEvents UltraProgressBarMain As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lbl_counter As System.Windows.Forms.Label
    Friend WithEvents lbl_primke_izvan_posl_godine As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_4 As System.Windows.Forms.Label
End Class
