<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Konobar_OSTATAK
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Konobar_OSTATAK))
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
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.btn_cancel = New Infragistics.Win.Misc.UltraButton()
        Me.btn_text_clear = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_ENTER = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_LIMITER = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_POINT = New Infragistics.Win.Misc.UltraButton()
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
        Me.text_keyboard = New System.Windows.Forms.TextBox()
        Me.lbl_iznos_racuna = New System.Windows.Forms.Label()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_primljeni_iznos = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_OSTATAK = New System.Windows.Forms.Label()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.PictureBoxMain = New System.Windows.Forms.PictureBox()
        Me.lab_F_options = New System.Windows.Forms.Label()
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_cancel
        '
        Me.btn_cancel.AcceptsFocus = False
        Appearance1.BackColor = System.Drawing.Color.SteelBlue
        Appearance1.BackColor2 = System.Drawing.Color.Black
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_cancel.Appearance = Appearance1
        Me.btn_cancel.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_cancel.ImageSize = New System.Drawing.Size(36, 36)
        Me.btn_cancel.Location = New System.Drawing.Point(6, 593)
        Me.btn_cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_cancel.Name = "btn_cancel"
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_cancel.PressedAppearance = Appearance2
        Me.btn_cancel.Size = New System.Drawing.Size(533, 60)
        Me.btn_cancel.TabIndex = 26
        Me.btn_cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_text_clear
        '
        Me.btn_text_clear.AcceptsFocus = False
        Appearance3.BackColor = System.Drawing.Color.SteelBlue
        Appearance3.BackColor2 = System.Drawing.Color.Black
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.Black
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_text_clear.Appearance = Appearance3
        Me.btn_text_clear.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_text_clear.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_text_clear.ImageSize = New System.Drawing.Size(36, 36)
        Me.btn_text_clear.Location = New System.Drawing.Point(410, 268)
        Me.btn_text_clear.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_text_clear.Name = "btn_text_clear"
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_text_clear.PressedAppearance = Appearance4
        Me.btn_text_clear.Size = New System.Drawing.Size(129, 60)
        Me.btn_text_clear.TabIndex = 11
        Me.btn_text_clear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_ENTER
        '
        Me.btn_key_ENTER.AcceptsFocus = False
        Appearance5.BackColor = System.Drawing.Color.PowderBlue
        Appearance5.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.ForeColor = System.Drawing.Color.Black
        Me.btn_key_ENTER.Appearance = Appearance5
        Me.btn_key_ENTER.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_ENTER.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_ENTER.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_ENTER.Location = New System.Drawing.Point(410, 398)
        Me.btn_key_ENTER.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_ENTER.Name = "btn_key_ENTER"
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_ENTER.PressedAppearance = Appearance6
        Me.btn_key_ENTER.Size = New System.Drawing.Size(129, 125)
        Me.btn_key_ENTER.TabIndex = 22
        Me.btn_key_ENTER.Text = "ENTER"
        Me.btn_key_ENTER.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_LIMITER
        '
        Me.btn_key_LIMITER.AcceptsFocus = False
        Appearance7.BackColor = System.Drawing.Color.PowderBlue
        Appearance7.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.Black
        Me.btn_key_LIMITER.Appearance = Appearance7
        Me.btn_key_LIMITER.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_LIMITER.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_LIMITER.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_LIMITER.Location = New System.Drawing.Point(142, 268)
        Me.btn_key_LIMITER.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_LIMITER.Name = "btn_key_LIMITER"
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_LIMITER.PressedAppearance = Appearance8
        Me.btn_key_LIMITER.Size = New System.Drawing.Size(129, 60)
        Me.btn_key_LIMITER.TabIndex = 9
        Me.btn_key_LIMITER.Text = ","
        Me.btn_key_LIMITER.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_POINT
        '
        Me.btn_key_POINT.AcceptsFocus = False
        Appearance9.BackColor = System.Drawing.Color.PowderBlue
        Appearance9.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.Black
        Me.btn_key_POINT.Appearance = Appearance9
        Me.btn_key_POINT.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_POINT.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_POINT.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_POINT.Location = New System.Drawing.Point(276, 268)
        Me.btn_key_POINT.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_POINT.Name = "btn_key_POINT"
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_POINT.PressedAppearance = Appearance10
        Me.btn_key_POINT.Size = New System.Drawing.Size(129, 60)
        Me.btn_key_POINT.TabIndex = 10
        Me.btn_key_POINT.Text = "."
        Me.btn_key_POINT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_RIGHT
        '
        Me.btn_key_RIGHT.AcceptsFocus = False
        Appearance11.BackColor = System.Drawing.Color.PowderBlue
        Appearance11.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.btn_key_RIGHT.Appearance = Appearance11
        Me.btn_key_RIGHT.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_RIGHT.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_RIGHT.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_RIGHT.Location = New System.Drawing.Point(410, 528)
        Me.btn_key_RIGHT.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_RIGHT.Name = "btn_key_RIGHT"
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_RIGHT.PressedAppearance = Appearance12
        Me.btn_key_RIGHT.Size = New System.Drawing.Size(129, 60)
        Me.btn_key_RIGHT.TabIndex = 25
        Me.btn_key_RIGHT.Text = "->"
        Me.btn_key_RIGHT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_BACKSPACE
        '
        Me.btn_key_BACKSPACE.AcceptsFocus = False
        Appearance13.BackColor = System.Drawing.Color.PowderBlue
        Appearance13.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.btn_key_BACKSPACE.Appearance = Appearance13
        Me.btn_key_BACKSPACE.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_BACKSPACE.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_BACKSPACE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_BACKSPACE.Location = New System.Drawing.Point(410, 333)
        Me.btn_key_BACKSPACE.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_BACKSPACE.Name = "btn_key_BACKSPACE"
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_BACKSPACE.PressedAppearance = Appearance14
        Me.btn_key_BACKSPACE.Size = New System.Drawing.Size(129, 60)
        Me.btn_key_BACKSPACE.TabIndex = 15
        Me.btn_key_BACKSPACE.Text = "<----"
        Me.btn_key_BACKSPACE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_LEFT
        '
        Me.btn_key_LEFT.AcceptsFocus = False
        Appearance15.BackColor = System.Drawing.Color.PowderBlue
        Appearance15.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.ForeColor = System.Drawing.Color.Black
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.btn_key_LEFT.Appearance = Appearance15
        Me.btn_key_LEFT.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_LEFT.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_LEFT.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_LEFT.Location = New System.Drawing.Point(7, 528)
        Me.btn_key_LEFT.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_LEFT.Name = "btn_key_LEFT"
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_LEFT.PressedAppearance = Appearance16
        Me.btn_key_LEFT.Size = New System.Drawing.Size(129, 60)
        Me.btn_key_LEFT.TabIndex = 23
        Me.btn_key_LEFT.Text = "<-"
        Me.btn_key_LEFT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_0
        '
        Me.btn_key_0.AcceptsFocus = False
        Appearance17.BackColor = System.Drawing.Color.PowderBlue
        Appearance17.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.Black
        Me.btn_key_0.Appearance = Appearance17
        Me.btn_key_0.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_0.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_0.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_0.Location = New System.Drawing.Point(142, 528)
        Me.btn_key_0.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_0.Name = "btn_key_0"
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_0.PressedAppearance = Appearance18
        Me.btn_key_0.Size = New System.Drawing.Size(263, 60)
        Me.btn_key_0.TabIndex = 24
        Me.btn_key_0.Text = "0"
        Me.btn_key_0.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_DEL
        '
        Me.btn_key_DEL.AcceptsFocus = False
        Appearance19.BackColor = System.Drawing.Color.PowderBlue
        Appearance19.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.ForeColor = System.Drawing.Color.Black
        Me.btn_key_DEL.Appearance = Appearance19
        Me.btn_key_DEL.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_DEL.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_DEL.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_DEL.Location = New System.Drawing.Point(7, 268)
        Me.btn_key_DEL.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_DEL.Name = "btn_key_DEL"
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_DEL.PressedAppearance = Appearance20
        Me.btn_key_DEL.Size = New System.Drawing.Size(129, 60)
        Me.btn_key_DEL.TabIndex = 8
        Me.btn_key_DEL.Text = "DEL"
        Me.btn_key_DEL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_1
        '
        Me.btn_key_1.AcceptsFocus = False
        Appearance21.BackColor = System.Drawing.Color.PowderBlue
        Appearance21.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.ForeColor = System.Drawing.Color.Black
        Me.btn_key_1.Appearance = Appearance21
        Me.btn_key_1.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_1.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_1.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_1.Location = New System.Drawing.Point(7, 463)
        Me.btn_key_1.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_1.Name = "btn_key_1"
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_1.PressedAppearance = Appearance22
        Me.btn_key_1.Size = New System.Drawing.Size(129, 60)
        Me.btn_key_1.TabIndex = 19
        Me.btn_key_1.Text = "1"
        Me.btn_key_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_2
        '
        Me.btn_key_2.AcceptsFocus = False
        Appearance23.BackColor = System.Drawing.Color.PowderBlue
        Appearance23.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.ForeColor = System.Drawing.Color.Black
        Me.btn_key_2.Appearance = Appearance23
        Me.btn_key_2.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_2.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_2.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_2.Location = New System.Drawing.Point(142, 463)
        Me.btn_key_2.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_2.Name = "btn_key_2"
        Appearance24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_2.PressedAppearance = Appearance24
        Me.btn_key_2.Size = New System.Drawing.Size(129, 60)
        Me.btn_key_2.TabIndex = 20
        Me.btn_key_2.Text = "2"
        Me.btn_key_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_3
        '
        Me.btn_key_3.AcceptsFocus = False
        Appearance25.BackColor = System.Drawing.Color.PowderBlue
        Appearance25.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.ForeColor = System.Drawing.Color.Black
        Me.btn_key_3.Appearance = Appearance25
        Me.btn_key_3.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_3.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_3.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_3.Location = New System.Drawing.Point(276, 463)
        Me.btn_key_3.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_3.Name = "btn_key_3"
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_3.PressedAppearance = Appearance26
        Me.btn_key_3.Size = New System.Drawing.Size(129, 60)
        Me.btn_key_3.TabIndex = 21
        Me.btn_key_3.Text = "3"
        Me.btn_key_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_4
        '
        Me.btn_key_4.AcceptsFocus = False
        Appearance27.BackColor = System.Drawing.Color.PowderBlue
        Appearance27.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.ForeColor = System.Drawing.Color.Black
        Me.btn_key_4.Appearance = Appearance27
        Me.btn_key_4.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_4.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_4.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_4.Location = New System.Drawing.Point(7, 398)
        Me.btn_key_4.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_4.Name = "btn_key_4"
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_4.PressedAppearance = Appearance28
        Me.btn_key_4.Size = New System.Drawing.Size(129, 60)
        Me.btn_key_4.TabIndex = 16
        Me.btn_key_4.Text = "4"
        Me.btn_key_4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_5
        '
        Me.btn_key_5.AcceptsFocus = False
        Appearance29.BackColor = System.Drawing.Color.PowderBlue
        Appearance29.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.ForeColor = System.Drawing.Color.Black
        Me.btn_key_5.Appearance = Appearance29
        Me.btn_key_5.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_5.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_5.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_5.Location = New System.Drawing.Point(142, 398)
        Me.btn_key_5.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_5.Name = "btn_key_5"
        Appearance30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_5.PressedAppearance = Appearance30
        Me.btn_key_5.Size = New System.Drawing.Size(129, 60)
        Me.btn_key_5.TabIndex = 17
        Me.btn_key_5.Text = "5"
        Me.btn_key_5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_6
        '
        Me.btn_key_6.AcceptsFocus = False
        Appearance31.BackColor = System.Drawing.Color.PowderBlue
        Appearance31.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.ForeColor = System.Drawing.Color.Black
        Me.btn_key_6.Appearance = Appearance31
        Me.btn_key_6.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_6.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_6.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_6.Location = New System.Drawing.Point(276, 398)
        Me.btn_key_6.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_6.Name = "btn_key_6"
        Appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_6.PressedAppearance = Appearance32
        Me.btn_key_6.Size = New System.Drawing.Size(129, 60)
        Me.btn_key_6.TabIndex = 18
        Me.btn_key_6.Text = "6"
        Me.btn_key_6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_7
        '
        Me.btn_key_7.AcceptsFocus = False
        Appearance33.BackColor = System.Drawing.Color.PowderBlue
        Appearance33.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.ForeColor = System.Drawing.Color.Black
        Me.btn_key_7.Appearance = Appearance33
        Me.btn_key_7.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_7.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_7.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_7.Location = New System.Drawing.Point(7, 333)
        Me.btn_key_7.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_7.Name = "btn_key_7"
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_7.PressedAppearance = Appearance34
        Me.btn_key_7.Size = New System.Drawing.Size(129, 60)
        Me.btn_key_7.TabIndex = 12
        Me.btn_key_7.Text = "7"
        Me.btn_key_7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_8
        '
        Me.btn_key_8.AcceptsFocus = False
        Appearance35.BackColor = System.Drawing.Color.PowderBlue
        Appearance35.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.ForeColor = System.Drawing.Color.Black
        Me.btn_key_8.Appearance = Appearance35
        Me.btn_key_8.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_8.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_8.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_8.Location = New System.Drawing.Point(142, 333)
        Me.btn_key_8.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_8.Name = "btn_key_8"
        Appearance36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_8.PressedAppearance = Appearance36
        Me.btn_key_8.Size = New System.Drawing.Size(129, 60)
        Me.btn_key_8.TabIndex = 13
        Me.btn_key_8.Text = "8"
        Me.btn_key_8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_9
        '
        Me.btn_key_9.AcceptsFocus = False
        Appearance37.BackColor = System.Drawing.Color.PowderBlue
        Appearance37.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.FontData.BoldAsString = "True"
        Appearance37.ForeColor = System.Drawing.Color.Black
        Me.btn_key_9.Appearance = Appearance37
        Me.btn_key_9.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_9.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_9.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_9.Location = New System.Drawing.Point(276, 333)
        Me.btn_key_9.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_9.Name = "btn_key_9"
        Appearance38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_9.PressedAppearance = Appearance38
        Me.btn_key_9.Size = New System.Drawing.Size(129, 60)
        Me.btn_key_9.TabIndex = 14
        Me.btn_key_9.Text = "9"
        Me.btn_key_9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'text_keyboard
        '
        Me.text_keyboard.BackColor = System.Drawing.Color.White
        Me.text_keyboard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_keyboard.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.text_keyboard.ForeColor = System.Drawing.Color.Black
        Me.text_keyboard.Location = New System.Drawing.Point(7, 222)
        Me.text_keyboard.Margin = New System.Windows.Forms.Padding(5)
        Me.text_keyboard.MaxLength = 12
        Me.text_keyboard.Name = "text_keyboard"
        Me.text_keyboard.Size = New System.Drawing.Size(532, 40)
        Me.text_keyboard.TabIndex = 7
        Me.text_keyboard.Text = "123"
        Me.text_keyboard.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_iznos_racuna
        '
        Me.lbl_iznos_racuna.AutoEllipsis = True
        Me.lbl_iznos_racuna.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_iznos_racuna.Location = New System.Drawing.Point(372, 127)
        Me.lbl_iznos_racuna.Name = "lbl_iznos_racuna"
        Me.lbl_iznos_racuna.Size = New System.Drawing.Size(160, 28)
        Me.lbl_iznos_racuna.TabIndex = 5
        Me.lbl_iznos_racuna.Text = "23.324.231,56"
        Me.lbl_iznos_racuna.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(205, 127)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(166, 28)
        Me.lbl_stat_1.TabIndex = 4
        Me.lbl_stat_1.Text = "x Iznos racuna:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_primljeni_iznos
        '
        Me.lbl_primljeni_iznos.AutoEllipsis = True
        Me.lbl_primljeni_iznos.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_primljeni_iznos.Location = New System.Drawing.Point(372, 98)
        Me.lbl_primljeni_iznos.Name = "lbl_primljeni_iznos"
        Me.lbl_primljeni_iznos.Size = New System.Drawing.Size(160, 28)
        Me.lbl_primljeni_iznos.TabIndex = 3
        Me.lbl_primljeni_iznos.Text = "23.324.231,56"
        Me.lbl_primljeni_iznos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(205, 98)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(166, 28)
        Me.lbl_stat_2.TabIndex = 2
        Me.lbl_stat_2.Text = "x Primljeni iznos:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_OSTATAK
        '
        Me.lbl_OSTATAK.AutoEllipsis = True
        Me.lbl_OSTATAK.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_OSTATAK.Location = New System.Drawing.Point(205, 156)
        Me.lbl_OSTATAK.Name = "lbl_OSTATAK"
        Me.lbl_OSTATAK.Size = New System.Drawing.Size(334, 62)
        Me.lbl_OSTATAK.TabIndex = 6
        Me.lbl_OSTATAK.Text = "324.231,56"
        Me.lbl_OSTATAK.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_headline
        '
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_headline.Location = New System.Drawing.Point(7, 3)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(532, 50)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "x OSTATAK ZA VRAĆANJE:"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_description.Location = New System.Drawing.Point(7, 54)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(532, 36)
        Me.lbl_description.TabIndex = 1
        Me.lbl_description.Text = "x Unesite iznos koji ste dobili od kupca za plaćanje računa i Blue POS će automat" & _
    "ski izračunati vrijednost ostatka kojeg trebate vratiti kupcu."
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxMain
        '
        Me.PictureBoxMain.Image = CType(resources.GetObject("PictureBoxMain.Image"), System.Drawing.Image)
        Me.PictureBoxMain.Location = New System.Drawing.Point(13, 90)
        Me.PictureBoxMain.Name = "PictureBoxMain"
        Me.PictureBoxMain.Size = New System.Drawing.Size(128, 128)
        Me.PictureBoxMain.TabIndex = 28
        Me.PictureBoxMain.TabStop = False
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(2, 654)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(542, 26)
        Me.lab_F_options.TabIndex = 29
        Me.lab_F_options.Text = "x ENTER - Izačunaj povrat novca    ESC - izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Konobar_OSTATAK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(546, 684)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.PictureBoxMain)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.lbl_OSTATAK)
        Me.Controls.Add(Me.lbl_primljeni_iznos)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.lbl_iznos_racuna)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.btn_text_clear)
        Me.Controls.Add(Me.btn_key_ENTER)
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
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Konobar_OSTATAK"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Konobar_OSTATAK"
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_text_clear As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_ENTER As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_LIMITER As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_POINT As Infragistics.Win.Misc.UltraButton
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
    Friend WithEvents text_keyboard As System.Windows.Forms.TextBox
    Friend WithEvents lbl_iznos_racuna As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_primljeni_iznos As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_OSTATAK As System.Windows.Forms.Label
    Friend WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents PictureBoxMain As System.Windows.Forms.PictureBox
    Friend WithEvents lab_F_options As System.Windows.Forms.Label

End Class
