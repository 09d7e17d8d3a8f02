<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Manag_KONZUMACIJA_Query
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
    Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Manag_KONZUMACIJA_Query))
    Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim DateButton11 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
    Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim DateButton12 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Me.UltraButton_Kasa_CLEAR = New Infragistics.Win.Misc.UltraButton()
    Me.UltraButton_Kasa_SELECT = New Infragistics.Win.Misc.UltraButton()
    Me.txt_kasa = New System.Windows.Forms.TextBox()
    Me.lbl_stat1_kasa = New System.Windows.Forms.Label()
    Me.lbl_kasa_ID = New System.Windows.Forms.Label()
    Me.UltraButton_Stol_CLEAR = New Infragistics.Win.Misc.UltraButton()
    Me.UltraButton_Stol_SELECT = New Infragistics.Win.Misc.UltraButton()
    Me.txt_stol = New System.Windows.Forms.TextBox()
    Me.lbl_stat1_stol = New System.Windows.Forms.Label()
    Me.lbl_stol_ID = New System.Windows.Forms.Label()
    Me.UltraButton_Tvrtka_CLEAR = New Infragistics.Win.Misc.UltraButton()
    Me.UltraButton_Tvrtka_SELECT = New Infragistics.Win.Misc.UltraButton()
    Me.txt_tvrtka = New System.Windows.Forms.TextBox()
    Me.UltraButton_Osoba_CLEAR = New Infragistics.Win.Misc.UltraButton()
    Me.UltraButton_Osoba_SELECT = New Infragistics.Win.Misc.UltraButton()
    Me.txt_osoba = New System.Windows.Forms.TextBox()
    Me.UltraButton_Konobar_CLEAR = New Infragistics.Win.Misc.UltraButton()
    Me.UltraButton_Konobar_SELECT = New Infragistics.Win.Misc.UltraButton()
    Me.txt_konobar = New System.Windows.Forms.TextBox()
    Me.UltraButton_Date_End = New Infragistics.Win.Misc.UltraButton()
    Me.UltraCalCombo_Datum_END = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
    Me.UltraCalendarInfoMain_END = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
    Me.UltraCalendarLookMain = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
    Me.UltraButton_Date_Start = New Infragistics.Win.Misc.UltraButton()
    Me.UltraCalCombo_Datum_START = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
    Me.UltraCalendarInfoMain_START = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
    Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
    Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
    Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
    Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
    Me.lbl_stat1_narucitelj = New System.Windows.Forms.Label()
    Me.lbl_stat1_tvrtka = New System.Windows.Forms.Label()
    Me.lbl_stat1_konobar = New System.Windows.Forms.Label()
    Me.lbl_description = New System.Windows.Forms.Label()
    Me.lbl_stat3_time = New System.Windows.Forms.Label()
    Me.lbl_stat2_time = New System.Windows.Forms.Label()
    Me.lbl_konobar_ID = New System.Windows.Forms.Label()
    Me.lbl_tvrtka_ID = New System.Windows.Forms.Label()
    Me.lbl_narucitelj_ID = New System.Windows.Forms.Label()
    Me.lab_F_options_2 = New System.Windows.Forms.Label()
    Me.lab_F_options_1 = New System.Windows.Forms.Label()
    Me.txt_filter = New System.Windows.Forms.TextBox()
    Me.lbl_stat1_filter = New System.Windows.Forms.Label()
    Me.UltraButton_Filter_SELECT = New Infragistics.Win.Misc.UltraButton()
    Me.lbl_filter_ID = New System.Windows.Forms.Label()
    Me.UltraButton_Filter_CLEAR = New Infragistics.Win.Misc.UltraButton()
    CType(Me.UltraCalCombo_Datum_END, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.UltraCalCombo_Datum_START, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'UltraButton_Kasa_CLEAR
    '
    Me.UltraButton_Kasa_CLEAR.AcceptsFocus = False
    Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance35.FontData.BoldAsString = "True"
    Appearance35.ForeColor = System.Drawing.Color.White
    Appearance35.Image = CType(resources.GetObject("Appearance35.Image"), Object)
    Appearance35.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance35.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.UltraButton_Kasa_CLEAR.Appearance = Appearance35
    Me.UltraButton_Kasa_CLEAR.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraButton_Kasa_CLEAR.ImageSize = New System.Drawing.Size(24, 24)
    Me.UltraButton_Kasa_CLEAR.Location = New System.Drawing.Point(537, 536)
    Me.UltraButton_Kasa_CLEAR.Margin = New System.Windows.Forms.Padding(5)
    Me.UltraButton_Kasa_CLEAR.Name = "UltraButton_Kasa_CLEAR"
    Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_Kasa_CLEAR.PressedAppearance = Appearance36
    Me.UltraButton_Kasa_CLEAR.Size = New System.Drawing.Size(80, 50)
    Me.UltraButton_Kasa_CLEAR.TabIndex = 36
    Me.UltraButton_Kasa_CLEAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'UltraButton_Kasa_SELECT
    '
    Me.UltraButton_Kasa_SELECT.AcceptsFocus = False
    Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance37.FontData.BoldAsString = "True"
    Appearance37.ForeColor = System.Drawing.Color.White
    Appearance37.Image = CType(resources.GetObject("Appearance37.Image"), Object)
    Appearance37.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance37.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.UltraButton_Kasa_SELECT.Appearance = Appearance37
    Me.UltraButton_Kasa_SELECT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraButton_Kasa_SELECT.ImageSize = New System.Drawing.Size(24, 24)
    Me.UltraButton_Kasa_SELECT.Location = New System.Drawing.Point(449, 536)
    Me.UltraButton_Kasa_SELECT.Margin = New System.Windows.Forms.Padding(5)
    Me.UltraButton_Kasa_SELECT.Name = "UltraButton_Kasa_SELECT"
    Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_Kasa_SELECT.PressedAppearance = Appearance38
    Me.UltraButton_Kasa_SELECT.Size = New System.Drawing.Size(80, 50)
    Me.UltraButton_Kasa_SELECT.TabIndex = 35
    Me.UltraButton_Kasa_SELECT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'txt_kasa
    '
    Me.txt_kasa.BackColor = System.Drawing.Color.White
    Me.txt_kasa.ForeColor = System.Drawing.Color.Black
    Me.txt_kasa.Location = New System.Drawing.Point(161, 547)
    Me.txt_kasa.MaxLength = 30
    Me.txt_kasa.Name = "txt_kasa"
    Me.txt_kasa.ReadOnly = True
    Me.txt_kasa.Size = New System.Drawing.Size(281, 30)
    Me.txt_kasa.TabIndex = 34
    '
    'lbl_stat1_kasa
    '
    Me.lbl_stat1_kasa.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat1_kasa.Location = New System.Drawing.Point(15, 546)
    Me.lbl_stat1_kasa.Name = "lbl_stat1_kasa"
    Me.lbl_stat1_kasa.Size = New System.Drawing.Size(141, 31)
    Me.lbl_stat1_kasa.TabIndex = 32
    Me.lbl_stat1_kasa.Text = "x Kasa:"
    Me.lbl_stat1_kasa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_kasa_ID
    '
    Me.lbl_kasa_ID.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_kasa_ID.Location = New System.Drawing.Point(16, 578)
    Me.lbl_kasa_ID.Name = "lbl_kasa_ID"
    Me.lbl_kasa_ID.Size = New System.Drawing.Size(28, 21)
    Me.lbl_kasa_ID.TabIndex = 33
    Me.lbl_kasa_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbl_kasa_ID.Visible = False
    '
    'UltraButton_Stol_CLEAR
    '
    Me.UltraButton_Stol_CLEAR.AcceptsFocus = False
    Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance31.FontData.BoldAsString = "True"
    Appearance31.ForeColor = System.Drawing.Color.White
    Appearance31.Image = CType(resources.GetObject("Appearance31.Image"), Object)
    Appearance31.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance31.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.UltraButton_Stol_CLEAR.Appearance = Appearance31
    Me.UltraButton_Stol_CLEAR.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraButton_Stol_CLEAR.ImageSize = New System.Drawing.Size(24, 24)
    Me.UltraButton_Stol_CLEAR.Location = New System.Drawing.Point(537, 472)
    Me.UltraButton_Stol_CLEAR.Margin = New System.Windows.Forms.Padding(5)
    Me.UltraButton_Stol_CLEAR.Name = "UltraButton_Stol_CLEAR"
    Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_Stol_CLEAR.PressedAppearance = Appearance32
    Me.UltraButton_Stol_CLEAR.Size = New System.Drawing.Size(80, 50)
    Me.UltraButton_Stol_CLEAR.TabIndex = 31
    Me.UltraButton_Stol_CLEAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'UltraButton_Stol_SELECT
    '
    Me.UltraButton_Stol_SELECT.AcceptsFocus = False
    Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance33.FontData.BoldAsString = "True"
    Appearance33.ForeColor = System.Drawing.Color.White
    Appearance33.Image = CType(resources.GetObject("Appearance33.Image"), Object)
    Appearance33.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance33.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.UltraButton_Stol_SELECT.Appearance = Appearance33
    Me.UltraButton_Stol_SELECT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraButton_Stol_SELECT.ImageSize = New System.Drawing.Size(24, 24)
    Me.UltraButton_Stol_SELECT.Location = New System.Drawing.Point(449, 472)
    Me.UltraButton_Stol_SELECT.Margin = New System.Windows.Forms.Padding(5)
    Me.UltraButton_Stol_SELECT.Name = "UltraButton_Stol_SELECT"
    Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_Stol_SELECT.PressedAppearance = Appearance34
    Me.UltraButton_Stol_SELECT.Size = New System.Drawing.Size(80, 50)
    Me.UltraButton_Stol_SELECT.TabIndex = 30
    Me.UltraButton_Stol_SELECT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'txt_stol
    '
    Me.txt_stol.BackColor = System.Drawing.Color.White
    Me.txt_stol.ForeColor = System.Drawing.Color.Black
    Me.txt_stol.Location = New System.Drawing.Point(161, 483)
    Me.txt_stol.MaxLength = 30
    Me.txt_stol.Name = "txt_stol"
    Me.txt_stol.ReadOnly = True
    Me.txt_stol.Size = New System.Drawing.Size(281, 30)
    Me.txt_stol.TabIndex = 29
    '
    'lbl_stat1_stol
    '
    Me.lbl_stat1_stol.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat1_stol.Location = New System.Drawing.Point(15, 482)
    Me.lbl_stat1_stol.Name = "lbl_stat1_stol"
    Me.lbl_stat1_stol.Size = New System.Drawing.Size(141, 31)
    Me.lbl_stat1_stol.TabIndex = 27
    Me.lbl_stat1_stol.Text = "x Stol:"
    Me.lbl_stat1_stol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_stol_ID
    '
    Me.lbl_stol_ID.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_stol_ID.Location = New System.Drawing.Point(16, 514)
    Me.lbl_stol_ID.Name = "lbl_stol_ID"
    Me.lbl_stol_ID.Size = New System.Drawing.Size(28, 21)
    Me.lbl_stol_ID.TabIndex = 28
    Me.lbl_stol_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbl_stol_ID.Visible = False
    '
    'UltraButton_Tvrtka_CLEAR
    '
    Me.UltraButton_Tvrtka_CLEAR.AcceptsFocus = False
    Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance27.FontData.BoldAsString = "True"
    Appearance27.ForeColor = System.Drawing.Color.White
    Appearance27.Image = CType(resources.GetObject("Appearance27.Image"), Object)
    Appearance27.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance27.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.UltraButton_Tvrtka_CLEAR.Appearance = Appearance27
    Me.UltraButton_Tvrtka_CLEAR.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraButton_Tvrtka_CLEAR.ImageSize = New System.Drawing.Size(24, 24)
    Me.UltraButton_Tvrtka_CLEAR.Location = New System.Drawing.Point(537, 343)
    Me.UltraButton_Tvrtka_CLEAR.Margin = New System.Windows.Forms.Padding(5)
    Me.UltraButton_Tvrtka_CLEAR.Name = "UltraButton_Tvrtka_CLEAR"
    Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_Tvrtka_CLEAR.PressedAppearance = Appearance28
    Me.UltraButton_Tvrtka_CLEAR.Size = New System.Drawing.Size(80, 50)
    Me.UltraButton_Tvrtka_CLEAR.TabIndex = 21
    Me.UltraButton_Tvrtka_CLEAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'UltraButton_Tvrtka_SELECT
    '
    Me.UltraButton_Tvrtka_SELECT.AcceptsFocus = False
    Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance29.FontData.BoldAsString = "True"
    Appearance29.ForeColor = System.Drawing.Color.White
    Appearance29.Image = CType(resources.GetObject("Appearance29.Image"), Object)
    Appearance29.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance29.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.UltraButton_Tvrtka_SELECT.Appearance = Appearance29
    Me.UltraButton_Tvrtka_SELECT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraButton_Tvrtka_SELECT.ImageSize = New System.Drawing.Size(24, 24)
    Me.UltraButton_Tvrtka_SELECT.Location = New System.Drawing.Point(449, 343)
    Me.UltraButton_Tvrtka_SELECT.Margin = New System.Windows.Forms.Padding(5)
    Me.UltraButton_Tvrtka_SELECT.Name = "UltraButton_Tvrtka_SELECT"
    Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_Tvrtka_SELECT.PressedAppearance = Appearance30
    Me.UltraButton_Tvrtka_SELECT.Size = New System.Drawing.Size(80, 50)
    Me.UltraButton_Tvrtka_SELECT.TabIndex = 20
    Me.UltraButton_Tvrtka_SELECT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'txt_tvrtka
    '
    Me.txt_tvrtka.BackColor = System.Drawing.Color.White
    Me.txt_tvrtka.ForeColor = System.Drawing.Color.Black
    Me.txt_tvrtka.Location = New System.Drawing.Point(161, 354)
    Me.txt_tvrtka.MaxLength = 30
    Me.txt_tvrtka.Name = "txt_tvrtka"
    Me.txt_tvrtka.ReadOnly = True
    Me.txt_tvrtka.Size = New System.Drawing.Size(281, 30)
    Me.txt_tvrtka.TabIndex = 19
    '
    'UltraButton_Osoba_CLEAR
    '
    Me.UltraButton_Osoba_CLEAR.AcceptsFocus = False
    Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance23.FontData.BoldAsString = "True"
    Appearance23.ForeColor = System.Drawing.Color.White
    Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
    Appearance23.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance23.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.UltraButton_Osoba_CLEAR.Appearance = Appearance23
    Me.UltraButton_Osoba_CLEAR.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraButton_Osoba_CLEAR.ImageSize = New System.Drawing.Size(24, 24)
    Me.UltraButton_Osoba_CLEAR.Location = New System.Drawing.Point(537, 408)
    Me.UltraButton_Osoba_CLEAR.Margin = New System.Windows.Forms.Padding(5)
    Me.UltraButton_Osoba_CLEAR.Name = "UltraButton_Osoba_CLEAR"
    Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_Osoba_CLEAR.PressedAppearance = Appearance24
    Me.UltraButton_Osoba_CLEAR.Size = New System.Drawing.Size(80, 50)
    Me.UltraButton_Osoba_CLEAR.TabIndex = 26
    Me.UltraButton_Osoba_CLEAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'UltraButton_Osoba_SELECT
    '
    Me.UltraButton_Osoba_SELECT.AcceptsFocus = False
    Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance25.FontData.BoldAsString = "True"
    Appearance25.ForeColor = System.Drawing.Color.White
    Appearance25.Image = CType(resources.GetObject("Appearance25.Image"), Object)
    Appearance25.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance25.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.UltraButton_Osoba_SELECT.Appearance = Appearance25
    Me.UltraButton_Osoba_SELECT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraButton_Osoba_SELECT.ImageSize = New System.Drawing.Size(24, 24)
    Me.UltraButton_Osoba_SELECT.Location = New System.Drawing.Point(449, 408)
    Me.UltraButton_Osoba_SELECT.Margin = New System.Windows.Forms.Padding(5)
    Me.UltraButton_Osoba_SELECT.Name = "UltraButton_Osoba_SELECT"
    Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_Osoba_SELECT.PressedAppearance = Appearance26
    Me.UltraButton_Osoba_SELECT.Size = New System.Drawing.Size(80, 50)
    Me.UltraButton_Osoba_SELECT.TabIndex = 25
    Me.UltraButton_Osoba_SELECT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'txt_osoba
    '
    Me.txt_osoba.BackColor = System.Drawing.Color.White
    Me.txt_osoba.ForeColor = System.Drawing.Color.Black
    Me.txt_osoba.Location = New System.Drawing.Point(161, 419)
    Me.txt_osoba.MaxLength = 30
    Me.txt_osoba.Name = "txt_osoba"
    Me.txt_osoba.ReadOnly = True
    Me.txt_osoba.Size = New System.Drawing.Size(281, 30)
    Me.txt_osoba.TabIndex = 24
    '
    'UltraButton_Konobar_CLEAR
    '
    Me.UltraButton_Konobar_CLEAR.AcceptsFocus = False
    Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance41.FontData.BoldAsString = "True"
    Appearance41.ForeColor = System.Drawing.Color.White
    Appearance41.Image = CType(resources.GetObject("Appearance41.Image"), Object)
    Appearance41.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance41.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.UltraButton_Konobar_CLEAR.Appearance = Appearance41
    Me.UltraButton_Konobar_CLEAR.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraButton_Konobar_CLEAR.ImageSize = New System.Drawing.Size(24, 24)
    Me.UltraButton_Konobar_CLEAR.Location = New System.Drawing.Point(537, 279)
    Me.UltraButton_Konobar_CLEAR.Margin = New System.Windows.Forms.Padding(5)
    Me.UltraButton_Konobar_CLEAR.Name = "UltraButton_Konobar_CLEAR"
    Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_Konobar_CLEAR.PressedAppearance = Appearance42
    Me.UltraButton_Konobar_CLEAR.Size = New System.Drawing.Size(80, 50)
    Me.UltraButton_Konobar_CLEAR.TabIndex = 16
    Me.UltraButton_Konobar_CLEAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'UltraButton_Konobar_SELECT
    '
    Me.UltraButton_Konobar_SELECT.AcceptsFocus = False
    Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance39.FontData.BoldAsString = "True"
    Appearance39.ForeColor = System.Drawing.Color.White
    Appearance39.Image = CType(resources.GetObject("Appearance39.Image"), Object)
    Appearance39.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance39.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.UltraButton_Konobar_SELECT.Appearance = Appearance39
    Me.UltraButton_Konobar_SELECT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraButton_Konobar_SELECT.ImageSize = New System.Drawing.Size(24, 24)
    Me.UltraButton_Konobar_SELECT.Location = New System.Drawing.Point(449, 279)
    Me.UltraButton_Konobar_SELECT.Margin = New System.Windows.Forms.Padding(5)
    Me.UltraButton_Konobar_SELECT.Name = "UltraButton_Konobar_SELECT"
    Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_Konobar_SELECT.PressedAppearance = Appearance40
    Me.UltraButton_Konobar_SELECT.Size = New System.Drawing.Size(80, 50)
    Me.UltraButton_Konobar_SELECT.TabIndex = 15
    Me.UltraButton_Konobar_SELECT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'txt_konobar
    '
    Me.txt_konobar.BackColor = System.Drawing.Color.White
    Me.txt_konobar.ForeColor = System.Drawing.Color.Black
    Me.txt_konobar.Location = New System.Drawing.Point(160, 290)
    Me.txt_konobar.MaxLength = 30
    Me.txt_konobar.Name = "txt_konobar"
    Me.txt_konobar.ReadOnly = True
    Me.txt_konobar.Size = New System.Drawing.Size(281, 30)
    Me.txt_konobar.TabIndex = 14
    '
    'UltraButton_Date_End
    '
    Me.UltraButton_Date_End.AcceptsFocus = False
    Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance13.FontData.BoldAsString = "True"
    Appearance13.ForeColor = System.Drawing.Color.White
    Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
    Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.UltraButton_Date_End.Appearance = Appearance13
    Me.UltraButton_Date_End.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraButton_Date_End.ImageSize = New System.Drawing.Size(24, 24)
    Me.UltraButton_Date_End.Location = New System.Drawing.Point(450, 129)
    Me.UltraButton_Date_End.Margin = New System.Windows.Forms.Padding(5)
    Me.UltraButton_Date_End.Name = "UltraButton_Date_End"
    Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_Date_End.PressedAppearance = Appearance14
    Me.UltraButton_Date_End.Size = New System.Drawing.Size(80, 50)
    Me.UltraButton_Date_End.TabIndex = 6
    Me.UltraButton_Date_End.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'UltraCalCombo_Datum_END
    '
    Me.UltraCalCombo_Datum_END.AllowNull = False
    Me.UltraCalCombo_Datum_END.CalendarInfo = Me.UltraCalendarInfoMain_END
    Me.UltraCalCombo_Datum_END.CalendarLook = Me.UltraCalendarLookMain
    Me.UltraCalCombo_Datum_END.DateButtons.Add(DateButton11)
    Me.UltraCalCombo_Datum_END.Format = "dd.MM.yyyy"
    Me.UltraCalCombo_Datum_END.Location = New System.Drawing.Point(160, 134)
    Me.UltraCalCombo_Datum_END.Name = "UltraCalCombo_Datum_END"
    Me.UltraCalCombo_Datum_END.NonAutoSizeHeight = 30
    Me.UltraCalCombo_Datum_END.NullDateLabel = "nedefinirano"
    Me.UltraCalCombo_Datum_END.Size = New System.Drawing.Size(281, 30)
    Me.UltraCalCombo_Datum_END.SpinButtonIncrementValue = 0
    Me.UltraCalCombo_Datum_END.TabIndex = 5
    Me.UltraCalCombo_Datum_END.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    Me.UltraCalCombo_Datum_END.Value = New Date(2010, 10, 13, 0, 0, 0, 0)
    '
    'UltraCalendarInfoMain_END
    '
    Me.UltraCalendarInfoMain_END.MaxAlternateSelectedDays = 1
    Me.UltraCalendarInfoMain_END.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
    Me.UltraCalendarInfoMain_END.MaxSelectedDays = 1
    Me.UltraCalendarInfoMain_END.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
    '
    'UltraCalendarLookMain
    '
    Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
    Me.UltraCalendarLookMain.MonthAppearance = Appearance11
    Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraCalendarLookMain.MonthHeaderAppearance = Appearance12
    '
    'UltraButton_Date_Start
    '
    Me.UltraButton_Date_Start.AcceptsFocus = False
    Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance9.FontData.BoldAsString = "True"
    Appearance9.ForeColor = System.Drawing.Color.White
    Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
    Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.UltraButton_Date_Start.Appearance = Appearance9
    Me.UltraButton_Date_Start.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraButton_Date_Start.ImageSize = New System.Drawing.Size(24, 24)
    Me.UltraButton_Date_Start.Location = New System.Drawing.Point(450, 68)
    Me.UltraButton_Date_Start.Margin = New System.Windows.Forms.Padding(5)
    Me.UltraButton_Date_Start.Name = "UltraButton_Date_Start"
    Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_Date_Start.PressedAppearance = Appearance10
    Me.UltraButton_Date_Start.Size = New System.Drawing.Size(80, 50)
    Me.UltraButton_Date_Start.TabIndex = 3
    Me.UltraButton_Date_Start.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'UltraCalCombo_Datum_START
    '
    Me.UltraCalCombo_Datum_START.AllowNull = False
    Me.UltraCalCombo_Datum_START.CalendarInfo = Me.UltraCalendarInfoMain_START
    Me.UltraCalCombo_Datum_START.CalendarLook = Me.UltraCalendarLookMain
    Me.UltraCalCombo_Datum_START.DateButtons.Add(DateButton12)
    Me.UltraCalCombo_Datum_START.Format = "dd.MM.yyyy"
    Me.UltraCalCombo_Datum_START.Location = New System.Drawing.Point(160, 73)
    Me.UltraCalCombo_Datum_START.Name = "UltraCalCombo_Datum_START"
    Me.UltraCalCombo_Datum_START.NonAutoSizeHeight = 30
    Me.UltraCalCombo_Datum_START.NullDateLabel = "nedefinirano"
    Me.UltraCalCombo_Datum_START.Size = New System.Drawing.Size(281, 30)
    Me.UltraCalCombo_Datum_START.SpinButtonIncrementValue = 0
    Me.UltraCalCombo_Datum_START.TabIndex = 2
    Me.UltraCalCombo_Datum_START.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    Me.UltraCalCombo_Datum_START.Value = New Date(2010, 10, 13, 0, 0, 0, 0)
    '
    'UltraCalendarInfoMain_START
    '
    Me.UltraCalendarInfoMain_START.MaxAlternateSelectedDays = 1
    Me.UltraCalendarInfoMain_START.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
    Me.UltraCalendarInfoMain_START.MaxSelectedDays = 1
    Me.UltraCalendarInfoMain_START.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
    '
    'UltraButton_down
    '
    Me.UltraButton_down.AcceptsFocus = False
    Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance1.ForeColor = System.Drawing.Color.Gray
    Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
    Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.UltraButton_down.Appearance = Appearance1
    Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
    Me.UltraButton_down.Location = New System.Drawing.Point(10, 608)
    Me.UltraButton_down.Name = "UltraButton_down"
    Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_down.PressedAppearance = Appearance2
    Me.UltraButton_down.Size = New System.Drawing.Size(140, 72)
    Me.UltraButton_down.TabIndex = 39
    Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'UltraButton_up
    '
    Me.UltraButton_up.AcceptsFocus = False
    Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance3.ForeColor = System.Drawing.Color.Gray
    Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
    Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.UltraButton_up.Appearance = Appearance3
    Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
    Me.UltraButton_up.Location = New System.Drawing.Point(157, 608)
    Me.UltraButton_up.Name = "UltraButton_up"
    Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_up.PressedAppearance = Appearance4
    Me.UltraButton_up.Size = New System.Drawing.Size(140, 72)
    Me.UltraButton_up.TabIndex = 40
    Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'UltraButton_Cancel
    '
    Me.UltraButton_Cancel.AcceptsFocus = False
    Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance5.FontData.BoldAsString = "True"
    Appearance5.ForeColor = System.Drawing.Color.White
    Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
    Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.UltraButton_Cancel.Appearance = Appearance5
    Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
    Me.UltraButton_Cancel.Location = New System.Drawing.Point(459, 608)
    Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
    Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
    Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_Cancel.PressedAppearance = Appearance6
    Me.UltraButton_Cancel.Size = New System.Drawing.Size(158, 72)
    Me.UltraButton_Cancel.TabIndex = 42
    Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'UltraButton_OK
    '
    Me.UltraButton_OK.AcceptsFocus = False
    Me.UltraButton_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance7.FontData.BoldAsString = "True"
    Appearance7.ForeColor = System.Drawing.Color.White
    Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
    Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.UltraButton_OK.Appearance = Appearance7
    Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
    Me.UltraButton_OK.Location = New System.Drawing.Point(303, 608)
    Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
    Me.UltraButton_OK.Name = "UltraButton_OK"
    Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_OK.PressedAppearance = Appearance8
    Me.UltraButton_OK.Size = New System.Drawing.Size(150, 72)
    Me.UltraButton_OK.TabIndex = 41
    Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'lbl_stat1_narucitelj
    '
    Me.lbl_stat1_narucitelj.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat1_narucitelj.Location = New System.Drawing.Point(15, 418)
    Me.lbl_stat1_narucitelj.Name = "lbl_stat1_narucitelj"
    Me.lbl_stat1_narucitelj.Size = New System.Drawing.Size(141, 31)
    Me.lbl_stat1_narucitelj.TabIndex = 22
    Me.lbl_stat1_narucitelj.Text = "x Osoba:"
    Me.lbl_stat1_narucitelj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_stat1_tvrtka
    '
    Me.lbl_stat1_tvrtka.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat1_tvrtka.Location = New System.Drawing.Point(15, 354)
    Me.lbl_stat1_tvrtka.Name = "lbl_stat1_tvrtka"
    Me.lbl_stat1_tvrtka.Size = New System.Drawing.Size(140, 31)
    Me.lbl_stat1_tvrtka.TabIndex = 17
    Me.lbl_stat1_tvrtka.Text = "x Tvrtka:"
    Me.lbl_stat1_tvrtka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_stat1_konobar
    '
    Me.lbl_stat1_konobar.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat1_konobar.Location = New System.Drawing.Point(15, 290)
    Me.lbl_stat1_konobar.Name = "lbl_stat1_konobar"
    Me.lbl_stat1_konobar.Size = New System.Drawing.Size(140, 31)
    Me.lbl_stat1_konobar.TabIndex = 12
    Me.lbl_stat1_konobar.Text = "x Konobar:"
    Me.lbl_stat1_konobar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_description
    '
    Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_description.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_description.Location = New System.Drawing.Point(12, 9)
    Me.lbl_description.Name = "lbl_description"
    Me.lbl_description.Size = New System.Drawing.Size(598, 52)
    Me.lbl_description.TabIndex = 0
    Me.lbl_description.Text = "x Definirajte filter za prikaz liste konzumacija"
    Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lbl_stat3_time
    '
    Me.lbl_stat3_time.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_stat3_time.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat3_time.Location = New System.Drawing.Point(15, 138)
    Me.lbl_stat3_time.Name = "lbl_stat3_time"
    Me.lbl_stat3_time.Size = New System.Drawing.Size(139, 26)
    Me.lbl_stat3_time.TabIndex = 4
    Me.lbl_stat3_time.Text = "x Zavrsni dan:"
    Me.lbl_stat3_time.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_stat2_time
    '
    Me.lbl_stat2_time.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_stat2_time.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat2_time.Location = New System.Drawing.Point(15, 77)
    Me.lbl_stat2_time.Name = "lbl_stat2_time"
    Me.lbl_stat2_time.Size = New System.Drawing.Size(139, 26)
    Me.lbl_stat2_time.TabIndex = 1
    Me.lbl_stat2_time.Text = "x Pocetni dan:"
    Me.lbl_stat2_time.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_konobar_ID
    '
    Me.lbl_konobar_ID.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_konobar_ID.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_konobar_ID.Location = New System.Drawing.Point(15, 322)
    Me.lbl_konobar_ID.Name = "lbl_konobar_ID"
    Me.lbl_konobar_ID.Size = New System.Drawing.Size(28, 21)
    Me.lbl_konobar_ID.TabIndex = 13
    Me.lbl_konobar_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbl_konobar_ID.Visible = False
    '
    'lbl_tvrtka_ID
    '
    Me.lbl_tvrtka_ID.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_tvrtka_ID.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_tvrtka_ID.Location = New System.Drawing.Point(15, 386)
    Me.lbl_tvrtka_ID.Name = "lbl_tvrtka_ID"
    Me.lbl_tvrtka_ID.Size = New System.Drawing.Size(28, 21)
    Me.lbl_tvrtka_ID.TabIndex = 18
    Me.lbl_tvrtka_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbl_tvrtka_ID.Visible = False
    '
    'lbl_narucitelj_ID
    '
    Me.lbl_narucitelj_ID.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_narucitelj_ID.Location = New System.Drawing.Point(16, 450)
    Me.lbl_narucitelj_ID.Name = "lbl_narucitelj_ID"
    Me.lbl_narucitelj_ID.Size = New System.Drawing.Size(28, 21)
    Me.lbl_narucitelj_ID.TabIndex = 23
    Me.lbl_narucitelj_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbl_narucitelj_ID.Visible = False
    '
    'lab_F_options_2
    '
    Me.lab_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
    Me.lab_F_options_2.Location = New System.Drawing.Point(1, 635)
    Me.lab_F_options_2.Name = "lab_F_options_2"
    Me.lab_F_options_2.Size = New System.Drawing.Size(629, 26)
    Me.lab_F_options_2.TabIndex = 38
    Me.lab_F_options_2.Text = "xx ENTER - Nastavak    ESC - Izlaz"
    Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lab_F_options_1
    '
    Me.lab_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
    Me.lab_F_options_1.Location = New System.Drawing.Point(1, 661)
    Me.lab_F_options_1.Name = "lab_F_options_1"
    Me.lab_F_options_1.Size = New System.Drawing.Size(629, 26)
    Me.lab_F_options_1.TabIndex = 37
    Me.lab_F_options_1.Text = "xx ENTER - Nastavak    ESC - Izlaz"
    Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'txt_filter
    '
    Me.txt_filter.BackColor = System.Drawing.Color.White
    Me.txt_filter.ForeColor = System.Drawing.Color.Black
    Me.txt_filter.Location = New System.Drawing.Point(160, 209)
    Me.txt_filter.MaxLength = 30
    Me.txt_filter.Name = "txt_filter"
    Me.txt_filter.ReadOnly = True
    Me.txt_filter.Size = New System.Drawing.Size(281, 30)
    Me.txt_filter.TabIndex = 9
    '
    'lbl_stat1_filter
    '
    Me.lbl_stat1_filter.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat1_filter.Location = New System.Drawing.Point(15, 209)
    Me.lbl_stat1_filter.Name = "lbl_stat1_filter"
    Me.lbl_stat1_filter.Size = New System.Drawing.Size(140, 31)
    Me.lbl_stat1_filter.TabIndex = 7
    Me.lbl_stat1_filter.Text = "x Filter:"
    Me.lbl_stat1_filter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'UltraButton_Filter_SELECT
    '
    Me.UltraButton_Filter_SELECT.AcceptsFocus = False
    Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance19.FontData.BoldAsString = "True"
    Appearance19.ForeColor = System.Drawing.Color.White
    Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
    Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.UltraButton_Filter_SELECT.Appearance = Appearance19
    Me.UltraButton_Filter_SELECT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraButton_Filter_SELECT.ImageSize = New System.Drawing.Size(24, 24)
    Me.UltraButton_Filter_SELECT.Location = New System.Drawing.Point(449, 198)
    Me.UltraButton_Filter_SELECT.Margin = New System.Windows.Forms.Padding(5)
    Me.UltraButton_Filter_SELECT.Name = "UltraButton_Filter_SELECT"
    Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_Filter_SELECT.PressedAppearance = Appearance20
    Me.UltraButton_Filter_SELECT.Size = New System.Drawing.Size(80, 50)
    Me.UltraButton_Filter_SELECT.TabIndex = 10
    Me.UltraButton_Filter_SELECT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'lbl_filter_ID
    '
    Me.lbl_filter_ID.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_filter_ID.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_filter_ID.Location = New System.Drawing.Point(15, 241)
    Me.lbl_filter_ID.Name = "lbl_filter_ID"
    Me.lbl_filter_ID.Size = New System.Drawing.Size(28, 21)
    Me.lbl_filter_ID.TabIndex = 8
    Me.lbl_filter_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbl_filter_ID.Visible = False
    '
    'UltraButton_Filter_CLEAR
    '
    Me.UltraButton_Filter_CLEAR.AcceptsFocus = False
    Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance21.FontData.BoldAsString = "True"
    Appearance21.ForeColor = System.Drawing.Color.White
    Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
    Appearance21.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance21.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.UltraButton_Filter_CLEAR.Appearance = Appearance21
    Me.UltraButton_Filter_CLEAR.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraButton_Filter_CLEAR.ImageSize = New System.Drawing.Size(24, 24)
    Me.UltraButton_Filter_CLEAR.Location = New System.Drawing.Point(537, 198)
    Me.UltraButton_Filter_CLEAR.Margin = New System.Windows.Forms.Padding(5)
    Me.UltraButton_Filter_CLEAR.Name = "UltraButton_Filter_CLEAR"
    Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_Filter_CLEAR.PressedAppearance = Appearance22
    Me.UltraButton_Filter_CLEAR.Size = New System.Drawing.Size(80, 50)
    Me.UltraButton_Filter_CLEAR.TabIndex = 11
    Me.UltraButton_Filter_CLEAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'frm_Manag_KONZUMACIJA_Query
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.Black
    Me.ClientSize = New System.Drawing.Size(629, 688)
    Me.Controls.Add(Me.UltraButton_Filter_CLEAR)
    Me.Controls.Add(Me.lbl_filter_ID)
    Me.Controls.Add(Me.txt_filter)
    Me.Controls.Add(Me.lbl_stat1_filter)
    Me.Controls.Add(Me.UltraButton_Kasa_CLEAR)
    Me.Controls.Add(Me.UltraButton_Kasa_SELECT)
    Me.Controls.Add(Me.txt_kasa)
    Me.Controls.Add(Me.lbl_stat1_kasa)
    Me.Controls.Add(Me.lbl_kasa_ID)
    Me.Controls.Add(Me.UltraButton_Stol_CLEAR)
    Me.Controls.Add(Me.UltraButton_Stol_SELECT)
    Me.Controls.Add(Me.txt_stol)
    Me.Controls.Add(Me.lbl_stat1_stol)
    Me.Controls.Add(Me.lbl_stol_ID)
    Me.Controls.Add(Me.UltraButton_Tvrtka_CLEAR)
    Me.Controls.Add(Me.UltraButton_Tvrtka_SELECT)
    Me.Controls.Add(Me.txt_tvrtka)
    Me.Controls.Add(Me.UltraButton_Osoba_CLEAR)
    Me.Controls.Add(Me.UltraButton_Osoba_SELECT)
    Me.Controls.Add(Me.txt_osoba)
    Me.Controls.Add(Me.UltraButton_Konobar_CLEAR)
    Me.Controls.Add(Me.UltraButton_Konobar_SELECT)
    Me.Controls.Add(Me.txt_konobar)
    Me.Controls.Add(Me.UltraButton_Date_End)
    Me.Controls.Add(Me.UltraCalCombo_Datum_END)
    Me.Controls.Add(Me.UltraButton_Date_Start)
    Me.Controls.Add(Me.UltraCalCombo_Datum_START)
    Me.Controls.Add(Me.UltraButton_down)
    Me.Controls.Add(Me.UltraButton_up)
    Me.Controls.Add(Me.UltraButton_Cancel)
    Me.Controls.Add(Me.UltraButton_OK)
    Me.Controls.Add(Me.lbl_stat1_narucitelj)
    Me.Controls.Add(Me.lbl_stat1_tvrtka)
    Me.Controls.Add(Me.lbl_stat1_konobar)
    Me.Controls.Add(Me.lbl_description)
    Me.Controls.Add(Me.lbl_stat3_time)
    Me.Controls.Add(Me.lbl_stat2_time)
    Me.Controls.Add(Me.lbl_konobar_ID)
    Me.Controls.Add(Me.lbl_tvrtka_ID)
    Me.Controls.Add(Me.lbl_narucitelj_ID)
    Me.Controls.Add(Me.lab_F_options_2)
    Me.Controls.Add(Me.lab_F_options_1)
    Me.Controls.Add(Me.UltraButton_Filter_SELECT)
    Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.ForeColor = System.Drawing.Color.White
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.KeyPreview = True
    Me.Margin = New System.Windows.Forms.Padding(5)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frm_Manag_KONZUMACIJA_Query"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "frm_Manag_KONZUMACIJA_Query"
    CType(Me.UltraCalCombo_Datum_END, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.UltraCalCombo_Datum_START, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents UltraButton_Kasa_CLEAR As Infragistics.Win.Misc.UltraButton
  Friend WithEvents UltraButton_Kasa_SELECT As Infragistics.Win.Misc.UltraButton
  Friend WithEvents txt_kasa As System.Windows.Forms.TextBox
  Friend WithEvents lbl_stat1_kasa As System.Windows.Forms.Label
  Friend WithEvents lbl_kasa_ID As System.Windows.Forms.Label
  Friend WithEvents UltraButton_Stol_CLEAR As Infragistics.Win.Misc.UltraButton
  Friend WithEvents UltraButton_Stol_SELECT As Infragistics.Win.Misc.UltraButton
  Friend WithEvents txt_stol As System.Windows.Forms.TextBox
  Friend WithEvents lbl_stat1_stol As System.Windows.Forms.Label
  Friend WithEvents lbl_stol_ID As System.Windows.Forms.Label
  Friend WithEvents UltraButton_Tvrtka_CLEAR As Infragistics.Win.Misc.UltraButton
  Friend WithEvents UltraButton_Tvrtka_SELECT As Infragistics.Win.Misc.UltraButton
  Friend WithEvents txt_tvrtka As System.Windows.Forms.TextBox
  Friend WithEvents UltraButton_Osoba_CLEAR As Infragistics.Win.Misc.UltraButton
  Friend WithEvents UltraButton_Osoba_SELECT As Infragistics.Win.Misc.UltraButton
  Friend WithEvents txt_osoba As System.Windows.Forms.TextBox
  Friend WithEvents UltraButton_Konobar_CLEAR As Infragistics.Win.Misc.UltraButton
  Friend WithEvents UltraButton_Konobar_SELECT As Infragistics.Win.Misc.UltraButton
  Friend WithEvents txt_konobar As System.Windows.Forms.TextBox
  Friend WithEvents UltraButton_Date_End As Infragistics.Win.Misc.UltraButton
  Friend WithEvents UltraCalCombo_Datum_END As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
  Friend WithEvents UltraButton_Date_Start As Infragistics.Win.Misc.UltraButton
  Friend WithEvents UltraCalCombo_Datum_START As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
  Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
  Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
  Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
  Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
  Friend WithEvents lbl_stat1_narucitelj As System.Windows.Forms.Label
  Friend WithEvents lbl_stat1_tvrtka As System.Windows.Forms.Label
  Friend WithEvents lbl_stat1_konobar As System.Windows.Forms.Label
  Friend WithEvents lbl_description As System.Windows.Forms.Label
  Friend WithEvents lbl_stat3_time As System.Windows.Forms.Label
  Friend WithEvents lbl_stat2_time As System.Windows.Forms.Label
  Friend WithEvents lbl_konobar_ID As System.Windows.Forms.Label
  Friend WithEvents lbl_tvrtka_ID As System.Windows.Forms.Label
  Friend WithEvents lbl_narucitelj_ID As System.Windows.Forms.Label
  Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
  Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
  Friend WithEvents UltraCalendarInfoMain_END As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
  Friend WithEvents UltraCalendarInfoMain_START As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
  Friend WithEvents UltraCalendarLookMain As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
  Friend WithEvents txt_filter As System.Windows.Forms.TextBox
  Friend WithEvents lbl_stat1_filter As System.Windows.Forms.Label
  Friend WithEvents UltraButton_Filter_SELECT As Infragistics.Win.Misc.UltraButton
  Friend WithEvents lbl_filter_ID As System.Windows.Forms.Label
  Friend WithEvents UltraButton_Filter_CLEAR As Infragistics.Win.Misc.UltraButton
End Class
