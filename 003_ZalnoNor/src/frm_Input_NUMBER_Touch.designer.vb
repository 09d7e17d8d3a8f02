<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Input_NUMBER_Touch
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
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Input_NUMBER_Touch))
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.text_keyboard = New System.Windows.Forms.TextBox()
        Me.btn_key_RIGHT = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_BACKSPACE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_LEFT = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_0 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_DEL = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_1 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_2 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_3 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_4 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_5 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_6 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_7 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_8 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_9 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_LIMITER = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_POINT = New Infragistics.Win.Misc.UltraButton()
        Me.btn_OK = New Infragistics.Win.Misc.UltraButton()
        Me.btn_cancel = New Infragistics.Win.Misc.UltraButton()
        Me.btn_text_clear = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.lbl_currentVal = New System.Windows.Forms.Label()
        Me.btn_key_MINUS = New Infragistics.Win.Misc.UltraButton()
        Me.SuspendLayout()
        '
        'text_keyboard
        '
        Me.text_keyboard.BackColor = System.Drawing.Color.White
        Me.text_keyboard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_keyboard.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.text_keyboard.ForeColor = System.Drawing.Color.Black
        Me.text_keyboard.Location = New System.Drawing.Point(9, 94)
        Me.text_keyboard.Margin = New System.Windows.Forms.Padding(5)
        Me.text_keyboard.MaxLength = 9
        Me.text_keyboard.Name = "text_keyboard"
        Me.text_keyboard.Size = New System.Drawing.Size(301, 40)
        Me.text_keyboard.TabIndex = 2
        Me.text_keyboard.Text = "123.345.678,34"
        '
        'btn_key_RIGHT
        '
        Me.btn_key_RIGHT.AcceptsFocus = False
        Appearance39.BackColor = System.Drawing.Color.PowderBlue
        Appearance39.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.ForeColor = System.Drawing.Color.Black
        Appearance39.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.btn_key_RIGHT.Appearance = Appearance39
        Me.btn_key_RIGHT.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_RIGHT.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_RIGHT.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_RIGHT.Location = New System.Drawing.Point(105, 147)
        Me.btn_key_RIGHT.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_RIGHT.Name = "btn_key_RIGHT"
        Appearance40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_RIGHT.PressedAppearance = Appearance40
        Me.btn_key_RIGHT.Size = New System.Drawing.Size(93, 80)
        Me.btn_key_RIGHT.TabIndex = 4
        Me.btn_key_RIGHT.Text = "->"
        Me.btn_key_RIGHT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_BACKSPACE
        '
        Me.btn_key_BACKSPACE.AcceptsFocus = False
        Appearance41.BackColor = System.Drawing.Color.PowderBlue
        Appearance41.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance41.FontData.BoldAsString = "True"
        Appearance41.ForeColor = System.Drawing.Color.Black
        Appearance41.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.btn_key_BACKSPACE.Appearance = Appearance41
        Me.btn_key_BACKSPACE.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_BACKSPACE.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_BACKSPACE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_BACKSPACE.Location = New System.Drawing.Point(297, 147)
        Me.btn_key_BACKSPACE.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_BACKSPACE.Name = "btn_key_BACKSPACE"
        Appearance42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_BACKSPACE.PressedAppearance = Appearance42
        Me.btn_key_BACKSPACE.Size = New System.Drawing.Size(93, 80)
        Me.btn_key_BACKSPACE.TabIndex = 6
        Me.btn_key_BACKSPACE.Text = "<----"
        Me.btn_key_BACKSPACE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_LEFT
        '
        Me.btn_key_LEFT.AcceptsFocus = False
        Appearance43.BackColor = System.Drawing.Color.PowderBlue
        Appearance43.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance43.FontData.BoldAsString = "True"
        Appearance43.ForeColor = System.Drawing.Color.Black
        Appearance43.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.btn_key_LEFT.Appearance = Appearance43
        Me.btn_key_LEFT.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_LEFT.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_LEFT.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_LEFT.Location = New System.Drawing.Point(9, 147)
        Me.btn_key_LEFT.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_LEFT.Name = "btn_key_LEFT"
        Appearance44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_LEFT.PressedAppearance = Appearance44
        Me.btn_key_LEFT.Size = New System.Drawing.Size(93, 80)
        Me.btn_key_LEFT.TabIndex = 3
        Me.btn_key_LEFT.Text = "<-"
        Me.btn_key_LEFT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_0
        '
        Me.btn_key_0.AcceptsFocus = False
        Appearance45.BackColor = System.Drawing.Color.PowderBlue
        Appearance45.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance45.FontData.BoldAsString = "True"
        Appearance45.ForeColor = System.Drawing.Color.Black
        Me.btn_key_0.Appearance = Appearance45
        Me.btn_key_0.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_0.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_0.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_0.Location = New System.Drawing.Point(9, 482)
        Me.btn_key_0.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_0.Name = "btn_key_0"
        Appearance46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_0.PressedAppearance = Appearance46
        Me.btn_key_0.Size = New System.Drawing.Size(93, 80)
        Me.btn_key_0.TabIndex = 20
        Me.btn_key_0.Text = "0"
        Me.btn_key_0.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_DEL
        '
        Me.btn_key_DEL.AcceptsFocus = False
        Appearance47.BackColor = System.Drawing.Color.PowderBlue
        Appearance47.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance47.FontData.BoldAsString = "True"
        Appearance47.ForeColor = System.Drawing.Color.Black
        Me.btn_key_DEL.Appearance = Appearance47
        Me.btn_key_DEL.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_DEL.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_DEL.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_DEL.Location = New System.Drawing.Point(201, 147)
        Me.btn_key_DEL.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_DEL.Name = "btn_key_DEL"
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_DEL.PressedAppearance = Appearance48
        Me.btn_key_DEL.Size = New System.Drawing.Size(93, 80)
        Me.btn_key_DEL.TabIndex = 5
        Me.btn_key_DEL.Text = "DEL"
        Me.btn_key_DEL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_1
        '
        Me.btn_key_1.AcceptsFocus = False
        Appearance49.BackColor = System.Drawing.Color.PowderBlue
        Appearance49.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance49.FontData.BoldAsString = "True"
        Appearance49.ForeColor = System.Drawing.Color.Black
        Me.btn_key_1.Appearance = Appearance49
        Me.btn_key_1.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_1.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_1.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_1.Location = New System.Drawing.Point(9, 398)
        Me.btn_key_1.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_1.Name = "btn_key_1"
        Appearance50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_1.PressedAppearance = Appearance50
        Me.btn_key_1.Size = New System.Drawing.Size(93, 80)
        Me.btn_key_1.TabIndex = 17
        Me.btn_key_1.Text = "1"
        Me.btn_key_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_2
        '
        Me.btn_key_2.AcceptsFocus = False
        Appearance51.BackColor = System.Drawing.Color.PowderBlue
        Appearance51.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance51.FontData.BoldAsString = "True"
        Appearance51.ForeColor = System.Drawing.Color.Black
        Me.btn_key_2.Appearance = Appearance51
        Me.btn_key_2.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_2.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_2.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_2.Location = New System.Drawing.Point(105, 398)
        Me.btn_key_2.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_2.Name = "btn_key_2"
        Appearance52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_2.PressedAppearance = Appearance52
        Me.btn_key_2.Size = New System.Drawing.Size(93, 80)
        Me.btn_key_2.TabIndex = 18
        Me.btn_key_2.Text = "2"
        Me.btn_key_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_3
        '
        Me.btn_key_3.AcceptsFocus = False
        Appearance53.BackColor = System.Drawing.Color.PowderBlue
        Appearance53.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance53.FontData.BoldAsString = "True"
        Appearance53.ForeColor = System.Drawing.Color.Black
        Me.btn_key_3.Appearance = Appearance53
        Me.btn_key_3.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_3.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_3.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_3.Location = New System.Drawing.Point(201, 398)
        Me.btn_key_3.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_3.Name = "btn_key_3"
        Appearance54.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_3.PressedAppearance = Appearance54
        Me.btn_key_3.Size = New System.Drawing.Size(93, 80)
        Me.btn_key_3.TabIndex = 19
        Me.btn_key_3.Text = "3"
        Me.btn_key_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_4
        '
        Me.btn_key_4.AcceptsFocus = False
        Appearance55.BackColor = System.Drawing.Color.PowderBlue
        Appearance55.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance55.FontData.BoldAsString = "True"
        Appearance55.ForeColor = System.Drawing.Color.Black
        Me.btn_key_4.Appearance = Appearance55
        Me.btn_key_4.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_4.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_4.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_4.Location = New System.Drawing.Point(9, 314)
        Me.btn_key_4.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_4.Name = "btn_key_4"
        Appearance56.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_4.PressedAppearance = Appearance56
        Me.btn_key_4.Size = New System.Drawing.Size(93, 80)
        Me.btn_key_4.TabIndex = 12
        Me.btn_key_4.Text = "4"
        Me.btn_key_4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_5
        '
        Me.btn_key_5.AcceptsFocus = False
        Appearance57.BackColor = System.Drawing.Color.PowderBlue
        Appearance57.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance57.FontData.BoldAsString = "True"
        Appearance57.ForeColor = System.Drawing.Color.Black
        Me.btn_key_5.Appearance = Appearance57
        Me.btn_key_5.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_5.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_5.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_5.Location = New System.Drawing.Point(105, 314)
        Me.btn_key_5.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_5.Name = "btn_key_5"
        Appearance58.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_5.PressedAppearance = Appearance58
        Me.btn_key_5.Size = New System.Drawing.Size(93, 80)
        Me.btn_key_5.TabIndex = 13
        Me.btn_key_5.Text = "5"
        Me.btn_key_5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_6
        '
        Me.btn_key_6.AcceptsFocus = False
        Appearance59.BackColor = System.Drawing.Color.PowderBlue
        Appearance59.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance59.FontData.BoldAsString = "True"
        Appearance59.ForeColor = System.Drawing.Color.Black
        Me.btn_key_6.Appearance = Appearance59
        Me.btn_key_6.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_6.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_6.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_6.Location = New System.Drawing.Point(201, 314)
        Me.btn_key_6.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_6.Name = "btn_key_6"
        Appearance60.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_6.PressedAppearance = Appearance60
        Me.btn_key_6.Size = New System.Drawing.Size(93, 80)
        Me.btn_key_6.TabIndex = 14
        Me.btn_key_6.Text = "6"
        Me.btn_key_6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_7
        '
        Me.btn_key_7.AcceptsFocus = False
        Appearance61.BackColor = System.Drawing.Color.PowderBlue
        Appearance61.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance61.FontData.BoldAsString = "True"
        Appearance61.ForeColor = System.Drawing.Color.Black
        Me.btn_key_7.Appearance = Appearance61
        Me.btn_key_7.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_7.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_7.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_7.Location = New System.Drawing.Point(9, 230)
        Me.btn_key_7.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_7.Name = "btn_key_7"
        Appearance62.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_7.PressedAppearance = Appearance62
        Me.btn_key_7.Size = New System.Drawing.Size(93, 80)
        Me.btn_key_7.TabIndex = 8
        Me.btn_key_7.Text = "7"
        Me.btn_key_7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_8
        '
        Me.btn_key_8.AcceptsFocus = False
        Appearance63.BackColor = System.Drawing.Color.PowderBlue
        Appearance63.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance63.FontData.BoldAsString = "True"
        Appearance63.ForeColor = System.Drawing.Color.Black
        Me.btn_key_8.Appearance = Appearance63
        Me.btn_key_8.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_8.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_8.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_8.Location = New System.Drawing.Point(105, 230)
        Me.btn_key_8.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_8.Name = "btn_key_8"
        Appearance64.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_8.PressedAppearance = Appearance64
        Me.btn_key_8.Size = New System.Drawing.Size(93, 80)
        Me.btn_key_8.TabIndex = 9
        Me.btn_key_8.Text = "8"
        Me.btn_key_8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_9
        '
        Me.btn_key_9.AcceptsFocus = False
        Appearance65.BackColor = System.Drawing.Color.PowderBlue
        Appearance65.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance65.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance65.FontData.BoldAsString = "True"
        Appearance65.ForeColor = System.Drawing.Color.Black
        Me.btn_key_9.Appearance = Appearance65
        Me.btn_key_9.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_9.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_9.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_9.Location = New System.Drawing.Point(201, 230)
        Me.btn_key_9.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_9.Name = "btn_key_9"
        Appearance66.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_9.PressedAppearance = Appearance66
        Me.btn_key_9.Size = New System.Drawing.Size(93, 80)
        Me.btn_key_9.TabIndex = 10
        Me.btn_key_9.Text = "9"
        Me.btn_key_9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_LIMITER
        '
        Me.btn_key_LIMITER.AcceptsFocus = False
        Appearance67.BackColor = System.Drawing.Color.PowderBlue
        Appearance67.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance67.FontData.BoldAsString = "True"
        Appearance67.ForeColor = System.Drawing.Color.Black
        Me.btn_key_LIMITER.Appearance = Appearance67
        Me.btn_key_LIMITER.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_LIMITER.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_LIMITER.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_LIMITER.Location = New System.Drawing.Point(297, 314)
        Me.btn_key_LIMITER.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_LIMITER.Name = "btn_key_LIMITER"
        Appearance68.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_LIMITER.PressedAppearance = Appearance68
        Me.btn_key_LIMITER.Size = New System.Drawing.Size(93, 80)
        Me.btn_key_LIMITER.TabIndex = 15
        Me.btn_key_LIMITER.Text = ","
        Me.btn_key_LIMITER.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_POINT
        '
        Me.btn_key_POINT.AcceptsFocus = False
        Appearance69.BackColor = System.Drawing.Color.PowderBlue
        Appearance69.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance69.FontData.BoldAsString = "True"
        Appearance69.ForeColor = System.Drawing.Color.Black
        Me.btn_key_POINT.Appearance = Appearance69
        Me.btn_key_POINT.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_POINT.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_POINT.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_POINT.Location = New System.Drawing.Point(297, 230)
        Me.btn_key_POINT.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_POINT.Name = "btn_key_POINT"
        Appearance70.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_POINT.PressedAppearance = Appearance70
        Me.btn_key_POINT.Size = New System.Drawing.Size(93, 80)
        Me.btn_key_POINT.TabIndex = 11
        Me.btn_key_POINT.Text = "."
        Me.btn_key_POINT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_OK
        '
        Me.btn_OK.AcceptsFocus = False
        Appearance71.BackColor = System.Drawing.Color.SteelBlue
        Appearance71.BackColor2 = System.Drawing.Color.Black
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance71.FontData.BoldAsString = "True"
        Appearance71.ForeColor = System.Drawing.Color.White
        Appearance71.Image = CType(resources.GetObject("Appearance71.Image"), Object)
        Appearance71.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance71.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_OK.Appearance = Appearance71
        Me.btn_OK.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_OK.Location = New System.Drawing.Point(201, 482)
        Me.btn_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_OK.Name = "btn_OK"
        Appearance72.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_OK.PressedAppearance = Appearance72
        Me.btn_OK.Size = New System.Drawing.Size(189, 80)
        Me.btn_OK.TabIndex = 22
        Me.btn_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_cancel
        '
        Me.btn_cancel.AcceptsFocus = False
        Appearance73.BackColor = System.Drawing.Color.SteelBlue
        Appearance73.BackColor2 = System.Drawing.Color.Black
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance73.FontData.BoldAsString = "True"
        Appearance73.ForeColor = System.Drawing.Color.White
        Appearance73.Image = CType(resources.GetObject("Appearance73.Image"), Object)
        Appearance73.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance73.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_cancel.Appearance = Appearance73
        Me.btn_cancel.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_cancel.Location = New System.Drawing.Point(105, 482)
        Me.btn_cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_cancel.Name = "btn_cancel"
        Appearance74.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_cancel.PressedAppearance = Appearance74
        Me.btn_cancel.Size = New System.Drawing.Size(93, 80)
        Me.btn_cancel.TabIndex = 21
        Me.btn_cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_text_clear
        '
        Me.btn_text_clear.AcceptsFocus = False
        Appearance75.BackColor = System.Drawing.Color.SteelBlue
        Appearance75.BackColor2 = System.Drawing.Color.Black
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance75.FontData.BoldAsString = "True"
        Appearance75.ForeColor = System.Drawing.Color.Black
        Appearance75.Image = CType(resources.GetObject("Appearance75.Image"), Object)
        Appearance75.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance75.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_text_clear.Appearance = Appearance75
        Me.btn_text_clear.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_text_clear.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_text_clear.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_text_clear.Location = New System.Drawing.Point(320, 85)
        Me.btn_text_clear.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_text_clear.Name = "btn_text_clear"
        Appearance76.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_text_clear.PressedAppearance = Appearance76
        Me.btn_text_clear.Size = New System.Drawing.Size(70, 56)
        Me.btn_text_clear.TabIndex = 7
        Me.btn_text_clear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_description
        '
        Me.lbl_description.AutoEllipsis = True
        Me.lbl_description.Location = New System.Drawing.Point(7, 2)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(383, 50)
        Me.lbl_description.TabIndex = 0
        Me.lbl_description.Text = "x Description text goes here Description text goes here"
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_currentVal
        '
        Me.lbl_currentVal.AutoEllipsis = True
        Me.lbl_currentVal.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_currentVal.Location = New System.Drawing.Point(7, 53)
        Me.lbl_currentVal.Name = "lbl_currentVal"
        Me.lbl_currentVal.Size = New System.Drawing.Size(383, 29)
        Me.lbl_currentVal.TabIndex = 1
        Me.lbl_currentVal.Text = "x Trenutna vrijednost: 23"
        Me.lbl_currentVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_key_MINUS
        '
        Me.btn_key_MINUS.AcceptsFocus = False
        Appearance77.BackColor = System.Drawing.Color.PowderBlue
        Appearance77.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance77.FontData.BoldAsString = "True"
        Appearance77.ForeColor = System.Drawing.Color.Black
        Me.btn_key_MINUS.Appearance = Appearance77
        Me.btn_key_MINUS.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_MINUS.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_MINUS.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_MINUS.Location = New System.Drawing.Point(297, 398)
        Me.btn_key_MINUS.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_MINUS.Name = "btn_key_MINUS"
        Appearance78.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_MINUS.PressedAppearance = Appearance78
        Me.btn_key_MINUS.Size = New System.Drawing.Size(93, 80)
        Me.btn_key_MINUS.TabIndex = 16
        Me.btn_key_MINUS.Text = "-"
        Me.btn_key_MINUS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Input_NUMBER_Touch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(398, 569)
        Me.Controls.Add(Me.btn_key_MINUS)
        Me.Controls.Add(Me.lbl_currentVal)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.btn_OK)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_text_clear)
        Me.Controls.Add(Me.btn_key_LIMITER)
        Me.Controls.Add(Me.btn_key_POINT)
        Me.Controls.Add(Me.btn_key_RIGHT)
        Me.Controls.Add(Me.btn_key_BACKSPACE)
        Me.Controls.Add(Me.btn_key_LEFT)
        Me.Controls.Add(Me.btn_key_0)
        Me.Controls.Add(Me.btn_key_DEL)
        Me.Controls.Add(Me.btn_key_1)
        Me.Controls.Add(Me.btn_key_2)
        Me.Controls.Add(Me.btn_key_3)
        Me.Controls.Add(Me.btn_key_4)
        Me.Controls.Add(Me.btn_key_5)
        Me.Controls.Add(Me.btn_key_6)
        Me.Controls.Add(Me.btn_key_7)
        Me.Controls.Add(Me.btn_key_8)
        Me.Controls.Add(Me.btn_key_9)
        Me.Controls.Add(Me.text_keyboard)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Input_NUMBER_Touch"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Input_NUMBER_Touch"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents text_keyboard As System.Windows.Forms.TextBox
    Friend WithEvents btn_key_RIGHT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_BACKSPACE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_LEFT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_0 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_DEL As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_5 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_6 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_7 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_8 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_9 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_LIMITER As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_POINT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_text_clear As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents lbl_currentVal As System.Windows.Forms.Label
    Friend WithEvents btn_key_MINUS As Infragistics.Win.Misc.UltraButton
End Class
