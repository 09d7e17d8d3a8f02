<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Pub_SELECT_PERIOD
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Pub_SELECT_PERIOD))
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lbl_stat3 = New System.Windows.Forms.Label
        Me.lbl_stat2 = New System.Windows.Forms.Label
        Me.lbl_date_end = New System.Windows.Forms.Label
        Me.lbl_date_start = New System.Windows.Forms.Label
        Me.UltraCalendar_End = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
        Me.UltraCalendarInfo_End = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraCalendarLookMain = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.UltraCalendar_Start = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
        Me.UltraCalendarInfo_Start = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.lbl_headline = New System.Windows.Forms.Label
        Me.lab_F_options = New System.Windows.Forms.Label
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton
        CType(Me.UltraCalendar_End, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCalendar_Start, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_stat3
        '
        Me.lbl_stat3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat3.Location = New System.Drawing.Point(418, 67)
        Me.lbl_stat3.Name = "lbl_stat3"
        Me.lbl_stat3.Size = New System.Drawing.Size(95, 31)
        Me.lbl_stat3.TabIndex = 5
        Me.lbl_stat3.Text = "x Do:"
        Me.lbl_stat3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat2
        '
        Me.lbl_stat2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat2.Location = New System.Drawing.Point(28, 67)
        Me.lbl_stat2.Name = "lbl_stat2"
        Me.lbl_stat2.Size = New System.Drawing.Size(95, 31)
        Me.lbl_stat2.TabIndex = 3
        Me.lbl_stat2.Text = "x Od:"
        Me.lbl_stat2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_date_end
        '
        Me.lbl_date_end.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_date_end.Location = New System.Drawing.Point(514, 57)
        Me.lbl_date_end.Name = "lbl_date_end"
        Me.lbl_date_end.Size = New System.Drawing.Size(237, 42)
        Me.lbl_date_end.TabIndex = 6
        Me.lbl_date_end.Text = "x 21.12.2009"
        Me.lbl_date_end.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_date_start
        '
        Me.lbl_date_start.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_date_start.Location = New System.Drawing.Point(124, 57)
        Me.lbl_date_start.Name = "lbl_date_start"
        Me.lbl_date_start.Size = New System.Drawing.Size(237, 42)
        Me.lbl_date_start.TabIndex = 4
        Me.lbl_date_start.Text = "x 21.12.2009"
        Me.lbl_date_start.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraCalendar_End
        '
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance1.FontData.SizeInPoints = 21.0!
        Me.UltraCalendar_End.Appearance = Appearance1
        Me.UltraCalendar_End.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.UltraCalendar_End.CalendarInfo = Me.UltraCalendarInfo_End
        Me.UltraCalendar_End.CalendarLook = Me.UltraCalendarLookMain
        Me.UltraCalendar_End.Location = New System.Drawing.Point(392, 101)
        Me.UltraCalendar_End.Name = "UltraCalendar_End"
        Me.UltraCalendar_End.Size = New System.Drawing.Size(378, 328)
        Me.UltraCalendar_End.TabIndex = 8
        Me.UltraCalendar_End.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraCalendar_End.WeekNumbersVisible = True
        '
        'UltraCalendarInfo_End
        '
        Me.UltraCalendarInfo_End.DataBindingsForAppointments.BindingContextControl = Me
        Me.UltraCalendarInfo_End.DataBindingsForOwners.BindingContextControl = Me
        Me.UltraCalendarInfo_End.MaxAlternateSelectedDays = 1
        Me.UltraCalendarInfo_End.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.UltraCalendarInfo_End.MaxSelectedDays = 1
        Me.UltraCalendarInfo_End.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'UltraCalendarLookMain
        '
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraCalendarLookMain.MonthAppearance = Appearance3
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraCalendarLookMain.MonthHeaderAppearance = Appearance7
        '
        'UltraCalendar_Start
        '
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance8.FontData.SizeInPoints = 21.0!
        Me.UltraCalendar_Start.Appearance = Appearance8
        Me.UltraCalendar_Start.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.UltraCalendar_Start.CalendarInfo = Me.UltraCalendarInfo_Start
        Me.UltraCalendar_Start.CalendarLook = Me.UltraCalendarLookMain
        Me.UltraCalendar_Start.Location = New System.Drawing.Point(6, 101)
        Me.UltraCalendar_Start.Name = "UltraCalendar_Start"
        Me.UltraCalendar_Start.Size = New System.Drawing.Size(378, 328)
        Me.UltraCalendar_Start.TabIndex = 7
        Me.UltraCalendar_Start.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraCalendar_Start.WeekNumbersVisible = True
        '
        'UltraCalendarInfo_Start
        '
        Me.UltraCalendarInfo_Start.DataBindingsForAppointments.BindingContextControl = Me
        Me.UltraCalendarInfo_Start.DataBindingsForOwners.BindingContextControl = Me
        Me.UltraCalendarInfo_Start.MaxAlternateSelectedDays = 1
        Me.UltraCalendarInfo_Start.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.UltraCalendarInfo_Start.MaxSelectedDays = 1
        Me.UltraCalendarInfo_Start.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'lbl_headline
        '
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_headline.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_headline.Location = New System.Drawing.Point(5, 1)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(768, 42)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "x PERIODICNO IZVJESCE"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 492)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(778, 26)
        Me.lab_F_options.TabIndex = 11
        Me.lab_F_options.Text = "x ENTER - Nastavak    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.White
        Appearance9.Image = resources.GetObject("Appearance2.Image")
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance9
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(490, 439)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance5
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(280, 72)
        Me.UltraButton_Cancel.TabIndex = 10
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.ForeColor = System.Drawing.Color.White
        Appearance10.Image = resources.GetObject("Appearance4.Image")
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance10
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(200, 439)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance6
        Me.UltraButton_OK.Size = New System.Drawing.Size(280, 72)
        Me.UltraButton_OK.TabIndex = 9
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Pub_SELECT_PERIOD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(778, 519)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.UltraCalendar_Start)
        Me.Controls.Add(Me.UltraCalendar_End)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.lbl_stat3)
        Me.Controls.Add(Me.lbl_stat2)
        Me.Controls.Add(Me.lbl_date_end)
        Me.Controls.Add(Me.lbl_date_start)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Pub_SELECT_PERIOD"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_adminReport_QueryPeriod"
        CType(Me.UltraCalendar_End, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCalendar_Start, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_stat3 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat2 As System.Windows.Forms.Label
    Friend WithEvents lbl_date_end As System.Windows.Forms.Label
    Friend WithEvents lbl_date_start As System.Windows.Forms.Label
    Friend WithEvents UltraCalendar_End As Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
    Friend WithEvents UltraCalendar_Start As Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
    Friend WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraCalendarLookMain As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents UltraCalendarInfo_End As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraCalendarInfo_Start As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
End Class
