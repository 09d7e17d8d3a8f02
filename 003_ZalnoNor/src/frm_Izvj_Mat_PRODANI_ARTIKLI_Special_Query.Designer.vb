<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Izvj_Mat_PRODANI_ARTIKLI_Special_Query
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Izvj_Mat_PRODANI_ARTIKLI_Special_Query))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lbl_nacin_placanja_ID = New System.Windows.Forms.Label
        Me.lbl_konobar_ID = New System.Windows.Forms.Label
        Me.lbl_narucitelj_ID = New System.Windows.Forms.Label
        Me.lbl_tvrtka_ID = New System.Windows.Forms.Label
        Me.lbl_stat1_narucitelj = New System.Windows.Forms.Label
        Me.lbl_stat1_tvrtka = New System.Windows.Forms.Label
        Me.lbl_stat1_nacin_placanja = New System.Windows.Forms.Label
        Me.lbl_stat1_konobar = New System.Windows.Forms.Label
        Me.lbl_description = New System.Windows.Forms.Label
        Me.lab_F_options_2 = New System.Windows.Forms.Label
        Me.lbl_stol_ID = New System.Windows.Forms.Label
        Me.lbl_stat1_stol = New System.Windows.Forms.Label
        Me.lbl_main = New System.Windows.Forms.Label
        Me.lbl_period = New System.Windows.Forms.Label
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Konobar_CLEAR = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Konobar_SELECT = New Infragistics.Win.Misc.UltraButton
        Me.txt_konobar = New System.Windows.Forms.TextBox
        Me.UltraButton_Stol_CLEAR = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Stol_SELECT = New Infragistics.Win.Misc.UltraButton
        Me.txt_stol = New System.Windows.Forms.TextBox
        Me.UltraButton_Placanje_CLEAR = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Placanje_SELECT = New Infragistics.Win.Misc.UltraButton
        Me.txt_nacin_placanja = New System.Windows.Forms.TextBox
        Me.UltraButton_Tvrtka_CLEAR = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Tvrtka_SELECT = New Infragistics.Win.Misc.UltraButton
        Me.txt_tvrtka = New System.Windows.Forms.TextBox
        Me.UltraButton_Osoba_CLEAR = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Osoba_SELECT = New Infragistics.Win.Misc.UltraButton
        Me.txt_narucitelj = New System.Windows.Forms.TextBox
        Me.lab_F_options_1 = New System.Windows.Forms.Label
        Me.UltraButton_Kasa_CLEAR = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Kasa_SELECT = New Infragistics.Win.Misc.UltraButton
        Me.txt_kasa = New System.Windows.Forms.TextBox
        Me.lbl_stat1_kasa = New System.Windows.Forms.Label
        Me.lbl_kasa_ID = New System.Windows.Forms.Label
        Me.lbl_Art_Kat_ID = New System.Windows.Forms.Label
        Me.UltraButton_Art_Kat_CLEAR = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Art_Kat_SELECT = New Infragistics.Win.Misc.UltraButton
        Me.txt_Art_Kat = New System.Windows.Forms.TextBox
        Me.lbl_stat1_artikal_kategorija = New System.Windows.Forms.Label
        Me.lbl_Art_Grupa_ID = New System.Windows.Forms.Label
        Me.UltraButton_Art_Grupa_CLEAR = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Art_Grupa_SELECT = New Infragistics.Win.Misc.UltraButton
        Me.txt_Art_Grupa = New System.Windows.Forms.TextBox
        Me.lbl_stat1_artikal_grupa = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lbl_nacin_placanja_ID
        '
        Me.lbl_nacin_placanja_ID.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nacin_placanja_ID.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_nacin_placanja_ID.Location = New System.Drawing.Point(11, 253)
        Me.lbl_nacin_placanja_ID.Name = "lbl_nacin_placanja_ID"
        Me.lbl_nacin_placanja_ID.Size = New System.Drawing.Size(28, 11)
        Me.lbl_nacin_placanja_ID.TabIndex = 14
        Me.lbl_nacin_placanja_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_nacin_placanja_ID.Visible = False
        '
        'lbl_konobar_ID
        '
        Me.lbl_konobar_ID.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_konobar_ID.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_konobar_ID.Location = New System.Drawing.Point(10, 164)
        Me.lbl_konobar_ID.Name = "lbl_konobar_ID"
        Me.lbl_konobar_ID.Size = New System.Drawing.Size(28, 11)
        Me.lbl_konobar_ID.TabIndex = 4
        Me.lbl_konobar_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_konobar_ID.Visible = False
        '
        'lbl_narucitelj_ID
        '
        Me.lbl_narucitelj_ID.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_narucitelj_ID.Location = New System.Drawing.Point(10, 343)
        Me.lbl_narucitelj_ID.Name = "lbl_narucitelj_ID"
        Me.lbl_narucitelj_ID.Size = New System.Drawing.Size(28, 11)
        Me.lbl_narucitelj_ID.TabIndex = 24
        Me.lbl_narucitelj_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_narucitelj_ID.Visible = False
        '
        'lbl_tvrtka_ID
        '
        Me.lbl_tvrtka_ID.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_tvrtka_ID.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_tvrtka_ID.Location = New System.Drawing.Point(10, 298)
        Me.lbl_tvrtka_ID.Name = "lbl_tvrtka_ID"
        Me.lbl_tvrtka_ID.Size = New System.Drawing.Size(28, 11)
        Me.lbl_tvrtka_ID.TabIndex = 19
        Me.lbl_tvrtka_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_tvrtka_ID.Visible = False
        '
        'lbl_stat1_narucitelj
        '
        Me.lbl_stat1_narucitelj.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1_narucitelj.Location = New System.Drawing.Point(10, 311)
        Me.lbl_stat1_narucitelj.Name = "lbl_stat1_narucitelj"
        Me.lbl_stat1_narucitelj.Size = New System.Drawing.Size(144, 31)
        Me.lbl_stat1_narucitelj.TabIndex = 23
        Me.lbl_stat1_narucitelj.Text = "x Po osobi:"
        Me.lbl_stat1_narucitelj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat1_tvrtka
        '
        Me.lbl_stat1_tvrtka.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1_tvrtka.Location = New System.Drawing.Point(10, 266)
        Me.lbl_stat1_tvrtka.Name = "lbl_stat1_tvrtka"
        Me.lbl_stat1_tvrtka.Size = New System.Drawing.Size(144, 31)
        Me.lbl_stat1_tvrtka.TabIndex = 18
        Me.lbl_stat1_tvrtka.Text = "x Po tvrtci:"
        Me.lbl_stat1_tvrtka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat1_nacin_placanja
        '
        Me.lbl_stat1_nacin_placanja.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1_nacin_placanja.Location = New System.Drawing.Point(10, 221)
        Me.lbl_stat1_nacin_placanja.Name = "lbl_stat1_nacin_placanja"
        Me.lbl_stat1_nacin_placanja.Size = New System.Drawing.Size(144, 31)
        Me.lbl_stat1_nacin_placanja.TabIndex = 13
        Me.lbl_stat1_nacin_placanja.Text = "x Po placanju:"
        Me.lbl_stat1_nacin_placanja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat1_konobar
        '
        Me.lbl_stat1_konobar.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1_konobar.Location = New System.Drawing.Point(10, 132)
        Me.lbl_stat1_konobar.Name = "lbl_stat1_konobar"
        Me.lbl_stat1_konobar.Size = New System.Drawing.Size(144, 31)
        Me.lbl_stat1_konobar.TabIndex = 3
        Me.lbl_stat1_konobar.Text = "x Po konobaru:"
        Me.lbl_stat1_konobar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_description.Location = New System.Drawing.Point(4, 58)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(538, 52)
        Me.lbl_description.TabIndex = 2
        Me.lbl_description.Text = "Odaberite prikaz liste racuna prema jednom ili vise ponudjenih kriterija. Odaberi" & _
            "te kriterije koje zelite ukljuciti u fitriranje racuna. Neki text ide ovdje."
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Font = New System.Drawing.Font("Tahoma", 13.25!)
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(0, 566)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(547, 26)
        Me.lab_F_options_2.TabIndex = 43
        Me.lab_F_options_2.Text = "xx ENTER - Nastavak    ESC - Izlaz"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stol_ID
        '
        Me.lbl_stol_ID.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stol_ID.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stol_ID.Location = New System.Drawing.Point(11, 208)
        Me.lbl_stol_ID.Name = "lbl_stol_ID"
        Me.lbl_stol_ID.Size = New System.Drawing.Size(28, 11)
        Me.lbl_stol_ID.TabIndex = 9
        Me.lbl_stol_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_stol_ID.Visible = False
        '
        'lbl_stat1_stol
        '
        Me.lbl_stat1_stol.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1_stol.Location = New System.Drawing.Point(10, 176)
        Me.lbl_stat1_stol.Name = "lbl_stat1_stol"
        Me.lbl_stat1_stol.Size = New System.Drawing.Size(144, 31)
        Me.lbl_stat1_stol.TabIndex = 8
        Me.lbl_stat1_stol.Text = "x Po stolu:"
        Me.lbl_stat1_stol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(4, 3)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(538, 31)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x POSEBNO IZVJESCE"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_period
        '
        Me.lbl_period.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_period.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_period.Location = New System.Drawing.Point(4, 35)
        Me.lbl_period.Name = "lbl_period"
        Me.lbl_period.Size = New System.Drawing.Size(538, 22)
        Me.lbl_period.TabIndex = 1
        Me.lbl_period.Text = "Za period: 08.09.2009 - 19.09.2009"
        Me.lbl_period.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ForeColor = System.Drawing.Color.Gray
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance1
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(9, 514)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance2
        Me.UltraButton_down.Size = New System.Drawing.Size(104, 72)
        Me.UltraButton_down.TabIndex = 45
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance3
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(119, 514)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance4
        Me.UltraButton_up.Size = New System.Drawing.Size(104, 72)
        Me.UltraButton_up.TabIndex = 46
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.ForeColor = System.Drawing.Color.White
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance5
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(387, 514)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance6
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(152, 72)
        Me.UltraButton_Cancel.TabIndex = 48
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance7
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(229, 514)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance8
        Me.UltraButton_OK.Size = New System.Drawing.Size(152, 72)
        Me.UltraButton_OK.TabIndex = 47
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Konobar_CLEAR
        '
        Me.UltraButton_Konobar_CLEAR.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.White
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Konobar_CLEAR.Appearance = Appearance9
        Me.UltraButton_Konobar_CLEAR.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Konobar_CLEAR.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Konobar_CLEAR.Location = New System.Drawing.Point(499, 133)
        Me.UltraButton_Konobar_CLEAR.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Konobar_CLEAR.Name = "UltraButton_Konobar_CLEAR"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Konobar_CLEAR.PressedAppearance = Appearance10
        Me.UltraButton_Konobar_CLEAR.Size = New System.Drawing.Size(40, 30)
        Me.UltraButton_Konobar_CLEAR.TabIndex = 7
        Me.UltraButton_Konobar_CLEAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Konobar_SELECT
        '
        Me.UltraButton_Konobar_SELECT.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.ForeColor = System.Drawing.Color.White
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Konobar_SELECT.Appearance = Appearance11
        Me.UltraButton_Konobar_SELECT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Konobar_SELECT.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Konobar_SELECT.Location = New System.Drawing.Point(454, 133)
        Me.UltraButton_Konobar_SELECT.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Konobar_SELECT.Name = "UltraButton_Konobar_SELECT"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Konobar_SELECT.PressedAppearance = Appearance12
        Me.UltraButton_Konobar_SELECT.Size = New System.Drawing.Size(40, 30)
        Me.UltraButton_Konobar_SELECT.TabIndex = 6
        Me.UltraButton_Konobar_SELECT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_konobar
        '
        Me.txt_konobar.BackColor = System.Drawing.Color.White
        Me.txt_konobar.ForeColor = System.Drawing.Color.Black
        Me.txt_konobar.Location = New System.Drawing.Point(160, 133)
        Me.txt_konobar.MaxLength = 30
        Me.txt_konobar.Name = "txt_konobar"
        Me.txt_konobar.ReadOnly = True
        Me.txt_konobar.Size = New System.Drawing.Size(286, 30)
        Me.txt_konobar.TabIndex = 5
        '
        'UltraButton_Stol_CLEAR
        '
        Me.UltraButton_Stol_CLEAR.AcceptsFocus = False
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.ForeColor = System.Drawing.Color.White
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Stol_CLEAR.Appearance = Appearance13
        Me.UltraButton_Stol_CLEAR.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Stol_CLEAR.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Stol_CLEAR.Location = New System.Drawing.Point(499, 177)
        Me.UltraButton_Stol_CLEAR.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Stol_CLEAR.Name = "UltraButton_Stol_CLEAR"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Stol_CLEAR.PressedAppearance = Appearance14
        Me.UltraButton_Stol_CLEAR.Size = New System.Drawing.Size(40, 30)
        Me.UltraButton_Stol_CLEAR.TabIndex = 12
        Me.UltraButton_Stol_CLEAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Stol_SELECT
        '
        Me.UltraButton_Stol_SELECT.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.ForeColor = System.Drawing.Color.White
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Stol_SELECT.Appearance = Appearance15
        Me.UltraButton_Stol_SELECT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Stol_SELECT.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Stol_SELECT.Location = New System.Drawing.Point(454, 177)
        Me.UltraButton_Stol_SELECT.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Stol_SELECT.Name = "UltraButton_Stol_SELECT"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Stol_SELECT.PressedAppearance = Appearance16
        Me.UltraButton_Stol_SELECT.Size = New System.Drawing.Size(40, 30)
        Me.UltraButton_Stol_SELECT.TabIndex = 11
        Me.UltraButton_Stol_SELECT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_stol
        '
        Me.txt_stol.AcceptsReturn = True
        Me.txt_stol.BackColor = System.Drawing.Color.White
        Me.txt_stol.ForeColor = System.Drawing.Color.Black
        Me.txt_stol.Location = New System.Drawing.Point(160, 177)
        Me.txt_stol.MaxLength = 30
        Me.txt_stol.Name = "txt_stol"
        Me.txt_stol.ReadOnly = True
        Me.txt_stol.Size = New System.Drawing.Size(286, 30)
        Me.txt_stol.TabIndex = 10
        '
        'UltraButton_Placanje_CLEAR
        '
        Me.UltraButton_Placanje_CLEAR.AcceptsFocus = False
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.White
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Placanje_CLEAR.Appearance = Appearance17
        Me.UltraButton_Placanje_CLEAR.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Placanje_CLEAR.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Placanje_CLEAR.Location = New System.Drawing.Point(499, 222)
        Me.UltraButton_Placanje_CLEAR.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Placanje_CLEAR.Name = "UltraButton_Placanje_CLEAR"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Placanje_CLEAR.PressedAppearance = Appearance18
        Me.UltraButton_Placanje_CLEAR.Size = New System.Drawing.Size(40, 30)
        Me.UltraButton_Placanje_CLEAR.TabIndex = 17
        Me.UltraButton_Placanje_CLEAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Placanje_SELECT
        '
        Me.UltraButton_Placanje_SELECT.AcceptsFocus = False
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.ForeColor = System.Drawing.Color.White
        Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Placanje_SELECT.Appearance = Appearance19
        Me.UltraButton_Placanje_SELECT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Placanje_SELECT.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Placanje_SELECT.Location = New System.Drawing.Point(454, 222)
        Me.UltraButton_Placanje_SELECT.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Placanje_SELECT.Name = "UltraButton_Placanje_SELECT"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Placanje_SELECT.PressedAppearance = Appearance20
        Me.UltraButton_Placanje_SELECT.Size = New System.Drawing.Size(40, 30)
        Me.UltraButton_Placanje_SELECT.TabIndex = 16
        Me.UltraButton_Placanje_SELECT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_nacin_placanja
        '
        Me.txt_nacin_placanja.BackColor = System.Drawing.Color.White
        Me.txt_nacin_placanja.ForeColor = System.Drawing.Color.Black
        Me.txt_nacin_placanja.Location = New System.Drawing.Point(160, 222)
        Me.txt_nacin_placanja.MaxLength = 30
        Me.txt_nacin_placanja.Name = "txt_nacin_placanja"
        Me.txt_nacin_placanja.ReadOnly = True
        Me.txt_nacin_placanja.Size = New System.Drawing.Size(286, 30)
        Me.txt_nacin_placanja.TabIndex = 15
        '
        'UltraButton_Tvrtka_CLEAR
        '
        Me.UltraButton_Tvrtka_CLEAR.AcceptsFocus = False
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.ForeColor = System.Drawing.Color.White
        Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Appearance21.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance21.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Tvrtka_CLEAR.Appearance = Appearance21
        Me.UltraButton_Tvrtka_CLEAR.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Tvrtka_CLEAR.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Tvrtka_CLEAR.Location = New System.Drawing.Point(499, 267)
        Me.UltraButton_Tvrtka_CLEAR.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Tvrtka_CLEAR.Name = "UltraButton_Tvrtka_CLEAR"
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tvrtka_CLEAR.PressedAppearance = Appearance22
        Me.UltraButton_Tvrtka_CLEAR.Size = New System.Drawing.Size(40, 30)
        Me.UltraButton_Tvrtka_CLEAR.TabIndex = 22
        Me.UltraButton_Tvrtka_CLEAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Tvrtka_SELECT
        '
        Me.UltraButton_Tvrtka_SELECT.AcceptsFocus = False
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.ForeColor = System.Drawing.Color.White
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Appearance23.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance23.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Tvrtka_SELECT.Appearance = Appearance23
        Me.UltraButton_Tvrtka_SELECT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Tvrtka_SELECT.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Tvrtka_SELECT.Location = New System.Drawing.Point(454, 267)
        Me.UltraButton_Tvrtka_SELECT.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Tvrtka_SELECT.Name = "UltraButton_Tvrtka_SELECT"
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tvrtka_SELECT.PressedAppearance = Appearance24
        Me.UltraButton_Tvrtka_SELECT.Size = New System.Drawing.Size(40, 30)
        Me.UltraButton_Tvrtka_SELECT.TabIndex = 21
        Me.UltraButton_Tvrtka_SELECT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_tvrtka
        '
        Me.txt_tvrtka.BackColor = System.Drawing.Color.White
        Me.txt_tvrtka.ForeColor = System.Drawing.Color.Black
        Me.txt_tvrtka.Location = New System.Drawing.Point(160, 267)
        Me.txt_tvrtka.MaxLength = 30
        Me.txt_tvrtka.Name = "txt_tvrtka"
        Me.txt_tvrtka.ReadOnly = True
        Me.txt_tvrtka.Size = New System.Drawing.Size(286, 30)
        Me.txt_tvrtka.TabIndex = 20
        '
        'UltraButton_Osoba_CLEAR
        '
        Me.UltraButton_Osoba_CLEAR.AcceptsFocus = False
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.ForeColor = System.Drawing.Color.White
        Appearance25.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        Appearance25.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance25.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Osoba_CLEAR.Appearance = Appearance25
        Me.UltraButton_Osoba_CLEAR.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Osoba_CLEAR.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Osoba_CLEAR.Location = New System.Drawing.Point(499, 312)
        Me.UltraButton_Osoba_CLEAR.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Osoba_CLEAR.Name = "UltraButton_Osoba_CLEAR"
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Osoba_CLEAR.PressedAppearance = Appearance26
        Me.UltraButton_Osoba_CLEAR.Size = New System.Drawing.Size(40, 30)
        Me.UltraButton_Osoba_CLEAR.TabIndex = 27
        Me.UltraButton_Osoba_CLEAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Osoba_SELECT
        '
        Me.UltraButton_Osoba_SELECT.AcceptsFocus = False
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.ForeColor = System.Drawing.Color.White
        Appearance27.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        Appearance27.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance27.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Osoba_SELECT.Appearance = Appearance27
        Me.UltraButton_Osoba_SELECT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Osoba_SELECT.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Osoba_SELECT.Location = New System.Drawing.Point(454, 312)
        Me.UltraButton_Osoba_SELECT.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Osoba_SELECT.Name = "UltraButton_Osoba_SELECT"
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Osoba_SELECT.PressedAppearance = Appearance28
        Me.UltraButton_Osoba_SELECT.Size = New System.Drawing.Size(40, 30)
        Me.UltraButton_Osoba_SELECT.TabIndex = 26
        Me.UltraButton_Osoba_SELECT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_narucitelj
        '
        Me.txt_narucitelj.BackColor = System.Drawing.Color.White
        Me.txt_narucitelj.ForeColor = System.Drawing.Color.Black
        Me.txt_narucitelj.Location = New System.Drawing.Point(160, 312)
        Me.txt_narucitelj.MaxLength = 30
        Me.txt_narucitelj.Name = "txt_narucitelj"
        Me.txt_narucitelj.ReadOnly = True
        Me.txt_narucitelj.Size = New System.Drawing.Size(286, 30)
        Me.txt_narucitelj.TabIndex = 25
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Font = New System.Drawing.Font("Tahoma", 13.25!)
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(0, 540)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(547, 26)
        Me.lab_F_options_1.TabIndex = 44
        Me.lab_F_options_1.Text = "xx ENTER - Nastavak    ESC - Izlaz"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Kasa_CLEAR
        '
        Me.UltraButton_Kasa_CLEAR.AcceptsFocus = False
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.ForeColor = System.Drawing.Color.White
        Appearance29.Image = CType(resources.GetObject("Appearance37.Image"), Object)
        Appearance29.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance29.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Kasa_CLEAR.Appearance = Appearance29
        Me.UltraButton_Kasa_CLEAR.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Kasa_CLEAR.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Kasa_CLEAR.Location = New System.Drawing.Point(499, 357)
        Me.UltraButton_Kasa_CLEAR.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Kasa_CLEAR.Name = "UltraButton_Kasa_CLEAR"
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Kasa_CLEAR.PressedAppearance = Appearance30
        Me.UltraButton_Kasa_CLEAR.Size = New System.Drawing.Size(40, 30)
        Me.UltraButton_Kasa_CLEAR.TabIndex = 32
        Me.UltraButton_Kasa_CLEAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Kasa_SELECT
        '
        Me.UltraButton_Kasa_SELECT.AcceptsFocus = False
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.ForeColor = System.Drawing.Color.White
        Appearance31.Image = CType(resources.GetObject("Appearance39.Image"), Object)
        Appearance31.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance31.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Kasa_SELECT.Appearance = Appearance31
        Me.UltraButton_Kasa_SELECT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Kasa_SELECT.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Kasa_SELECT.Location = New System.Drawing.Point(454, 357)
        Me.UltraButton_Kasa_SELECT.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Kasa_SELECT.Name = "UltraButton_Kasa_SELECT"
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Kasa_SELECT.PressedAppearance = Appearance32
        Me.UltraButton_Kasa_SELECT.Size = New System.Drawing.Size(40, 30)
        Me.UltraButton_Kasa_SELECT.TabIndex = 31
        Me.UltraButton_Kasa_SELECT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_kasa
        '
        Me.txt_kasa.BackColor = System.Drawing.Color.White
        Me.txt_kasa.ForeColor = System.Drawing.Color.Black
        Me.txt_kasa.Location = New System.Drawing.Point(160, 357)
        Me.txt_kasa.MaxLength = 30
        Me.txt_kasa.Name = "txt_kasa"
        Me.txt_kasa.ReadOnly = True
        Me.txt_kasa.Size = New System.Drawing.Size(286, 30)
        Me.txt_kasa.TabIndex = 30
        '
        'lbl_stat1_kasa
        '
        Me.lbl_stat1_kasa.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1_kasa.Location = New System.Drawing.Point(10, 356)
        Me.lbl_stat1_kasa.Name = "lbl_stat1_kasa"
        Me.lbl_stat1_kasa.Size = New System.Drawing.Size(144, 31)
        Me.lbl_stat1_kasa.TabIndex = 28
        Me.lbl_stat1_kasa.Text = "x Po kasi:"
        Me.lbl_stat1_kasa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_kasa_ID
        '
        Me.lbl_kasa_ID.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_kasa_ID.Location = New System.Drawing.Point(10, 388)
        Me.lbl_kasa_ID.Name = "lbl_kasa_ID"
        Me.lbl_kasa_ID.Size = New System.Drawing.Size(28, 11)
        Me.lbl_kasa_ID.TabIndex = 29
        Me.lbl_kasa_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_kasa_ID.Visible = False
        '
        'lbl_Art_Kat_ID
        '
        Me.lbl_Art_Kat_ID.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Art_Kat_ID.Location = New System.Drawing.Point(10, 433)
        Me.lbl_Art_Kat_ID.Name = "lbl_Art_Kat_ID"
        Me.lbl_Art_Kat_ID.Size = New System.Drawing.Size(28, 11)
        Me.lbl_Art_Kat_ID.TabIndex = 34
        Me.lbl_Art_Kat_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_Art_Kat_ID.Visible = False
        '
        'UltraButton_Art_Kat_CLEAR
        '
        Me.UltraButton_Art_Kat_CLEAR.AcceptsFocus = False
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.ForeColor = System.Drawing.Color.White
        Appearance33.Image = CType(resources.GetObject("Appearance35.Image"), Object)
        Appearance33.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance33.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Art_Kat_CLEAR.Appearance = Appearance33
        Me.UltraButton_Art_Kat_CLEAR.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Art_Kat_CLEAR.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Art_Kat_CLEAR.Location = New System.Drawing.Point(499, 402)
        Me.UltraButton_Art_Kat_CLEAR.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Art_Kat_CLEAR.Name = "UltraButton_Art_Kat_CLEAR"
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Art_Kat_CLEAR.PressedAppearance = Appearance34
        Me.UltraButton_Art_Kat_CLEAR.Size = New System.Drawing.Size(40, 30)
        Me.UltraButton_Art_Kat_CLEAR.TabIndex = 37
        Me.UltraButton_Art_Kat_CLEAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Art_Kat_SELECT
        '
        Me.UltraButton_Art_Kat_SELECT.AcceptsFocus = False
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.ForeColor = System.Drawing.Color.White
        Appearance35.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        Appearance35.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance35.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Art_Kat_SELECT.Appearance = Appearance35
        Me.UltraButton_Art_Kat_SELECT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Art_Kat_SELECT.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Art_Kat_SELECT.Location = New System.Drawing.Point(454, 402)
        Me.UltraButton_Art_Kat_SELECT.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Art_Kat_SELECT.Name = "UltraButton_Art_Kat_SELECT"
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Art_Kat_SELECT.PressedAppearance = Appearance36
        Me.UltraButton_Art_Kat_SELECT.Size = New System.Drawing.Size(40, 30)
        Me.UltraButton_Art_Kat_SELECT.TabIndex = 36
        Me.UltraButton_Art_Kat_SELECT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_Art_Kat
        '
        Me.txt_Art_Kat.BackColor = System.Drawing.Color.White
        Me.txt_Art_Kat.ForeColor = System.Drawing.Color.Black
        Me.txt_Art_Kat.Location = New System.Drawing.Point(160, 402)
        Me.txt_Art_Kat.MaxLength = 30
        Me.txt_Art_Kat.Name = "txt_Art_Kat"
        Me.txt_Art_Kat.ReadOnly = True
        Me.txt_Art_Kat.Size = New System.Drawing.Size(286, 30)
        Me.txt_Art_Kat.TabIndex = 35
        '
        'lbl_stat1_artikal_kategorija
        '
        Me.lbl_stat1_artikal_kategorija.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1_artikal_kategorija.Location = New System.Drawing.Point(10, 401)
        Me.lbl_stat1_artikal_kategorija.Name = "lbl_stat1_artikal_kategorija"
        Me.lbl_stat1_artikal_kategorija.Size = New System.Drawing.Size(144, 31)
        Me.lbl_stat1_artikal_kategorija.TabIndex = 33
        Me.lbl_stat1_artikal_kategorija.Text = "x Kateg. artikla:"
        Me.lbl_stat1_artikal_kategorija.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Art_Grupa_ID
        '
        Me.lbl_Art_Grupa_ID.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Art_Grupa_ID.Location = New System.Drawing.Point(10, 478)
        Me.lbl_Art_Grupa_ID.Name = "lbl_Art_Grupa_ID"
        Me.lbl_Art_Grupa_ID.Size = New System.Drawing.Size(28, 11)
        Me.lbl_Art_Grupa_ID.TabIndex = 39
        Me.lbl_Art_Grupa_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_Art_Grupa_ID.Visible = False
        '
        'UltraButton_Art_Grupa_CLEAR
        '
        Me.UltraButton_Art_Grupa_CLEAR.AcceptsFocus = False
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.FontData.BoldAsString = "True"
        Appearance37.ForeColor = System.Drawing.Color.White
        Appearance37.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        Appearance37.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance37.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Art_Grupa_CLEAR.Appearance = Appearance37
        Me.UltraButton_Art_Grupa_CLEAR.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Art_Grupa_CLEAR.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Art_Grupa_CLEAR.Location = New System.Drawing.Point(499, 447)
        Me.UltraButton_Art_Grupa_CLEAR.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Art_Grupa_CLEAR.Name = "UltraButton_Art_Grupa_CLEAR"
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Art_Grupa_CLEAR.PressedAppearance = Appearance38
        Me.UltraButton_Art_Grupa_CLEAR.Size = New System.Drawing.Size(40, 30)
        Me.UltraButton_Art_Grupa_CLEAR.TabIndex = 42
        Me.UltraButton_Art_Grupa_CLEAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Art_Grupa_SELECT
        '
        Me.UltraButton_Art_Grupa_SELECT.AcceptsFocus = False
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.ForeColor = System.Drawing.Color.White
        Appearance39.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        Appearance39.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance39.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Art_Grupa_SELECT.Appearance = Appearance39
        Me.UltraButton_Art_Grupa_SELECT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Art_Grupa_SELECT.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Art_Grupa_SELECT.Location = New System.Drawing.Point(454, 447)
        Me.UltraButton_Art_Grupa_SELECT.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Art_Grupa_SELECT.Name = "UltraButton_Art_Grupa_SELECT"
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Art_Grupa_SELECT.PressedAppearance = Appearance40
        Me.UltraButton_Art_Grupa_SELECT.Size = New System.Drawing.Size(40, 30)
        Me.UltraButton_Art_Grupa_SELECT.TabIndex = 41
        Me.UltraButton_Art_Grupa_SELECT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_Art_Grupa
        '
        Me.txt_Art_Grupa.BackColor = System.Drawing.Color.White
        Me.txt_Art_Grupa.ForeColor = System.Drawing.Color.Black
        Me.txt_Art_Grupa.Location = New System.Drawing.Point(160, 447)
        Me.txt_Art_Grupa.MaxLength = 30
        Me.txt_Art_Grupa.Name = "txt_Art_Grupa"
        Me.txt_Art_Grupa.ReadOnly = True
        Me.txt_Art_Grupa.Size = New System.Drawing.Size(286, 30)
        Me.txt_Art_Grupa.TabIndex = 40
        '
        'lbl_stat1_artikal_grupa
        '
        Me.lbl_stat1_artikal_grupa.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1_artikal_grupa.Location = New System.Drawing.Point(10, 446)
        Me.lbl_stat1_artikal_grupa.Name = "lbl_stat1_artikal_grupa"
        Me.lbl_stat1_artikal_grupa.Size = New System.Drawing.Size(144, 31)
        Me.lbl_stat1_artikal_grupa.TabIndex = 38
        Me.lbl_stat1_artikal_grupa.Text = "x Grupa artikla:"
        Me.lbl_stat1_artikal_grupa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Izvj_Mat_PRODANI_ARTIKLI_Special_Query
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(547, 592)
        Me.Controls.Add(Me.lbl_Art_Grupa_ID)
        Me.Controls.Add(Me.UltraButton_Art_Grupa_CLEAR)
        Me.Controls.Add(Me.UltraButton_Art_Grupa_SELECT)
        Me.Controls.Add(Me.txt_Art_Grupa)
        Me.Controls.Add(Me.lbl_stat1_artikal_grupa)
        Me.Controls.Add(Me.lbl_Art_Kat_ID)
        Me.Controls.Add(Me.UltraButton_Art_Kat_CLEAR)
        Me.Controls.Add(Me.UltraButton_Art_Kat_SELECT)
        Me.Controls.Add(Me.txt_Art_Kat)
        Me.Controls.Add(Me.lbl_stat1_artikal_kategorija)
        Me.Controls.Add(Me.lbl_kasa_ID)
        Me.Controls.Add(Me.UltraButton_Kasa_CLEAR)
        Me.Controls.Add(Me.UltraButton_Kasa_SELECT)
        Me.Controls.Add(Me.txt_kasa)
        Me.Controls.Add(Me.lbl_stat1_kasa)
        Me.Controls.Add(Me.UltraButton_Osoba_CLEAR)
        Me.Controls.Add(Me.UltraButton_Osoba_SELECT)
        Me.Controls.Add(Me.txt_narucitelj)
        Me.Controls.Add(Me.UltraButton_Tvrtka_CLEAR)
        Me.Controls.Add(Me.UltraButton_Tvrtka_SELECT)
        Me.Controls.Add(Me.txt_tvrtka)
        Me.Controls.Add(Me.UltraButton_Placanje_CLEAR)
        Me.Controls.Add(Me.UltraButton_Placanje_SELECT)
        Me.Controls.Add(Me.txt_nacin_placanja)
        Me.Controls.Add(Me.UltraButton_Stol_CLEAR)
        Me.Controls.Add(Me.UltraButton_Stol_SELECT)
        Me.Controls.Add(Me.txt_stol)
        Me.Controls.Add(Me.UltraButton_Konobar_CLEAR)
        Me.Controls.Add(Me.UltraButton_Konobar_SELECT)
        Me.Controls.Add(Me.txt_konobar)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lbl_period)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lbl_stol_ID)
        Me.Controls.Add(Me.lbl_nacin_placanja_ID)
        Me.Controls.Add(Me.lbl_konobar_ID)
        Me.Controls.Add(Me.lbl_narucitelj_ID)
        Me.Controls.Add(Me.lbl_tvrtka_ID)
        Me.Controls.Add(Me.lbl_stat1_narucitelj)
        Me.Controls.Add(Me.lbl_stat1_tvrtka)
        Me.Controls.Add(Me.lbl_stat1_nacin_placanja)
        Me.Controls.Add(Me.lbl_stat1_konobar)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lbl_stat1_stol)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Izvj_Mat_PRODANI_ARTIKLI_Special_Query"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Izvj_Mat_PRODANI_ARTIKLI_Special_Query"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_nacin_placanja_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_konobar_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_narucitelj_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_tvrtka_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1_narucitelj As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1_tvrtka As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1_nacin_placanja As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1_konobar As System.Windows.Forms.Label
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_stol_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1_stol As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_period As System.Windows.Forms.Label
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Konobar_CLEAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Konobar_SELECT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_konobar As System.Windows.Forms.TextBox
    Friend WithEvents UltraButton_Stol_CLEAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Stol_SELECT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_stol As System.Windows.Forms.TextBox
    Friend WithEvents UltraButton_Placanje_CLEAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Placanje_SELECT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_nacin_placanja As System.Windows.Forms.TextBox
    Friend WithEvents UltraButton_Tvrtka_CLEAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Tvrtka_SELECT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_tvrtka As System.Windows.Forms.TextBox
    Friend WithEvents UltraButton_Osoba_CLEAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Osoba_SELECT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_narucitelj As System.Windows.Forms.TextBox
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Kasa_CLEAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Kasa_SELECT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_kasa As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat1_kasa As System.Windows.Forms.Label
    Friend WithEvents lbl_kasa_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_Art_Kat_ID As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Art_Kat_CLEAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Art_Kat_SELECT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_Art_Kat As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat1_artikal_kategorija As System.Windows.Forms.Label
    Friend WithEvents lbl_Art_Grupa_ID As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Art_Grupa_CLEAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Art_Grupa_SELECT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_Art_Grupa As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat1_artikal_grupa As System.Windows.Forms.Label
End Class
