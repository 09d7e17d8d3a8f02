<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Pub_SELECT_TIME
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Pub_SELECT_TIME))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.UltraCalendarLookMain = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.UltraCalendarInfoMain = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.lbl_date = New System.Windows.Forms.Label()
        Me.lbl_queryDescription = New System.Windows.Forms.Label()
        Me.lbl_stat1 = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_separator_start = New System.Windows.Forms.Label()
        Me.txt_hour = New System.Windows.Forms.TextBox()
        Me.txt_minute = New System.Windows.Forms.TextBox()
        Me.UltraButton_Hour_PLUS = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Hour_MINUS = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Minute_MINUS = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Minute_PLUS = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance1
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(218, 290)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance2
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(200, 72)
        Me.UltraButton_Cancel.TabIndex = 14
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Me.UltraButton_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.White
        Appearance3.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance3
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(10, 290)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance4
        Me.UltraButton_OK.Size = New System.Drawing.Size(200, 72)
        Me.UltraButton_OK.TabIndex = 13
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(0, 343)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(428, 26)
        Me.lab_F_options_2.TabIndex = 11
        Me.lab_F_options_2.Text = "ENTER - Nastavak    ESC - Izlaz"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraCalendarLookMain
        '
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraCalendarLookMain.MonthAppearance = Appearance5
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraCalendarLookMain.MonthHeaderAppearance = Appearance6
        '
        'UltraCalendarInfoMain
        '
        Me.UltraCalendarInfoMain.MaxAlternateSelectedDays = 1
        Me.UltraCalendarInfoMain.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.UltraCalendarInfoMain.MaxSelectedDays = 1
        Me.UltraCalendarInfoMain.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'lbl_date
        '
        Me.lbl_date.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_date.Location = New System.Drawing.Point(11, 115)
        Me.lbl_date.Name = "lbl_date"
        Me.lbl_date.Size = New System.Drawing.Size(405, 44)
        Me.lbl_date.TabIndex = 3
        Me.lbl_date.Text = "x 21.12.2009"
        Me.lbl_date.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_queryDescription
        '
        Me.lbl_queryDescription.AutoEllipsis = True
        Me.lbl_queryDescription.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_queryDescription.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_queryDescription.Location = New System.Drawing.Point(11, 55)
        Me.lbl_queryDescription.Name = "lbl_queryDescription"
        Me.lbl_queryDescription.Size = New System.Drawing.Size(405, 30)
        Me.lbl_queryDescription.TabIndex = 1
        Me.lbl_queryDescription.Text = "x (Filtrirana prodaja artikala)"
        Me.lbl_queryDescription.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1.Location = New System.Drawing.Point(11, 86)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(405, 28)
        Me.lbl_stat1.TabIndex = 2
        Me.lbl_stat1.Text = "x Definirajte dan za koji zelite izvjesce:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(11, 9)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(405, 45)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x DNEVNO IZVJESCE"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_separator_start
        '
        Me.lbl_separator_start.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_separator_start.Location = New System.Drawing.Point(201, 186)
        Me.lbl_separator_start.Name = "lbl_separator_start"
        Me.lbl_separator_start.Size = New System.Drawing.Size(30, 65)
        Me.lbl_separator_start.TabIndex = 7
        Me.lbl_separator_start.Text = ":"
        Me.lbl_separator_start.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_hour
        '
        Me.txt_hour.BackColor = System.Drawing.Color.White
        Me.txt_hour.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_hour.ForeColor = System.Drawing.Color.Black
        Me.txt_hour.Location = New System.Drawing.Point(104, 190)
        Me.txt_hour.MaxLength = 2
        Me.txt_hour.Name = "txt_hour"
        Me.txt_hour.Size = New System.Drawing.Size(89, 65)
        Me.txt_hour.TabIndex = 6
        Me.txt_hour.Text = "23"
        '
        'txt_minute
        '
        Me.txt_minute.BackColor = System.Drawing.Color.White
        Me.txt_minute.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Bold)
        Me.txt_minute.ForeColor = System.Drawing.Color.Black
        Me.txt_minute.Location = New System.Drawing.Point(235, 190)
        Me.txt_minute.MaxLength = 2
        Me.txt_minute.Name = "txt_minute"
        Me.txt_minute.Size = New System.Drawing.Size(87, 65)
        Me.txt_minute.TabIndex = 8
        Me.txt_minute.Text = "45"
        '
        'UltraButton_Hour_PLUS
        '
        Me.UltraButton_Hour_PLUS.AcceptsFocus = False
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Hour_PLUS.Appearance = Appearance7
        Me.UltraButton_Hour_PLUS.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Hour_PLUS.Location = New System.Drawing.Point(12, 188)
        Me.UltraButton_Hour_PLUS.Name = "UltraButton_Hour_PLUS"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Hour_PLUS.PressedAppearance = Appearance8
        Me.UltraButton_Hour_PLUS.Size = New System.Drawing.Size(83, 36)
        Me.UltraButton_Hour_PLUS.TabIndex = 4
        Me.UltraButton_Hour_PLUS.Text = "+"
        Me.UltraButton_Hour_PLUS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Hour_MINUS
        '
        Me.UltraButton_Hour_MINUS.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Hour_MINUS.Appearance = Appearance9
        Me.UltraButton_Hour_MINUS.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Hour_MINUS.Location = New System.Drawing.Point(12, 225)
        Me.UltraButton_Hour_MINUS.Name = "UltraButton_Hour_MINUS"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Hour_MINUS.PressedAppearance = Appearance10
        Me.UltraButton_Hour_MINUS.Size = New System.Drawing.Size(83, 36)
        Me.UltraButton_Hour_MINUS.TabIndex = 5
        Me.UltraButton_Hour_MINUS.Text = "-"
        Me.UltraButton_Hour_MINUS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Minute_MINUS
        '
        Me.UltraButton_Minute_MINUS.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Minute_MINUS.Appearance = Appearance11
        Me.UltraButton_Minute_MINUS.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Minute_MINUS.Location = New System.Drawing.Point(332, 225)
        Me.UltraButton_Minute_MINUS.Name = "UltraButton_Minute_MINUS"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Minute_MINUS.PressedAppearance = Appearance12
        Me.UltraButton_Minute_MINUS.Size = New System.Drawing.Size(83, 36)
        Me.UltraButton_Minute_MINUS.TabIndex = 10
        Me.UltraButton_Minute_MINUS.Text = "-"
        Me.UltraButton_Minute_MINUS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Minute_PLUS
        '
        Me.UltraButton_Minute_PLUS.AcceptsFocus = False
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Minute_PLUS.Appearance = Appearance13
        Me.UltraButton_Minute_PLUS.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Minute_PLUS.Location = New System.Drawing.Point(332, 188)
        Me.UltraButton_Minute_PLUS.Name = "UltraButton_Minute_PLUS"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Minute_PLUS.PressedAppearance = Appearance14
        Me.UltraButton_Minute_PLUS.Size = New System.Drawing.Size(83, 36)
        Me.UltraButton_Minute_PLUS.TabIndex = 9
        Me.UltraButton_Minute_PLUS.Text = "+"
        Me.UltraButton_Minute_PLUS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(0, 317)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(428, 26)
        Me.lab_F_options_1.TabIndex = 12
        Me.lab_F_options_1.Text = "ENTER - Nastavak    ESC - Izlaz"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Pub_SELECT_TIME
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(428, 370)
        Me.Controls.Add(Me.UltraButton_Minute_MINUS)
        Me.Controls.Add(Me.UltraButton_Minute_PLUS)
        Me.Controls.Add(Me.UltraButton_Hour_MINUS)
        Me.Controls.Add(Me.UltraButton_Hour_PLUS)
        Me.Controls.Add(Me.lbl_separator_start)
        Me.Controls.Add(Me.txt_hour)
        Me.Controls.Add(Me.txt_minute)
        Me.Controls.Add(Me.lbl_date)
        Me.Controls.Add(Me.lbl_queryDescription)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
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
        Me.Name = "frm_Pub_SELECT_TIME"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Pub_SELECT_TIME"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents UltraCalendarLookMain As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents UltraCalendarInfoMain As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents lbl_date As System.Windows.Forms.Label
    Friend WithEvents lbl_queryDescription As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_separator_start As System.Windows.Forms.Label
    Friend WithEvents txt_hour As System.Windows.Forms.TextBox
    Friend WithEvents txt_minute As System.Windows.Forms.TextBox
    Friend WithEvents UltraButton_Hour_PLUS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Hour_MINUS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Minute_MINUS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Minute_PLUS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
End Class
