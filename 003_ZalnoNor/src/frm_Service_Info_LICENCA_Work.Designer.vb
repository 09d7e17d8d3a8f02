<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Info_LICENCA_Work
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
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Info_LICENCA_Work))
    Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Me.lbl_stat_2_11 = New System.Windows.Forms.Label()
    Me.lbl_adresa_tvrtke_broj = New System.Windows.Forms.Label()
    Me.lbl_stat_2_12 = New System.Windows.Forms.Label()
    Me.lbl_mjesto_tvrtke = New System.Windows.Forms.Label()
    Me.lbl_stat_1_6 = New System.Windows.Forms.Label()
    Me.lbl_mjesto_objekta = New System.Windows.Forms.Label()
    Me.lbl_stat_1_5 = New System.Windows.Forms.Label()
    Me.lbl_adresa_objekta_broj = New System.Windows.Forms.Label()
    Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
    Me.lbl_stat_main_2 = New System.Windows.Forms.Label()
    Me.lbl_stat_3_7 = New System.Windows.Forms.Label()
    Me.lbl_stat_2_10 = New System.Windows.Forms.Label()
    Me.lbl_stat_main_1 = New System.Windows.Forms.Label()
    Me.lbl_stat_main_3 = New System.Windows.Forms.Label()
    Me.lbl_stat_2_9 = New System.Windows.Forms.Label()
    Me.lbl_stat_2_8 = New System.Windows.Forms.Label()
    Me.lbl_stat_2_6 = New System.Windows.Forms.Label()
    Me.lbl_stat_2_4 = New System.Windows.Forms.Label()
    Me.lbl_stat_1_1 = New System.Windows.Forms.Label()
    Me.lbl_stat_1_2 = New System.Windows.Forms.Label()
    Me.lbl_stat_1_3 = New System.Windows.Forms.Label()
    Me.lbl_stat_1_4 = New System.Windows.Forms.Label()
    Me.lbl_stat_2_3 = New System.Windows.Forms.Label()
    Me.lbl_stat_2_2 = New System.Windows.Forms.Label()
    Me.lbl_stat_2_1 = New System.Windows.Forms.Label()
    Me.lbl_main = New System.Windows.Forms.Label()
    Me.lbl_stat_3_5 = New System.Windows.Forms.Label()
    Me.lbl_stat_3_2 = New System.Windows.Forms.Label()
    Me.picbox_zalnoNor = New System.Windows.Forms.PictureBox()
    Me.lbl_skladiste = New System.Windows.Forms.Label()
    Me.lbl_narudzba = New System.Windows.Forms.Label()
    Me.lbl_stolovi = New System.Windows.Forms.Label()
    Me.lbl_fax = New System.Windows.Forms.Label()
    Me.lbl_IBAN = New System.Windows.Forms.Label()
    Me.lbl_tel = New System.Windows.Forms.Label()
    Me.lbl_oib = New System.Windows.Forms.Label()
    Me.lbl_vlasnik = New System.Windows.Forms.Label()
    Me.lbl_postanski_broj_tvrtke = New System.Windows.Forms.Label()
    Me.lbl_adresa_tvrtke_naziv = New System.Windows.Forms.Label()
    Me.lbl_naziv_tvrtke = New System.Windows.Forms.Label()
    Me.lbl_tip_objekta = New System.Windows.Forms.Label()
    Me.lbl_adresa_objekta_naziv = New System.Windows.Forms.Label()
    Me.lbl_postanski_broj_objekta = New System.Windows.Forms.Label()
    Me.lbl_naziv_objekta = New System.Windows.Forms.Label()
    Me.lab_F_options = New System.Windows.Forms.Label()
    CType(Me.picbox_zalnoNor, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'lbl_stat_2_11
    '
    Me.lbl_stat_2_11.Font = New System.Drawing.Font("Tahoma", 11.25!)
    Me.lbl_stat_2_11.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat_2_11.Location = New System.Drawing.Point(359, 194)
    Me.lbl_stat_2_11.Name = "lbl_stat_2_11"
    Me.lbl_stat_2_11.Size = New System.Drawing.Size(114, 24)
    Me.lbl_stat_2_11.TabIndex = 28
    Me.lbl_stat_2_11.Text = "xAdresa broj:"
    Me.lbl_stat_2_11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_adresa_tvrtke_broj
    '
    Me.lbl_adresa_tvrtke_broj.AutoEllipsis = True
    Me.lbl_adresa_tvrtke_broj.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_adresa_tvrtke_broj.ForeColor = System.Drawing.Color.Khaki
    Me.lbl_adresa_tvrtke_broj.Location = New System.Drawing.Point(474, 194)
    Me.lbl_adresa_tvrtke_broj.Name = "lbl_adresa_tvrtke_broj"
    Me.lbl_adresa_tvrtke_broj.Size = New System.Drawing.Size(220, 24)
    Me.lbl_adresa_tvrtke_broj.TabIndex = 29
    Me.lbl_adresa_tvrtke_broj.Text = "Text goes here"
    Me.lbl_adresa_tvrtke_broj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_stat_2_12
    '
    Me.lbl_stat_2_12.Font = New System.Drawing.Font("Tahoma", 11.25!)
    Me.lbl_stat_2_12.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat_2_12.Location = New System.Drawing.Point(359, 244)
    Me.lbl_stat_2_12.Name = "lbl_stat_2_12"
    Me.lbl_stat_2_12.Size = New System.Drawing.Size(114, 24)
    Me.lbl_stat_2_12.TabIndex = 32
    Me.lbl_stat_2_12.Text = "x Mjesto:"
    Me.lbl_stat_2_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_mjesto_tvrtke
    '
    Me.lbl_mjesto_tvrtke.AutoEllipsis = True
    Me.lbl_mjesto_tvrtke.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_mjesto_tvrtke.ForeColor = System.Drawing.Color.Khaki
    Me.lbl_mjesto_tvrtke.Location = New System.Drawing.Point(474, 244)
    Me.lbl_mjesto_tvrtke.Name = "lbl_mjesto_tvrtke"
    Me.lbl_mjesto_tvrtke.Size = New System.Drawing.Size(220, 24)
    Me.lbl_mjesto_tvrtke.TabIndex = 33
    Me.lbl_mjesto_tvrtke.Text = "Text goes here"
    Me.lbl_mjesto_tvrtke.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_stat_1_6
    '
    Me.lbl_stat_1_6.Font = New System.Drawing.Font("Tahoma", 11.25!)
    Me.lbl_stat_1_6.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat_1_6.Location = New System.Drawing.Point(12, 369)
    Me.lbl_stat_1_6.Name = "lbl_stat_1_6"
    Me.lbl_stat_1_6.Size = New System.Drawing.Size(114, 24)
    Me.lbl_stat_1_6.TabIndex = 21
    Me.lbl_stat_1_6.Text = "x Mjesto:"
    Me.lbl_stat_1_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_mjesto_objekta
    '
    Me.lbl_mjesto_objekta.AutoEllipsis = True
    Me.lbl_mjesto_objekta.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_mjesto_objekta.ForeColor = System.Drawing.Color.Khaki
    Me.lbl_mjesto_objekta.Location = New System.Drawing.Point(127, 369)
    Me.lbl_mjesto_objekta.Name = "lbl_mjesto_objekta"
    Me.lbl_mjesto_objekta.Size = New System.Drawing.Size(220, 24)
    Me.lbl_mjesto_objekta.TabIndex = 22
    Me.lbl_mjesto_objekta.Text = "Text goes here"
    Me.lbl_mjesto_objekta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_stat_1_5
    '
    Me.lbl_stat_1_5.Font = New System.Drawing.Font("Tahoma", 11.25!)
    Me.lbl_stat_1_5.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat_1_5.Location = New System.Drawing.Point(12, 319)
    Me.lbl_stat_1_5.Name = "lbl_stat_1_5"
    Me.lbl_stat_1_5.Size = New System.Drawing.Size(114, 24)
    Me.lbl_stat_1_5.TabIndex = 17
    Me.lbl_stat_1_5.Text = "xAdresa broj:"
    Me.lbl_stat_1_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_adresa_objekta_broj
    '
    Me.lbl_adresa_objekta_broj.AutoEllipsis = True
    Me.lbl_adresa_objekta_broj.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_adresa_objekta_broj.ForeColor = System.Drawing.Color.Khaki
    Me.lbl_adresa_objekta_broj.Location = New System.Drawing.Point(127, 319)
    Me.lbl_adresa_objekta_broj.Name = "lbl_adresa_objekta_broj"
    Me.lbl_adresa_objekta_broj.Size = New System.Drawing.Size(220, 24)
    Me.lbl_adresa_objekta_broj.TabIndex = 18
    Me.lbl_adresa_objekta_broj.Text = "Text goes here"
    Me.lbl_adresa_objekta_broj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'UltraButton_Cancel
    '
    Me.UltraButton_Cancel.AcceptsFocus = False
    Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance3.FontData.BoldAsString = "True"
    Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
    Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.UltraButton_Cancel.Appearance = Appearance3
    Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.75!)
    Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
    Me.UltraButton_Cancel.Location = New System.Drawing.Point(475, 430)
    Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
    Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
    Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_Cancel.PressedAppearance = Appearance4
    Me.UltraButton_Cancel.Size = New System.Drawing.Size(220, 72)
    Me.UltraButton_Cancel.TabIndex = 45
    Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'lbl_stat_main_2
    '
    Me.lbl_stat_main_2.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_stat_main_2.ForeColor = System.Drawing.Color.Gold
    Me.lbl_stat_main_2.Location = New System.Drawing.Point(359, 119)
    Me.lbl_stat_main_2.Name = "lbl_stat_main_2"
    Me.lbl_stat_main_2.Size = New System.Drawing.Size(335, 24)
    Me.lbl_stat_main_2.TabIndex = 23
    Me.lbl_stat_main_2.Text = "x Podaci o tvrtki"
    Me.lbl_stat_main_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_stat_3_7
    '
    Me.lbl_stat_3_7.Font = New System.Drawing.Font("Tahoma", 11.25!)
    Me.lbl_stat_3_7.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat_3_7.Location = New System.Drawing.Point(159, 157)
    Me.lbl_stat_3_7.Name = "lbl_stat_3_7"
    Me.lbl_stat_3_7.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.lbl_stat_3_7.Size = New System.Drawing.Size(95, 24)
    Me.lbl_stat_3_7.TabIndex = 4
    Me.lbl_stat_3_7.Text = "x Skladiste:"
    Me.lbl_stat_3_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_stat_2_10
    '
    Me.lbl_stat_2_10.Font = New System.Drawing.Font("Tahoma", 11.25!)
    Me.lbl_stat_2_10.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat_2_10.Location = New System.Drawing.Point(359, 319)
    Me.lbl_stat_2_10.Name = "lbl_stat_2_10"
    Me.lbl_stat_2_10.Size = New System.Drawing.Size(114, 24)
    Me.lbl_stat_2_10.TabIndex = 38
    Me.lbl_stat_2_10.Text = "x IBAN broj:"
    Me.lbl_stat_2_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_stat_main_1
    '
    Me.lbl_stat_main_1.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_stat_main_1.ForeColor = System.Drawing.Color.Gold
    Me.lbl_stat_main_1.Location = New System.Drawing.Point(12, 219)
    Me.lbl_stat_main_1.Name = "lbl_stat_main_1"
    Me.lbl_stat_main_1.Size = New System.Drawing.Size(335, 24)
    Me.lbl_stat_main_1.TabIndex = 10
    Me.lbl_stat_main_1.Text = "x Podaci o objektu"
    Me.lbl_stat_main_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_stat_main_3
    '
    Me.lbl_stat_main_3.Font = New System.Drawing.Font("Tahoma", 12.75!)
    Me.lbl_stat_main_3.ForeColor = System.Drawing.Color.Gold
    Me.lbl_stat_main_3.Location = New System.Drawing.Point(12, 132)
    Me.lbl_stat_main_3.Name = "lbl_stat_main_3"
    Me.lbl_stat_main_3.Size = New System.Drawing.Size(293, 24)
    Me.lbl_stat_main_3.TabIndex = 1
    Me.lbl_stat_main_3.Text = "x Postavke programa"
    Me.lbl_stat_main_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_stat_2_9
    '
    Me.lbl_stat_2_9.Font = New System.Drawing.Font("Tahoma", 11.25!)
    Me.lbl_stat_2_9.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat_2_9.Location = New System.Drawing.Point(359, 369)
    Me.lbl_stat_2_9.Name = "lbl_stat_2_9"
    Me.lbl_stat_2_9.Size = New System.Drawing.Size(114, 24)
    Me.lbl_stat_2_9.TabIndex = 42
    Me.lbl_stat_2_9.Text = "x Fax:"
    Me.lbl_stat_2_9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_stat_2_8
    '
    Me.lbl_stat_2_8.Font = New System.Drawing.Font("Tahoma", 11.25!)
    Me.lbl_stat_2_8.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat_2_8.Location = New System.Drawing.Point(359, 344)
    Me.lbl_stat_2_8.Name = "lbl_stat_2_8"
    Me.lbl_stat_2_8.Size = New System.Drawing.Size(114, 24)
    Me.lbl_stat_2_8.TabIndex = 40
    Me.lbl_stat_2_8.Text = "x Telefon:"
    Me.lbl_stat_2_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_stat_2_6
    '
    Me.lbl_stat_2_6.Font = New System.Drawing.Font("Tahoma", 11.25!)
    Me.lbl_stat_2_6.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat_2_6.Location = New System.Drawing.Point(359, 294)
    Me.lbl_stat_2_6.Name = "lbl_stat_2_6"
    Me.lbl_stat_2_6.Size = New System.Drawing.Size(114, 24)
    Me.lbl_stat_2_6.TabIndex = 36
    Me.lbl_stat_2_6.Text = "x OIB broj:"
    Me.lbl_stat_2_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_stat_2_4
    '
    Me.lbl_stat_2_4.Font = New System.Drawing.Font("Tahoma", 11.25!)
    Me.lbl_stat_2_4.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat_2_4.Location = New System.Drawing.Point(359, 269)
    Me.lbl_stat_2_4.Name = "lbl_stat_2_4"
    Me.lbl_stat_2_4.Size = New System.Drawing.Size(114, 24)
    Me.lbl_stat_2_4.TabIndex = 34
    Me.lbl_stat_2_4.Text = "x Vlasnik:"
    Me.lbl_stat_2_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_stat_1_1
    '
    Me.lbl_stat_1_1.Font = New System.Drawing.Font("Tahoma", 11.25!)
    Me.lbl_stat_1_1.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat_1_1.Location = New System.Drawing.Point(12, 244)
    Me.lbl_stat_1_1.Name = "lbl_stat_1_1"
    Me.lbl_stat_1_1.Size = New System.Drawing.Size(114, 24)
    Me.lbl_stat_1_1.TabIndex = 11
    Me.lbl_stat_1_1.Text = "x Tip objekta:"
    Me.lbl_stat_1_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_stat_1_2
    '
    Me.lbl_stat_1_2.Font = New System.Drawing.Font("Tahoma", 11.25!)
    Me.lbl_stat_1_2.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat_1_2.Location = New System.Drawing.Point(12, 269)
    Me.lbl_stat_1_2.Name = "lbl_stat_1_2"
    Me.lbl_stat_1_2.Size = New System.Drawing.Size(114, 24)
    Me.lbl_stat_1_2.TabIndex = 13
    Me.lbl_stat_1_2.Text = "x Naziv objekta:"
    Me.lbl_stat_1_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_stat_1_3
    '
    Me.lbl_stat_1_3.Font = New System.Drawing.Font("Tahoma", 11.25!)
    Me.lbl_stat_1_3.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat_1_3.Location = New System.Drawing.Point(12, 294)
    Me.lbl_stat_1_3.Name = "lbl_stat_1_3"
    Me.lbl_stat_1_3.Size = New System.Drawing.Size(114, 24)
    Me.lbl_stat_1_3.TabIndex = 15
    Me.lbl_stat_1_3.Text = "xAdresa naziv:"
    Me.lbl_stat_1_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_stat_1_4
    '
    Me.lbl_stat_1_4.Font = New System.Drawing.Font("Tahoma", 11.25!)
    Me.lbl_stat_1_4.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat_1_4.Location = New System.Drawing.Point(12, 344)
    Me.lbl_stat_1_4.Name = "lbl_stat_1_4"
    Me.lbl_stat_1_4.Size = New System.Drawing.Size(114, 24)
    Me.lbl_stat_1_4.TabIndex = 19
    Me.lbl_stat_1_4.Text = "xPošta:"
    Me.lbl_stat_1_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_stat_2_3
    '
    Me.lbl_stat_2_3.Font = New System.Drawing.Font("Tahoma", 11.25!)
    Me.lbl_stat_2_3.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat_2_3.Location = New System.Drawing.Point(359, 219)
    Me.lbl_stat_2_3.Name = "lbl_stat_2_3"
    Me.lbl_stat_2_3.Size = New System.Drawing.Size(114, 24)
    Me.lbl_stat_2_3.TabIndex = 30
    Me.lbl_stat_2_3.Text = "xPošta:"
    Me.lbl_stat_2_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_stat_2_2
    '
    Me.lbl_stat_2_2.Font = New System.Drawing.Font("Tahoma", 11.25!)
    Me.lbl_stat_2_2.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat_2_2.Location = New System.Drawing.Point(359, 169)
    Me.lbl_stat_2_2.Name = "lbl_stat_2_2"
    Me.lbl_stat_2_2.Size = New System.Drawing.Size(114, 24)
    Me.lbl_stat_2_2.TabIndex = 26
    Me.lbl_stat_2_2.Text = "xAdresa naziv:"
    Me.lbl_stat_2_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_stat_2_1
    '
    Me.lbl_stat_2_1.Font = New System.Drawing.Font("Tahoma", 11.25!)
    Me.lbl_stat_2_1.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat_2_1.Location = New System.Drawing.Point(359, 144)
    Me.lbl_stat_2_1.Name = "lbl_stat_2_1"
    Me.lbl_stat_2_1.Size = New System.Drawing.Size(114, 24)
    Me.lbl_stat_2_1.TabIndex = 24
    Me.lbl_stat_2_1.Text = "x Naziv tvrtke:"
    Me.lbl_stat_2_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_main
    '
    Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_main.Location = New System.Drawing.Point(5, 6)
    Me.lbl_main.Name = "lbl_main"
    Me.lbl_main.Size = New System.Drawing.Size(336, 103)
    Me.lbl_main.TabIndex = 0
    Me.lbl_main.Text = "x LICENCA PROGRAMA JE ISTEKLA ILI NIJE VALJANA MOZE STATI"
    Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lbl_stat_3_5
    '
    Me.lbl_stat_3_5.Font = New System.Drawing.Font("Tahoma", 11.25!)
    Me.lbl_stat_3_5.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat_3_5.Location = New System.Drawing.Point(12, 182)
    Me.lbl_stat_3_5.Name = "lbl_stat_3_5"
    Me.lbl_stat_3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.lbl_stat_3_5.Size = New System.Drawing.Size(95, 24)
    Me.lbl_stat_3_5.TabIndex = 6
    Me.lbl_stat_3_5.Text = "x Narudžba:"
    Me.lbl_stat_3_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_stat_3_2
    '
    Me.lbl_stat_3_2.Font = New System.Drawing.Font("Tahoma", 11.25!)
    Me.lbl_stat_3_2.ForeColor = System.Drawing.Color.DarkKhaki
    Me.lbl_stat_3_2.Location = New System.Drawing.Point(12, 157)
    Me.lbl_stat_3_2.Name = "lbl_stat_3_2"
    Me.lbl_stat_3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.lbl_stat_3_2.Size = New System.Drawing.Size(95, 24)
    Me.lbl_stat_3_2.TabIndex = 2
    Me.lbl_stat_3_2.Text = "x Stolovi:"
    Me.lbl_stat_3_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'picbox_zalnoNor
    '
    Me.picbox_zalnoNor.Image = CType(resources.GetObject("picbox_zalnoNor.Image"), System.Drawing.Image)
    Me.picbox_zalnoNor.Location = New System.Drawing.Point(347, 6)
    Me.picbox_zalnoNor.Name = "picbox_zalnoNor"
    Me.picbox_zalnoNor.Size = New System.Drawing.Size(355, 103)
    Me.picbox_zalnoNor.TabIndex = 327
    Me.picbox_zalnoNor.TabStop = False
    '
    'lbl_skladiste
    '
    Me.lbl_skladiste.AutoEllipsis = True
    Me.lbl_skladiste.Font = New System.Drawing.Font("Tahoma", 12.75!)
    Me.lbl_skladiste.ForeColor = System.Drawing.Color.Khaki
    Me.lbl_skladiste.Location = New System.Drawing.Point(255, 157)
    Me.lbl_skladiste.Name = "lbl_skladiste"
    Me.lbl_skladiste.Size = New System.Drawing.Size(50, 24)
    Me.lbl_skladiste.TabIndex = 5
    Me.lbl_skladiste.Text = "xDA"
    Me.lbl_skladiste.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_narudzba
    '
    Me.lbl_narudzba.AutoEllipsis = True
    Me.lbl_narudzba.Font = New System.Drawing.Font("Tahoma", 12.75!)
    Me.lbl_narudzba.ForeColor = System.Drawing.Color.Khaki
    Me.lbl_narudzba.Location = New System.Drawing.Point(108, 182)
    Me.lbl_narudzba.Name = "lbl_narudzba"
    Me.lbl_narudzba.Size = New System.Drawing.Size(50, 24)
    Me.lbl_narudzba.TabIndex = 7
    Me.lbl_narudzba.Text = "xDA"
    Me.lbl_narudzba.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_stolovi
    '
    Me.lbl_stolovi.AutoEllipsis = True
    Me.lbl_stolovi.Font = New System.Drawing.Font("Tahoma", 12.75!)
    Me.lbl_stolovi.ForeColor = System.Drawing.Color.Khaki
    Me.lbl_stolovi.Location = New System.Drawing.Point(108, 157)
    Me.lbl_stolovi.Name = "lbl_stolovi"
    Me.lbl_stolovi.Size = New System.Drawing.Size(50, 24)
    Me.lbl_stolovi.TabIndex = 3
    Me.lbl_stolovi.Text = "xDA"
    Me.lbl_stolovi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_fax
    '
    Me.lbl_fax.AutoEllipsis = True
    Me.lbl_fax.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_fax.ForeColor = System.Drawing.Color.Khaki
    Me.lbl_fax.Location = New System.Drawing.Point(474, 369)
    Me.lbl_fax.Name = "lbl_fax"
    Me.lbl_fax.Size = New System.Drawing.Size(220, 24)
    Me.lbl_fax.TabIndex = 43
    Me.lbl_fax.Text = "Text goes here"
    Me.lbl_fax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_IBAN
    '
    Me.lbl_IBAN.AutoEllipsis = True
    Me.lbl_IBAN.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_IBAN.ForeColor = System.Drawing.Color.Khaki
    Me.lbl_IBAN.Location = New System.Drawing.Point(474, 319)
    Me.lbl_IBAN.Name = "lbl_IBAN"
    Me.lbl_IBAN.Size = New System.Drawing.Size(220, 24)
    Me.lbl_IBAN.TabIndex = 39
    Me.lbl_IBAN.Text = "Text goes here"
    Me.lbl_IBAN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_tel
    '
    Me.lbl_tel.AutoEllipsis = True
    Me.lbl_tel.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_tel.ForeColor = System.Drawing.Color.Khaki
    Me.lbl_tel.Location = New System.Drawing.Point(474, 344)
    Me.lbl_tel.Name = "lbl_tel"
    Me.lbl_tel.Size = New System.Drawing.Size(220, 24)
    Me.lbl_tel.TabIndex = 41
    Me.lbl_tel.Text = "Text goes here"
    Me.lbl_tel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_oib
    '
    Me.lbl_oib.AutoEllipsis = True
    Me.lbl_oib.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_oib.ForeColor = System.Drawing.Color.Khaki
    Me.lbl_oib.Location = New System.Drawing.Point(474, 294)
    Me.lbl_oib.Name = "lbl_oib"
    Me.lbl_oib.Size = New System.Drawing.Size(220, 24)
    Me.lbl_oib.TabIndex = 37
    Me.lbl_oib.Text = "Text goes here"
    Me.lbl_oib.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_vlasnik
    '
    Me.lbl_vlasnik.AutoEllipsis = True
    Me.lbl_vlasnik.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_vlasnik.ForeColor = System.Drawing.Color.Khaki
    Me.lbl_vlasnik.Location = New System.Drawing.Point(474, 269)
    Me.lbl_vlasnik.Name = "lbl_vlasnik"
    Me.lbl_vlasnik.Size = New System.Drawing.Size(220, 24)
    Me.lbl_vlasnik.TabIndex = 35
    Me.lbl_vlasnik.Text = "Text goes here"
    Me.lbl_vlasnik.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_postanski_broj_tvrtke
    '
    Me.lbl_postanski_broj_tvrtke.AutoEllipsis = True
    Me.lbl_postanski_broj_tvrtke.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_postanski_broj_tvrtke.ForeColor = System.Drawing.Color.Khaki
    Me.lbl_postanski_broj_tvrtke.Location = New System.Drawing.Point(474, 219)
    Me.lbl_postanski_broj_tvrtke.Name = "lbl_postanski_broj_tvrtke"
    Me.lbl_postanski_broj_tvrtke.Size = New System.Drawing.Size(220, 24)
    Me.lbl_postanski_broj_tvrtke.TabIndex = 31
    Me.lbl_postanski_broj_tvrtke.Text = "Text goes here"
    Me.lbl_postanski_broj_tvrtke.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_adresa_tvrtke_naziv
    '
    Me.lbl_adresa_tvrtke_naziv.AutoEllipsis = True
    Me.lbl_adresa_tvrtke_naziv.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_adresa_tvrtke_naziv.ForeColor = System.Drawing.Color.Khaki
    Me.lbl_adresa_tvrtke_naziv.Location = New System.Drawing.Point(474, 169)
    Me.lbl_adresa_tvrtke_naziv.Name = "lbl_adresa_tvrtke_naziv"
    Me.lbl_adresa_tvrtke_naziv.Size = New System.Drawing.Size(220, 24)
    Me.lbl_adresa_tvrtke_naziv.TabIndex = 27
    Me.lbl_adresa_tvrtke_naziv.Text = "Text goes here"
    Me.lbl_adresa_tvrtke_naziv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_naziv_tvrtke
    '
    Me.lbl_naziv_tvrtke.AutoEllipsis = True
    Me.lbl_naziv_tvrtke.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_naziv_tvrtke.ForeColor = System.Drawing.Color.Khaki
    Me.lbl_naziv_tvrtke.Location = New System.Drawing.Point(474, 144)
    Me.lbl_naziv_tvrtke.Name = "lbl_naziv_tvrtke"
    Me.lbl_naziv_tvrtke.Size = New System.Drawing.Size(220, 24)
    Me.lbl_naziv_tvrtke.TabIndex = 25
    Me.lbl_naziv_tvrtke.Text = "Text goes here"
    Me.lbl_naziv_tvrtke.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_tip_objekta
    '
    Me.lbl_tip_objekta.AutoEllipsis = True
    Me.lbl_tip_objekta.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_tip_objekta.ForeColor = System.Drawing.Color.Khaki
    Me.lbl_tip_objekta.Location = New System.Drawing.Point(127, 244)
    Me.lbl_tip_objekta.Name = "lbl_tip_objekta"
    Me.lbl_tip_objekta.Size = New System.Drawing.Size(220, 24)
    Me.lbl_tip_objekta.TabIndex = 12
    Me.lbl_tip_objekta.Text = "Text goes here"
    Me.lbl_tip_objekta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_adresa_objekta_naziv
    '
    Me.lbl_adresa_objekta_naziv.AutoEllipsis = True
    Me.lbl_adresa_objekta_naziv.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_adresa_objekta_naziv.ForeColor = System.Drawing.Color.Khaki
    Me.lbl_adresa_objekta_naziv.Location = New System.Drawing.Point(127, 294)
    Me.lbl_adresa_objekta_naziv.Name = "lbl_adresa_objekta_naziv"
    Me.lbl_adresa_objekta_naziv.Size = New System.Drawing.Size(220, 24)
    Me.lbl_adresa_objekta_naziv.TabIndex = 16
    Me.lbl_adresa_objekta_naziv.Text = "Text goes here"
    Me.lbl_adresa_objekta_naziv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_postanski_broj_objekta
    '
    Me.lbl_postanski_broj_objekta.AutoEllipsis = True
    Me.lbl_postanski_broj_objekta.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_postanski_broj_objekta.ForeColor = System.Drawing.Color.Khaki
    Me.lbl_postanski_broj_objekta.Location = New System.Drawing.Point(127, 344)
    Me.lbl_postanski_broj_objekta.Name = "lbl_postanski_broj_objekta"
    Me.lbl_postanski_broj_objekta.Size = New System.Drawing.Size(220, 24)
    Me.lbl_postanski_broj_objekta.TabIndex = 20
    Me.lbl_postanski_broj_objekta.Text = "Text goes here"
    Me.lbl_postanski_broj_objekta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_naziv_objekta
    '
    Me.lbl_naziv_objekta.AutoEllipsis = True
    Me.lbl_naziv_objekta.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_naziv_objekta.ForeColor = System.Drawing.Color.Khaki
    Me.lbl_naziv_objekta.Location = New System.Drawing.Point(127, 269)
    Me.lbl_naziv_objekta.Name = "lbl_naziv_objekta"
    Me.lbl_naziv_objekta.Size = New System.Drawing.Size(220, 24)
    Me.lbl_naziv_objekta.TabIndex = 14
    Me.lbl_naziv_objekta.Text = "Text goes here"
    Me.lbl_naziv_objekta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lab_F_options
    '
    Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
    Me.lab_F_options.Location = New System.Drawing.Point(0, 484)
    Me.lab_F_options.Name = "lab_F_options"
    Me.lab_F_options.Size = New System.Drawing.Size(702, 26)
    Me.lab_F_options.TabIndex = 44
    Me.lab_F_options.Text = "x  ESC - Izlaz"
    Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'frm_Service_Info_LICENCA_Work
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.Black
    Me.ClientSize = New System.Drawing.Size(703, 510)
    Me.Controls.Add(Me.lbl_stat_2_11)
    Me.Controls.Add(Me.lbl_adresa_tvrtke_broj)
    Me.Controls.Add(Me.lbl_stat_2_12)
    Me.Controls.Add(Me.lbl_mjesto_tvrtke)
    Me.Controls.Add(Me.lbl_stat_1_6)
    Me.Controls.Add(Me.lbl_mjesto_objekta)
    Me.Controls.Add(Me.lbl_stat_1_5)
    Me.Controls.Add(Me.lbl_adresa_objekta_broj)
    Me.Controls.Add(Me.UltraButton_Cancel)
    Me.Controls.Add(Me.lbl_stat_main_2)
    Me.Controls.Add(Me.lbl_stat_3_7)
    Me.Controls.Add(Me.lbl_stat_2_10)
    Me.Controls.Add(Me.lbl_stat_main_1)
    Me.Controls.Add(Me.lbl_stat_main_3)
    Me.Controls.Add(Me.lbl_stat_2_9)
    Me.Controls.Add(Me.lbl_stat_2_8)
    Me.Controls.Add(Me.lbl_stat_2_6)
    Me.Controls.Add(Me.lbl_stat_2_4)
    Me.Controls.Add(Me.lbl_stat_1_1)
    Me.Controls.Add(Me.lbl_stat_1_2)
    Me.Controls.Add(Me.lbl_stat_1_3)
    Me.Controls.Add(Me.lbl_stat_1_4)
    Me.Controls.Add(Me.lbl_stat_2_3)
    Me.Controls.Add(Me.lbl_stat_2_2)
    Me.Controls.Add(Me.lbl_stat_2_1)
    Me.Controls.Add(Me.lbl_main)
    Me.Controls.Add(Me.lbl_stat_3_5)
    Me.Controls.Add(Me.lbl_stat_3_2)
    Me.Controls.Add(Me.picbox_zalnoNor)
    Me.Controls.Add(Me.lbl_skladiste)
    Me.Controls.Add(Me.lbl_narudzba)
    Me.Controls.Add(Me.lbl_stolovi)
    Me.Controls.Add(Me.lbl_fax)
    Me.Controls.Add(Me.lbl_IBAN)
    Me.Controls.Add(Me.lbl_tel)
    Me.Controls.Add(Me.lbl_oib)
    Me.Controls.Add(Me.lbl_vlasnik)
    Me.Controls.Add(Me.lbl_postanski_broj_tvrtke)
    Me.Controls.Add(Me.lbl_adresa_tvrtke_naziv)
    Me.Controls.Add(Me.lbl_naziv_tvrtke)
    Me.Controls.Add(Me.lbl_tip_objekta)
    Me.Controls.Add(Me.lbl_adresa_objekta_naziv)
    Me.Controls.Add(Me.lbl_postanski_broj_objekta)
    Me.Controls.Add(Me.lbl_naziv_objekta)
    Me.Controls.Add(Me.lab_F_options)
    Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.ForeColor = System.Drawing.Color.White
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.KeyPreview = True
    Me.Margin = New System.Windows.Forms.Padding(5)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frm_Service_Info_LICENCA_Work"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "frm_Service_Info_LICENCA_Work"
    CType(Me.picbox_zalnoNor, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

End Sub
    Friend WithEvents lbl_stat_2_11 As System.Windows.Forms.Label
    Friend WithEvents lbl_adresa_tvrtke_broj As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2_12 As System.Windows.Forms.Label
    Friend WithEvents lbl_mjesto_tvrtke As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_mjesto_objekta As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_adresa_objekta_broj As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat_main_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3_7 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2_10 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_main_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_main_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2_9 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2_8 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3_2 As System.Windows.Forms.Label
    Friend WithEvents picbox_zalnoNor As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_skladiste As System.Windows.Forms.Label
    Friend WithEvents lbl_narudzba As System.Windows.Forms.Label
    Friend WithEvents lbl_stolovi As System.Windows.Forms.Label
    Friend WithEvents lbl_fax As System.Windows.Forms.Label
    Friend WithEvents lbl_IBAN As System.Windows.Forms.Label
    Friend WithEvents lbl_tel As System.Windows.Forms.Label
    Friend WithEvents lbl_oib As System.Windows.Forms.Label
    Friend WithEvents lbl_vlasnik As System.Windows.Forms.Label
    Friend WithEvents lbl_postanski_broj_tvrtke As System.Windows.Forms.Label
    Friend WithEvents lbl_adresa_tvrtke_naziv As System.Windows.Forms.Label
    Friend WithEvents lbl_naziv_tvrtke As System.Windows.Forms.Label
    Friend WithEvents lbl_tip_objekta As System.Windows.Forms.Label
    Friend WithEvents lbl_adresa_objekta_naziv As System.Windows.Forms.Label
    Friend WithEvents lbl_postanski_broj_objekta As System.Windows.Forms.Label
    Friend WithEvents lbl_naziv_objekta As System.Windows.Forms.Label
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
End Class
