<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Skladiste_OTPIS_Zaglavlje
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Skladiste_OTPIS_Zaglavlje))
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
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.txt_DozvoljeniOtpis = New System.Windows.Forms.TextBox()
        Me.lbl_Stat_2 = New System.Windows.Forms.Label()
        Me.lbl_Stat_4 = New System.Windows.Forms.Label()
        Me.txt_opis = New System.Windows.Forms.TextBox()
        Me.lbl_Stat_5 = New System.Windows.Forms.Label()
        Me.lbl_Stat_1 = New System.Windows.Forms.Label()
        Me.txt_napomena = New System.Windows.Forms.TextBox()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_F_options_2 = New System.Windows.Forms.Label()
        Me.UltraButton_Select_Nadnevak = New Infragistics.Win.Misc.UltraButton()
        Me.UltraCalCombo_Datum = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.UltraCalendarInfo_Main = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraCalendarLookMain = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.lbl_Stat_3 = New System.Windows.Forms.Label()
        Me.UltraButton_DozvOtpis_NO = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_DozvOtpis_YES = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Select_Nadnevak_Clear = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_F_options_1 = New System.Windows.Forms.Label()
        Me.txt_broj = New System.Windows.Forms.TextBox()
        CType(Me.UltraCalCombo_Datum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txt_DozvoljeniOtpis
        '
        Me.txt_DozvoljeniOtpis.BackColor = System.Drawing.Color.White
        Me.txt_DozvoljeniOtpis.ForeColor = System.Drawing.Color.Black
        Me.txt_DozvoljeniOtpis.Location = New System.Drawing.Point(184, 124)
        Me.txt_DozvoljeniOtpis.MaxLength = 1
        Me.txt_DozvoljeniOtpis.Name = "txt_DozvoljeniOtpis"
        Me.txt_DozvoljeniOtpis.Size = New System.Drawing.Size(37, 30)
        Me.txt_DozvoljeniOtpis.TabIndex = 4
        Me.txt_DozvoljeniOtpis.Text = "x"
        '
        'lbl_Stat_2
        '
        Me.lbl_Stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_2.Location = New System.Drawing.Point(12, 124)
        Me.lbl_Stat_2.Name = "lbl_Stat_2"
        Me.lbl_Stat_2.Size = New System.Drawing.Size(170, 31)
        Me.lbl_Stat_2.TabIndex = 3
        Me.lbl_Stat_2.Text = "xDozvoljeni otpis:"
        Me.lbl_Stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_4
        '
        Me.lbl_Stat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_4.Location = New System.Drawing.Point(12, 226)
        Me.lbl_Stat_4.Name = "lbl_Stat_4"
        Me.lbl_Stat_4.Size = New System.Drawing.Size(170, 31)
        Me.lbl_Stat_4.TabIndex = 11
        Me.lbl_Stat_4.Text = "xOpis otpisa:"
        Me.lbl_Stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_opis
        '
        Me.txt_opis.BackColor = System.Drawing.Color.White
        Me.txt_opis.ForeColor = System.Drawing.Color.Black
        Me.txt_opis.Location = New System.Drawing.Point(12, 258)
        Me.txt_opis.MaxLength = 50
        Me.txt_opis.Name = "txt_opis"
        Me.txt_opis.Size = New System.Drawing.Size(496, 30)
        Me.txt_opis.TabIndex = 12
        '
        'lbl_Stat_5
        '
        Me.lbl_Stat_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_5.Location = New System.Drawing.Point(12, 293)
        Me.lbl_Stat_5.Name = "lbl_Stat_5"
        Me.lbl_Stat_5.Size = New System.Drawing.Size(170, 31)
        Me.lbl_Stat_5.TabIndex = 13
        Me.lbl_Stat_5.Text = "xNapomena:"
        Me.lbl_Stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_1
        '
        Me.lbl_Stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_1.Location = New System.Drawing.Point(12, 74)
        Me.lbl_Stat_1.Name = "lbl_Stat_1"
        Me.lbl_Stat_1.Size = New System.Drawing.Size(170, 31)
        Me.lbl_Stat_1.TabIndex = 1
        Me.lbl_Stat_1.Text = "xBroj otpisa:"
        Me.lbl_Stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_napomena
        '
        Me.txt_napomena.BackColor = System.Drawing.Color.White
        Me.txt_napomena.ForeColor = System.Drawing.Color.Black
        Me.txt_napomena.Location = New System.Drawing.Point(13, 325)
        Me.txt_napomena.MaxLength = 50
        Me.txt_napomena.Name = "txt_napomena"
        Me.txt_napomena.Size = New System.Drawing.Size(495, 30)
        Me.txt_napomena.TabIndex = 14
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(6, 4)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(508, 63)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x OSNOVNI PODACI OTPISA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance1.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance1.ForeColor = System.Drawing.Color.Gray
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance1
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(112, 378)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance2.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_down.PressedAppearance = Appearance2
        Me.UltraButton_down.Size = New System.Drawing.Size(96, 72)
        Me.UltraButton_down.TabIndex = 18
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance3.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.Image = resources.GetObject("Appearance3.Image")
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance3
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(214, 378)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance4.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_up.PressedAppearance = Appearance4
        Me.UltraButton_up.Size = New System.Drawing.Size(96, 72)
        Me.UltraButton_up.TabIndex = 19
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Appearance5.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance5.ForeColor = System.Drawing.Color.Gray
        Appearance5.Image = resources.GetObject("Appearance5.Image")
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance5
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(10, 378)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance6.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_Keyboard.PressedAppearance = Appearance6
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(96, 72)
        Me.UltraButton_Keyboard.TabIndex = 17
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance7.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.Image = resources.GetObject("Appearance7.Image")
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance7
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(418, 378)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance8.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_Cancel.PressedAppearance = Appearance8
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(96, 72)
        Me.UltraButton_Cancel.TabIndex = 21
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Appearance9.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.White
        Appearance9.Image = resources.GetObject("Appearance9.Image")
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance9
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(316, 378)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance10.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_OK.PressedAppearance = Appearance10
        Me.UltraButton_OK.Size = New System.Drawing.Size(96, 72)
        Me.UltraButton_OK.TabIndex = 20
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_F_options_2
        '
        Me.lbl_F_options_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_2.Location = New System.Drawing.Point(0, 431)
        Me.lbl_F_options_2.Name = "lbl_F_options_2"
        Me.lbl_F_options_2.Size = New System.Drawing.Size(523, 26)
        Me.lbl_F_options_2.TabIndex = 15
        Me.lbl_F_options_2.Text = "x ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Select_Nadnevak
        '
        Me.UltraButton_Select_Nadnevak.AcceptsFocus = False
        Appearance11.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.ForeColor = System.Drawing.Color.White
        Appearance11.Image = resources.GetObject("Appearance11.Image")
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_Nadnevak.Appearance = Appearance11
        Me.UltraButton_Select_Nadnevak.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_Nadnevak.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_Nadnevak.Location = New System.Drawing.Point(376, 181)
        Me.UltraButton_Select_Nadnevak.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_Nadnevak.Name = "UltraButton_Select_Nadnevak"
        Appearance12.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_Select_Nadnevak.PressedAppearance = Appearance12
        Me.UltraButton_Select_Nadnevak.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_Select_Nadnevak.TabIndex = 9
        Me.UltraButton_Select_Nadnevak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraCalCombo_Datum
        '
        Me.UltraCalCombo_Datum.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraCalCombo_Datum.CalendarInfo = Me.UltraCalendarInfo_Main
        Me.UltraCalCombo_Datum.CalendarLook = Me.UltraCalendarLookMain
        Me.UltraCalCombo_Datum.DateButtons.Add(DateButton1)
        Me.UltraCalCombo_Datum.Format = "dd.MM.yyyy"
        Me.UltraCalCombo_Datum.Location = New System.Drawing.Point(184, 182)
        Me.UltraCalCombo_Datum.Name = "UltraCalCombo_Datum"
        Me.UltraCalCombo_Datum.NonAutoSizeHeight = 30
        Me.UltraCalCombo_Datum.NullDateLabel = ""
        Me.UltraCalCombo_Datum.Size = New System.Drawing.Size(184, 30)
        Me.UltraCalCombo_Datum.SpinButtonIncrementValue = 0
        Me.UltraCalCombo_Datum.TabIndex = 8
        Me.UltraCalCombo_Datum.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraCalCombo_Datum.Value = resources.GetObject("UltraCalCombo_Datum.Value")
        '
        'UltraCalendarInfo_Main
        '
        Me.UltraCalendarInfo_Main.MaxAlternateSelectedDays = 1
        Me.UltraCalendarInfo_Main.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.UltraCalendarInfo_Main.MaxSelectedDays = 1
        Me.UltraCalendarInfo_Main.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'UltraCalendarLookMain
        '
        Appearance13.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Me.UltraCalendarLookMain.MonthAppearance = Appearance13
        Appearance14.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraCalendarLookMain.MonthHeaderAppearance = Appearance14
        '
        'lbl_Stat_3
        '
        Me.lbl_Stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_3.Location = New System.Drawing.Point(12, 182)
        Me.lbl_Stat_3.Name = "lbl_Stat_3"
        Me.lbl_Stat_3.Size = New System.Drawing.Size(170, 31)
        Me.lbl_Stat_3.TabIndex = 7
        Me.lbl_Stat_3.Text = "xNadnevak otpisa:"
        Me.lbl_Stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_DozvOtpis_NO
        '
        Me.UltraButton_DozvOtpis_NO.AcceptsFocus = False
        Appearance15.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_DozvOtpis_NO.Appearance = Appearance15
        Me.UltraButton_DozvOtpis_NO.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_DozvOtpis_NO.Location = New System.Drawing.Point(320, 120)
        Me.UltraButton_DozvOtpis_NO.Name = "UltraButton_DozvOtpis_NO"
        Appearance16.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_DozvOtpis_NO.PressedAppearance = Appearance16
        Me.UltraButton_DozvOtpis_NO.Size = New System.Drawing.Size(76, 40)
        Me.UltraButton_DozvOtpis_NO.TabIndex = 6
        Me.UltraButton_DozvOtpis_NO.Text = "x Ne"
        Me.UltraButton_DozvOtpis_NO.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton_DozvOtpis_NO.Visible = False
        '
        'UltraButton_DozvOtpis_YES
        '
        Me.UltraButton_DozvOtpis_YES.AcceptsFocus = False
        Appearance17.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_DozvOtpis_YES.Appearance = Appearance17
        Me.UltraButton_DozvOtpis_YES.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_DozvOtpis_YES.Location = New System.Drawing.Point(238, 120)
        Me.UltraButton_DozvOtpis_YES.Name = "UltraButton_DozvOtpis_YES"
        Appearance18.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_DozvOtpis_YES.PressedAppearance = Appearance18
        Me.UltraButton_DozvOtpis_YES.Size = New System.Drawing.Size(76, 40)
        Me.UltraButton_DozvOtpis_YES.TabIndex = 5
        Me.UltraButton_DozvOtpis_YES.Text = "x Da"
        Me.UltraButton_DozvOtpis_YES.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton_DozvOtpis_YES.Visible = False
        '
        'UltraButton_Select_Nadnevak_Clear
        '
        Me.UltraButton_Select_Nadnevak_Clear.AcceptsFocus = False
        Appearance19.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.ForeColor = System.Drawing.Color.White
        Appearance19.Image = resources.GetObject("Appearance19.Image")
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_Nadnevak_Clear.Appearance = Appearance19
        Me.UltraButton_Select_Nadnevak_Clear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_Nadnevak_Clear.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_Nadnevak_Clear.Location = New System.Drawing.Point(445, 181)
        Me.UltraButton_Select_Nadnevak_Clear.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_Nadnevak_Clear.Name = "UltraButton_Select_Nadnevak_Clear"
        Appearance20.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_Select_Nadnevak_Clear.PressedAppearance = Appearance20
        Me.UltraButton_Select_Nadnevak_Clear.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_Select_Nadnevak_Clear.TabIndex = 10
        Me.UltraButton_Select_Nadnevak_Clear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_F_options_1
        '
        Me.lbl_F_options_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_1.Location = New System.Drawing.Point(0, 405)
        Me.lbl_F_options_1.Name = "lbl_F_options_1"
        Me.lbl_F_options_1.Size = New System.Drawing.Size(523, 26)
        Me.lbl_F_options_1.TabIndex = 16
        Me.lbl_F_options_1.Text = "x ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_broj
        '
        Me.txt_broj.BackColor = System.Drawing.Color.White
        Me.txt_broj.ForeColor = System.Drawing.Color.Black
        Me.txt_broj.Location = New System.Drawing.Point(184, 74)
        Me.txt_broj.MaxLength = 25
        Me.txt_broj.Name = "txt_broj"
        Me.txt_broj.Size = New System.Drawing.Size(93, 30)
        Me.txt_broj.TabIndex = 2
        '
        'frm_Skladiste_OTPIS_Zaglavlje
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(522, 458)
        Me.Controls.Add(Me.txt_broj)
        Me.Controls.Add(Me.UltraButton_Select_Nadnevak_Clear)
        Me.Controls.Add(Me.UltraButton_DozvOtpis_NO)
        Me.Controls.Add(Me.UltraButton_DozvOtpis_YES)
        Me.Controls.Add(Me.UltraButton_Select_Nadnevak)
        Me.Controls.Add(Me.UltraCalCombo_Datum)
        Me.Controls.Add(Me.lbl_Stat_3)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.txt_DozvoljeniOtpis)
        Me.Controls.Add(Me.lbl_Stat_2)
        Me.Controls.Add(Me.lbl_Stat_4)
        Me.Controls.Add(Me.txt_opis)
        Me.Controls.Add(Me.lbl_Stat_5)
        Me.Controls.Add(Me.lbl_Stat_1)
        Me.Controls.Add(Me.txt_napomena)
        Me.Controls.Add(Me.lbl_F_options_2)
        Me.Controls.Add(Me.lbl_F_options_1)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Skladiste_OTPIS_Zaglavlje"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Skladiste_OTPIS_Zaglavlje"
        CType(Me.UltraCalCombo_Datum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_DozvoljeniOtpis As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_4 As System.Windows.Forms.Label
    Friend WithEvents txt_opis As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_1 As System.Windows.Forms.Label
    Friend WithEvents txt_napomena As System.Windows.Forms.TextBox
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Select_Nadnevak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraCalCombo_Datum As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents lbl_Stat_3 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_DozvOtpis_NO As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_DozvOtpis_YES As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Select_Nadnevak_Clear As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents UltraCalendarInfo_Main As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraCalendarLookMain As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents txt_broj As System.Windows.Forms.TextBox
End Class
