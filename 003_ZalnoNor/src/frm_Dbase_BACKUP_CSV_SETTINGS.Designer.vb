<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Dbase_BACKUP_CSV_SETTINGS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Dbase_BACKUP_CSV_SETTINGS))
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_napomena = New System.Windows.Forms.Label()
        Me.UltraButton_Arhiva_Interval = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_csv_on_exit = New System.Windows.Forms.Label()
        Me.lbl_stat3 = New System.Windows.Forms.Label()
        Me.PictureBoxMain = New System.Windows.Forms.PictureBox()
        Me.UltraButton_Turn_On_Off = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_DA_NE = New System.Windows.Forms.Label()
        Me.lbl_stat1 = New System.Windows.Forms.Label()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.UltraButton_Arhiva_onExit = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_IzradiKopiju_CSV = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.lbl_csv_interval = New System.Windows.Forms.Label()
        Me.lbl_stat2 = New System.Windows.Forms.Label()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_napomena
        '
        Me.lbl_napomena.ForeColor = System.Drawing.Color.Red
        Me.lbl_napomena.Location = New System.Drawing.Point(8, 225)
        Me.lbl_napomena.Name = "lbl_napomena"
        Me.lbl_napomena.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_napomena.Size = New System.Drawing.Size(774, 107)
        Me.lbl_napomena.TabIndex = 2
        Me.lbl_napomena.Text = resources.GetString("lbl_napomena.Text")
        Me.lbl_napomena.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Arhiva_Interval
        '
        Me.UltraButton_Arhiva_Interval.AcceptsFocus = False
        Me.UltraButton_Arhiva_Interval.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Arhiva_Interval.Appearance = Appearance29
        Me.UltraButton_Arhiva_Interval.Location = New System.Drawing.Point(164, 496)
        Me.UltraButton_Arhiva_Interval.Name = "UltraButton_Arhiva_Interval"
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Arhiva_Interval.PressedAppearance = Appearance30
        Me.UltraButton_Arhiva_Interval.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_Arhiva_Interval.TabIndex = 13
        Me.UltraButton_Arhiva_Interval.Text = "xInterval arhive"
        Me.UltraButton_Arhiva_Interval.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_csv_on_exit
        '
        Me.lbl_csv_on_exit.AutoEllipsis = True
        Me.lbl_csv_on_exit.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_csv_on_exit.Location = New System.Drawing.Point(462, 433)
        Me.lbl_csv_on_exit.Name = "lbl_csv_on_exit"
        Me.lbl_csv_on_exit.Size = New System.Drawing.Size(312, 42)
        Me.lbl_csv_on_exit.TabIndex = 8
        Me.lbl_csv_on_exit.Text = "x DA"
        '
        'lbl_stat3
        '
        Me.lbl_stat3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat3.Location = New System.Drawing.Point(10, 433)
        Me.lbl_stat3.Name = "lbl_stat3"
        Me.lbl_stat3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_stat3.Size = New System.Drawing.Size(451, 42)
        Me.lbl_stat3.TabIndex = 7
        Me.lbl_stat3.Text = "x Kreiranje CSV arhive prilikom izlaza iz programa:"
        Me.lbl_stat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxMain
        '
        Me.PictureBoxMain.Image = CType(resources.GetObject("PictureBoxMain.Image"), System.Drawing.Image)
        Me.PictureBoxMain.Location = New System.Drawing.Point(654, 2)
        Me.PictureBoxMain.Name = "PictureBoxMain"
        Me.PictureBoxMain.Size = New System.Drawing.Size(128, 128)
        Me.PictureBoxMain.TabIndex = 48
        Me.PictureBoxMain.TabStop = False
        '
        'UltraButton_Turn_On_Off
        '
        Me.UltraButton_Turn_On_Off.AcceptsFocus = False
        Me.UltraButton_Turn_On_Off.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Turn_On_Off.Appearance = Appearance31
        Me.UltraButton_Turn_On_Off.Font = New System.Drawing.Font("Tahoma", 13.25!)
        Me.UltraButton_Turn_On_Off.Location = New System.Drawing.Point(8, 496)
        Me.UltraButton_Turn_On_Off.Name = "UltraButton_Turn_On_Off"
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Turn_On_Off.PressedAppearance = Appearance32
        Me.UltraButton_Turn_On_Off.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_Turn_On_Off.TabIndex = 11
        Me.UltraButton_Turn_On_Off.Text = "x Ukljuci / Iskljuci opciju auto arhiviranja"
        Me.UltraButton_Turn_On_Off.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_DA_NE
        '
        Me.lbl_DA_NE.AutoEllipsis = True
        Me.lbl_DA_NE.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_DA_NE.Location = New System.Drawing.Point(462, 347)
        Me.lbl_DA_NE.Name = "lbl_DA_NE"
        Me.lbl_DA_NE.Size = New System.Drawing.Size(312, 42)
        Me.lbl_DA_NE.TabIndex = 4
        Me.lbl_DA_NE.Text = "x DA"
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1.Location = New System.Drawing.Point(10, 347)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_stat1.Size = New System.Drawing.Size(451, 42)
        Me.lbl_stat1.TabIndex = 3
        Me.lbl_stat1.Text = "x Koristenje opcije automatskog CSV arhiviranja:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_description.Location = New System.Drawing.Point(8, 133)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_description.Size = New System.Drawing.Size(774, 91)
        Me.lbl_description.TabIndex = 1
        Me.lbl_description.Text = resources.GetString("lbl_description.Text")
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Arhiva_onExit
        '
        Me.UltraButton_Arhiva_onExit.AcceptsFocus = False
        Me.UltraButton_Arhiva_onExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Arhiva_onExit.Appearance = Appearance33
        Me.UltraButton_Arhiva_onExit.Location = New System.Drawing.Point(320, 496)
        Me.UltraButton_Arhiva_onExit.Name = "UltraButton_Arhiva_onExit"
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Arhiva_onExit.PressedAppearance = Appearance34
        Me.UltraButton_Arhiva_onExit.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_Arhiva_onExit.TabIndex = 12
        Me.UltraButton_Arhiva_onExit.Text = "xArhiva ina izlazu"
        Me.UltraButton_Arhiva_onExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_IzradiKopiju_CSV
        '
        Me.UltraButton_IzradiKopiju_CSV.AcceptsFocus = False
        Me.UltraButton_IzradiKopiju_CSV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_IzradiKopiju_CSV.Appearance = Appearance35
        Me.UltraButton_IzradiKopiju_CSV.Location = New System.Drawing.Point(476, 496)
        Me.UltraButton_IzradiKopiju_CSV.Name = "UltraButton_IzradiKopiju_CSV"
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_IzradiKopiju_CSV.PressedAppearance = Appearance37
        Me.UltraButton_IzradiKopiju_CSV.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_IzradiKopiju_CSV.TabIndex = 14
        Me.UltraButton_IzradiKopiju_CSV.Text = "xIzradi CSV kopiju"
        Me.UltraButton_IzradiKopiju_CSV.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(8, 3)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(640, 128)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x OPCIJA KREIRANJA SIGURNOSNE CSV KOPIJE BAZE PODATAKA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(0, 548)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(788, 26)
        Me.lab_F_options_2.TabIndex = 9
        Me.lab_F_options_2.Text = " ESC - Izlaz"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(0, 522)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(788, 26)
        Me.lab_F_options_1.TabIndex = 10
        Me.lab_F_options_1.Text = " ESC - Izlaz"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_csv_interval
        '
        Me.lbl_csv_interval.AutoEllipsis = True
        Me.lbl_csv_interval.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_csv_interval.Location = New System.Drawing.Point(462, 390)
        Me.lbl_csv_interval.Name = "lbl_csv_interval"
        Me.lbl_csv_interval.Size = New System.Drawing.Size(312, 42)
        Me.lbl_csv_interval.TabIndex = 6
        Me.lbl_csv_interval.Text = "x 1"
        '
        'lbl_stat2
        '
        Me.lbl_stat2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat2.Location = New System.Drawing.Point(10, 390)
        Me.lbl_stat2.Name = "lbl_stat2"
        Me.lbl_stat2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_stat2.Size = New System.Drawing.Size(451, 42)
        Me.lbl_stat2.TabIndex = 5
        Me.lbl_stat2.Text = "x Interval automatskog CSV arhiviranja (sati 1-24):"
        Me.lbl_stat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance22.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance22.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance22
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(632, 496)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance23
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_Cancel.TabIndex = 49
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Dbase_BACKUP_CSV_SETTINGS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(789, 574)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lbl_csv_interval)
        Me.Controls.Add(Me.lbl_stat2)
        Me.Controls.Add(Me.lbl_napomena)
        Me.Controls.Add(Me.UltraButton_Arhiva_Interval)
        Me.Controls.Add(Me.lbl_csv_on_exit)
        Me.Controls.Add(Me.lbl_stat3)
        Me.Controls.Add(Me.PictureBoxMain)
        Me.Controls.Add(Me.UltraButton_Turn_On_Off)
        Me.Controls.Add(Me.lbl_DA_NE)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.UltraButton_Arhiva_onExit)
        Me.Controls.Add(Me.UltraButton_IzradiKopiju_CSV)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Dbase_BACKUP_CSV_SETTINGS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Dbase_BACKUP_CSV_SETTINGS"
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lbl_napomena As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Arhiva_Interval As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_csv_on_exit As System.Windows.Forms.Label
    Friend WithEvents lbl_stat3 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxMain As System.Windows.Forms.PictureBox
    Friend WithEvents UltraButton_Turn_On_Off As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_DA_NE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Arhiva_onExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_IzradiKopiju_CSV As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_csv_interval As System.Windows.Forms.Label
    Friend WithEvents lbl_stat2 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
End Class
