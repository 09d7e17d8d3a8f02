<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Pod_Dod_RADNO_VRIJEME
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Pod_Dod_RADNO_VRIJEME))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_napomena = New System.Windows.Forms.Label()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.UltraButton_Izmjena = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.btn_active_NE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_active_DA = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat1 = New System.Windows.Forms.Label()
        Me.txt_active = New System.Windows.Forms.TextBox()
        Me.lbl_stat4 = New System.Windows.Forms.Label()
        Me.txt_period_1_start = New System.Windows.Forms.TextBox()
        Me.lbl_stat2 = New System.Windows.Forms.Label()
        Me.lbl_stat5 = New System.Windows.Forms.Label()
        Me.txt_period_1_end = New System.Windows.Forms.TextBox()
        Me.lbl_stat7 = New System.Windows.Forms.Label()
        Me.txt_period_2_end = New System.Windows.Forms.TextBox()
        Me.lbl_stat3 = New System.Windows.Forms.Label()
        Me.lbl_stat6 = New System.Windows.Forms.Label()
        Me.txt_period_2_start = New System.Windows.Forms.TextBox()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_period_1_start = New System.Windows.Forms.Label()
        Me.lbl_period_1_end = New System.Windows.Forms.Label()
        Me.lbl_period_2_start = New System.Windows.Forms.Label()
        Me.lbl_period_2_end = New System.Windows.Forms.Label()
        Me.lbl_active = New System.Windows.Forms.Label()
        Me.PictureBoxMain = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_napomena
        '
        Me.lbl_napomena.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_napomena.Location = New System.Drawing.Point(3, 204)
        Me.lbl_napomena.Name = "lbl_napomena"
        Me.lbl_napomena.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_napomena.Size = New System.Drawing.Size(478, 80)
        Me.lbl_napomena.TabIndex = 2
        Me.lbl_napomena.Text = "x NAPOMENA: Periodi sadrze pocetni i zavrsni sat rada. Definicija perioda bi prime" & _
    "rice bila: Period 1: 0-6, Period 2: 21-24."
        Me.lbl_napomena.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_description.Location = New System.Drawing.Point(3, 130)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_description.Size = New System.Drawing.Size(478, 73)
        Me.lbl_description.TabIndex = 1
        Me.lbl_description.Text = resources.GetString("lbl_description.Text")
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(3, 1)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(349, 128)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x DEFINICIJA RADNOG VREMENA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options
        '
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 542)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(484, 26)
        Me.lab_F_options.TabIndex = 22
        Me.lab_F_options.Text = " ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Izmjena
        '
        Me.UltraButton_Izmjena.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Izmjena.Appearance = Appearance1
        Me.UltraButton_Izmjena.Location = New System.Drawing.Point(108, 488)
        Me.UltraButton_Izmjena.Name = "UltraButton_Izmjena"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Izmjena.PressedAppearance = Appearance2
        Me.UltraButton_Izmjena.Size = New System.Drawing.Size(180, 72)
        Me.UltraButton_Izmjena.TabIndex = 23
        Me.UltraButton_Izmjena.Text = "xIzmjena"
        Me.UltraButton_Izmjena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance7
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(296, 488)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance8
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(180, 72)
        Me.UltraButton_Cancel.TabIndex = 24
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_active_NE
        '
        Me.btn_active_NE.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_active_NE.Appearance = Appearance3
        Me.btn_active_NE.Location = New System.Drawing.Point(409, 298)
        Me.btn_active_NE.Name = "btn_active_NE"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_active_NE.PressedAppearance = Appearance4
        Me.btn_active_NE.Size = New System.Drawing.Size(60, 45)
        Me.btn_active_NE.TabIndex = 7
        Me.btn_active_NE.Text = "x NE"
        Me.btn_active_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btn_active_NE.Visible = False
        '
        'btn_active_DA
        '
        Me.btn_active_DA.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_active_DA.Appearance = Appearance5
        Me.btn_active_DA.Location = New System.Drawing.Point(343, 298)
        Me.btn_active_DA.Name = "btn_active_DA"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_active_DA.PressedAppearance = Appearance6
        Me.btn_active_DA.Size = New System.Drawing.Size(60, 45)
        Me.btn_active_DA.TabIndex = 6
        Me.btn_active_DA.Text = "x DA"
        Me.btn_active_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btn_active_DA.Visible = False
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1.Location = New System.Drawing.Point(9, 305)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(258, 31)
        Me.lbl_stat1.TabIndex = 3
        Me.lbl_stat1.Text = "xKoristenje radnog vremena:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_active
        '
        Me.txt_active.BackColor = System.Drawing.Color.White
        Me.txt_active.Font = New System.Drawing.Font("Tahoma", 22.0!, System.Drawing.FontStyle.Bold)
        Me.txt_active.ForeColor = System.Drawing.Color.Black
        Me.txt_active.Location = New System.Drawing.Point(277, 298)
        Me.txt_active.MaxLength = 1
        Me.txt_active.Name = "txt_active"
        Me.txt_active.Size = New System.Drawing.Size(51, 43)
        Me.txt_active.TabIndex = 5
        '
        'lbl_stat4
        '
        Me.lbl_stat4.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat4.Location = New System.Drawing.Point(134, 363)
        Me.lbl_stat4.Name = "lbl_stat4"
        Me.lbl_stat4.Size = New System.Drawing.Size(104, 36)
        Me.lbl_stat4.TabIndex = 9
        Me.lbl_stat4.Text = "xSat pocetak:"
        Me.lbl_stat4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_period_1_start
        '
        Me.txt_period_1_start.BackColor = System.Drawing.Color.White
        Me.txt_period_1_start.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_period_1_start.ForeColor = System.Drawing.Color.Black
        Me.txt_period_1_start.Location = New System.Drawing.Point(244, 363)
        Me.txt_period_1_start.MaxLength = 2
        Me.txt_period_1_start.Name = "txt_period_1_start"
        Me.txt_period_1_start.Size = New System.Drawing.Size(49, 36)
        Me.txt_period_1_start.TabIndex = 11
        Me.txt_period_1_start.Text = "23"
        '
        'lbl_stat2
        '
        Me.lbl_stat2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat2.Location = New System.Drawing.Point(10, 363)
        Me.lbl_stat2.Name = "lbl_stat2"
        Me.lbl_stat2.Size = New System.Drawing.Size(123, 36)
        Me.lbl_stat2.TabIndex = 8
        Me.lbl_stat2.Text = "xPeriod 1:"
        Me.lbl_stat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat5
        '
        Me.lbl_stat5.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat5.Location = New System.Drawing.Point(308, 363)
        Me.lbl_stat5.Name = "lbl_stat5"
        Me.lbl_stat5.Size = New System.Drawing.Size(104, 36)
        Me.lbl_stat5.TabIndex = 12
        Me.lbl_stat5.Text = "xSat kraj:"
        Me.lbl_stat5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_period_1_end
        '
        Me.txt_period_1_end.BackColor = System.Drawing.Color.White
        Me.txt_period_1_end.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_period_1_end.ForeColor = System.Drawing.Color.Black
        Me.txt_period_1_end.Location = New System.Drawing.Point(418, 363)
        Me.txt_period_1_end.MaxLength = 2
        Me.txt_period_1_end.Name = "txt_period_1_end"
        Me.txt_period_1_end.Size = New System.Drawing.Size(49, 36)
        Me.txt_period_1_end.TabIndex = 14
        Me.txt_period_1_end.Text = "23"
        '
        'lbl_stat7
        '
        Me.lbl_stat7.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat7.Location = New System.Drawing.Point(308, 423)
        Me.lbl_stat7.Name = "lbl_stat7"
        Me.lbl_stat7.Size = New System.Drawing.Size(104, 36)
        Me.lbl_stat7.TabIndex = 19
        Me.lbl_stat7.Text = "xSat kraj:"
        Me.lbl_stat7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_period_2_end
        '
        Me.txt_period_2_end.BackColor = System.Drawing.Color.White
        Me.txt_period_2_end.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_period_2_end.ForeColor = System.Drawing.Color.Black
        Me.txt_period_2_end.Location = New System.Drawing.Point(418, 423)
        Me.txt_period_2_end.MaxLength = 2
        Me.txt_period_2_end.Name = "txt_period_2_end"
        Me.txt_period_2_end.Size = New System.Drawing.Size(49, 36)
        Me.txt_period_2_end.TabIndex = 20
        Me.txt_period_2_end.Text = "23"
        '
        'lbl_stat3
        '
        Me.lbl_stat3.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat3.Location = New System.Drawing.Point(10, 423)
        Me.lbl_stat3.Name = "lbl_stat3"
        Me.lbl_stat3.Size = New System.Drawing.Size(123, 36)
        Me.lbl_stat3.TabIndex = 15
        Me.lbl_stat3.Text = "xPeriod 2:"
        Me.lbl_stat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat6
        '
        Me.lbl_stat6.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat6.Location = New System.Drawing.Point(134, 423)
        Me.lbl_stat6.Name = "lbl_stat6"
        Me.lbl_stat6.Size = New System.Drawing.Size(104, 36)
        Me.lbl_stat6.TabIndex = 16
        Me.lbl_stat6.Text = "xSat pocetak:"
        Me.lbl_stat6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_period_2_start
        '
        Me.txt_period_2_start.BackColor = System.Drawing.Color.White
        Me.txt_period_2_start.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_period_2_start.ForeColor = System.Drawing.Color.Black
        Me.txt_period_2_start.Location = New System.Drawing.Point(244, 423)
        Me.txt_period_2_start.MaxLength = 2
        Me.txt_period_2_start.Name = "txt_period_2_start"
        Me.txt_period_2_start.Size = New System.Drawing.Size(49, 36)
        Me.txt_period_2_start.TabIndex = 18
        Me.txt_period_2_start.Text = "23"
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.ForeColor = System.Drawing.Color.White
        Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance20.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance20.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance20
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(108, 488)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance21
        Me.UltraButton_OK.Size = New System.Drawing.Size(180, 72)
        Me.UltraButton_OK.TabIndex = 67
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_period_1_start
        '
        Me.lbl_period_1_start.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_period_1_start.ForeColor = System.Drawing.Color.White
        Me.lbl_period_1_start.Location = New System.Drawing.Point(239, 363)
        Me.lbl_period_1_start.Name = "lbl_period_1_start"
        Me.lbl_period_1_start.Size = New System.Drawing.Size(68, 36)
        Me.lbl_period_1_start.TabIndex = 10
        Me.lbl_period_1_start.Text = "x24"
        Me.lbl_period_1_start.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_period_1_end
        '
        Me.lbl_period_1_end.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_period_1_end.ForeColor = System.Drawing.Color.White
        Me.lbl_period_1_end.Location = New System.Drawing.Point(413, 363)
        Me.lbl_period_1_end.Name = "lbl_period_1_end"
        Me.lbl_period_1_end.Size = New System.Drawing.Size(68, 36)
        Me.lbl_period_1_end.TabIndex = 13
        Me.lbl_period_1_end.Text = "x24"
        Me.lbl_period_1_end.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_period_2_start
        '
        Me.lbl_period_2_start.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_period_2_start.ForeColor = System.Drawing.Color.White
        Me.lbl_period_2_start.Location = New System.Drawing.Point(239, 423)
        Me.lbl_period_2_start.Name = "lbl_period_2_start"
        Me.lbl_period_2_start.Size = New System.Drawing.Size(68, 36)
        Me.lbl_period_2_start.TabIndex = 17
        Me.lbl_period_2_start.Text = "x24"
        Me.lbl_period_2_start.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_period_2_end
        '
        Me.lbl_period_2_end.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_period_2_end.ForeColor = System.Drawing.Color.White
        Me.lbl_period_2_end.Location = New System.Drawing.Point(413, 423)
        Me.lbl_period_2_end.Name = "lbl_period_2_end"
        Me.lbl_period_2_end.Size = New System.Drawing.Size(68, 36)
        Me.lbl_period_2_end.TabIndex = 21
        Me.lbl_period_2_end.Text = "x24"
        Me.lbl_period_2_end.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_active
        '
        Me.lbl_active.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_active.ForeColor = System.Drawing.Color.White
        Me.lbl_active.Location = New System.Drawing.Point(269, 305)
        Me.lbl_active.Name = "lbl_active"
        Me.lbl_active.Size = New System.Drawing.Size(69, 31)
        Me.lbl_active.TabIndex = 4
        Me.lbl_active.Text = "xDA"
        Me.lbl_active.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxMain
        '
        Me.PictureBoxMain.Image = CType(resources.GetObject("PictureBoxMain.Image"), System.Drawing.Image)
        Me.PictureBoxMain.Location = New System.Drawing.Point(357, 1)
        Me.PictureBoxMain.Name = "PictureBoxMain"
        Me.PictureBoxMain.Size = New System.Drawing.Size(128, 128)
        Me.PictureBoxMain.TabIndex = 29
        Me.PictureBoxMain.TabStop = False
        '
        'frm_Service_Pod_Dod_RADNO_VRIJEME
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(485, 568)
        Me.Controls.Add(Me.lbl_stat7)
        Me.Controls.Add(Me.txt_period_2_end)
        Me.Controls.Add(Me.lbl_stat3)
        Me.Controls.Add(Me.lbl_stat6)
        Me.Controls.Add(Me.txt_period_2_start)
        Me.Controls.Add(Me.lbl_stat5)
        Me.Controls.Add(Me.txt_period_1_end)
        Me.Controls.Add(Me.lbl_stat2)
        Me.Controls.Add(Me.lbl_stat4)
        Me.Controls.Add(Me.txt_period_1_start)
        Me.Controls.Add(Me.btn_active_NE)
        Me.Controls.Add(Me.btn_active_DA)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Controls.Add(Me.txt_active)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lbl_napomena)
        Me.Controls.Add(Me.PictureBoxMain)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lbl_period_2_end)
        Me.Controls.Add(Me.lbl_period_2_start)
        Me.Controls.Add(Me.lbl_period_1_end)
        Me.Controls.Add(Me.lbl_period_1_start)
        Me.Controls.Add(Me.lbl_active)
        Me.Controls.Add(Me.UltraButton_Izmjena)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lab_F_options)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Pod_Dod_RADNO_VRIJEME"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Pod_Dod_RADNO_VRIJEME"
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_napomena As System.Windows.Forms.Label
    Friend WithEvents PictureBoxMain As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Izmjena As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_active_NE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_active_DA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Friend WithEvents txt_active As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat4 As System.Windows.Forms.Label
    Friend WithEvents txt_period_1_start As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat2 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat5 As System.Windows.Forms.Label
    Friend WithEvents txt_period_1_end As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat7 As System.Windows.Forms.Label
    Friend WithEvents txt_period_2_end As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat3 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat6 As System.Windows.Forms.Label
    Friend WithEvents txt_period_2_start As System.Windows.Forms.TextBox
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_period_1_start As System.Windows.Forms.Label
    Friend WithEvents lbl_period_1_end As System.Windows.Forms.Label
    Friend WithEvents lbl_period_2_start As System.Windows.Forms.Label
    Friend WithEvents lbl_period_2_end As System.Windows.Forms.Label
    Friend WithEvents lbl_active As System.Windows.Forms.Label
End Class
