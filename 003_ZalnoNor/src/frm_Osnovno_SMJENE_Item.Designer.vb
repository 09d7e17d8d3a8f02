<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Osnovno_SMJENE_Item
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Osnovno_SMJENE_Item))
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
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options1 = New System.Windows.Forms.Label()
        Me.lab_F_options2 = New System.Windows.Forms.Label()
        Me.txt_naziv = New System.Windows.Forms.TextBox()
        Me.lbl_Stat1 = New System.Windows.Forms.Label()
        Me.UltraButton_Start_Minute_MINUS = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Start_Minute_PLUS = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Start_Hour_MINUS = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Start_Hour_PLUS = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_separator_start = New System.Windows.Forms.Label()
        Me.txt_Start_hour = New System.Windows.Forms.TextBox()
        Me.txt_Start_minute = New System.Windows.Forms.TextBox()
        Me.UltraButton_End_Minute_MINUS = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_End_Minute_PLUS = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_End_Hour_MINUS = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_End_Hour_PLUS = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_separator_end = New System.Windows.Forms.Label()
        Me.txt_End_hour = New System.Windows.Forms.TextBox()
        Me.txt_End_minute = New System.Windows.Forms.TextBox()
        Me.lbl_Stat2 = New System.Windows.Forms.Label()
        Me.lbl_Stat3 = New System.Windows.Forms.Label()
        Me.lbl_header = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Appearance1.ForeColor = System.Drawing.Color.Gray
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance1
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(132, 362)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Me.UltraButton_down.PressedAppearance = Appearance2
        Me.UltraButton_down.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_down.TabIndex = 64
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance3
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(254, 362)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Me.UltraButton_up.PressedAppearance = Appearance4
        Me.UltraButton_up.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_up.TabIndex = 65
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Me.UltraButton_Keyboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Appearance5.ForeColor = System.Drawing.Color.Gray
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance5
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(10, 362)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Me.UltraButton_Keyboard.PressedAppearance = Appearance6
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_Keyboard.TabIndex = 63
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance7
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(504, 362)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Me.UltraButton_Cancel.PressedAppearance = Appearance8
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(122, 72)
        Me.UltraButton_Cancel.TabIndex = 67
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Me.UltraButton_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.White
        Appearance9.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance9
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(376, 362)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Me.UltraButton_OK.PressedAppearance = Appearance10
        Me.UltraButton_OK.Size = New System.Drawing.Size(122, 72)
        Me.UltraButton_OK.TabIndex = 66
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options1
        '
        Me.lab_F_options1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options1.Location = New System.Drawing.Point(0, 390)
        Me.lab_F_options1.Name = "lab_F_options1"
        Me.lab_F_options1.Size = New System.Drawing.Size(636, 26)
        Me.lab_F_options1.TabIndex = 62
        Me.lab_F_options1.Text = "xx ENTER - Nastavak    ESC - Izlaz"
        Me.lab_F_options1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options2
        '
        Me.lab_F_options2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options2.Location = New System.Drawing.Point(0, 416)
        Me.lab_F_options2.Name = "lab_F_options2"
        Me.lab_F_options2.Size = New System.Drawing.Size(636, 26)
        Me.lab_F_options2.TabIndex = 61
        Me.lab_F_options2.Text = "xx ENTER - Nastavak    ESC - Izlaz"
        Me.lab_F_options2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_naziv
        '
        Me.txt_naziv.BackColor = System.Drawing.Color.White
        Me.txt_naziv.ForeColor = System.Drawing.Color.Black
        Me.txt_naziv.Location = New System.Drawing.Point(186, 89)
        Me.txt_naziv.MaxLength = 50
        Me.txt_naziv.Name = "txt_naziv"
        Me.txt_naziv.Size = New System.Drawing.Size(434, 30)
        Me.txt_naziv.TabIndex = 35
        '
        'lbl_Stat1
        '
        Me.lbl_Stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat1.Location = New System.Drawing.Point(12, 89)
        Me.lbl_Stat1.Name = "lbl_Stat1"
        Me.lbl_Stat1.Size = New System.Drawing.Size(161, 31)
        Me.lbl_Stat1.TabIndex = 34
        Me.lbl_Stat1.Text = "x Smjena:"
        Me.lbl_Stat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Start_Minute_MINUS
        '
        Me.UltraButton_Start_Minute_MINUS.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Me.UltraButton_Start_Minute_MINUS.Appearance = Appearance11
        Me.UltraButton_Start_Minute_MINUS.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Start_Minute_MINUS.Location = New System.Drawing.Point(537, 182)
        Me.UltraButton_Start_Minute_MINUS.Name = "UltraButton_Start_Minute_MINUS"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Me.UltraButton_Start_Minute_MINUS.PressedAppearance = Appearance12
        Me.UltraButton_Start_Minute_MINUS.Size = New System.Drawing.Size(83, 36)
        Me.UltraButton_Start_Minute_MINUS.TabIndex = 74
        Me.UltraButton_Start_Minute_MINUS.Text = "-"
        Me.UltraButton_Start_Minute_MINUS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Start_Minute_PLUS
        '
        Me.UltraButton_Start_Minute_PLUS.AcceptsFocus = False
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Me.UltraButton_Start_Minute_PLUS.Appearance = Appearance13
        Me.UltraButton_Start_Minute_PLUS.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Start_Minute_PLUS.Location = New System.Drawing.Point(537, 145)
        Me.UltraButton_Start_Minute_PLUS.Name = "UltraButton_Start_Minute_PLUS"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Me.UltraButton_Start_Minute_PLUS.PressedAppearance = Appearance14
        Me.UltraButton_Start_Minute_PLUS.Size = New System.Drawing.Size(83, 36)
        Me.UltraButton_Start_Minute_PLUS.TabIndex = 73
        Me.UltraButton_Start_Minute_PLUS.Text = "+"
        Me.UltraButton_Start_Minute_PLUS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Start_Hour_MINUS
        '
        Me.UltraButton_Start_Hour_MINUS.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Me.UltraButton_Start_Hour_MINUS.Appearance = Appearance15
        Me.UltraButton_Start_Hour_MINUS.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Start_Hour_MINUS.Location = New System.Drawing.Point(217, 182)
        Me.UltraButton_Start_Hour_MINUS.Name = "UltraButton_Start_Hour_MINUS"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Me.UltraButton_Start_Hour_MINUS.PressedAppearance = Appearance16
        Me.UltraButton_Start_Hour_MINUS.Size = New System.Drawing.Size(83, 36)
        Me.UltraButton_Start_Hour_MINUS.TabIndex = 69
        Me.UltraButton_Start_Hour_MINUS.Text = "-"
        Me.UltraButton_Start_Hour_MINUS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Start_Hour_PLUS
        '
        Me.UltraButton_Start_Hour_PLUS.AcceptsFocus = False
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Me.UltraButton_Start_Hour_PLUS.Appearance = Appearance17
        Me.UltraButton_Start_Hour_PLUS.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Start_Hour_PLUS.Location = New System.Drawing.Point(217, 145)
        Me.UltraButton_Start_Hour_PLUS.Name = "UltraButton_Start_Hour_PLUS"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Me.UltraButton_Start_Hour_PLUS.PressedAppearance = Appearance18
        Me.UltraButton_Start_Hour_PLUS.Size = New System.Drawing.Size(83, 36)
        Me.UltraButton_Start_Hour_PLUS.TabIndex = 68
        Me.UltraButton_Start_Hour_PLUS.Text = "+"
        Me.UltraButton_Start_Hour_PLUS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_separator_start
        '
        Me.lbl_separator_start.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_separator_start.Location = New System.Drawing.Point(406, 143)
        Me.lbl_separator_start.Name = "lbl_separator_start"
        Me.lbl_separator_start.Size = New System.Drawing.Size(30, 65)
        Me.lbl_separator_start.TabIndex = 71
        Me.lbl_separator_start.Text = ":"
        Me.lbl_separator_start.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_Start_hour
        '
        Me.txt_Start_hour.BackColor = System.Drawing.Color.White
        Me.txt_Start_hour.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_Start_hour.ForeColor = System.Drawing.Color.Black
        Me.txt_Start_hour.Location = New System.Drawing.Point(309, 147)
        Me.txt_Start_hour.MaxLength = 2
        Me.txt_Start_hour.Name = "txt_Start_hour"
        Me.txt_Start_hour.Size = New System.Drawing.Size(89, 65)
        Me.txt_Start_hour.TabIndex = 70
        Me.txt_Start_hour.Text = "23"
        '
        'txt_Start_minute
        '
        Me.txt_Start_minute.BackColor = System.Drawing.Color.White
        Me.txt_Start_minute.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Bold)
        Me.txt_Start_minute.ForeColor = System.Drawing.Color.Black
        Me.txt_Start_minute.Location = New System.Drawing.Point(440, 147)
        Me.txt_Start_minute.MaxLength = 2
        Me.txt_Start_minute.Name = "txt_Start_minute"
        Me.txt_Start_minute.Size = New System.Drawing.Size(87, 65)
        Me.txt_Start_minute.TabIndex = 72
        Me.txt_Start_minute.Text = "45"
        '
        'UltraButton_End_Minute_MINUS
        '
        Me.UltraButton_End_Minute_MINUS.AcceptsFocus = False
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Me.UltraButton_End_Minute_MINUS.Appearance = Appearance19
        Me.UltraButton_End_Minute_MINUS.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_End_Minute_MINUS.Location = New System.Drawing.Point(537, 283)
        Me.UltraButton_End_Minute_MINUS.Name = "UltraButton_End_Minute_MINUS"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Me.UltraButton_End_Minute_MINUS.PressedAppearance = Appearance20
        Me.UltraButton_End_Minute_MINUS.Size = New System.Drawing.Size(83, 36)
        Me.UltraButton_End_Minute_MINUS.TabIndex = 81
        Me.UltraButton_End_Minute_MINUS.Text = "-"
        Me.UltraButton_End_Minute_MINUS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_End_Minute_PLUS
        '
        Me.UltraButton_End_Minute_PLUS.AcceptsFocus = False
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Me.UltraButton_End_Minute_PLUS.Appearance = Appearance21
        Me.UltraButton_End_Minute_PLUS.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_End_Minute_PLUS.Location = New System.Drawing.Point(537, 246)
        Me.UltraButton_End_Minute_PLUS.Name = "UltraButton_End_Minute_PLUS"
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Me.UltraButton_End_Minute_PLUS.PressedAppearance = Appearance22
        Me.UltraButton_End_Minute_PLUS.Size = New System.Drawing.Size(83, 36)
        Me.UltraButton_End_Minute_PLUS.TabIndex = 80
        Me.UltraButton_End_Minute_PLUS.Text = "+"
        Me.UltraButton_End_Minute_PLUS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_End_Hour_MINUS
        '
        Me.UltraButton_End_Hour_MINUS.AcceptsFocus = False
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Me.UltraButton_End_Hour_MINUS.Appearance = Appearance23
        Me.UltraButton_End_Hour_MINUS.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_End_Hour_MINUS.Location = New System.Drawing.Point(217, 283)
        Me.UltraButton_End_Hour_MINUS.Name = "UltraButton_End_Hour_MINUS"
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Me.UltraButton_End_Hour_MINUS.PressedAppearance = Appearance24
        Me.UltraButton_End_Hour_MINUS.Size = New System.Drawing.Size(83, 36)
        Me.UltraButton_End_Hour_MINUS.TabIndex = 76
        Me.UltraButton_End_Hour_MINUS.Text = "-"
        Me.UltraButton_End_Hour_MINUS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_End_Hour_PLUS
        '
        Me.UltraButton_End_Hour_PLUS.AcceptsFocus = False
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Me.UltraButton_End_Hour_PLUS.Appearance = Appearance25
        Me.UltraButton_End_Hour_PLUS.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_End_Hour_PLUS.Location = New System.Drawing.Point(217, 246)
        Me.UltraButton_End_Hour_PLUS.Name = "UltraButton_End_Hour_PLUS"
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Me.UltraButton_End_Hour_PLUS.PressedAppearance = Appearance26
        Me.UltraButton_End_Hour_PLUS.Size = New System.Drawing.Size(83, 36)
        Me.UltraButton_End_Hour_PLUS.TabIndex = 75
        Me.UltraButton_End_Hour_PLUS.Text = "+"
        Me.UltraButton_End_Hour_PLUS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_separator_end
        '
        Me.lbl_separator_end.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_separator_end.Location = New System.Drawing.Point(406, 244)
        Me.lbl_separator_end.Name = "lbl_separator_end"
        Me.lbl_separator_end.Size = New System.Drawing.Size(30, 65)
        Me.lbl_separator_end.TabIndex = 78
        Me.lbl_separator_end.Text = ":"
        Me.lbl_separator_end.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_End_hour
        '
        Me.txt_End_hour.BackColor = System.Drawing.Color.White
        Me.txt_End_hour.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_End_hour.ForeColor = System.Drawing.Color.Black
        Me.txt_End_hour.Location = New System.Drawing.Point(309, 248)
        Me.txt_End_hour.MaxLength = 2
        Me.txt_End_hour.Name = "txt_End_hour"
        Me.txt_End_hour.Size = New System.Drawing.Size(89, 65)
        Me.txt_End_hour.TabIndex = 77
        Me.txt_End_hour.Text = "23"
        '
        'txt_End_minute
        '
        Me.txt_End_minute.BackColor = System.Drawing.Color.White
        Me.txt_End_minute.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Bold)
        Me.txt_End_minute.ForeColor = System.Drawing.Color.Black
        Me.txt_End_minute.Location = New System.Drawing.Point(440, 248)
        Me.txt_End_minute.MaxLength = 2
        Me.txt_End_minute.Name = "txt_End_minute"
        Me.txt_End_minute.Size = New System.Drawing.Size(87, 65)
        Me.txt_End_minute.TabIndex = 79
        Me.txt_End_minute.Text = "45"
        '
        'lbl_Stat2
        '
        Me.lbl_Stat2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat2.Location = New System.Drawing.Point(12, 167)
        Me.lbl_Stat2.Name = "lbl_Stat2"
        Me.lbl_Stat2.Size = New System.Drawing.Size(181, 31)
        Me.lbl_Stat2.TabIndex = 82
        Me.lbl_Stat2.Text = "x Pocetak smjene:"
        Me.lbl_Stat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat3
        '
        Me.lbl_Stat3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat3.Location = New System.Drawing.Point(12, 268)
        Me.lbl_Stat3.Name = "lbl_Stat3"
        Me.lbl_Stat3.Size = New System.Drawing.Size(181, 31)
        Me.lbl_Stat3.TabIndex = 83
        Me.lbl_Stat3.Text = "x Kraj smjene:"
        Me.lbl_Stat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_header
        '
        Me.lbl_header.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_header.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_header.Location = New System.Drawing.Point(12, 9)
        Me.lbl_header.Name = "lbl_header"
        Me.lbl_header.Size = New System.Drawing.Size(608, 58)
        Me.lbl_header.TabIndex = 84
        Me.lbl_header.Text = "x DETALJI SMJENE"
        Me.lbl_header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Osnovno_SMJENE_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(637, 443)
        Me.Controls.Add(Me.lbl_header)
        Me.Controls.Add(Me.lbl_Stat3)
        Me.Controls.Add(Me.lbl_Stat2)
        Me.Controls.Add(Me.UltraButton_End_Minute_MINUS)
        Me.Controls.Add(Me.UltraButton_End_Minute_PLUS)
        Me.Controls.Add(Me.UltraButton_End_Hour_MINUS)
        Me.Controls.Add(Me.UltraButton_End_Hour_PLUS)
        Me.Controls.Add(Me.lbl_separator_end)
        Me.Controls.Add(Me.txt_End_hour)
        Me.Controls.Add(Me.txt_End_minute)
        Me.Controls.Add(Me.UltraButton_Start_Minute_MINUS)
        Me.Controls.Add(Me.UltraButton_Start_Minute_PLUS)
        Me.Controls.Add(Me.UltraButton_Start_Hour_MINUS)
        Me.Controls.Add(Me.UltraButton_Start_Hour_PLUS)
        Me.Controls.Add(Me.lbl_separator_start)
        Me.Controls.Add(Me.txt_Start_hour)
        Me.Controls.Add(Me.txt_Start_minute)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lab_F_options1)
        Me.Controls.Add(Me.lab_F_options2)
        Me.Controls.Add(Me.txt_naziv)
        Me.Controls.Add(Me.lbl_Stat1)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Osnovno_SMJENE_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Osnovno_SMJENE_Item"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options1 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options2 As System.Windows.Forms.Label
    Friend WithEvents txt_naziv As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat1 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Start_Minute_MINUS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Start_Minute_PLUS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Start_Hour_MINUS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Start_Hour_PLUS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_separator_start As System.Windows.Forms.Label
    Friend WithEvents txt_Start_hour As System.Windows.Forms.TextBox
    Friend WithEvents txt_Start_minute As System.Windows.Forms.TextBox
    Friend WithEvents UltraButton_End_Minute_MINUS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_End_Minute_PLUS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_End_Hour_MINUS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_End_Hour_PLUS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_separator_end As System.Windows.Forms.Label
    Friend WithEvents txt_End_hour As System.Windows.Forms.TextBox
    Friend WithEvents txt_End_minute As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat3 As System.Windows.Forms.Label
    Friend WithEvents lbl_header As System.Windows.Forms.Label
End Class
