<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Manag_NABAVNI_NALOG_Zaglavlje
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
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Manag_NABAVNI_NALOG_Zaglavlje))
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraCalendarLookMain = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.UltraButton_Select_Kreator_Clear = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Select_Kreator = New Infragistics.Win.Misc.UltraButton()
        Me.txt_kreator = New System.Windows.Forms.TextBox()
        Me.lbl_Stat_4 = New System.Windows.Forms.Label()
        Me.UltraButton_Select_Dobavljac_Clear = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Select_Dobavljac = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Select_Datum = New Infragistics.Win.Misc.UltraButton()
        Me.UltraCalCombo_Datum = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.UltraCalendarInfoMain = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_Stat_3 = New System.Windows.Forms.Label()
        Me.txt_dobavljac = New System.Windows.Forms.TextBox()
        Me.txt_broj_ponude = New System.Windows.Forms.TextBox()
        Me.lbl_Stat_1 = New System.Windows.Forms.Label()
        Me.lbl_Stat_2 = New System.Windows.Forms.Label()
        Me.txt_napomena = New System.Windows.Forms.TextBox()
        Me.lbl_Stat_5 = New System.Windows.Forms.Label()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_F_options_2 = New System.Windows.Forms.Label()
        Me.lbl_F_options_1 = New System.Windows.Forms.Label()
        Me.lbl_dobavljac_ID = New System.Windows.Forms.Label()
        Me.lbl_kreator_ID = New System.Windows.Forms.Label()
        CType(Me.UltraCalCombo_Datum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraCalendarLookMain
        '
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraCalendarLookMain.MonthAppearance = Appearance49
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraCalendarLookMain.MonthHeaderAppearance = Appearance1
        '
        'UltraButton_Select_Kreator_Clear
        '
        Me.UltraButton_Select_Kreator_Clear.AcceptsFocus = False
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance50.FontData.BoldAsString = "True"
        Appearance50.ForeColor = System.Drawing.Color.White
        Appearance50.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        Appearance50.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance50.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_Kreator_Clear.Appearance = Appearance50
        Me.UltraButton_Select_Kreator_Clear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_Kreator_Clear.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_Kreator_Clear.Location = New System.Drawing.Point(597, 283)
        Me.UltraButton_Select_Kreator_Clear.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_Kreator_Clear.Name = "UltraButton_Select_Kreator_Clear"
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_Kreator_Clear.PressedAppearance = Appearance51
        Me.UltraButton_Select_Kreator_Clear.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_Select_Kreator_Clear.TabIndex = 14
        Me.UltraButton_Select_Kreator_Clear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Select_Kreator
        '
        Me.UltraButton_Select_Kreator.AcceptsFocus = False
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance54.FontData.BoldAsString = "True"
        Appearance54.ForeColor = System.Drawing.Color.White
        Appearance54.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Appearance54.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance54.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_Kreator.Appearance = Appearance54
        Me.UltraButton_Select_Kreator.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_Kreator.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_Kreator.Location = New System.Drawing.Point(529, 283)
        Me.UltraButton_Select_Kreator.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_Kreator.Name = "UltraButton_Select_Kreator"
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_Kreator.PressedAppearance = Appearance52
        Me.UltraButton_Select_Kreator.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_Select_Kreator.TabIndex = 13
        Me.UltraButton_Select_Kreator.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_kreator
        '
        Me.txt_kreator.AcceptsReturn = True
        Me.txt_kreator.BackColor = System.Drawing.Color.White
        Me.txt_kreator.ForeColor = System.Drawing.Color.Black
        Me.txt_kreator.Location = New System.Drawing.Point(243, 284)
        Me.txt_kreator.MaxLength = 50
        Me.txt_kreator.Name = "txt_kreator"
        Me.txt_kreator.ReadOnly = True
        Me.txt_kreator.Size = New System.Drawing.Size(276, 30)
        Me.txt_kreator.TabIndex = 12
        '
        'lbl_Stat_4
        '
        Me.lbl_Stat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_4.Location = New System.Drawing.Point(15, 283)
        Me.lbl_Stat_4.Name = "lbl_Stat_4"
        Me.lbl_Stat_4.Size = New System.Drawing.Size(222, 31)
        Me.lbl_Stat_4.TabIndex = 11
        Me.lbl_Stat_4.Text = "x Nalog kreirao:"
        Me.lbl_Stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Select_Dobavljac_Clear
        '
        Me.UltraButton_Select_Dobavljac_Clear.AcceptsFocus = False
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance53.FontData.BoldAsString = "True"
        Appearance53.ForeColor = System.Drawing.Color.White
        Appearance53.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance53.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance53.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_Dobavljac_Clear.Appearance = Appearance53
        Me.UltraButton_Select_Dobavljac_Clear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_Dobavljac_Clear.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_Dobavljac_Clear.Location = New System.Drawing.Point(597, 155)
        Me.UltraButton_Select_Dobavljac_Clear.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_Dobavljac_Clear.Name = "UltraButton_Select_Dobavljac_Clear"
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_Dobavljac_Clear.PressedAppearance = Appearance13
        Me.UltraButton_Select_Dobavljac_Clear.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_Select_Dobavljac_Clear.TabIndex = 6
        Me.UltraButton_Select_Dobavljac_Clear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Select_Dobavljac
        '
        Me.UltraButton_Select_Dobavljac.AcceptsFocus = False
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.ForeColor = System.Drawing.Color.White
        Appearance16.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance16.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance16.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_Dobavljac.Appearance = Appearance16
        Me.UltraButton_Select_Dobavljac.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_Dobavljac.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_Dobavljac.Location = New System.Drawing.Point(529, 155)
        Me.UltraButton_Select_Dobavljac.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_Dobavljac.Name = "UltraButton_Select_Dobavljac"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_Dobavljac.PressedAppearance = Appearance14
        Me.UltraButton_Select_Dobavljac.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_Select_Dobavljac.TabIndex = 5
        Me.UltraButton_Select_Dobavljac.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Select_Datum
        '
        Me.UltraButton_Select_Datum.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.ForeColor = System.Drawing.Color.White
        Appearance15.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_Datum.Appearance = Appearance15
        Me.UltraButton_Select_Datum.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_Datum.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_Datum.Location = New System.Drawing.Point(529, 217)
        Me.UltraButton_Select_Datum.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_Datum.Name = "UltraButton_Select_Datum"
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_Datum.PressedAppearance = Appearance17
        Me.UltraButton_Select_Datum.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_Select_Datum.TabIndex = 9
        Me.UltraButton_Select_Datum.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraCalCombo_Datum
        '
        Me.UltraCalCombo_Datum.AllowNull = False
        Me.UltraCalCombo_Datum.ButtonStyle = CType(10, Infragistics.Win.UIElementButtonStyle)
        Me.UltraCalCombo_Datum.CalendarInfo = Me.UltraCalendarInfoMain
        Me.UltraCalCombo_Datum.CalendarLook = Me.UltraCalendarLookMain
        Me.UltraCalCombo_Datum.DateButtons.Add(DateButton2)
        Me.UltraCalCombo_Datum.Format = "dd.MM.yyyy"
        Me.UltraCalCombo_Datum.Location = New System.Drawing.Point(243, 218)
        Me.UltraCalCombo_Datum.Name = "UltraCalCombo_Datum"
        Me.UltraCalCombo_Datum.NonAutoSizeHeight = 30
        Me.UltraCalCombo_Datum.NullDateLabel = "nedefinirano"
        Me.UltraCalCombo_Datum.Size = New System.Drawing.Size(276, 30)
        Me.UltraCalCombo_Datum.SpinButtonIncrementValue = 0
        Me.UltraCalCombo_Datum.TabIndex = 8
        Me.UltraCalCombo_Datum.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraCalCombo_Datum.Value = New Date(2010, 10, 13, 0, 0, 0, 0)
        '
        'UltraCalendarInfoMain
        '
        Me.UltraCalendarInfoMain.MaxAlternateSelectedDays = 1
        Me.UltraCalendarInfoMain.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.UltraCalendarInfoMain.MaxSelectedDays = 1
        Me.UltraCalendarInfoMain.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(12, 9)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(648, 62)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x OSNOVNI PODACI NALOGA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Stat_3
        '
        Me.lbl_Stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_3.Location = New System.Drawing.Point(15, 216)
        Me.lbl_Stat_3.Name = "lbl_Stat_3"
        Me.lbl_Stat_3.Size = New System.Drawing.Size(222, 31)
        Me.lbl_Stat_3.TabIndex = 7
        Me.lbl_Stat_3.Text = "x Nadnevak naloga:"
        Me.lbl_Stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_dobavljac
        '
        Me.txt_dobavljac.AcceptsReturn = True
        Me.txt_dobavljac.BackColor = System.Drawing.Color.White
        Me.txt_dobavljac.ForeColor = System.Drawing.Color.Black
        Me.txt_dobavljac.Location = New System.Drawing.Point(152, 156)
        Me.txt_dobavljac.MaxLength = 50
        Me.txt_dobavljac.Name = "txt_dobavljac"
        Me.txt_dobavljac.ReadOnly = True
        Me.txt_dobavljac.Size = New System.Drawing.Size(367, 30)
        Me.txt_dobavljac.TabIndex = 4
        '
        'txt_broj_ponude
        '
        Me.txt_broj_ponude.BackColor = System.Drawing.Color.White
        Me.txt_broj_ponude.ForeColor = System.Drawing.Color.Black
        Me.txt_broj_ponude.Location = New System.Drawing.Point(185, 95)
        Me.txt_broj_ponude.MaxLength = 25
        Me.txt_broj_ponude.Name = "txt_broj_ponude"
        Me.txt_broj_ponude.Size = New System.Drawing.Size(334, 30)
        Me.txt_broj_ponude.TabIndex = 2
        '
        'lbl_Stat_1
        '
        Me.lbl_Stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_1.Location = New System.Drawing.Point(17, 95)
        Me.lbl_Stat_1.Name = "lbl_Stat_1"
        Me.lbl_Stat_1.Size = New System.Drawing.Size(167, 31)
        Me.lbl_Stat_1.TabIndex = 1
        Me.lbl_Stat_1.Text = "xBroj naloga:"
        Me.lbl_Stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_2
        '
        Me.lbl_Stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_2.Location = New System.Drawing.Point(16, 155)
        Me.lbl_Stat_2.Name = "lbl_Stat_2"
        Me.lbl_Stat_2.Size = New System.Drawing.Size(130, 31)
        Me.lbl_Stat_2.TabIndex = 3
        Me.lbl_Stat_2.Text = "x Dobavljac:"
        Me.lbl_Stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_napomena
        '
        Me.txt_napomena.BackColor = System.Drawing.Color.White
        Me.txt_napomena.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_napomena.ForeColor = System.Drawing.Color.Black
        Me.txt_napomena.Location = New System.Drawing.Point(128, 347)
        Me.txt_napomena.MaxLength = 50
        Me.txt_napomena.Name = "txt_napomena"
        Me.txt_napomena.Size = New System.Drawing.Size(391, 23)
        Me.txt_napomena.TabIndex = 16
        '
        'lbl_Stat_5
        '
        Me.lbl_Stat_5.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_5.Location = New System.Drawing.Point(16, 342)
        Me.lbl_Stat_5.Name = "lbl_Stat_5"
        Me.lbl_Stat_5.Size = New System.Drawing.Size(109, 31)
        Me.lbl_Stat_5.TabIndex = 15
        Me.lbl_Stat_5.Text = "x Napomena:"
        Me.lbl_Stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance18
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(140, 424)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance2
        Me.UltraButton_down.Size = New System.Drawing.Size(126, 72)
        Me.UltraButton_down.TabIndex = 20
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance22.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance22.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance22
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(272, 424)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance23
        Me.UltraButton_up.Size = New System.Drawing.Size(126, 72)
        Me.UltraButton_up.TabIndex = 21
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance10
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(8, 424)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance11
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(126, 72)
        Me.UltraButton_Keyboard.TabIndex = 19
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.ForeColor = System.Drawing.Color.White
        Appearance12.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance12
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(536, 424)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance24
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(126, 72)
        Me.UltraButton_Cancel.TabIndex = 23
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance47.FontData.BoldAsString = "True"
        Appearance47.ForeColor = System.Drawing.Color.White
        Appearance47.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Appearance47.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance47.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance47
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(404, 424)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance48
        Me.UltraButton_OK.Size = New System.Drawing.Size(126, 72)
        Me.UltraButton_OK.TabIndex = 22
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_F_options_2
        '
        Me.lbl_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_2.Location = New System.Drawing.Point(0, 476)
        Me.lbl_F_options_2.Name = "lbl_F_options_2"
        Me.lbl_F_options_2.Size = New System.Drawing.Size(668, 26)
        Me.lbl_F_options_2.TabIndex = 17
        Me.lbl_F_options_2.Text = "x ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F_options_1
        '
        Me.lbl_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_1.Location = New System.Drawing.Point(0, 450)
        Me.lbl_F_options_1.Name = "lbl_F_options_1"
        Me.lbl_F_options_1.Size = New System.Drawing.Size(668, 26)
        Me.lbl_F_options_1.TabIndex = 18
        Me.lbl_F_options_1.Text = "x ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_dobavljac_ID
        '
        Me.lbl_dobavljac_ID.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_dobavljac_ID.Location = New System.Drawing.Point(0, 155)
        Me.lbl_dobavljac_ID.Name = "lbl_dobavljac_ID"
        Me.lbl_dobavljac_ID.Size = New System.Drawing.Size(16, 31)
        Me.lbl_dobavljac_ID.TabIndex = 24
        Me.lbl_dobavljac_ID.Text = "x"
        Me.lbl_dobavljac_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_dobavljac_ID.Visible = False
        '
        'lbl_kreator_ID
        '
        Me.lbl_kreator_ID.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_kreator_ID.Location = New System.Drawing.Point(0, 283)
        Me.lbl_kreator_ID.Name = "lbl_kreator_ID"
        Me.lbl_kreator_ID.Size = New System.Drawing.Size(16, 31)
        Me.lbl_kreator_ID.TabIndex = 25
        Me.lbl_kreator_ID.Text = "x"
        Me.lbl_kreator_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_kreator_ID.Visible = False
        '
        'frm_Manag_NABAVNI_NALOG_Zaglavlje
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(669, 502)
        Me.Controls.Add(Me.lbl_kreator_ID)
        Me.Controls.Add(Me.lbl_dobavljac_ID)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lbl_F_options_2)
        Me.Controls.Add(Me.lbl_F_options_1)
        Me.Controls.Add(Me.UltraButton_Select_Kreator_Clear)
        Me.Controls.Add(Me.UltraButton_Select_Kreator)
        Me.Controls.Add(Me.txt_kreator)
        Me.Controls.Add(Me.lbl_Stat_4)
        Me.Controls.Add(Me.UltraButton_Select_Dobavljac_Clear)
        Me.Controls.Add(Me.UltraButton_Select_Dobavljac)
        Me.Controls.Add(Me.UltraButton_Select_Datum)
        Me.Controls.Add(Me.UltraCalCombo_Datum)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lbl_Stat_3)
        Me.Controls.Add(Me.txt_dobavljac)
        Me.Controls.Add(Me.txt_broj_ponude)
        Me.Controls.Add(Me.lbl_Stat_1)
        Me.Controls.Add(Me.lbl_Stat_2)
        Me.Controls.Add(Me.txt_napomena)
        Me.Controls.Add(Me.lbl_Stat_5)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Manag_NABAVNI_NALOG_Zaglavlje"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Manag_NABAVNI_NALOG_Zaglavlje"
        CType(Me.UltraCalCombo_Datum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraCalendarLookMain As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents UltraCalendarInfoMain As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraButton_Select_Kreator_Clear As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Select_Kreator As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_kreator As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat_4 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Select_Dobavljac_Clear As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Select_Dobavljac As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Select_Datum As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraCalCombo_Datum As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_3 As System.Windows.Forms.Label
    Friend WithEvents txt_dobavljac As System.Windows.Forms.TextBox
    Friend WithEvents txt_broj_ponude As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_2 As System.Windows.Forms.Label
    Friend WithEvents txt_napomena As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat_5 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_dobavljac_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_kreator_ID As System.Windows.Forms.Label
End Class
