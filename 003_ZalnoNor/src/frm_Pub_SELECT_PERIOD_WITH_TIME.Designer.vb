<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Pub_SELECT_PERIOD_WITH_TIME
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
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Pub_SELECT_PERIOD_WITH_TIME))
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_F_options = New System.Windows.Forms.Label()
        Me.UltraCalendarInfo_DatumStart = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraCalendarInfo_DatumEnd = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraCalendarLookMain = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.UltraButton_Select_DatumStart = New Infragistics.Win.Misc.UltraButton()
        Me.UltraCalCombo_DatumStart = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.lbl_Stat_1 = New System.Windows.Forms.Label()
        Me.lbl_separator_start = New System.Windows.Forms.Label()
        Me.txt_hour_start = New System.Windows.Forms.TextBox()
        Me.txt_minute_start = New System.Windows.Forms.TextBox()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_Stat_2 = New System.Windows.Forms.Label()
        Me.lbl_Stat_4 = New System.Windows.Forms.Label()
        Me.lbl_separator_End = New System.Windows.Forms.Label()
        Me.txt_minute_End = New System.Windows.Forms.TextBox()
        Me.UltraButton_Select_DatumEnd = New Infragistics.Win.Misc.UltraButton()
        Me.UltraCalCombo_DatumEnd = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.lbl_Stat_3 = New System.Windows.Forms.Label()
        Me.txt_hour_End = New System.Windows.Forms.TextBox()
        Me.lbl_description = New System.Windows.Forms.Label()
        CType(Me.UltraCalCombo_DatumStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCalCombo_DatumEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance15
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(124, 382)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance17
        Me.UltraButton_down.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_down.TabIndex = 17
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.ForeColor = System.Drawing.Color.Gray
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance7
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(240, 382)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance8
        Me.UltraButton_up.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_up.TabIndex = 18
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Me.UltraButton_Keyboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance18
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(8, 382)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance19
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Keyboard.TabIndex = 16
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.ForeColor = System.Drawing.Color.White
        Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance20.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance20.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance20
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(472, 382)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance21
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Cancel.TabIndex = 20
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Me.UltraButton_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.ForeColor = System.Drawing.Color.White
        Appearance22.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        Appearance22.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance22.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance22
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(356, 382)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance23
        Me.UltraButton_OK.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_OK.TabIndex = 19
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_F_options
        '
        Me.lbl_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options.Location = New System.Drawing.Point(0, 433)
        Me.lbl_F_options.Name = "lbl_F_options"
        Me.lbl_F_options.Size = New System.Drawing.Size(590, 29)
        Me.lbl_F_options.TabIndex = 15
        Me.lbl_F_options.Text = "ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraCalendarInfo_DatumStart
        '
        Me.UltraCalendarInfo_DatumStart.MaxAlternateSelectedDays = 1
        Me.UltraCalendarInfo_DatumStart.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.UltraCalendarInfo_DatumStart.MaxSelectedDays = 1
        Me.UltraCalendarInfo_DatumStart.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'UltraCalendarInfo_DatumEnd
        '
        Me.UltraCalendarInfo_DatumEnd.MaxAlternateSelectedDays = 1
        Me.UltraCalendarInfo_DatumEnd.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.UltraCalendarInfo_DatumEnd.MaxSelectedDays = 1
        Me.UltraCalendarInfo_DatumEnd.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'UltraCalendarLookMain
        '
        Appearance24.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Me.UltraCalendarLookMain.MonthAppearance = Appearance24
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraCalendarLookMain.MonthHeaderAppearance = Appearance25
        '
        'UltraButton_Select_DatumStart
        '
        Me.UltraButton_Select_DatumStart.AcceptsFocus = False
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.FontData.BoldAsString = "True"
        Appearance26.ForeColor = System.Drawing.Color.White
        Appearance26.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        Appearance26.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance26.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_DatumStart.Appearance = Appearance26
        Me.UltraButton_Select_DatumStart.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_DatumStart.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_DatumStart.Location = New System.Drawing.Point(472, 138)
        Me.UltraButton_Select_DatumStart.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_DatumStart.Name = "UltraButton_Select_DatumStart"
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_DatumStart.PressedAppearance = Appearance27
        Me.UltraButton_Select_DatumStart.Size = New System.Drawing.Size(63, 44)
        Me.UltraButton_Select_DatumStart.TabIndex = 3
        Me.UltraButton_Select_DatumStart.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraCalCombo_DatumStart
        '
        Me.UltraCalCombo_DatumStart.AllowNull = False
        Appearance48.FontData.BoldAsString = "True"
        Appearance48.FontData.SizeInPoints = 22.0!
        Me.UltraCalCombo_DatumStart.Appearance = Appearance48
        Me.UltraCalCombo_DatumStart.ButtonStyle = CType(10, Infragistics.Win.UIElementButtonStyle)
        Me.UltraCalCombo_DatumStart.CalendarInfo = Me.UltraCalendarInfo_DatumStart
        Me.UltraCalCombo_DatumStart.CalendarLook = Me.UltraCalendarLookMain
        Me.UltraCalCombo_DatumStart.DateButtons.Add(DateButton1)
        Me.UltraCalCombo_DatumStart.Format = "dd.MM.yyyy"
        Me.UltraCalCombo_DatumStart.Location = New System.Drawing.Point(237, 138)
        Me.UltraCalCombo_DatumStart.Name = "UltraCalCombo_DatumStart"
        Me.UltraCalCombo_DatumStart.NonAutoSizeHeight = 30
        Me.UltraCalCombo_DatumStart.NullDateLabel = "nedefinirano"
        Me.UltraCalCombo_DatumStart.Size = New System.Drawing.Size(227, 44)
        Me.UltraCalCombo_DatumStart.SpinButtonIncrementValue = 0
        Me.UltraCalCombo_DatumStart.TabIndex = 2
        Me.UltraCalCombo_DatumStart.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraCalCombo_DatumStart.Value = New Date(2010, 10, 13, 0, 0, 0, 0)
        '
        'lbl_Stat_1
        '
        Me.lbl_Stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_1.Location = New System.Drawing.Point(45, 138)
        Me.lbl_Stat_1.Name = "lbl_Stat_1"
        Me.lbl_Stat_1.Size = New System.Drawing.Size(186, 44)
        Me.lbl_Stat_1.TabIndex = 1
        Me.lbl_Stat_1.Text = "xPocetni nadnevak:"
        Me.lbl_Stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_separator_start
        '
        Me.lbl_separator_start.Font = New System.Drawing.Font("Tahoma", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_separator_start.Location = New System.Drawing.Point(301, 192)
        Me.lbl_separator_start.Name = "lbl_separator_start"
        Me.lbl_separator_start.Size = New System.Drawing.Size(30, 43)
        Me.lbl_separator_start.TabIndex = 6
        Me.lbl_separator_start.Text = ":"
        Me.lbl_separator_start.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_hour_start
        '
        Me.txt_hour_start.BackColor = System.Drawing.Color.White
        Me.txt_hour_start.Font = New System.Drawing.Font("Tahoma", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_hour_start.ForeColor = System.Drawing.Color.Black
        Me.txt_hour_start.Location = New System.Drawing.Point(237, 192)
        Me.txt_hour_start.MaxLength = 2
        Me.txt_hour_start.Name = "txt_hour_start"
        Me.txt_hour_start.Size = New System.Drawing.Size(58, 43)
        Me.txt_hour_start.TabIndex = 5
        Me.txt_hour_start.Text = "23"
        '
        'txt_minute_start
        '
        Me.txt_minute_start.BackColor = System.Drawing.Color.White
        Me.txt_minute_start.Font = New System.Drawing.Font("Tahoma", 22.0!, System.Drawing.FontStyle.Bold)
        Me.txt_minute_start.ForeColor = System.Drawing.Color.Black
        Me.txt_minute_start.Location = New System.Drawing.Point(335, 192)
        Me.txt_minute_start.MaxLength = 2
        Me.txt_minute_start.Name = "txt_minute_start"
        Me.txt_minute_start.Size = New System.Drawing.Size(57, 43)
        Me.txt_minute_start.TabIndex = 7
        Me.txt_minute_start.Text = "45"
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(12, 9)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(570, 64)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x VREMENSKI INTERVAL"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Stat_2
        '
        Me.lbl_Stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_2.Location = New System.Drawing.Point(45, 192)
        Me.lbl_Stat_2.Name = "lbl_Stat_2"
        Me.lbl_Stat_2.Size = New System.Drawing.Size(186, 43)
        Me.lbl_Stat_2.TabIndex = 4
        Me.lbl_Stat_2.Text = "xPocetno vrijeme:"
        Me.lbl_Stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_4
        '
        Me.lbl_Stat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_4.Location = New System.Drawing.Point(45, 315)
        Me.lbl_Stat_4.Name = "lbl_Stat_4"
        Me.lbl_Stat_4.Size = New System.Drawing.Size(186, 43)
        Me.lbl_Stat_4.TabIndex = 11
        Me.lbl_Stat_4.Text = "xZavrsno vrijeme:"
        Me.lbl_Stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_separator_End
        '
        Me.lbl_separator_End.Font = New System.Drawing.Font("Tahoma", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_separator_End.Location = New System.Drawing.Point(301, 315)
        Me.lbl_separator_End.Name = "lbl_separator_End"
        Me.lbl_separator_End.Size = New System.Drawing.Size(30, 43)
        Me.lbl_separator_End.TabIndex = 13
        Me.lbl_separator_End.Text = ":"
        Me.lbl_separator_End.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_minute_End
        '
        Me.txt_minute_End.BackColor = System.Drawing.Color.White
        Me.txt_minute_End.Font = New System.Drawing.Font("Tahoma", 22.0!, System.Drawing.FontStyle.Bold)
        Me.txt_minute_End.ForeColor = System.Drawing.Color.Black
        Me.txt_minute_End.Location = New System.Drawing.Point(335, 315)
        Me.txt_minute_End.MaxLength = 2
        Me.txt_minute_End.Name = "txt_minute_End"
        Me.txt_minute_End.Size = New System.Drawing.Size(57, 43)
        Me.txt_minute_End.TabIndex = 14
        Me.txt_minute_End.Text = "45"
        '
        'UltraButton_Select_DatumEnd
        '
        Me.UltraButton_Select_DatumEnd.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.ForeColor = System.Drawing.Color.White
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_DatumEnd.Appearance = Appearance5
        Me.UltraButton_Select_DatumEnd.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_DatumEnd.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_DatumEnd.Location = New System.Drawing.Point(472, 261)
        Me.UltraButton_Select_DatumEnd.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_DatumEnd.Name = "UltraButton_Select_DatumEnd"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_DatumEnd.PressedAppearance = Appearance6
        Me.UltraButton_Select_DatumEnd.Size = New System.Drawing.Size(63, 44)
        Me.UltraButton_Select_DatumEnd.TabIndex = 10
        Me.UltraButton_Select_DatumEnd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraCalCombo_DatumEnd
        '
        Me.UltraCalCombo_DatumEnd.AllowNull = False
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.SizeInPoints = 22.0!
        Me.UltraCalCombo_DatumEnd.Appearance = Appearance2
        Me.UltraCalCombo_DatumEnd.ButtonStyle = CType(10, Infragistics.Win.UIElementButtonStyle)
        Me.UltraCalCombo_DatumEnd.CalendarInfo = Me.UltraCalendarInfo_DatumEnd
        Me.UltraCalCombo_DatumEnd.CalendarLook = Me.UltraCalendarLookMain
        Me.UltraCalCombo_DatumEnd.DateButtons.Add(DateButton2)
        Me.UltraCalCombo_DatumEnd.Format = "dd.MM.yyyy"
        Me.UltraCalCombo_DatumEnd.Location = New System.Drawing.Point(237, 261)
        Me.UltraCalCombo_DatumEnd.Name = "UltraCalCombo_DatumEnd"
        Me.UltraCalCombo_DatumEnd.NonAutoSizeHeight = 30
        Me.UltraCalCombo_DatumEnd.NullDateLabel = "nedefinirano"
        Me.UltraCalCombo_DatumEnd.Size = New System.Drawing.Size(227, 44)
        Me.UltraCalCombo_DatumEnd.SpinButtonIncrementValue = 0
        Me.UltraCalCombo_DatumEnd.TabIndex = 9
        Me.UltraCalCombo_DatumEnd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraCalCombo_DatumEnd.Value = New Date(2010, 10, 13, 0, 0, 0, 0)
        '
        'lbl_Stat_3
        '
        Me.lbl_Stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_3.Location = New System.Drawing.Point(45, 261)
        Me.lbl_Stat_3.Name = "lbl_Stat_3"
        Me.lbl_Stat_3.Size = New System.Drawing.Size(186, 44)
        Me.lbl_Stat_3.TabIndex = 8
        Me.lbl_Stat_3.Text = "xZavrsni nadnevak:"
        Me.lbl_Stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_hour_End
        '
        Me.txt_hour_End.BackColor = System.Drawing.Color.White
        Me.txt_hour_End.Font = New System.Drawing.Font("Tahoma", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_hour_End.ForeColor = System.Drawing.Color.Black
        Me.txt_hour_End.Location = New System.Drawing.Point(237, 315)
        Me.txt_hour_End.MaxLength = 2
        Me.txt_hour_End.Name = "txt_hour_End"
        Me.txt_hour_End.Size = New System.Drawing.Size(58, 43)
        Me.txt_hour_End.TabIndex = 12
        Me.txt_hour_End.Text = "23"
        '
        'lbl_description
        '
        Me.lbl_description.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_description.Location = New System.Drawing.Point(12, 74)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(570, 53)
        Me.lbl_description.TabIndex = 21
        Me.lbl_description.Text = "Descriptionin two lines is displayed here Descriptionin two lines is displayed he" & _
    "re"
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Pub_SELECT_PERIOD_WITH_TIME
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(589, 462)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lbl_Stat_4)
        Me.Controls.Add(Me.lbl_separator_End)
        Me.Controls.Add(Me.txt_minute_End)
        Me.Controls.Add(Me.UltraButton_Select_DatumEnd)
        Me.Controls.Add(Me.UltraCalCombo_DatumEnd)
        Me.Controls.Add(Me.lbl_Stat_3)
        Me.Controls.Add(Me.txt_hour_End)
        Me.Controls.Add(Me.lbl_Stat_2)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lbl_separator_start)
        Me.Controls.Add(Me.txt_minute_start)
        Me.Controls.Add(Me.UltraButton_Select_DatumStart)
        Me.Controls.Add(Me.UltraCalCombo_DatumStart)
        Me.Controls.Add(Me.lbl_Stat_1)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lbl_F_options)
        Me.Controls.Add(Me.txt_hour_start)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Pub_SELECT_PERIOD_WITH_TIME"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Pub_SELECT_PERIOD_WITH_TIME"
        CType(Me.UltraCalCombo_DatumStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCalCombo_DatumEnd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_F_options As System.Windows.Forms.Label
    Friend WithEvents UltraCalendarInfo_DatumStart As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraCalendarInfo_DatumEnd As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraCalendarLookMain As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents UltraButton_Select_DatumStart As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraCalCombo_DatumStart As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents lbl_Stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_separator_start As System.Windows.Forms.Label
    Friend WithEvents txt_hour_start As System.Windows.Forms.TextBox
    Friend WithEvents txt_minute_start As System.Windows.Forms.TextBox
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_separator_End As System.Windows.Forms.Label
    Friend WithEvents txt_minute_End As System.Windows.Forms.TextBox
    Friend WithEvents UltraButton_Select_DatumEnd As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraCalCombo_DatumEnd As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents lbl_Stat_3 As System.Windows.Forms.Label
    Friend WithEvents txt_hour_End As System.Windows.Forms.TextBox
    Friend WithEvents lbl_description As System.Windows.Forms.Label
End Class
