<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Rest_KPD_KATEGORIJE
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
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Rest_KPD_KATEGORIJE))
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_stat_5 = New System.Windows.Forms.Label()
        Me.lbl_stat_4 = New System.Windows.Forms.Label()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lab_F_options_3 = New System.Windows.Forms.Label()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.btn_clear_00x00x0 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_select_00x00x0 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_clear_00x00 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_select_00x00 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_clear_00x0 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_select_00x0 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_clear_00 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_select_00 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_clear_A = New Infragistics.Win.Misc.UltraButton()
        Me.btn_select_A = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_filter_00x00x0 = New System.Windows.Forms.Label()
        Me.lbl_filter_00x00 = New System.Windows.Forms.Label()
        Me.lbl_filter_00x0 = New System.Windows.Forms.Label()
        Me.lbl_filter_00 = New System.Windows.Forms.Label()
        Me.lbl_filter_A = New System.Windows.Forms.Label()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbl_stat_5
        '
        Me.lbl_stat_5.AutoEllipsis = True
        Me.lbl_stat_5.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_5.Location = New System.Drawing.Point(12, 482)
        Me.lbl_stat_5.Name = "lbl_stat_5"
        Me.lbl_stat_5.Size = New System.Drawing.Size(230, 22)
        Me.lbl_stat_5.TabIndex = 18
        Me.lbl_stat_5.Text = "x Kategorija 5:"
        Me.lbl_stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.AutoEllipsis = True
        Me.lbl_stat_4.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_4.Location = New System.Drawing.Point(12, 388)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(230, 22)
        Me.lbl_stat_4.TabIndex = 14
        Me.lbl_stat_4.Text = "x Kategorija 4:"
        Me.lbl_stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.AutoEllipsis = True
        Me.lbl_stat_3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_3.Location = New System.Drawing.Point(12, 294)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(230, 22)
        Me.lbl_stat_3.TabIndex = 10
        Me.lbl_stat_3.Text = "x Kategorija 3:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.AutoEllipsis = True
        Me.lbl_stat_2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(12, 200)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(230, 22)
        Me.lbl_stat_2.TabIndex = 6
        Me.lbl_stat_2.Text = "x Kategorija 2:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.AutoEllipsis = True
        Me.lbl_stat_1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(12, 106)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(230, 22)
        Me.lbl_stat_1.TabIndex = 2
        Me.lbl_stat_1.Text = "x Kategorija 1:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lab_F_options_3
        '
        Me.lab_F_options_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options_3.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_3.Location = New System.Drawing.Point(2, 625)
        Me.lab_F_options_3.Name = "lab_F_options_3"
        Me.lab_F_options_3.Size = New System.Drawing.Size(618, 26)
        Me.lab_F_options_3.TabIndex = 22
        Me.lab_F_options_3.Text = "x ENTER - Odaberi    ESC - Izlaz"
        Me.lab_F_options_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(2, 599)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(618, 26)
        Me.lab_F_options_2.TabIndex = 23
        Me.lab_F_options_2.Text = "x ENTER - Odaberi    ESC - Izlaz"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_clear_00x00x0
        '
        Me.btn_clear_00x00x0.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.ForeColor = System.Drawing.Color.White
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_clear_00x00x0.Appearance = Appearance15
        Me.btn_clear_00x00x0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_clear_00x00x0.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_clear_00x00x0.Location = New System.Drawing.Point(540, 464)
        Me.btn_clear_00x00x0.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_clear_00x00x0.Name = "btn_clear_00x00x0"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_clear_00x00x0.PressedAppearance = Appearance16
        Me.btn_clear_00x00x0.Size = New System.Drawing.Size(70, 40)
        Me.btn_clear_00x00x0.TabIndex = 21
        Me.btn_clear_00x00x0.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_select_00x00x0
        '
        Me.btn_select_00x00x0.AcceptsFocus = False
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.White
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_select_00x00x0.Appearance = Appearance17
        Me.btn_select_00x00x0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_select_00x00x0.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_select_00x00x0.Location = New System.Drawing.Point(460, 464)
        Me.btn_select_00x00x0.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_select_00x00x0.Name = "btn_select_00x00x0"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_select_00x00x0.PressedAppearance = Appearance18
        Me.btn_select_00x00x0.Size = New System.Drawing.Size(70, 40)
        Me.btn_select_00x00x0.TabIndex = 20
        Me.btn_select_00x00x0.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_clear_00x00
        '
        Me.btn_clear_00x00.AcceptsFocus = False
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance36.FontData.BoldAsString = "True"
        Appearance36.ForeColor = System.Drawing.Color.White
        Appearance36.Image = CType(resources.GetObject("Appearance36.Image"), Object)
        Appearance36.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance36.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_clear_00x00.Appearance = Appearance36
        Me.btn_clear_00x00.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_clear_00x00.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_clear_00x00.Location = New System.Drawing.Point(540, 370)
        Me.btn_clear_00x00.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_clear_00x00.Name = "btn_clear_00x00"
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_clear_00x00.PressedAppearance = Appearance37
        Me.btn_clear_00x00.Size = New System.Drawing.Size(70, 40)
        Me.btn_clear_00x00.TabIndex = 17
        Me.btn_clear_00x00.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_select_00x00
        '
        Me.btn_select_00x00.AcceptsFocus = False
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.ForeColor = System.Drawing.Color.White
        Appearance38.Image = CType(resources.GetObject("Appearance38.Image"), Object)
        Appearance38.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance38.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_select_00x00.Appearance = Appearance38
        Me.btn_select_00x00.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_select_00x00.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_select_00x00.Location = New System.Drawing.Point(460, 370)
        Me.btn_select_00x00.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_select_00x00.Name = "btn_select_00x00"
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_select_00x00.PressedAppearance = Appearance39
        Me.btn_select_00x00.Size = New System.Drawing.Size(70, 40)
        Me.btn_select_00x00.TabIndex = 16
        Me.btn_select_00x00.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_clear_00x0
        '
        Me.btn_clear_00x0.AcceptsFocus = False
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance32.FontData.BoldAsString = "True"
        Appearance32.ForeColor = System.Drawing.Color.White
        Appearance32.Image = CType(resources.GetObject("Appearance32.Image"), Object)
        Appearance32.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance32.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_clear_00x0.Appearance = Appearance32
        Me.btn_clear_00x0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_clear_00x0.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_clear_00x0.Location = New System.Drawing.Point(540, 276)
        Me.btn_clear_00x0.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_clear_00x0.Name = "btn_clear_00x0"
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_clear_00x0.PressedAppearance = Appearance33
        Me.btn_clear_00x0.Size = New System.Drawing.Size(70, 40)
        Me.btn_clear_00x0.TabIndex = 13
        Me.btn_clear_00x0.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_select_00x0
        '
        Me.btn_select_00x0.AcceptsFocus = False
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance34.FontData.BoldAsString = "True"
        Appearance34.ForeColor = System.Drawing.Color.White
        Appearance34.Image = CType(resources.GetObject("Appearance34.Image"), Object)
        Appearance34.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance34.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_select_00x0.Appearance = Appearance34
        Me.btn_select_00x0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_select_00x0.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_select_00x0.Location = New System.Drawing.Point(460, 276)
        Me.btn_select_00x0.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_select_00x0.Name = "btn_select_00x0"
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_select_00x0.PressedAppearance = Appearance35
        Me.btn_select_00x0.Size = New System.Drawing.Size(70, 40)
        Me.btn_select_00x0.TabIndex = 12
        Me.btn_select_00x0.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_clear_00
        '
        Me.btn_clear_00.AcceptsFocus = False
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance28.FontData.BoldAsString = "True"
        Appearance28.ForeColor = System.Drawing.Color.White
        Appearance28.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        Appearance28.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance28.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_clear_00.Appearance = Appearance28
        Me.btn_clear_00.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_clear_00.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_clear_00.Location = New System.Drawing.Point(540, 182)
        Me.btn_clear_00.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_clear_00.Name = "btn_clear_00"
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_clear_00.PressedAppearance = Appearance29
        Me.btn_clear_00.Size = New System.Drawing.Size(70, 40)
        Me.btn_clear_00.TabIndex = 9
        Me.btn_clear_00.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_select_00
        '
        Me.btn_select_00.AcceptsFocus = False
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance30.FontData.BoldAsString = "True"
        Appearance30.ForeColor = System.Drawing.Color.White
        Appearance30.Image = CType(resources.GetObject("Appearance30.Image"), Object)
        Appearance30.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance30.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_select_00.Appearance = Appearance30
        Me.btn_select_00.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_select_00.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_select_00.Location = New System.Drawing.Point(460, 182)
        Me.btn_select_00.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_select_00.Name = "btn_select_00"
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_select_00.PressedAppearance = Appearance31
        Me.btn_select_00.Size = New System.Drawing.Size(70, 40)
        Me.btn_select_00.TabIndex = 8
        Me.btn_select_00.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_clear_A
        '
        Me.btn_clear_A.AcceptsFocus = False
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.ForeColor = System.Drawing.Color.White
        Appearance24.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance24.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_clear_A.Appearance = Appearance24
        Me.btn_clear_A.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_clear_A.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_clear_A.Location = New System.Drawing.Point(540, 88)
        Me.btn_clear_A.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_clear_A.Name = "btn_clear_A"
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_clear_A.PressedAppearance = Appearance25
        Me.btn_clear_A.Size = New System.Drawing.Size(70, 40)
        Me.btn_clear_A.TabIndex = 5
        Me.btn_clear_A.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_select_A
        '
        Me.btn_select_A.AcceptsFocus = False
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.FontData.BoldAsString = "True"
        Appearance26.ForeColor = System.Drawing.Color.White
        Appearance26.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        Appearance26.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance26.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_select_A.Appearance = Appearance26
        Me.btn_select_A.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_select_A.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_select_A.Location = New System.Drawing.Point(460, 88)
        Me.btn_select_A.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_select_A.Name = "btn_select_A"
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_select_A.PressedAppearance = Appearance27
        Me.btn_select_A.Size = New System.Drawing.Size(70, 40)
        Me.btn_select_A.TabIndex = 4
        Me.btn_select_A.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_filter_00x00x0
        '
        Me.lbl_filter_00x00x0.AutoEllipsis = True
        Me.lbl_filter_00x00x0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_filter_00x00x0.ForeColor = System.Drawing.Color.White
        Me.lbl_filter_00x00x0.Location = New System.Drawing.Point(12, 505)
        Me.lbl_filter_00x00x0.Name = "lbl_filter_00x00x0"
        Me.lbl_filter_00x00x0.Size = New System.Drawing.Size(601, 50)
        Me.lbl_filter_00x00x0.TabIndex = 19
        Me.lbl_filter_00x00x0.Text = "x 01.11.0 Žitarice 2"
        '
        'lbl_filter_00x00
        '
        Me.lbl_filter_00x00.AutoEllipsis = True
        Me.lbl_filter_00x00.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_filter_00x00.ForeColor = System.Drawing.Color.White
        Me.lbl_filter_00x00.Location = New System.Drawing.Point(12, 411)
        Me.lbl_filter_00x00.Name = "lbl_filter_00x00"
        Me.lbl_filter_00x00.Size = New System.Drawing.Size(601, 50)
        Me.lbl_filter_00x00.TabIndex = 15
        Me.lbl_filter_00x00.Text = "x 01.11 Žitarice"
        '
        'lbl_filter_00x0
        '
        Me.lbl_filter_00x0.AutoEllipsis = True
        Me.lbl_filter_00x0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_filter_00x0.ForeColor = System.Drawing.Color.White
        Me.lbl_filter_00x0.Location = New System.Drawing.Point(12, 317)
        Me.lbl_filter_00x0.Name = "lbl_filter_00x0"
        Me.lbl_filter_00x0.Size = New System.Drawing.Size(601, 50)
        Me.lbl_filter_00x0.TabIndex = 11
        Me.lbl_filter_00x0.Text = "x 01.1 Jednogodisnji usjevi"
        '
        'lbl_filter_00
        '
        Me.lbl_filter_00.AutoEllipsis = True
        Me.lbl_filter_00.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_filter_00.ForeColor = System.Drawing.Color.White
        Me.lbl_filter_00.Location = New System.Drawing.Point(12, 223)
        Me.lbl_filter_00.Name = "lbl_filter_00"
        Me.lbl_filter_00.Size = New System.Drawing.Size(601, 50)
        Me.lbl_filter_00.TabIndex = 7
        Me.lbl_filter_00.Text = "x 01 Biljni proizvodi"
        '
        'lbl_filter_A
        '
        Me.lbl_filter_A.AutoEllipsis = True
        Me.lbl_filter_A.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_filter_A.ForeColor = System.Drawing.Color.White
        Me.lbl_filter_A.Location = New System.Drawing.Point(12, 129)
        Me.lbl_filter_A.Name = "lbl_filter_A"
        Me.lbl_filter_A.Size = New System.Drawing.Size(601, 50)
        Me.lbl_filter_A.TabIndex = 3
        Me.lbl_filter_A.Text = "x A POLJOPRIVREDA"
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(2, 573)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(618, 26)
        Me.lab_F_options_1.TabIndex = 24
        Me.lab_F_options_1.Text = "x ENTER - Odaberi    ESC - Izlaz"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.ForeColor = System.Drawing.Color.White
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Appearance23.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance23.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance23
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(417, 570)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance22
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(196, 72)
        Me.UltraButton_Cancel.TabIndex = 26
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.ForeColor = System.Drawing.Color.White
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance14.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance14
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(215, 570)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance13
        Me.UltraButton_OK.Size = New System.Drawing.Size(196, 72)
        Me.UltraButton_OK.TabIndex = 25
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_description.Location = New System.Drawing.Point(6, 52)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(607, 32)
        Me.lbl_description.TabIndex = 1
        Me.lbl_description.Text = "x Odaberite osnovnu kategoriju te podkategorije KPS sifri za koje zelite prikaz s" & _
    "ifri u listi."
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(6, 5)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(607, 46)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x KATEGORIJE KPD ŠIFRI"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Rest_KPD_KATEGORIJE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(620, 652)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lbl_stat_5)
        Me.Controls.Add(Me.lbl_stat_4)
        Me.Controls.Add(Me.lbl_stat_3)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.lab_F_options_3)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Controls.Add(Me.btn_clear_00x00x0)
        Me.Controls.Add(Me.btn_select_00x00x0)
        Me.Controls.Add(Me.btn_clear_00x00)
        Me.Controls.Add(Me.btn_select_00x00)
        Me.Controls.Add(Me.btn_clear_00x0)
        Me.Controls.Add(Me.btn_select_00x0)
        Me.Controls.Add(Me.btn_clear_00)
        Me.Controls.Add(Me.btn_select_00)
        Me.Controls.Add(Me.btn_clear_A)
        Me.Controls.Add(Me.btn_select_A)
        Me.Controls.Add(Me.lbl_filter_00x00x0)
        Me.Controls.Add(Me.lbl_filter_00x00)
        Me.Controls.Add(Me.lbl_filter_00x0)
        Me.Controls.Add(Me.lbl_filter_00)
        Me.Controls.Add(Me.lbl_filter_A)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Rest_KPD_KATEGORIJE"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Rest_KPD_KATEGORIJE"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_stat_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_3 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents btn_clear_00x00x0 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_select_00x00x0 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_clear_00x00 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_select_00x00 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_clear_00x0 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_select_00x0 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_clear_00 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_select_00 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_clear_A As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_select_A As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_filter_00x00x0 As System.Windows.Forms.Label
    Friend WithEvents lbl_filter_00x00 As System.Windows.Forms.Label
    Friend WithEvents lbl_filter_00x0 As System.Windows.Forms.Label
    Friend WithEvents lbl_filter_00 As System.Windows.Forms.Label
    Friend WithEvents lbl_filter_A As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
End Class
