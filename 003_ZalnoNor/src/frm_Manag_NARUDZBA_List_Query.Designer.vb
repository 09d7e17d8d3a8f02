<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Manag_NARUDZBA_List_Query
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
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Manag_NARUDZBA_List_Query))
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraCalendarInfoMain_START = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraCalendarLookMain = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.UltraCalendarInfoMain_END = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraButton_Artikli_CLEAR = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Artikli_SELECT = New Infragistics.Win.Misc.UltraButton()
        Me.txt_artikal = New System.Windows.Forms.TextBox()
        Me.lbl_stat1_artikal = New System.Windows.Forms.Label()
        Me.lbl_artikal_ID = New System.Windows.Forms.Label()
        Me.UltraButton_Stol_CLEAR = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Stol_SELECT = New Infragistics.Win.Misc.UltraButton()
        Me.txt_stol = New System.Windows.Forms.TextBox()
        Me.lbl_stat1_stol = New System.Windows.Forms.Label()
        Me.lbl_stol_ID = New System.Windows.Forms.Label()
        Me.UltraButton_Konobar_CLEAR = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Konobar_SELECT = New Infragistics.Win.Misc.UltraButton()
        Me.txt_konobar = New System.Windows.Forms.TextBox()
        Me.UltraButton_Date_End = New Infragistics.Win.Misc.UltraButton()
        Me.UltraCalCombo_Datum_END = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.UltraButton_Date_Start = New Infragistics.Win.Misc.UltraButton()
        Me.UltraCalCombo_Datum_START = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.lbl_stat1_konobar = New System.Windows.Forms.Label()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.lbl_stat3_time = New System.Windows.Forms.Label()
        Me.lbl_stat2_time = New System.Windows.Forms.Label()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.lbl_konobar_ID = New System.Windows.Forms.Label()
        Me.UltraButton_kasa_CLEAR = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_kasa_SELECT = New Infragistics.Win.Misc.UltraButton()
        Me.txt_kasa = New System.Windows.Forms.TextBox()
        Me.lbl_stat1_kasa = New System.Windows.Forms.Label()
        Me.lbl_kasa_ID = New System.Windows.Forms.Label()
        Me.UltraButton_Akcija_CLEAR = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Akcija_SELECT = New Infragistics.Win.Misc.UltraButton()
        Me.txt_akcija = New System.Windows.Forms.TextBox()
        Me.lbl_stat1_akcija = New System.Windows.Forms.Label()
        CType(Me.UltraCalCombo_Datum_END, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCalCombo_Datum_START, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraCalendarInfoMain_START
        '
        Me.UltraCalendarInfoMain_START.MaxAlternateSelectedDays = 1
        Me.UltraCalendarInfoMain_START.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.UltraCalendarInfoMain_START.MaxSelectedDays = 1
        Me.UltraCalendarInfoMain_START.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'UltraCalendarLookMain
        '
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraCalendarLookMain.MonthAppearance = Appearance11
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraCalendarLookMain.MonthHeaderAppearance = Appearance12
        '
        'UltraCalendarInfoMain_END
        '
        Me.UltraCalendarInfoMain_END.MaxAlternateSelectedDays = 1
        Me.UltraCalendarInfoMain_END.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.UltraCalendarInfoMain_END.MaxSelectedDays = 1
        Me.UltraCalendarInfoMain_END.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'UltraButton_Artikli_CLEAR
        '
        Me.UltraButton_Artikli_CLEAR.AcceptsFocus = False
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.ForeColor = System.Drawing.Color.White
        Appearance39.Image = CType(resources.GetObject("Appearance39.Image"), Object)
        Appearance39.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance39.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Artikli_CLEAR.Appearance = Appearance39
        Me.UltraButton_Artikli_CLEAR.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Artikli_CLEAR.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Artikli_CLEAR.Location = New System.Drawing.Point(526, 446)
        Me.UltraButton_Artikli_CLEAR.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Artikli_CLEAR.Name = "UltraButton_Artikli_CLEAR"
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Artikli_CLEAR.PressedAppearance = Appearance40
        Me.UltraButton_Artikli_CLEAR.Size = New System.Drawing.Size(80, 50)
        Me.UltraButton_Artikli_CLEAR.TabIndex = 30
        Me.UltraButton_Artikli_CLEAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Artikli_SELECT
        '
        Me.UltraButton_Artikli_SELECT.AcceptsFocus = False
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance41.FontData.BoldAsString = "True"
        Appearance41.ForeColor = System.Drawing.Color.White
        Appearance41.Image = CType(resources.GetObject("Appearance41.Image"), Object)
        Appearance41.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance41.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Artikli_SELECT.Appearance = Appearance41
        Me.UltraButton_Artikli_SELECT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Artikli_SELECT.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Artikli_SELECT.Location = New System.Drawing.Point(442, 446)
        Me.UltraButton_Artikli_SELECT.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Artikli_SELECT.Name = "UltraButton_Artikli_SELECT"
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Artikli_SELECT.PressedAppearance = Appearance42
        Me.UltraButton_Artikli_SELECT.Size = New System.Drawing.Size(80, 50)
        Me.UltraButton_Artikli_SELECT.TabIndex = 29
        Me.UltraButton_Artikli_SELECT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_artikal
        '
        Me.txt_artikal.BackColor = System.Drawing.Color.White
        Me.txt_artikal.ForeColor = System.Drawing.Color.Black
        Me.txt_artikal.Location = New System.Drawing.Point(152, 446)
        Me.txt_artikal.MaxLength = 30
        Me.txt_artikal.Name = "txt_artikal"
        Me.txt_artikal.ReadOnly = True
        Me.txt_artikal.Size = New System.Drawing.Size(281, 30)
        Me.txt_artikal.TabIndex = 28
        '
        'lbl_stat1_artikal
        '
        Me.lbl_stat1_artikal.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1_artikal.Location = New System.Drawing.Point(6, 445)
        Me.lbl_stat1_artikal.Name = "lbl_stat1_artikal"
        Me.lbl_stat1_artikal.Size = New System.Drawing.Size(141, 31)
        Me.lbl_stat1_artikal.TabIndex = 26
        Me.lbl_stat1_artikal.Text = "x Artikal:"
        Me.lbl_stat1_artikal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_artikal_ID
        '
        Me.lbl_artikal_ID.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_artikal_ID.Location = New System.Drawing.Point(6, 477)
        Me.lbl_artikal_ID.Name = "lbl_artikal_ID"
        Me.lbl_artikal_ID.Size = New System.Drawing.Size(28, 21)
        Me.lbl_artikal_ID.TabIndex = 27
        Me.lbl_artikal_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_artikal_ID.Visible = False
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
        Me.UltraButton_Stol_CLEAR.Location = New System.Drawing.Point(526, 389)
        Me.UltraButton_Stol_CLEAR.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Stol_CLEAR.Name = "UltraButton_Stol_CLEAR"
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Stol_CLEAR.PressedAppearance = Appearance32
        Me.UltraButton_Stol_CLEAR.Size = New System.Drawing.Size(80, 50)
        Me.UltraButton_Stol_CLEAR.TabIndex = 25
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
        Me.UltraButton_Stol_SELECT.Location = New System.Drawing.Point(442, 389)
        Me.UltraButton_Stol_SELECT.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Stol_SELECT.Name = "UltraButton_Stol_SELECT"
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Stol_SELECT.PressedAppearance = Appearance34
        Me.UltraButton_Stol_SELECT.Size = New System.Drawing.Size(80, 50)
        Me.UltraButton_Stol_SELECT.TabIndex = 24
        Me.UltraButton_Stol_SELECT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_stol
        '
        Me.txt_stol.BackColor = System.Drawing.Color.White
        Me.txt_stol.ForeColor = System.Drawing.Color.Black
        Me.txt_stol.Location = New System.Drawing.Point(152, 389)
        Me.txt_stol.MaxLength = 30
        Me.txt_stol.Name = "txt_stol"
        Me.txt_stol.ReadOnly = True
        Me.txt_stol.Size = New System.Drawing.Size(281, 30)
        Me.txt_stol.TabIndex = 23
        '
        'lbl_stat1_stol
        '
        Me.lbl_stat1_stol.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1_stol.Location = New System.Drawing.Point(6, 388)
        Me.lbl_stat1_stol.Name = "lbl_stat1_stol"
        Me.lbl_stat1_stol.Size = New System.Drawing.Size(141, 31)
        Me.lbl_stat1_stol.TabIndex = 21
        Me.lbl_stat1_stol.Text = "x Stol:"
        Me.lbl_stat1_stol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stol_ID
        '
        Me.lbl_stol_ID.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stol_ID.Location = New System.Drawing.Point(6, 420)
        Me.lbl_stol_ID.Name = "lbl_stol_ID"
        Me.lbl_stol_ID.Size = New System.Drawing.Size(28, 21)
        Me.lbl_stol_ID.TabIndex = 22
        Me.lbl_stol_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_stol_ID.Visible = False
        '
        'UltraButton_Konobar_CLEAR
        '
        Me.UltraButton_Konobar_CLEAR.AcceptsFocus = False
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.ForeColor = System.Drawing.Color.White
        Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Konobar_CLEAR.Appearance = Appearance19
        Me.UltraButton_Konobar_CLEAR.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Konobar_CLEAR.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Konobar_CLEAR.Location = New System.Drawing.Point(526, 274)
        Me.UltraButton_Konobar_CLEAR.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Konobar_CLEAR.Name = "UltraButton_Konobar_CLEAR"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Konobar_CLEAR.PressedAppearance = Appearance20
        Me.UltraButton_Konobar_CLEAR.Size = New System.Drawing.Size(80, 50)
        Me.UltraButton_Konobar_CLEAR.TabIndex = 15
        Me.UltraButton_Konobar_CLEAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Konobar_SELECT
        '
        Me.UltraButton_Konobar_SELECT.AcceptsFocus = False
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.ForeColor = System.Drawing.Color.White
        Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Appearance21.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance21.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Konobar_SELECT.Appearance = Appearance21
        Me.UltraButton_Konobar_SELECT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Konobar_SELECT.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Konobar_SELECT.Location = New System.Drawing.Point(442, 274)
        Me.UltraButton_Konobar_SELECT.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Konobar_SELECT.Name = "UltraButton_Konobar_SELECT"
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Konobar_SELECT.PressedAppearance = Appearance22
        Me.UltraButton_Konobar_SELECT.Size = New System.Drawing.Size(80, 50)
        Me.UltraButton_Konobar_SELECT.TabIndex = 14
        Me.UltraButton_Konobar_SELECT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_konobar
        '
        Me.txt_konobar.BackColor = System.Drawing.Color.White
        Me.txt_konobar.ForeColor = System.Drawing.Color.Black
        Me.txt_konobar.Location = New System.Drawing.Point(152, 274)
        Me.txt_konobar.MaxLength = 30
        Me.txt_konobar.Name = "txt_konobar"
        Me.txt_konobar.ReadOnly = True
        Me.txt_konobar.Size = New System.Drawing.Size(281, 30)
        Me.txt_konobar.TabIndex = 13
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
        Me.UltraButton_Date_End.Location = New System.Drawing.Point(442, 142)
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
        Me.UltraCalCombo_Datum_END.DateButtons.Add(DateButton1)
        Me.UltraCalCombo_Datum_END.Format = "dd.MM.yyyy"
        Me.UltraCalCombo_Datum_END.Location = New System.Drawing.Point(152, 142)
        Me.UltraCalCombo_Datum_END.Name = "UltraCalCombo_Datum_END"
        Me.UltraCalCombo_Datum_END.NonAutoSizeHeight = 30
        Me.UltraCalCombo_Datum_END.NullDateLabel = "nedefinirano"
        Me.UltraCalCombo_Datum_END.Size = New System.Drawing.Size(281, 30)
        Me.UltraCalCombo_Datum_END.SpinButtonIncrementValue = 0
        Me.UltraCalCombo_Datum_END.TabIndex = 5
        Me.UltraCalCombo_Datum_END.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraCalCombo_Datum_END.Value = New Date(2010, 10, 13, 0, 0, 0, 0)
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
        Me.UltraButton_Date_Start.Location = New System.Drawing.Point(442, 83)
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
        Me.UltraCalCombo_Datum_START.DateButtons.Add(DateButton2)
        Me.UltraCalCombo_Datum_START.Format = "dd.MM.yyyy"
        Me.UltraCalCombo_Datum_START.Location = New System.Drawing.Point(152, 83)
        Me.UltraCalCombo_Datum_START.Name = "UltraCalCombo_Datum_START"
        Me.UltraCalCombo_Datum_START.NonAutoSizeHeight = 30
        Me.UltraCalCombo_Datum_START.NullDateLabel = "nedefinirano"
        Me.UltraCalCombo_Datum_START.Size = New System.Drawing.Size(281, 30)
        Me.UltraCalCombo_Datum_START.SpinButtonIncrementValue = 0
        Me.UltraCalCombo_Datum_START.TabIndex = 2
        Me.UltraCalCombo_Datum_START.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraCalCombo_Datum_START.Value = New Date(2010, 10, 13, 0, 0, 0, 0)
        '
        'lbl_stat1_konobar
        '
        Me.lbl_stat1_konobar.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1_konobar.Location = New System.Drawing.Point(6, 274)
        Me.lbl_stat1_konobar.Name = "lbl_stat1_konobar"
        Me.lbl_stat1_konobar.Size = New System.Drawing.Size(140, 31)
        Me.lbl_stat1_konobar.TabIndex = 11
        Me.lbl_stat1_konobar.Text = "x Konobar:"
        Me.lbl_stat1_konobar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_description.Location = New System.Drawing.Point(7, 3)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(598, 68)
        Me.lbl_description.TabIndex = 0
        Me.lbl_description.Text = "x FILTER ZA PRETRAGU"
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat3_time
        '
        Me.lbl_stat3_time.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat3_time.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat3_time.Location = New System.Drawing.Point(6, 144)
        Me.lbl_stat3_time.Name = "lbl_stat3_time"
        Me.lbl_stat3_time.Size = New System.Drawing.Size(139, 28)
        Me.lbl_stat3_time.TabIndex = 4
        Me.lbl_stat3_time.Text = "x Zavrsni dan:"
        Me.lbl_stat3_time.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat2_time
        '
        Me.lbl_stat2_time.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat2_time.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat2_time.Location = New System.Drawing.Point(6, 85)
        Me.lbl_stat2_time.Name = "lbl_stat2_time"
        Me.lbl_stat2_time.Size = New System.Drawing.Size(139, 28)
        Me.lbl_stat2_time.TabIndex = 1
        Me.lbl_stat2_time.Text = "x Pocetni dan:"
        Me.lbl_stat2_time.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.UltraButton_down.Location = New System.Drawing.Point(7, 514)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance2
        Me.UltraButton_down.Size = New System.Drawing.Size(140, 72)
        Me.UltraButton_down.TabIndex = 33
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
        Me.UltraButton_up.Location = New System.Drawing.Point(154, 514)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance4
        Me.UltraButton_up.Size = New System.Drawing.Size(140, 72)
        Me.UltraButton_up.TabIndex = 34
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
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(456, 514)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance6
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_Cancel.TabIndex = 36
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
        Me.UltraButton_OK.Location = New System.Drawing.Point(300, 514)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance8
        Me.UltraButton_OK.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_OK.TabIndex = 35
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(0, 540)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(616, 26)
        Me.lab_F_options_2.TabIndex = 32
        Me.lab_F_options_2.Text = "xx ENTER - Nastavak    ESC - Izlaz"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(0, 566)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(616, 26)
        Me.lab_F_options_1.TabIndex = 31
        Me.lab_F_options_1.Text = "xx ENTER - Nastavak    ESC - Izlaz"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_konobar_ID
        '
        Me.lbl_konobar_ID.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_konobar_ID.Location = New System.Drawing.Point(6, 306)
        Me.lbl_konobar_ID.Name = "lbl_konobar_ID"
        Me.lbl_konobar_ID.Size = New System.Drawing.Size(28, 21)
        Me.lbl_konobar_ID.TabIndex = 12
        Me.lbl_konobar_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_konobar_ID.Visible = False
        '
        'UltraButton_kasa_CLEAR
        '
        Me.UltraButton_kasa_CLEAR.AcceptsFocus = False
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.ForeColor = System.Drawing.Color.White
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Appearance23.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance23.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_kasa_CLEAR.Appearance = Appearance23
        Me.UltraButton_kasa_CLEAR.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_kasa_CLEAR.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_kasa_CLEAR.Location = New System.Drawing.Point(526, 332)
        Me.UltraButton_kasa_CLEAR.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_kasa_CLEAR.Name = "UltraButton_kasa_CLEAR"
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_kasa_CLEAR.PressedAppearance = Appearance24
        Me.UltraButton_kasa_CLEAR.Size = New System.Drawing.Size(80, 50)
        Me.UltraButton_kasa_CLEAR.TabIndex = 20
        Me.UltraButton_kasa_CLEAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_kasa_SELECT
        '
        Me.UltraButton_kasa_SELECT.AcceptsFocus = False
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.ForeColor = System.Drawing.Color.White
        Appearance25.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        Appearance25.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance25.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_kasa_SELECT.Appearance = Appearance25
        Me.UltraButton_kasa_SELECT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_kasa_SELECT.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_kasa_SELECT.Location = New System.Drawing.Point(442, 332)
        Me.UltraButton_kasa_SELECT.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_kasa_SELECT.Name = "UltraButton_kasa_SELECT"
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_kasa_SELECT.PressedAppearance = Appearance26
        Me.UltraButton_kasa_SELECT.Size = New System.Drawing.Size(80, 50)
        Me.UltraButton_kasa_SELECT.TabIndex = 19
        Me.UltraButton_kasa_SELECT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_kasa
        '
        Me.txt_kasa.BackColor = System.Drawing.Color.White
        Me.txt_kasa.ForeColor = System.Drawing.Color.Black
        Me.txt_kasa.Location = New System.Drawing.Point(152, 332)
        Me.txt_kasa.MaxLength = 30
        Me.txt_kasa.Name = "txt_kasa"
        Me.txt_kasa.ReadOnly = True
        Me.txt_kasa.Size = New System.Drawing.Size(281, 30)
        Me.txt_kasa.TabIndex = 18
        '
        'lbl_stat1_kasa
        '
        Me.lbl_stat1_kasa.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1_kasa.Location = New System.Drawing.Point(6, 331)
        Me.lbl_stat1_kasa.Name = "lbl_stat1_kasa"
        Me.lbl_stat1_kasa.Size = New System.Drawing.Size(141, 31)
        Me.lbl_stat1_kasa.TabIndex = 16
        Me.lbl_stat1_kasa.Text = "x Kasa:"
        Me.lbl_stat1_kasa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_kasa_ID
        '
        Me.lbl_kasa_ID.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_kasa_ID.Location = New System.Drawing.Point(6, 363)
        Me.lbl_kasa_ID.Name = "lbl_kasa_ID"
        Me.lbl_kasa_ID.Size = New System.Drawing.Size(28, 21)
        Me.lbl_kasa_ID.TabIndex = 17
        Me.lbl_kasa_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_kasa_ID.Visible = False
        '
        'UltraButton_Akcija_CLEAR
        '
        Me.UltraButton_Akcija_CLEAR.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.ForeColor = System.Drawing.Color.White
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Akcija_CLEAR.Appearance = Appearance15
        Me.UltraButton_Akcija_CLEAR.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Akcija_CLEAR.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Akcija_CLEAR.Location = New System.Drawing.Point(526, 209)
        Me.UltraButton_Akcija_CLEAR.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Akcija_CLEAR.Name = "UltraButton_Akcija_CLEAR"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Akcija_CLEAR.PressedAppearance = Appearance16
        Me.UltraButton_Akcija_CLEAR.Size = New System.Drawing.Size(80, 50)
        Me.UltraButton_Akcija_CLEAR.TabIndex = 10
        Me.UltraButton_Akcija_CLEAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Akcija_SELECT
        '
        Me.UltraButton_Akcija_SELECT.AcceptsFocus = False
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.White
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Akcija_SELECT.Appearance = Appearance17
        Me.UltraButton_Akcija_SELECT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Akcija_SELECT.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Akcija_SELECT.Location = New System.Drawing.Point(442, 209)
        Me.UltraButton_Akcija_SELECT.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Akcija_SELECT.Name = "UltraButton_Akcija_SELECT"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Akcija_SELECT.PressedAppearance = Appearance18
        Me.UltraButton_Akcija_SELECT.Size = New System.Drawing.Size(80, 50)
        Me.UltraButton_Akcija_SELECT.TabIndex = 9
        Me.UltraButton_Akcija_SELECT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_akcija
        '
        Me.txt_akcija.BackColor = System.Drawing.Color.White
        Me.txt_akcija.ForeColor = System.Drawing.Color.Black
        Me.txt_akcija.Location = New System.Drawing.Point(152, 209)
        Me.txt_akcija.MaxLength = 30
        Me.txt_akcija.Name = "txt_akcija"
        Me.txt_akcija.ReadOnly = True
        Me.txt_akcija.Size = New System.Drawing.Size(281, 30)
        Me.txt_akcija.TabIndex = 8
        '
        'lbl_stat1_akcija
        '
        Me.lbl_stat1_akcija.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1_akcija.Location = New System.Drawing.Point(6, 209)
        Me.lbl_stat1_akcija.Name = "lbl_stat1_akcija"
        Me.lbl_stat1_akcija.Size = New System.Drawing.Size(140, 31)
        Me.lbl_stat1_akcija.TabIndex = 7
        Me.lbl_stat1_akcija.Text = "x Akcija:"
        Me.lbl_stat1_akcija.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Manag_NARUDZBA_List_Query
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(614, 592)
        Me.Controls.Add(Me.UltraButton_Akcija_CLEAR)
        Me.Controls.Add(Me.UltraButton_Akcija_SELECT)
        Me.Controls.Add(Me.txt_akcija)
        Me.Controls.Add(Me.lbl_stat1_akcija)
        Me.Controls.Add(Me.UltraButton_kasa_CLEAR)
        Me.Controls.Add(Me.UltraButton_kasa_SELECT)
        Me.Controls.Add(Me.txt_kasa)
        Me.Controls.Add(Me.lbl_stat1_kasa)
        Me.Controls.Add(Me.lbl_kasa_ID)
        Me.Controls.Add(Me.lbl_konobar_ID)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Controls.Add(Me.UltraButton_Artikli_CLEAR)
        Me.Controls.Add(Me.UltraButton_Artikli_SELECT)
        Me.Controls.Add(Me.txt_artikal)
        Me.Controls.Add(Me.lbl_stat1_artikal)
        Me.Controls.Add(Me.lbl_artikal_ID)
        Me.Controls.Add(Me.UltraButton_Stol_CLEAR)
        Me.Controls.Add(Me.UltraButton_Stol_SELECT)
        Me.Controls.Add(Me.txt_stol)
        Me.Controls.Add(Me.lbl_stat1_stol)
        Me.Controls.Add(Me.lbl_stol_ID)
        Me.Controls.Add(Me.UltraButton_Konobar_CLEAR)
        Me.Controls.Add(Me.UltraButton_Konobar_SELECT)
        Me.Controls.Add(Me.txt_konobar)
        Me.Controls.Add(Me.UltraButton_Date_End)
        Me.Controls.Add(Me.UltraCalCombo_Datum_END)
        Me.Controls.Add(Me.UltraButton_Date_Start)
        Me.Controls.Add(Me.UltraCalCombo_Datum_START)
        Me.Controls.Add(Me.lbl_stat1_konobar)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lbl_stat3_time)
        Me.Controls.Add(Me.lbl_stat2_time)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Manag_NARUDZBA_List_Query"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Manag_NARUDZBA_List_Query"
        CType(Me.UltraCalCombo_Datum_END, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCalCombo_Datum_START, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraCalendarInfoMain_START As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraCalendarLookMain As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents UltraCalendarInfoMain_END As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraButton_Artikli_CLEAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Artikli_SELECT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_artikal As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat1_artikal As System.Windows.Forms.Label
    Friend WithEvents lbl_artikal_ID As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Stol_CLEAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Stol_SELECT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_stol As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat1_stol As System.Windows.Forms.Label
    Friend WithEvents lbl_stol_ID As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Konobar_CLEAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Konobar_SELECT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_konobar As System.Windows.Forms.TextBox
    Friend WithEvents UltraButton_Date_End As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraCalCombo_Datum_END As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents UltraButton_Date_Start As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraCalCombo_Datum_START As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents lbl_stat1_konobar As System.Windows.Forms.Label
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents lbl_stat3_time As System.Windows.Forms.Label
    Friend WithEvents lbl_stat2_time As System.Windows.Forms.Label
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_konobar_ID As System.Windows.Forms.Label
    Friend WithEvents UltraButton_kasa_CLEAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_kasa_SELECT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_kasa As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat1_kasa As System.Windows.Forms.Label
    Friend WithEvents lbl_kasa_ID As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Akcija_CLEAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Akcija_SELECT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_akcija As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat1_akcija As System.Windows.Forms.Label
End Class
