<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Info_LICENCA_Edit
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Info_LICENCA_Edit))
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.btn_android_NE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_android_DA = New Infragistics.Win.Misc.UltraButton()
        Me.btn_skladiste_NE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_skladiste_DA = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_android = New System.Windows.Forms.Label()
        Me.lbl_skladiste = New System.Windows.Forms.Label()
        Me.lbl_stat_8 = New System.Windows.Forms.Label()
        Me.lbl_stat_7 = New System.Windows.Forms.Label()
        Me.btn_narudzba_NE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_narudzba_DA = New Infragistics.Win.Misc.UltraButton()
        Me.btn_stolovi_NE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_stolovi_DA = New Infragistics.Win.Misc.UltraButton()
        Me.btn_version_TOUCH = New Infragistics.Win.Misc.UltraButton()
        Me.btn_version_PC = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_version = New System.Windows.Forms.Label()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_narudzba = New System.Windows.Forms.Label()
        Me.lbl_stolovi = New System.Windows.Forms.Label()
        Me.lbl_stat_6 = New System.Windows.Forms.Label()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btn_android_NE
        '
        Me.btn_android_NE.AcceptsFocus = False
        Appearance1.BackColor = System.Drawing.Color.SteelBlue
        Appearance1.BackColor2 = System.Drawing.Color.Black
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ForeColor = System.Drawing.Color.White
        Me.btn_android_NE.Appearance = Appearance1
        Me.btn_android_NE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_android_NE.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_android_NE.Location = New System.Drawing.Point(501, 386)
        Me.btn_android_NE.Name = "btn_android_NE"
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_android_NE.PressedAppearance = Appearance3
        Me.btn_android_NE.Size = New System.Drawing.Size(81, 42)
        Me.btn_android_NE.TabIndex = 21
        Me.btn_android_NE.Text = "NE"
        Me.btn_android_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_android_DA
        '
        Me.btn_android_DA.AcceptsFocus = False
        Appearance5.BackColor = System.Drawing.Color.SteelBlue
        Appearance5.BackColor2 = System.Drawing.Color.Black
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.ForeColor = System.Drawing.Color.White
        Me.btn_android_DA.Appearance = Appearance5
        Me.btn_android_DA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_android_DA.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_android_DA.Location = New System.Drawing.Point(414, 386)
        Me.btn_android_DA.Name = "btn_android_DA"
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_android_DA.PressedAppearance = Appearance7
        Me.btn_android_DA.Size = New System.Drawing.Size(81, 42)
        Me.btn_android_DA.TabIndex = 20
        Me.btn_android_DA.Text = "DA"
        Me.btn_android_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_skladiste_NE
        '
        Me.btn_skladiste_NE.AcceptsFocus = False
        Appearance13.BackColor = System.Drawing.Color.SteelBlue
        Appearance13.BackColor2 = System.Drawing.Color.Black
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.ForeColor = System.Drawing.Color.White
        Me.btn_skladiste_NE.Appearance = Appearance13
        Me.btn_skladiste_NE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_skladiste_NE.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_skladiste_NE.Location = New System.Drawing.Point(501, 332)
        Me.btn_skladiste_NE.Name = "btn_skladiste_NE"
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_skladiste_NE.PressedAppearance = Appearance15
        Me.btn_skladiste_NE.Size = New System.Drawing.Size(81, 42)
        Me.btn_skladiste_NE.TabIndex = 17
        Me.btn_skladiste_NE.Text = "NE"
        Me.btn_skladiste_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_skladiste_DA
        '
        Me.btn_skladiste_DA.AcceptsFocus = False
        Appearance9.BackColor = System.Drawing.Color.SteelBlue
        Appearance9.BackColor2 = System.Drawing.Color.Black
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.ForeColor = System.Drawing.Color.White
        Me.btn_skladiste_DA.Appearance = Appearance9
        Me.btn_skladiste_DA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_skladiste_DA.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_skladiste_DA.Location = New System.Drawing.Point(414, 332)
        Me.btn_skladiste_DA.Name = "btn_skladiste_DA"
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_skladiste_DA.PressedAppearance = Appearance11
        Me.btn_skladiste_DA.Size = New System.Drawing.Size(81, 42)
        Me.btn_skladiste_DA.TabIndex = 16
        Me.btn_skladiste_DA.Text = "DA"
        Me.btn_skladiste_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_android
        '
        Me.lbl_android.AutoEllipsis = True
        Me.lbl_android.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_android.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_android.Location = New System.Drawing.Point(345, 386)
        Me.lbl_android.Name = "lbl_android"
        Me.lbl_android.Size = New System.Drawing.Size(63, 43)
        Me.lbl_android.TabIndex = 19
        Me.lbl_android.Text = "xDA"
        Me.lbl_android.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_skladiste
        '
        Me.lbl_skladiste.AutoEllipsis = True
        Me.lbl_skladiste.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_skladiste.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_skladiste.Location = New System.Drawing.Point(345, 332)
        Me.lbl_skladiste.Name = "lbl_skladiste"
        Me.lbl_skladiste.Size = New System.Drawing.Size(63, 43)
        Me.lbl_skladiste.TabIndex = 15
        Me.lbl_skladiste.Text = "xDA"
        Me.lbl_skladiste.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_8
        '
        Me.lbl_stat_8.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_8.Location = New System.Drawing.Point(10, 386)
        Me.lbl_stat_8.Name = "lbl_stat_8"
        Me.lbl_stat_8.Size = New System.Drawing.Size(334, 43)
        Me.lbl_stat_8.TabIndex = 18
        Me.lbl_stat_8.Text = "Korištenje Android serv.:"
        Me.lbl_stat_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_7
        '
        Me.lbl_stat_7.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_7.Location = New System.Drawing.Point(10, 332)
        Me.lbl_stat_7.Name = "lbl_stat_7"
        Me.lbl_stat_7.Size = New System.Drawing.Size(334, 43)
        Me.lbl_stat_7.TabIndex = 14
        Me.lbl_stat_7.Text = "Korištenje skladišta:"
        Me.lbl_stat_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_narudzba_NE
        '
        Me.btn_narudzba_NE.AcceptsFocus = False
        Appearance17.BackColor = System.Drawing.Color.SteelBlue
        Appearance17.BackColor2 = System.Drawing.Color.Black
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.ForeColor = System.Drawing.Color.White
        Me.btn_narudzba_NE.Appearance = Appearance17
        Me.btn_narudzba_NE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_narudzba_NE.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_narudzba_NE.Location = New System.Drawing.Point(501, 278)
        Me.btn_narudzba_NE.Name = "btn_narudzba_NE"
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_narudzba_NE.PressedAppearance = Appearance21
        Me.btn_narudzba_NE.Size = New System.Drawing.Size(81, 42)
        Me.btn_narudzba_NE.TabIndex = 13
        Me.btn_narudzba_NE.Text = "NE"
        Me.btn_narudzba_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_narudzba_DA
        '
        Me.btn_narudzba_DA.AcceptsFocus = False
        Appearance23.BackColor = System.Drawing.Color.SteelBlue
        Appearance23.BackColor2 = System.Drawing.Color.Black
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.ForeColor = System.Drawing.Color.White
        Me.btn_narudzba_DA.Appearance = Appearance23
        Me.btn_narudzba_DA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_narudzba_DA.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_narudzba_DA.Location = New System.Drawing.Point(414, 278)
        Me.btn_narudzba_DA.Name = "btn_narudzba_DA"
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_narudzba_DA.PressedAppearance = Appearance25
        Me.btn_narudzba_DA.Size = New System.Drawing.Size(81, 42)
        Me.btn_narudzba_DA.TabIndex = 12
        Me.btn_narudzba_DA.Text = "DA"
        Me.btn_narudzba_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_stolovi_NE
        '
        Me.btn_stolovi_NE.AcceptsFocus = False
        Appearance27.BackColor = System.Drawing.Color.SteelBlue
        Appearance27.BackColor2 = System.Drawing.Color.Black
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.ForeColor = System.Drawing.Color.White
        Me.btn_stolovi_NE.Appearance = Appearance27
        Me.btn_stolovi_NE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_stolovi_NE.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_stolovi_NE.Location = New System.Drawing.Point(501, 224)
        Me.btn_stolovi_NE.Name = "btn_stolovi_NE"
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_stolovi_NE.PressedAppearance = Appearance29
        Me.btn_stolovi_NE.Size = New System.Drawing.Size(81, 42)
        Me.btn_stolovi_NE.TabIndex = 9
        Me.btn_stolovi_NE.Text = "NE"
        Me.btn_stolovi_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_stolovi_DA
        '
        Me.btn_stolovi_DA.AcceptsFocus = False
        Appearance18.BackColor = System.Drawing.Color.SteelBlue
        Appearance18.BackColor2 = System.Drawing.Color.Black
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.ForeColor = System.Drawing.Color.White
        Me.btn_stolovi_DA.Appearance = Appearance18
        Me.btn_stolovi_DA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_stolovi_DA.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_stolovi_DA.Location = New System.Drawing.Point(414, 224)
        Me.btn_stolovi_DA.Name = "btn_stolovi_DA"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_stolovi_DA.PressedAppearance = Appearance20
        Me.btn_stolovi_DA.Size = New System.Drawing.Size(81, 42)
        Me.btn_stolovi_DA.TabIndex = 8
        Me.btn_stolovi_DA.Text = "DA"
        Me.btn_stolovi_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_version_TOUCH
        '
        Me.btn_version_TOUCH.AcceptsFocus = False
        Appearance31.BackColor = System.Drawing.Color.SteelBlue
        Appearance31.BackColor2 = System.Drawing.Color.Black
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.ForeColor = System.Drawing.Color.White
        Me.btn_version_TOUCH.Appearance = Appearance31
        Me.btn_version_TOUCH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_version_TOUCH.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_version_TOUCH.Location = New System.Drawing.Point(501, 152)
        Me.btn_version_TOUCH.Name = "btn_version_TOUCH"
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_version_TOUCH.PressedAppearance = Appearance32
        Me.btn_version_TOUCH.Size = New System.Drawing.Size(81, 42)
        Me.btn_version_TOUCH.TabIndex = 5
        Me.btn_version_TOUCH.Text = "Touch"
        Me.btn_version_TOUCH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_version_PC
        '
        Me.btn_version_PC.AcceptsFocus = False
        Appearance33.BackColor = System.Drawing.Color.SteelBlue
        Appearance33.BackColor2 = System.Drawing.Color.Black
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance33.ForeColor = System.Drawing.Color.White
        Me.btn_version_PC.Appearance = Appearance33
        Me.btn_version_PC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_version_PC.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_version_PC.Location = New System.Drawing.Point(414, 152)
        Me.btn_version_PC.Name = "btn_version_PC"
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_version_PC.PressedAppearance = Appearance34
        Me.btn_version_PC.Size = New System.Drawing.Size(81, 42)
        Me.btn_version_PC.TabIndex = 4
        Me.btn_version_PC.Text = "PC"
        Me.btn_version_PC.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_version
        '
        Me.lbl_version.AutoEllipsis = True
        Me.lbl_version.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_version.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_version.Location = New System.Drawing.Point(246, 152)
        Me.lbl_version.Name = "lbl_version"
        Me.lbl_version.Size = New System.Drawing.Size(162, 43)
        Me.lbl_version.TabIndex = 3
        Me.lbl_version.Text = "Touch"
        Me.lbl_version.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(10, 152)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(235, 43)
        Me.lbl_stat_1.TabIndex = 2
        Me.lbl_stat_1.Text = "Verzija programa:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_headline
        '
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_headline.Location = New System.Drawing.Point(5, 5)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(582, 63)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "PODEŠAVANJE LICENCE"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_description.Location = New System.Drawing.Point(5, 69)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(582, 67)
        Me.lbl_description.TabIndex = 1
        Me.lbl_description.Text = "Opcija za definiranje osnovnih postavki programa bez obzira na vrijednosti koje s" & _
    "u definirane BluePOS licencom."
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance22.BackColor = System.Drawing.Color.SteelBlue
        Appearance22.BackColor2 = System.Drawing.Color.Black
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.ForeColor = System.Drawing.Color.White
        Appearance22.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance22.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance22.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance22
        Me.UltraButton_Cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(402, 509)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance35
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(180, 72)
        Me.UltraButton_Cancel.TabIndex = 31
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Appearance24.BackColor = System.Drawing.Color.SteelBlue
        Appearance24.BackColor2 = System.Drawing.Color.Black
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.ForeColor = System.Drawing.Color.White
        Appearance24.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance24.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance24
        Me.UltraButton_OK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(212, 509)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance26
        Me.UltraButton_OK.Size = New System.Drawing.Size(180, 72)
        Me.UltraButton_OK.TabIndex = 30
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_narudzba
        '
        Me.lbl_narudzba.AutoEllipsis = True
        Me.lbl_narudzba.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_narudzba.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_narudzba.Location = New System.Drawing.Point(345, 278)
        Me.lbl_narudzba.Name = "lbl_narudzba"
        Me.lbl_narudzba.Size = New System.Drawing.Size(63, 43)
        Me.lbl_narudzba.TabIndex = 11
        Me.lbl_narudzba.Text = "xDA"
        Me.lbl_narudzba.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stolovi
        '
        Me.lbl_stolovi.AutoEllipsis = True
        Me.lbl_stolovi.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stolovi.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stolovi.Location = New System.Drawing.Point(345, 224)
        Me.lbl_stolovi.Name = "lbl_stolovi"
        Me.lbl_stolovi.Size = New System.Drawing.Size(63, 43)
        Me.lbl_stolovi.TabIndex = 7
        Me.lbl_stolovi.Text = "xDA"
        Me.lbl_stolovi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_6
        '
        Me.lbl_stat_6.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_6.Location = New System.Drawing.Point(10, 278)
        Me.lbl_stat_6.Name = "lbl_stat_6"
        Me.lbl_stat_6.Size = New System.Drawing.Size(334, 43)
        Me.lbl_stat_6.TabIndex = 10
        Me.lbl_stat_6.Text = "Korištenje narudžbi:"
        Me.lbl_stat_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_3.Location = New System.Drawing.Point(10, 224)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(334, 43)
        Me.lbl_stat_3.TabIndex = 6
        Me.lbl_stat_3.Text = "Korištenje stolova:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Service_Info_LICENCA_Edit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(594, 593)
        Me.Controls.Add(Me.btn_android_NE)
        Me.Controls.Add(Me.btn_android_DA)
        Me.Controls.Add(Me.btn_skladiste_NE)
        Me.Controls.Add(Me.btn_skladiste_DA)
        Me.Controls.Add(Me.lbl_android)
        Me.Controls.Add(Me.lbl_skladiste)
        Me.Controls.Add(Me.lbl_stat_8)
        Me.Controls.Add(Me.lbl_stat_7)
        Me.Controls.Add(Me.btn_narudzba_NE)
        Me.Controls.Add(Me.btn_narudzba_DA)
        Me.Controls.Add(Me.btn_stolovi_NE)
        Me.Controls.Add(Me.btn_stolovi_DA)
        Me.Controls.Add(Me.btn_version_TOUCH)
        Me.Controls.Add(Me.btn_version_PC)
        Me.Controls.Add(Me.lbl_version)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lbl_narudzba)
        Me.Controls.Add(Me.lbl_stolovi)
        Me.Controls.Add(Me.lbl_stat_6)
        Me.Controls.Add(Me.lbl_stat_3)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Info_LICENCA_Edit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PODEŠAVANJE LICENCE"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_android_NE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_android_DA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_skladiste_NE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_skladiste_DA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_android As System.Windows.Forms.Label
    Friend WithEvents lbl_skladiste As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_8 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_7 As System.Windows.Forms.Label
    Friend WithEvents btn_narudzba_NE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_narudzba_DA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_stolovi_NE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_stolovi_DA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_version_TOUCH As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_version_PC As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_version As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_narudzba As System.Windows.Forms.Label
    Friend WithEvents lbl_stolovi As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
End Class
