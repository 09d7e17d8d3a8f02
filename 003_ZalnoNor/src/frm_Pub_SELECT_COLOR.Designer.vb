<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Pub_SELECT_COLOR
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Pub_SELECT_COLOR))
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.UltraButton_DIMGRAY = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_ORANGERED = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_INDIANRED = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_RED = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_SILVER = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_LIGHTSALMON = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_CHOCOLATE = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_TAN = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_DARKGOLDENROD = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_GOLD = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_DARKKHAKI = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_KHAKI = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_PALEGREEN = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_SPRINGGREEN = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_SEAGREEN = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_FORESTGREEN = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_DODGERBLUE = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_DEEPSKYBLUE = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_STEELBLUE = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_LIGHTSTEELBLUE = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_MAGENTA = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_CRIMSON = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_MEDIUMORCHID = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_SLATEBLUE = New Infragistics.Win.Misc.UltraButton()
        Me.SuspendLayout()
        '
        'lbl_headline
        '
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_headline.Location = New System.Drawing.Point(2, 3)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(450, 56)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "X ODABERITE BOJU"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.ForeColor = System.Drawing.Color.White
        Appearance39.Image = resources.GetObject("Appearance39.Image")
        Appearance39.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance39.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance39
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(236, 497)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.UltraButton_Cancel.PressedAppearance = Appearance40
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(210, 72)
        Me.UltraButton_Cancel.TabIndex = 25
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 550)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(454, 26)
        Me.lab_F_options.TabIndex = 26
        Me.lab_F_options.Text = "X ENTER - Detalji    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_DIMGRAY
        '
        Me.UltraButton_DIMGRAY.AcceptsFocus = False
        Appearance1.BackColor = System.Drawing.Color.DimGray
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_DIMGRAY.Appearance = Appearance1
        Me.UltraButton_DIMGRAY.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.UltraButton_DIMGRAY.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_DIMGRAY.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_DIMGRAY.Location = New System.Drawing.Point(12, 69)
        Me.UltraButton_DIMGRAY.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_DIMGRAY.Name = "UltraButton_DIMGRAY"
        Me.UltraButton_DIMGRAY.Size = New System.Drawing.Size(100, 60)
        Me.UltraButton_DIMGRAY.TabIndex = 1
        Me.UltraButton_DIMGRAY.Text = "A"
        Me.UltraButton_DIMGRAY.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_ORANGERED
        '
        Me.UltraButton_ORANGERED.AcceptsFocus = False
        Appearance2.BackColor = System.Drawing.Color.OrangeRed
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_ORANGERED.Appearance = Appearance2
        Me.UltraButton_ORANGERED.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.UltraButton_ORANGERED.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_ORANGERED.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_ORANGERED.Location = New System.Drawing.Point(12, 139)
        Me.UltraButton_ORANGERED.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_ORANGERED.Name = "UltraButton_ORANGERED"
        Me.UltraButton_ORANGERED.Size = New System.Drawing.Size(100, 60)
        Me.UltraButton_ORANGERED.TabIndex = 5
        Me.UltraButton_ORANGERED.Text = "E"
        Me.UltraButton_ORANGERED.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_INDIANRED
        '
        Me.UltraButton_INDIANRED.AcceptsFocus = False
        Appearance3.BackColor = System.Drawing.Color.IndianRed
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_INDIANRED.Appearance = Appearance3
        Me.UltraButton_INDIANRED.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.UltraButton_INDIANRED.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_INDIANRED.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_INDIANRED.Location = New System.Drawing.Point(342, 69)
        Me.UltraButton_INDIANRED.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_INDIANRED.Name = "UltraButton_INDIANRED"
        Me.UltraButton_INDIANRED.Size = New System.Drawing.Size(100, 60)
        Me.UltraButton_INDIANRED.TabIndex = 4
        Me.UltraButton_INDIANRED.Text = "D"
        Me.UltraButton_INDIANRED.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_RED
        '
        Me.UltraButton_RED.AcceptsFocus = False
        Appearance4.BackColor = System.Drawing.Color.Red
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_RED.Appearance = Appearance4
        Me.UltraButton_RED.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.UltraButton_RED.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_RED.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_RED.Location = New System.Drawing.Point(232, 69)
        Me.UltraButton_RED.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_RED.Name = "UltraButton_RED"
        Me.UltraButton_RED.Size = New System.Drawing.Size(100, 60)
        Me.UltraButton_RED.TabIndex = 3
        Me.UltraButton_RED.Text = "C"
        Me.UltraButton_RED.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_SILVER
        '
        Me.UltraButton_SILVER.AcceptsFocus = False
        Appearance5.BackColor = System.Drawing.Color.Silver
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_SILVER.Appearance = Appearance5
        Me.UltraButton_SILVER.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.UltraButton_SILVER.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_SILVER.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_SILVER.Location = New System.Drawing.Point(122, 69)
        Me.UltraButton_SILVER.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_SILVER.Name = "UltraButton_SILVER"
        Me.UltraButton_SILVER.Size = New System.Drawing.Size(100, 60)
        Me.UltraButton_SILVER.TabIndex = 2
        Me.UltraButton_SILVER.Text = "B"
        Me.UltraButton_SILVER.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_LIGHTSALMON
        '
        Me.UltraButton_LIGHTSALMON.AcceptsFocus = False
        Appearance6.BackColor = System.Drawing.Color.LightSalmon
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_LIGHTSALMON.Appearance = Appearance6
        Me.UltraButton_LIGHTSALMON.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.UltraButton_LIGHTSALMON.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_LIGHTSALMON.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_LIGHTSALMON.Location = New System.Drawing.Point(122, 139)
        Me.UltraButton_LIGHTSALMON.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_LIGHTSALMON.Name = "UltraButton_LIGHTSALMON"
        Me.UltraButton_LIGHTSALMON.Size = New System.Drawing.Size(100, 60)
        Me.UltraButton_LIGHTSALMON.TabIndex = 6
        Me.UltraButton_LIGHTSALMON.Text = "F"
        Me.UltraButton_LIGHTSALMON.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_CHOCOLATE
        '
        Me.UltraButton_CHOCOLATE.AcceptsFocus = False
        Appearance7.BackColor = System.Drawing.Color.Chocolate
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_CHOCOLATE.Appearance = Appearance7
        Me.UltraButton_CHOCOLATE.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.UltraButton_CHOCOLATE.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_CHOCOLATE.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_CHOCOLATE.Location = New System.Drawing.Point(232, 139)
        Me.UltraButton_CHOCOLATE.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_CHOCOLATE.Name = "UltraButton_CHOCOLATE"
        Me.UltraButton_CHOCOLATE.Size = New System.Drawing.Size(100, 60)
        Me.UltraButton_CHOCOLATE.TabIndex = 7
        Me.UltraButton_CHOCOLATE.Text = "G"
        Me.UltraButton_CHOCOLATE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_TAN
        '
        Me.UltraButton_TAN.AcceptsFocus = False
        Appearance8.BackColor = System.Drawing.Color.Tan
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_TAN.Appearance = Appearance8
        Me.UltraButton_TAN.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.UltraButton_TAN.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_TAN.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_TAN.Location = New System.Drawing.Point(342, 139)
        Me.UltraButton_TAN.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_TAN.Name = "UltraButton_TAN"
        Me.UltraButton_TAN.Size = New System.Drawing.Size(100, 60)
        Me.UltraButton_TAN.TabIndex = 8
        Me.UltraButton_TAN.Text = "H"
        Me.UltraButton_TAN.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_DARKGOLDENROD
        '
        Me.UltraButton_DARKGOLDENROD.AcceptsFocus = False
        Appearance9.BackColor = System.Drawing.Color.DarkGoldenrod
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_DARKGOLDENROD.Appearance = Appearance9
        Me.UltraButton_DARKGOLDENROD.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.UltraButton_DARKGOLDENROD.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_DARKGOLDENROD.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_DARKGOLDENROD.Location = New System.Drawing.Point(12, 209)
        Me.UltraButton_DARKGOLDENROD.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_DARKGOLDENROD.Name = "UltraButton_DARKGOLDENROD"
        Me.UltraButton_DARKGOLDENROD.Size = New System.Drawing.Size(100, 60)
        Me.UltraButton_DARKGOLDENROD.TabIndex = 9
        Me.UltraButton_DARKGOLDENROD.Text = "I"
        Me.UltraButton_DARKGOLDENROD.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_GOLD
        '
        Me.UltraButton_GOLD.AcceptsFocus = False
        Appearance10.BackColor = System.Drawing.Color.Gold
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_GOLD.Appearance = Appearance10
        Me.UltraButton_GOLD.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.UltraButton_GOLD.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_GOLD.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_GOLD.Location = New System.Drawing.Point(232, 209)
        Me.UltraButton_GOLD.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_GOLD.Name = "UltraButton_GOLD"
        Me.UltraButton_GOLD.Size = New System.Drawing.Size(100, 60)
        Me.UltraButton_GOLD.TabIndex = 11
        Me.UltraButton_GOLD.Text = "K"
        Me.UltraButton_GOLD.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_DARKKHAKI
        '
        Me.UltraButton_DARKKHAKI.AcceptsFocus = False
        Appearance11.BackColor = System.Drawing.Color.DarkKhaki
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_DARKKHAKI.Appearance = Appearance11
        Me.UltraButton_DARKKHAKI.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.UltraButton_DARKKHAKI.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_DARKKHAKI.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_DARKKHAKI.Location = New System.Drawing.Point(122, 209)
        Me.UltraButton_DARKKHAKI.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_DARKKHAKI.Name = "UltraButton_DARKKHAKI"
        Me.UltraButton_DARKKHAKI.Size = New System.Drawing.Size(100, 60)
        Me.UltraButton_DARKKHAKI.TabIndex = 10
        Me.UltraButton_DARKKHAKI.Text = "J"
        Me.UltraButton_DARKKHAKI.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_KHAKI
        '
        Me.UltraButton_KHAKI.AcceptsFocus = False
        Appearance12.BackColor = System.Drawing.Color.Khaki
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_KHAKI.Appearance = Appearance12
        Me.UltraButton_KHAKI.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.UltraButton_KHAKI.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_KHAKI.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_KHAKI.Location = New System.Drawing.Point(342, 209)
        Me.UltraButton_KHAKI.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_KHAKI.Name = "UltraButton_KHAKI"
        Me.UltraButton_KHAKI.Size = New System.Drawing.Size(100, 60)
        Me.UltraButton_KHAKI.TabIndex = 12
        Me.UltraButton_KHAKI.Text = "L"
        Me.UltraButton_KHAKI.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_PALEGREEN
        '
        Me.UltraButton_PALEGREEN.AcceptsFocus = False
        Appearance14.BackColor = System.Drawing.Color.PaleGreen
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_PALEGREEN.Appearance = Appearance14
        Me.UltraButton_PALEGREEN.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.UltraButton_PALEGREEN.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_PALEGREEN.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_PALEGREEN.Location = New System.Drawing.Point(12, 279)
        Me.UltraButton_PALEGREEN.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_PALEGREEN.Name = "UltraButton_PALEGREEN"
        Me.UltraButton_PALEGREEN.Size = New System.Drawing.Size(100, 60)
        Me.UltraButton_PALEGREEN.TabIndex = 13
        Me.UltraButton_PALEGREEN.Text = "M"
        Me.UltraButton_PALEGREEN.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_SPRINGGREEN
        '
        Me.UltraButton_SPRINGGREEN.AcceptsFocus = False
        Appearance15.BackColor = System.Drawing.Color.SpringGreen
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_SPRINGGREEN.Appearance = Appearance15
        Me.UltraButton_SPRINGGREEN.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.UltraButton_SPRINGGREEN.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_SPRINGGREEN.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_SPRINGGREEN.Location = New System.Drawing.Point(122, 279)
        Me.UltraButton_SPRINGGREEN.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_SPRINGGREEN.Name = "UltraButton_SPRINGGREEN"
        Me.UltraButton_SPRINGGREEN.Size = New System.Drawing.Size(100, 60)
        Me.UltraButton_SPRINGGREEN.TabIndex = 14
        Me.UltraButton_SPRINGGREEN.Text = "N"
        Me.UltraButton_SPRINGGREEN.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_SEAGREEN
        '
        Me.UltraButton_SEAGREEN.AcceptsFocus = False
        Appearance13.BackColor = System.Drawing.Color.SeaGreen
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_SEAGREEN.Appearance = Appearance13
        Me.UltraButton_SEAGREEN.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.UltraButton_SEAGREEN.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_SEAGREEN.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_SEAGREEN.Location = New System.Drawing.Point(232, 279)
        Me.UltraButton_SEAGREEN.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_SEAGREEN.Name = "UltraButton_SEAGREEN"
        Me.UltraButton_SEAGREEN.Size = New System.Drawing.Size(100, 60)
        Me.UltraButton_SEAGREEN.TabIndex = 15
        Me.UltraButton_SEAGREEN.Text = "O"
        Me.UltraButton_SEAGREEN.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_FORESTGREEN
        '
        Me.UltraButton_FORESTGREEN.AcceptsFocus = False
        Appearance16.BackColor = System.Drawing.Color.ForestGreen
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_FORESTGREEN.Appearance = Appearance16
        Me.UltraButton_FORESTGREEN.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.UltraButton_FORESTGREEN.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_FORESTGREEN.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_FORESTGREEN.Location = New System.Drawing.Point(342, 279)
        Me.UltraButton_FORESTGREEN.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_FORESTGREEN.Name = "UltraButton_FORESTGREEN"
        Me.UltraButton_FORESTGREEN.Size = New System.Drawing.Size(100, 60)
        Me.UltraButton_FORESTGREEN.TabIndex = 16
        Me.UltraButton_FORESTGREEN.Text = "P"
        Me.UltraButton_FORESTGREEN.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_DODGERBLUE
        '
        Me.UltraButton_DODGERBLUE.AcceptsFocus = False
        Appearance17.BackColor = System.Drawing.Color.DodgerBlue
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_DODGERBLUE.Appearance = Appearance17
        Me.UltraButton_DODGERBLUE.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.UltraButton_DODGERBLUE.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_DODGERBLUE.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_DODGERBLUE.Location = New System.Drawing.Point(342, 349)
        Me.UltraButton_DODGERBLUE.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_DODGERBLUE.Name = "UltraButton_DODGERBLUE"
        Me.UltraButton_DODGERBLUE.Size = New System.Drawing.Size(100, 60)
        Me.UltraButton_DODGERBLUE.TabIndex = 20
        Me.UltraButton_DODGERBLUE.Text = "U"
        Me.UltraButton_DODGERBLUE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_DEEPSKYBLUE
        '
        Me.UltraButton_DEEPSKYBLUE.AcceptsFocus = False
        Appearance18.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_DEEPSKYBLUE.Appearance = Appearance18
        Me.UltraButton_DEEPSKYBLUE.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.UltraButton_DEEPSKYBLUE.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_DEEPSKYBLUE.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_DEEPSKYBLUE.Location = New System.Drawing.Point(232, 349)
        Me.UltraButton_DEEPSKYBLUE.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_DEEPSKYBLUE.Name = "UltraButton_DEEPSKYBLUE"
        Me.UltraButton_DEEPSKYBLUE.Size = New System.Drawing.Size(100, 60)
        Me.UltraButton_DEEPSKYBLUE.TabIndex = 19
        Me.UltraButton_DEEPSKYBLUE.Text = "T"
        Me.UltraButton_DEEPSKYBLUE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_STEELBLUE
        '
        Me.UltraButton_STEELBLUE.AcceptsFocus = False
        Appearance19.BackColor = System.Drawing.Color.SteelBlue
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_STEELBLUE.Appearance = Appearance19
        Me.UltraButton_STEELBLUE.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.UltraButton_STEELBLUE.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_STEELBLUE.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_STEELBLUE.Location = New System.Drawing.Point(122, 349)
        Me.UltraButton_STEELBLUE.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_STEELBLUE.Name = "UltraButton_STEELBLUE"
        Me.UltraButton_STEELBLUE.Size = New System.Drawing.Size(100, 60)
        Me.UltraButton_STEELBLUE.TabIndex = 18
        Me.UltraButton_STEELBLUE.Text = "S"
        Me.UltraButton_STEELBLUE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_LIGHTSTEELBLUE
        '
        Me.UltraButton_LIGHTSTEELBLUE.AcceptsFocus = False
        Appearance20.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_LIGHTSTEELBLUE.Appearance = Appearance20
        Me.UltraButton_LIGHTSTEELBLUE.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.UltraButton_LIGHTSTEELBLUE.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_LIGHTSTEELBLUE.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_LIGHTSTEELBLUE.Location = New System.Drawing.Point(12, 349)
        Me.UltraButton_LIGHTSTEELBLUE.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_LIGHTSTEELBLUE.Name = "UltraButton_LIGHTSTEELBLUE"
        Me.UltraButton_LIGHTSTEELBLUE.Size = New System.Drawing.Size(100, 60)
        Me.UltraButton_LIGHTSTEELBLUE.TabIndex = 17
        Me.UltraButton_LIGHTSTEELBLUE.Text = "R"
        Me.UltraButton_LIGHTSTEELBLUE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_MAGENTA
        '
        Me.UltraButton_MAGENTA.AcceptsFocus = False
        Appearance21.BackColor = System.Drawing.Color.Magenta
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_MAGENTA.Appearance = Appearance21
        Me.UltraButton_MAGENTA.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.UltraButton_MAGENTA.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_MAGENTA.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_MAGENTA.Location = New System.Drawing.Point(342, 419)
        Me.UltraButton_MAGENTA.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_MAGENTA.Name = "UltraButton_MAGENTA"
        Me.UltraButton_MAGENTA.Size = New System.Drawing.Size(100, 60)
        Me.UltraButton_MAGENTA.TabIndex = 24
        Me.UltraButton_MAGENTA.Text = "Z"
        Me.UltraButton_MAGENTA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_CRIMSON
        '
        Me.UltraButton_CRIMSON.AcceptsFocus = False
        Appearance22.BackColor = System.Drawing.Color.Crimson
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_CRIMSON.Appearance = Appearance22
        Me.UltraButton_CRIMSON.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.UltraButton_CRIMSON.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_CRIMSON.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_CRIMSON.Location = New System.Drawing.Point(122, 419)
        Me.UltraButton_CRIMSON.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_CRIMSON.Name = "UltraButton_CRIMSON"
        Me.UltraButton_CRIMSON.Size = New System.Drawing.Size(100, 60)
        Me.UltraButton_CRIMSON.TabIndex = 22
        Me.UltraButton_CRIMSON.Text = "W"
        Me.UltraButton_CRIMSON.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_MEDIUMORCHID
        '
        Me.UltraButton_MEDIUMORCHID.AcceptsFocus = False
        Appearance23.BackColor = System.Drawing.Color.MediumOrchid
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_MEDIUMORCHID.Appearance = Appearance23
        Me.UltraButton_MEDIUMORCHID.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.UltraButton_MEDIUMORCHID.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_MEDIUMORCHID.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_MEDIUMORCHID.Location = New System.Drawing.Point(232, 419)
        Me.UltraButton_MEDIUMORCHID.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_MEDIUMORCHID.Name = "UltraButton_MEDIUMORCHID"
        Me.UltraButton_MEDIUMORCHID.Size = New System.Drawing.Size(100, 60)
        Me.UltraButton_MEDIUMORCHID.TabIndex = 23
        Me.UltraButton_MEDIUMORCHID.Text = "Y"
        Me.UltraButton_MEDIUMORCHID.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_SLATEBLUE
        '
        Me.UltraButton_SLATEBLUE.AcceptsFocus = False
        Appearance24.BackColor = System.Drawing.Color.SlateBlue
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_SLATEBLUE.Appearance = Appearance24
        Me.UltraButton_SLATEBLUE.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.UltraButton_SLATEBLUE.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_SLATEBLUE.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_SLATEBLUE.Location = New System.Drawing.Point(12, 419)
        Me.UltraButton_SLATEBLUE.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_SLATEBLUE.Name = "UltraButton_SLATEBLUE"
        Me.UltraButton_SLATEBLUE.Size = New System.Drawing.Size(100, 60)
        Me.UltraButton_SLATEBLUE.TabIndex = 21
        Me.UltraButton_SLATEBLUE.Text = "V"
        Me.UltraButton_SLATEBLUE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Pub_SELECT_COLOR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(454, 577)
        Me.Controls.Add(Me.UltraButton_MAGENTA)
        Me.Controls.Add(Me.UltraButton_CRIMSON)
        Me.Controls.Add(Me.UltraButton_MEDIUMORCHID)
        Me.Controls.Add(Me.UltraButton_SLATEBLUE)
        Me.Controls.Add(Me.UltraButton_DODGERBLUE)
        Me.Controls.Add(Me.UltraButton_DEEPSKYBLUE)
        Me.Controls.Add(Me.UltraButton_STEELBLUE)
        Me.Controls.Add(Me.UltraButton_LIGHTSTEELBLUE)
        Me.Controls.Add(Me.UltraButton_FORESTGREEN)
        Me.Controls.Add(Me.UltraButton_SEAGREEN)
        Me.Controls.Add(Me.UltraButton_SPRINGGREEN)
        Me.Controls.Add(Me.UltraButton_PALEGREEN)
        Me.Controls.Add(Me.UltraButton_KHAKI)
        Me.Controls.Add(Me.UltraButton_DARKKHAKI)
        Me.Controls.Add(Me.UltraButton_GOLD)
        Me.Controls.Add(Me.UltraButton_DARKGOLDENROD)
        Me.Controls.Add(Me.UltraButton_TAN)
        Me.Controls.Add(Me.UltraButton_CHOCOLATE)
        Me.Controls.Add(Me.UltraButton_LIGHTSALMON)
        Me.Controls.Add(Me.UltraButton_SILVER)
        Me.Controls.Add(Me.UltraButton_RED)
        Me.Controls.Add(Me.UltraButton_INDIANRED)
        Me.Controls.Add(Me.UltraButton_ORANGERED)
        Me.Controls.Add(Me.UltraButton_DIMGRAY)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.lab_F_options)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Pub_SELECT_COLOR"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Pub_SELECT_COLOR"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents UltraButton_DIMGRAY As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_ORANGERED As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_INDIANRED As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_RED As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_SILVER As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_LIGHTSALMON As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_CHOCOLATE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_TAN As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_DARKGOLDENROD As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_GOLD As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_DARKKHAKI As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_KHAKI As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_PALEGREEN As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_SPRINGGREEN As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_SEAGREEN As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_FORESTGREEN As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_DODGERBLUE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_DEEPSKYBLUE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_STEELBLUE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_LIGHTSTEELBLUE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_MAGENTA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_CRIMSON As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_MEDIUMORCHID As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_SLATEBLUE As Infragistics.Win.Misc.UltraButton
End Class
