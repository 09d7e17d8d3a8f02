<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_AutoZadaci_ZAMJENA_SIROVINE_Main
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_AutoZadaci_ZAMJENA_SIROVINE_Main))
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Me.btn_primke_NE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_primke_DA = New Infragistics.Win.Misc.UltraButton()
        Me.txt_primke_da_ne = New System.Windows.Forms.TextBox()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat_03 = New System.Windows.Forms.Label()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.lbl_MAIN_SIROVINA_CURRENT = New System.Windows.Forms.Label()
        Me.lbl_stat_02 = New System.Windows.Forms.Label()
        Me.lbl_stat_01 = New System.Windows.Forms.Label()
        Me.lbl_MAIN_SIROVINA_NEW = New System.Windows.Forms.Label()
        Me.lbl_stat_04 = New System.Windows.Forms.Label()
        Me.lbl_stat_05 = New System.Windows.Forms.Label()
        Me.lbl_stat_06 = New System.Windows.Forms.Label()
        Me.lbl_kolicina_primke = New System.Windows.Forms.Label()
        Me.lbl_kolicina_izdatnice = New System.Windows.Forms.Label()
        Me.lbl_kolicina_otpisi = New System.Windows.Forms.Label()
        Me.lbl_kolicina_inventure = New System.Windows.Forms.Label()
        Me.btn_izdatnice_NE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_izdatnice_DA = New Infragistics.Win.Misc.UltraButton()
        Me.txt_izdatnice_da_ne = New System.Windows.Forms.TextBox()
        Me.btn_otpisi_NE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_otpisi_DA = New Infragistics.Win.Misc.UltraButton()
        Me.txt_otpisi_da_ne = New System.Windows.Forms.TextBox()
        Me.btn_inventure_NE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_inventure_DA = New Infragistics.Win.Misc.UltraButton()
        Me.txt_inventure_da_ne = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'btn_primke_NE
        '
        Me.btn_primke_NE.AcceptsFocus = False
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btn_primke_NE.Appearance = Appearance2
        Me.btn_primke_NE.Location = New System.Drawing.Point(586, 242)
        Me.btn_primke_NE.Name = "btn_primke_NE"
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btn_primke_NE.PressedAppearance = Appearance3
        Me.btn_primke_NE.Size = New System.Drawing.Size(60, 33)
        Me.btn_primke_NE.TabIndex = 8
        Me.btn_primke_NE.Text = "x NE"
        Me.btn_primke_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btn_primke_NE.Visible = False
        '
        'btn_primke_DA
        '
        Me.btn_primke_DA.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btn_primke_DA.Appearance = Appearance9
        Me.btn_primke_DA.Location = New System.Drawing.Point(517, 242)
        Me.btn_primke_DA.Name = "btn_primke_DA"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btn_primke_DA.PressedAppearance = Appearance10
        Me.btn_primke_DA.Size = New System.Drawing.Size(60, 33)
        Me.btn_primke_DA.TabIndex = 7
        Me.btn_primke_DA.Text = "x DA"
        Me.btn_primke_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btn_primke_DA.Visible = False
        '
        'txt_primke_da_ne
        '
        Me.txt_primke_da_ne.BackColor = System.Drawing.Color.White
        Me.txt_primke_da_ne.ForeColor = System.Drawing.Color.Black
        Me.txt_primke_da_ne.Location = New System.Drawing.Point(452, 243)
        Me.txt_primke_da_ne.MaxLength = 1
        Me.txt_primke_da_ne.Name = "txt_primke_da_ne"
        Me.txt_primke_da_ne.Size = New System.Drawing.Size(53, 30)
        Me.txt_primke_da_ne.TabIndex = 6
        Me.txt_primke_da_ne.Text = "D"
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.ForeColor = System.Drawing.Color.White
        Appearance8.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance8
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(523, 499)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraButton_Cancel.PressedAppearance = Appearance14
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(220, 72)
        Me.UltraButton_Cancel.TabIndex = 29
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Me.UltraButton_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.ForeColor = System.Drawing.Color.White
        Appearance15.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance15
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(295, 499)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraButton_OK.PressedAppearance = Appearance16
        Me.UltraButton_OK.Size = New System.Drawing.Size(220, 72)
        Me.UltraButton_OK.TabIndex = 28
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_03
        '
        Me.lbl_stat_03.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_03.Location = New System.Drawing.Point(6, 244)
        Me.lbl_stat_03.Name = "lbl_stat_03"
        Me.lbl_stat_03.Size = New System.Drawing.Size(238, 31)
        Me.lbl_stat_03.TabIndex = 4
        Me.lbl_stat_03.Text = "x Kolicina u primkama:"
        Me.lbl_stat_03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_description.Location = New System.Drawing.Point(6, 101)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(739, 73)
        Me.lbl_description.TabIndex = 1
        Me.lbl_description.Text = "x Blue POS nudi automatsku opciju zamjene sirovine u svim skladisnim dokumentima" &
    ". Automatska zamjena sirovina je nepovratna akcija te se preporučuje dodatna pro" &
    "vjera prije pokretanja."
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(1, 552)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(750, 26)
        Me.lab_F_options.TabIndex = 26
        Me.lab_F_options.Text = "xx ENTER - Nastavak    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_headline
        '
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_headline.Location = New System.Drawing.Point(5, 6)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(740, 94)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "x AUTOMATSKA ZAMJENA SIROVINE U SVIM SKLADISNIM DOKUMENTIMA"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_MAIN_SIROVINA_CURRENT
        '
        Me.lbl_MAIN_SIROVINA_CURRENT.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_MAIN_SIROVINA_CURRENT.ForeColor = System.Drawing.Color.White
        Me.lbl_MAIN_SIROVINA_CURRENT.Location = New System.Drawing.Point(314, 175)
        Me.lbl_MAIN_SIROVINA_CURRENT.Name = "lbl_MAIN_SIROVINA_CURRENT"
        Me.lbl_MAIN_SIROVINA_CURRENT.Size = New System.Drawing.Size(431, 56)
        Me.lbl_MAIN_SIROVINA_CURRENT.TabIndex = 3
        Me.lbl_MAIN_SIROVINA_CURRENT.Text = "x TEXT GOES HERE:"
        Me.lbl_MAIN_SIROVINA_CURRENT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_02
        '
        Me.lbl_stat_02.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_02.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_02.Location = New System.Drawing.Point(12, 427)
        Me.lbl_stat_02.Name = "lbl_stat_02"
        Me.lbl_stat_02.Size = New System.Drawing.Size(296, 54)
        Me.lbl_stat_02.TabIndex = 24
        Me.lbl_stat_02.Text = "xSirovina sa kojom se zamjenjuje (NOVA SIROVINA):"
        Me.lbl_stat_02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_01
        '
        Me.lbl_stat_01.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_01.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_01.Location = New System.Drawing.Point(12, 175)
        Me.lbl_stat_01.Name = "lbl_stat_01"
        Me.lbl_stat_01.Size = New System.Drawing.Size(296, 56)
        Me.lbl_stat_01.TabIndex = 2
        Me.lbl_stat_01.Text = "xSirovina koja se zamjenjuje  (STARA SIROVINA):"
        Me.lbl_stat_01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_MAIN_SIROVINA_NEW
        '
        Me.lbl_MAIN_SIROVINA_NEW.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_MAIN_SIROVINA_NEW.ForeColor = System.Drawing.Color.White
        Me.lbl_MAIN_SIROVINA_NEW.Location = New System.Drawing.Point(314, 426)
        Me.lbl_MAIN_SIROVINA_NEW.Name = "lbl_MAIN_SIROVINA_NEW"
        Me.lbl_MAIN_SIROVINA_NEW.Size = New System.Drawing.Size(431, 56)
        Me.lbl_MAIN_SIROVINA_NEW.TabIndex = 25
        Me.lbl_MAIN_SIROVINA_NEW.Text = "x TEXT GOES HERE:"
        Me.lbl_MAIN_SIROVINA_NEW.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_04
        '
        Me.lbl_stat_04.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_04.Location = New System.Drawing.Point(6, 284)
        Me.lbl_stat_04.Name = "lbl_stat_04"
        Me.lbl_stat_04.Size = New System.Drawing.Size(238, 31)
        Me.lbl_stat_04.TabIndex = 9
        Me.lbl_stat_04.Text = "x Kolicina u izdatnicama:"
        Me.lbl_stat_04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_05
        '
        Me.lbl_stat_05.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_05.Location = New System.Drawing.Point(6, 324)
        Me.lbl_stat_05.Name = "lbl_stat_05"
        Me.lbl_stat_05.Size = New System.Drawing.Size(238, 31)
        Me.lbl_stat_05.TabIndex = 14
        Me.lbl_stat_05.Text = "x Kolicina u otpisima:"
        Me.lbl_stat_05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_06
        '
        Me.lbl_stat_06.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_06.Location = New System.Drawing.Point(6, 364)
        Me.lbl_stat_06.Name = "lbl_stat_06"
        Me.lbl_stat_06.Size = New System.Drawing.Size(238, 31)
        Me.lbl_stat_06.TabIndex = 19
        Me.lbl_stat_06.Text = "x Kolicina u inventurama:"
        Me.lbl_stat_06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_kolicina_primke
        '
        Me.lbl_kolicina_primke.ForeColor = System.Drawing.Color.White
        Me.lbl_kolicina_primke.Location = New System.Drawing.Point(245, 244)
        Me.lbl_kolicina_primke.Name = "lbl_kolicina_primke"
        Me.lbl_kolicina_primke.Size = New System.Drawing.Size(155, 31)
        Me.lbl_kolicina_primke.TabIndex = 5
        Me.lbl_kolicina_primke.Text = "x 12345678,99"
        Me.lbl_kolicina_primke.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_kolicina_izdatnice
        '
        Me.lbl_kolicina_izdatnice.ForeColor = System.Drawing.Color.White
        Me.lbl_kolicina_izdatnice.Location = New System.Drawing.Point(245, 284)
        Me.lbl_kolicina_izdatnice.Name = "lbl_kolicina_izdatnice"
        Me.lbl_kolicina_izdatnice.Size = New System.Drawing.Size(155, 31)
        Me.lbl_kolicina_izdatnice.TabIndex = 10
        Me.lbl_kolicina_izdatnice.Text = "x 12345678,99"
        Me.lbl_kolicina_izdatnice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_kolicina_otpisi
        '
        Me.lbl_kolicina_otpisi.ForeColor = System.Drawing.Color.White
        Me.lbl_kolicina_otpisi.Location = New System.Drawing.Point(245, 324)
        Me.lbl_kolicina_otpisi.Name = "lbl_kolicina_otpisi"
        Me.lbl_kolicina_otpisi.Size = New System.Drawing.Size(155, 31)
        Me.lbl_kolicina_otpisi.TabIndex = 15
        Me.lbl_kolicina_otpisi.Text = "x 12345678,99"
        Me.lbl_kolicina_otpisi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_kolicina_inventure
        '
        Me.lbl_kolicina_inventure.ForeColor = System.Drawing.Color.White
        Me.lbl_kolicina_inventure.Location = New System.Drawing.Point(245, 364)
        Me.lbl_kolicina_inventure.Name = "lbl_kolicina_inventure"
        Me.lbl_kolicina_inventure.Size = New System.Drawing.Size(155, 31)
        Me.lbl_kolicina_inventure.TabIndex = 20
        Me.lbl_kolicina_inventure.Text = "x 12345678,99"
        Me.lbl_kolicina_inventure.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn_izdatnice_NE
        '
        Me.btn_izdatnice_NE.AcceptsFocus = False
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btn_izdatnice_NE.Appearance = Appearance13
        Me.btn_izdatnice_NE.Location = New System.Drawing.Point(586, 282)
        Me.btn_izdatnice_NE.Name = "btn_izdatnice_NE"
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btn_izdatnice_NE.PressedAppearance = Appearance17
        Me.btn_izdatnice_NE.Size = New System.Drawing.Size(60, 33)
        Me.btn_izdatnice_NE.TabIndex = 13
        Me.btn_izdatnice_NE.Text = "x NE"
        Me.btn_izdatnice_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btn_izdatnice_NE.Visible = False
        '
        'btn_izdatnice_DA
        '
        Me.btn_izdatnice_DA.AcceptsFocus = False
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btn_izdatnice_DA.Appearance = Appearance18
        Me.btn_izdatnice_DA.Location = New System.Drawing.Point(517, 282)
        Me.btn_izdatnice_DA.Name = "btn_izdatnice_DA"
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btn_izdatnice_DA.PressedAppearance = Appearance19
        Me.btn_izdatnice_DA.Size = New System.Drawing.Size(60, 33)
        Me.btn_izdatnice_DA.TabIndex = 12
        Me.btn_izdatnice_DA.Text = "x DA"
        Me.btn_izdatnice_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btn_izdatnice_DA.Visible = False
        '
        'txt_izdatnice_da_ne
        '
        Me.txt_izdatnice_da_ne.BackColor = System.Drawing.Color.White
        Me.txt_izdatnice_da_ne.ForeColor = System.Drawing.Color.Black
        Me.txt_izdatnice_da_ne.Location = New System.Drawing.Point(452, 283)
        Me.txt_izdatnice_da_ne.MaxLength = 1
        Me.txt_izdatnice_da_ne.Name = "txt_izdatnice_da_ne"
        Me.txt_izdatnice_da_ne.Size = New System.Drawing.Size(53, 30)
        Me.txt_izdatnice_da_ne.TabIndex = 11
        Me.txt_izdatnice_da_ne.Text = "D"
        '
        'btn_otpisi_NE
        '
        Me.btn_otpisi_NE.AcceptsFocus = False
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btn_otpisi_NE.Appearance = Appearance20
        Me.btn_otpisi_NE.Location = New System.Drawing.Point(586, 322)
        Me.btn_otpisi_NE.Name = "btn_otpisi_NE"
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btn_otpisi_NE.PressedAppearance = Appearance21
        Me.btn_otpisi_NE.Size = New System.Drawing.Size(60, 33)
        Me.btn_otpisi_NE.TabIndex = 18
        Me.btn_otpisi_NE.Text = "x NE"
        Me.btn_otpisi_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btn_otpisi_NE.Visible = False
        '
        'btn_otpisi_DA
        '
        Me.btn_otpisi_DA.AcceptsFocus = False
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btn_otpisi_DA.Appearance = Appearance22
        Me.btn_otpisi_DA.Location = New System.Drawing.Point(517, 322)
        Me.btn_otpisi_DA.Name = "btn_otpisi_DA"
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btn_otpisi_DA.PressedAppearance = Appearance23
        Me.btn_otpisi_DA.Size = New System.Drawing.Size(60, 33)
        Me.btn_otpisi_DA.TabIndex = 17
        Me.btn_otpisi_DA.Text = "x DA"
        Me.btn_otpisi_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btn_otpisi_DA.Visible = False
        '
        'txt_otpisi_da_ne
        '
        Me.txt_otpisi_da_ne.BackColor = System.Drawing.Color.White
        Me.txt_otpisi_da_ne.ForeColor = System.Drawing.Color.Black
        Me.txt_otpisi_da_ne.Location = New System.Drawing.Point(452, 323)
        Me.txt_otpisi_da_ne.MaxLength = 1
        Me.txt_otpisi_da_ne.Name = "txt_otpisi_da_ne"
        Me.txt_otpisi_da_ne.Size = New System.Drawing.Size(53, 30)
        Me.txt_otpisi_da_ne.TabIndex = 16
        Me.txt_otpisi_da_ne.Text = "D"
        '
        'btn_inventure_NE
        '
        Me.btn_inventure_NE.AcceptsFocus = False
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btn_inventure_NE.Appearance = Appearance24
        Me.btn_inventure_NE.Location = New System.Drawing.Point(586, 362)
        Me.btn_inventure_NE.Name = "btn_inventure_NE"
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btn_inventure_NE.PressedAppearance = Appearance25
        Me.btn_inventure_NE.Size = New System.Drawing.Size(60, 33)
        Me.btn_inventure_NE.TabIndex = 23
        Me.btn_inventure_NE.Text = "x NE"
        Me.btn_inventure_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btn_inventure_NE.Visible = False
        '
        'btn_inventure_DA
        '
        Me.btn_inventure_DA.AcceptsFocus = False
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btn_inventure_DA.Appearance = Appearance26
        Me.btn_inventure_DA.Location = New System.Drawing.Point(517, 362)
        Me.btn_inventure_DA.Name = "btn_inventure_DA"
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btn_inventure_DA.PressedAppearance = Appearance27
        Me.btn_inventure_DA.Size = New System.Drawing.Size(60, 33)
        Me.btn_inventure_DA.TabIndex = 22
        Me.btn_inventure_DA.Text = "x DA"
        Me.btn_inventure_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btn_inventure_DA.Visible = False
        '
        'txt_inventure_da_ne
        '
        Me.txt_inventure_da_ne.BackColor = System.Drawing.Color.White
        Me.txt_inventure_da_ne.ForeColor = System.Drawing.Color.Black
        Me.txt_inventure_da_ne.Location = New System.Drawing.Point(452, 363)
        Me.txt_inventure_da_ne.MaxLength = 1
        Me.txt_inventure_da_ne.Name = "txt_inventure_da_ne"
        Me.txt_inventure_da_ne.Size = New System.Drawing.Size(53, 30)
        Me.txt_inventure_da_ne.TabIndex = 21
        Me.txt_inventure_da_ne.Text = "D"
        '
        'frm_Service_AutoZadaci_ZAMJENA_SIROVINE_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(750, 579)
        Me.Controls.Add(Me.btn_inventure_NE)
        Me.Controls.Add(Me.btn_inventure_DA)
        Me.Controls.Add(Me.txt_inventure_da_ne)
        Me.Controls.Add(Me.btn_otpisi_NE)
        Me.Controls.Add(Me.btn_otpisi_DA)
        Me.Controls.Add(Me.txt_otpisi_da_ne)
        Me.Controls.Add(Me.btn_izdatnice_NE)
        Me.Controls.Add(Me.btn_izdatnice_DA)
        Me.Controls.Add(Me.txt_izdatnice_da_ne)
        Me.Controls.Add(Me.lbl_kolicina_inventure)
        Me.Controls.Add(Me.lbl_kolicina_otpisi)
        Me.Controls.Add(Me.lbl_kolicina_izdatnice)
        Me.Controls.Add(Me.lbl_kolicina_primke)
        Me.Controls.Add(Me.lbl_stat_06)
        Me.Controls.Add(Me.lbl_stat_05)
        Me.Controls.Add(Me.lbl_stat_04)
        Me.Controls.Add(Me.lbl_MAIN_SIROVINA_NEW)
        Me.Controls.Add(Me.lbl_stat_02)
        Me.Controls.Add(Me.lbl_stat_01)
        Me.Controls.Add(Me.lbl_MAIN_SIROVINA_CURRENT)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.btn_primke_NE)
        Me.Controls.Add(Me.btn_primke_DA)
        Me.Controls.Add(Me.txt_primke_da_ne)
        Me.Controls.Add(Me.lbl_stat_03)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_AutoZadaci_ZAMJENA_SIROVINE_Main"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_AutoZadaci_ZAMJENA_SIROVINE_Main"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_primke_NE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_primke_DA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_primke_da_ne As System.Windows.Forms.TextBox
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat_03 As System.Windows.Forms.Label
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Private WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents lbl_MAIN_SIROVINA_CURRENT As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_02 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_01 As System.Windows.Forms.Label
    Friend WithEvents lbl_MAIN_SIROVINA_NEW As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_04 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_05 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_06 As System.Windows.Forms.Label
    Friend WithEvents lbl_kolicina_primke As System.Windows.Forms.Label
    Friend WithEvents lbl_kolicina_izdatnice As System.Windows.Forms.Label
    Friend WithEvents lbl_kolicina_otpisi As System.Windows.Forms.Label
    Friend WithEvents lbl_kolicina_inventure As System.Windows.Forms.Label
    Friend WithEvents btn_izdatnice_NE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_izdatnice_DA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_izdatnice_da_ne As System.Windows.Forms.TextBox
    Friend WithEvents btn_otpisi_NE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_otpisi_DA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_otpisi_da_ne As System.Windows.Forms.TextBox
    Friend WithEvents btn_inventure_NE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_inventure_DA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_inventure_da_ne As System.Windows.Forms.TextBox
End Class
