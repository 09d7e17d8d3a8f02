<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Skladiste_INVENTURA_Zaglavlje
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Skladiste_INVENTURA_Zaglavlje))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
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
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_Select_DatumInv = New Infragistics.Win.Misc.UltraButton()
        Me.UltraCalCombo_DatumInventure = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.UltraCalendarInfo_MAIN = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraCalendarLookMain = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.lbl_Stat_1 = New System.Windows.Forms.Label()
        Me.UltraButton_knjizenje_NE = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_knjizenje_DA = New Infragistics.Win.Misc.UltraButton()
        Me.txt_knjizenje = New System.Windows.Forms.TextBox()
        Me.lbl_Stat_2 = New System.Windows.Forms.Label()
        Me.lbl_Stat_3 = New System.Windows.Forms.Label()
        Me.txt_napomena = New System.Windows.Forms.TextBox()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_F_options_2 = New System.Windows.Forms.Label()
        Me.lbl_F_options_1 = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.txt_broj = New System.Windows.Forms.TextBox()
        Me.lbl_Stat_4 = New System.Windows.Forms.Label()
        CType(Me.UltraCalCombo_DatumInventure, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraButton_Select_DatumInv
        '
        Me.UltraButton_Select_DatumInv.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_DatumInv.Appearance = Appearance1
        Me.UltraButton_Select_DatumInv.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_DatumInv.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_DatumInv.Location = New System.Drawing.Point(448, 146)
        Me.UltraButton_Select_DatumInv.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_DatumInv.Name = "UltraButton_Select_DatumInv"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_DatumInv.PressedAppearance = Appearance2
        Me.UltraButton_Select_DatumInv.Size = New System.Drawing.Size(70, 50)
        Me.UltraButton_Select_DatumInv.TabIndex = 5
        Me.UltraButton_Select_DatumInv.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraCalCombo_DatumInventure
        '
        Me.UltraCalCombo_DatumInventure.AllowNull = False
        Me.UltraCalCombo_DatumInventure.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.UltraCalCombo_DatumInventure.CalendarInfo = Me.UltraCalendarInfo_MAIN
        Me.UltraCalCombo_DatumInventure.CalendarLook = Me.UltraCalendarLookMain
        Me.UltraCalCombo_DatumInventure.DateButtons.Add(DateButton1)
        Me.UltraCalCombo_DatumInventure.DateButtons.Add(DateButton2)
        Me.UltraCalCombo_DatumInventure.Format = "dd.MM.yyyy"
        Me.UltraCalCombo_DatumInventure.Location = New System.Drawing.Point(180, 156)
        Me.UltraCalCombo_DatumInventure.Name = "UltraCalCombo_DatumInventure"
        Me.UltraCalCombo_DatumInventure.NonAutoSizeHeight = 30
        Me.UltraCalCombo_DatumInventure.NullDateLabel = ""
        Me.UltraCalCombo_DatumInventure.Size = New System.Drawing.Size(260, 30)
        Me.UltraCalCombo_DatumInventure.SpinButtonIncrementValue = 0
        Me.UltraCalCombo_DatumInventure.TabIndex = 4
        Me.UltraCalCombo_DatumInventure.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraCalCombo_DatumInventure.Value = New Date(2011, 9, 6, 0, 0, 0, 0)
        '
        'UltraCalendarInfo_MAIN
        '
        Me.UltraCalendarInfo_MAIN.MaxAlternateSelectedDays = 1
        Me.UltraCalendarInfo_MAIN.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.UltraCalendarInfo_MAIN.MaxSelectedDays = 1
        Me.UltraCalendarInfo_MAIN.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'UltraCalendarLookMain
        '
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraCalendarLookMain.MonthAppearance = Appearance5
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraCalendarLookMain.MonthHeaderAppearance = Appearance6
        '
        'lbl_Stat_1
        '
        Me.lbl_Stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_1.Location = New System.Drawing.Point(12, 155)
        Me.lbl_Stat_1.Name = "lbl_Stat_1"
        Me.lbl_Stat_1.Size = New System.Drawing.Size(167, 31)
        Me.lbl_Stat_1.TabIndex = 3
        Me.lbl_Stat_1.Text = "xDatum inventure:"
        Me.lbl_Stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_knjizenje_NE
        '
        Me.UltraButton_knjizenje_NE.AcceptsFocus = False
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_knjizenje_NE.Appearance = Appearance7
        Me.UltraButton_knjizenje_NE.Location = New System.Drawing.Point(363, 204)
        Me.UltraButton_knjizenje_NE.Name = "UltraButton_knjizenje_NE"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_knjizenje_NE.PressedAppearance = Appearance8
        Me.UltraButton_knjizenje_NE.Size = New System.Drawing.Size(70, 50)
        Me.UltraButton_knjizenje_NE.TabIndex = 9
        Me.UltraButton_knjizenje_NE.Text = "x Ne"
        Me.UltraButton_knjizenje_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton_knjizenje_NE.Visible = False
        '
        'UltraButton_knjizenje_DA
        '
        Me.UltraButton_knjizenje_DA.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_knjizenje_DA.Appearance = Appearance9
        Me.UltraButton_knjizenje_DA.Location = New System.Drawing.Point(283, 204)
        Me.UltraButton_knjizenje_DA.Name = "UltraButton_knjizenje_DA"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_knjizenje_DA.PressedAppearance = Appearance10
        Me.UltraButton_knjizenje_DA.Size = New System.Drawing.Size(70, 50)
        Me.UltraButton_knjizenje_DA.TabIndex = 8
        Me.UltraButton_knjizenje_DA.Text = "x Da"
        Me.UltraButton_knjizenje_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton_knjizenje_DA.Visible = False
        '
        'txt_knjizenje
        '
        Me.txt_knjizenje.BackColor = System.Drawing.Color.White
        Me.txt_knjizenje.ForeColor = System.Drawing.Color.Black
        Me.txt_knjizenje.Location = New System.Drawing.Point(240, 214)
        Me.txt_knjizenje.MaxLength = 1
        Me.txt_knjizenje.Name = "txt_knjizenje"
        Me.txt_knjizenje.Size = New System.Drawing.Size(37, 30)
        Me.txt_knjizenje.TabIndex = 7
        Me.txt_knjizenje.Text = "x"
        '
        'lbl_Stat_2
        '
        Me.lbl_Stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_2.Location = New System.Drawing.Point(13, 214)
        Me.lbl_Stat_2.Name = "lbl_Stat_2"
        Me.lbl_Stat_2.Size = New System.Drawing.Size(222, 31)
        Me.lbl_Stat_2.TabIndex = 6
        Me.lbl_Stat_2.Text = "x Knjizenje inventure:"
        Me.lbl_Stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_3
        '
        Me.lbl_Stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_3.Location = New System.Drawing.Point(13, 251)
        Me.lbl_Stat_3.Name = "lbl_Stat_3"
        Me.lbl_Stat_3.Size = New System.Drawing.Size(194, 31)
        Me.lbl_Stat_3.TabIndex = 10
        Me.lbl_Stat_3.Text = "x Napomena:"
        Me.lbl_Stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_napomena
        '
        Me.txt_napomena.BackColor = System.Drawing.Color.White
        Me.txt_napomena.ForeColor = System.Drawing.Color.Black
        Me.txt_napomena.Location = New System.Drawing.Point(12, 285)
        Me.txt_napomena.MaxLength = 70
        Me.txt_napomena.Name = "txt_napomena"
        Me.txt_napomena.Size = New System.Drawing.Size(534, 30)
        Me.txt_napomena.TabIndex = 11
        Me.txt_napomena.Text = "Napomena goes here"
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance11
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(118, 348)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance12
        Me.UltraButton_down.Size = New System.Drawing.Size(104, 72)
        Me.UltraButton_down.TabIndex = 15
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance13
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(228, 348)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance14
        Me.UltraButton_up.Size = New System.Drawing.Size(104, 72)
        Me.UltraButton_up.TabIndex = 16
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Me.UltraButton_Keyboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance15
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(8, 348)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance16
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(104, 72)
        Me.UltraButton_Keyboard.TabIndex = 14
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.White
        Appearance17.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance17
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(448, 348)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance18
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(104, 72)
        Me.UltraButton_Cancel.TabIndex = 18
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Me.UltraButton_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.ForeColor = System.Drawing.Color.White
        Appearance19.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance19
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(338, 348)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance20
        Me.UltraButton_OK.Size = New System.Drawing.Size(104, 72)
        Me.UltraButton_OK.TabIndex = 17
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_F_options_2
        '
        Me.lbl_F_options_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_2.Location = New System.Drawing.Point(0, 402)
        Me.lbl_F_options_2.Name = "lbl_F_options_2"
        Me.lbl_F_options_2.Size = New System.Drawing.Size(561, 26)
        Me.lbl_F_options_2.TabIndex = 12
        Me.lbl_F_options_2.Text = "x ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F_options_1
        '
        Me.lbl_F_options_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_1.Location = New System.Drawing.Point(0, 376)
        Me.lbl_F_options_1.Name = "lbl_F_options_1"
        Me.lbl_F_options_1.Size = New System.Drawing.Size(561, 26)
        Me.lbl_F_options_1.TabIndex = 13
        Me.lbl_F_options_1.Text = "x ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(10, 9)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(538, 51)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x ZAGLAVLJE INVENTURE"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_broj
        '
        Me.txt_broj.BackColor = System.Drawing.Color.White
        Me.txt_broj.ForeColor = System.Drawing.Color.Black
        Me.txt_broj.Location = New System.Drawing.Point(180, 92)
        Me.txt_broj.MaxLength = 5
        Me.txt_broj.Name = "txt_broj"
        Me.txt_broj.Size = New System.Drawing.Size(97, 30)
        Me.txt_broj.TabIndex = 2
        Me.txt_broj.Text = "x1234"
        '
        'lbl_Stat_4
        '
        Me.lbl_Stat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_4.Location = New System.Drawing.Point(13, 91)
        Me.lbl_Stat_4.Name = "lbl_Stat_4"
        Me.lbl_Stat_4.Size = New System.Drawing.Size(166, 31)
        Me.lbl_Stat_4.TabIndex = 1
        Me.lbl_Stat_4.Text = "x Broj inventure:"
        Me.lbl_Stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Skladiste_INVENTURA_Zaglavlje
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(559, 428)
        Me.Controls.Add(Me.txt_broj)
        Me.Controls.Add(Me.lbl_Stat_4)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lbl_F_options_2)
        Me.Controls.Add(Me.lbl_F_options_1)
        Me.Controls.Add(Me.txt_napomena)
        Me.Controls.Add(Me.lbl_Stat_3)
        Me.Controls.Add(Me.UltraButton_knjizenje_NE)
        Me.Controls.Add(Me.UltraButton_knjizenje_DA)
        Me.Controls.Add(Me.txt_knjizenje)
        Me.Controls.Add(Me.lbl_Stat_2)
        Me.Controls.Add(Me.UltraButton_Select_DatumInv)
        Me.Controls.Add(Me.UltraCalCombo_DatumInventure)
        Me.Controls.Add(Me.lbl_Stat_1)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Skladiste_INVENTURA_Zaglavlje"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Skladiste_INVENTURA_Zaglavlje"
        CType(Me.UltraCalCombo_DatumInventure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraButton_Select_DatumInv As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraCalCombo_DatumInventure As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents lbl_Stat_1 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_knjizenje_NE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_knjizenje_DA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_knjizenje As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_3 As System.Windows.Forms.Label
    Friend WithEvents txt_napomena As System.Windows.Forms.TextBox
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents UltraCalendarInfo_MAIN As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraCalendarLookMain As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents txt_broj As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat_4 As System.Windows.Forms.Label
End Class
