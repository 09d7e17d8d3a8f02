<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Manag_REZERVACIJA_Item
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
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Manag_REZERVACIJA_Item))
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lbl_Stat8 = New System.Windows.Forms.Label
        Me.lbl_napomena = New System.Windows.Forms.Label
        Me.lbl_vrijeme_rezervacije = New System.Windows.Forms.Label
        Me.lbl_Stat4 = New System.Windows.Forms.Label
        Me.lbl_Stat1 = New System.Windows.Forms.Label
        Me.lbl_Stat3 = New System.Windows.Forms.Label
        Me.lbl_konobar = New System.Windows.Forms.Label
        Me.lbl_main = New System.Windows.Forms.Label
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_NapomenaArtikla = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_BrisiArtikal = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_KolicinaArtikla = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_UnosArtikla = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_SaveAndExit = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_IzmjenaZaglavlja = New Infragistics.Win.Misc.UltraButton
        Me.lbl_F_opt_2 = New System.Windows.Forms.Label
        Me.lbl_F_opt_1 = New System.Windows.Forms.Label
        Me.lbl_Stat7 = New System.Windows.Forms.Label
        Me.lbl_ukupno = New System.Windows.Forms.Label
        Me.Panel_GridMain = New System.Windows.Forms.Panel
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.lbl_Stat2 = New System.Windows.Forms.Label
        Me.lbl_vrijeme_kreiranja = New System.Windows.Forms.Label
        Me.lbl_stol = New System.Windows.Forms.Label
        Me.lbl_osoba = New System.Windows.Forms.Label
        Me.lbl_Stat5 = New System.Windows.Forms.Label
        Me.lbl_mob = New System.Windows.Forms.Label
        Me.lbl_Stat6 = New System.Windows.Forms.Label
        Me.lbl_preuzeto = New System.Windows.Forms.Label
        Me.lbl_Stat9 = New System.Windows.Forms.Label
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.Panel_GridMain.SuspendLayout()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_Stat8
        '
        Me.lbl_Stat8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat8.Location = New System.Drawing.Point(10, 225)
        Me.lbl_Stat8.Name = "lbl_Stat8"
        Me.lbl_Stat8.Size = New System.Drawing.Size(119, 31)
        Me.lbl_Stat8.TabIndex = 15
        Me.lbl_Stat8.Text = "xNapomena:"
        Me.lbl_Stat8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_napomena
        '
        Me.lbl_napomena.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_napomena.AutoEllipsis = True
        Me.lbl_napomena.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_napomena.Location = New System.Drawing.Point(130, 229)
        Me.lbl_napomena.Name = "lbl_napomena"
        Me.lbl_napomena.Size = New System.Drawing.Size(865, 43)
        Me.lbl_napomena.TabIndex = 16
        Me.lbl_napomena.Text = "623456789052345678901234567890"
        '
        'lbl_vrijeme_rezervacije
        '
        Me.lbl_vrijeme_rezervacije.AutoEllipsis = True
        Me.lbl_vrijeme_rezervacije.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_vrijeme_rezervacije.Location = New System.Drawing.Point(213, 55)
        Me.lbl_vrijeme_rezervacije.Name = "lbl_vrijeme_rezervacije"
        Me.lbl_vrijeme_rezervacije.Size = New System.Drawing.Size(247, 31)
        Me.lbl_vrijeme_rezervacije.TabIndex = 2
        Me.lbl_vrijeme_rezervacije.Text = "x 12.12. 2009 13:34:55"
        Me.lbl_vrijeme_rezervacije.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat4
        '
        Me.lbl_Stat4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat4.Location = New System.Drawing.Point(515, 87)
        Me.lbl_Stat4.Name = "lbl_Stat4"
        Me.lbl_Stat4.Size = New System.Drawing.Size(104, 31)
        Me.lbl_Stat4.TabIndex = 7
        Me.lbl_Stat4.Text = "xStol:"
        Me.lbl_Stat4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat1
        '
        Me.lbl_Stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat1.Location = New System.Drawing.Point(10, 55)
        Me.lbl_Stat1.Name = "lbl_Stat1"
        Me.lbl_Stat1.Size = New System.Drawing.Size(202, 31)
        Me.lbl_Stat1.TabIndex = 1
        Me.lbl_Stat1.Text = "xVrijeme rezervacije:"
        Me.lbl_Stat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat3
        '
        Me.lbl_Stat3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat3.Location = New System.Drawing.Point(515, 55)
        Me.lbl_Stat3.Name = "lbl_Stat3"
        Me.lbl_Stat3.Size = New System.Drawing.Size(104, 31)
        Me.lbl_Stat3.TabIndex = 5
        Me.lbl_Stat3.Text = "xKonobar:"
        Me.lbl_Stat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_konobar
        '
        Me.lbl_konobar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_konobar.AutoEllipsis = True
        Me.lbl_konobar.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_konobar.Location = New System.Drawing.Point(620, 55)
        Me.lbl_konobar.Name = "lbl_konobar"
        Me.lbl_konobar.Size = New System.Drawing.Size(375, 31)
        Me.lbl_konobar.TabIndex = 6
        Me.lbl_konobar.Text = "Sample text"
        Me.lbl_konobar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(6, 3)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(989, 51)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x DETALJI REZERVACIJE"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_NapomenaArtikla)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_BrisiArtikal)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_KolicinaArtikla)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_UnosArtikla)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_SaveAndExit)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_IzmjenaZaglavlja)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(9, 637)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(979, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 20
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.ForeColor = System.Drawing.Color.White
        Appearance22.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        Appearance22.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance22.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance22
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(709, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance23
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(265, 72)
        Me.UltraButton_Cancel.TabIndex = 7
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_NapomenaArtikla
        '
        Me.UltraButton_NapomenaArtikla.AcceptsFocus = False
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_NapomenaArtikla.Appearance = Appearance24
        Me.UltraButton_NapomenaArtikla.Location = New System.Drawing.Point(366, 3)
        Me.UltraButton_NapomenaArtikla.Name = "UltraButton_NapomenaArtikla"
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_NapomenaArtikla.PressedAppearance = Appearance25
        Me.UltraButton_NapomenaArtikla.Size = New System.Drawing.Size(86, 72)
        Me.UltraButton_NapomenaArtikla.TabIndex = 4
        Me.UltraButton_NapomenaArtikla.Text = "xNapomena za artikal"
        Me.UltraButton_NapomenaArtikla.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_BrisiArtikal
        '
        Me.UltraButton_BrisiArtikal.AcceptsFocus = False
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_BrisiArtikal.Appearance = Appearance26
        Me.UltraButton_BrisiArtikal.Location = New System.Drawing.Point(185, 3)
        Me.UltraButton_BrisiArtikal.Name = "UltraButton_BrisiArtikal"
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_BrisiArtikal.PressedAppearance = Appearance27
        Me.UltraButton_BrisiArtikal.Size = New System.Drawing.Size(86, 72)
        Me.UltraButton_BrisiArtikal.TabIndex = 2
        Me.UltraButton_BrisiArtikal.Text = "xBrisi artikal"
        Me.UltraButton_BrisiArtikal.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_KolicinaArtikla
        '
        Me.UltraButton_KolicinaArtikla.AcceptsFocus = False
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_KolicinaArtikla.Appearance = Appearance28
        Me.UltraButton_KolicinaArtikla.Location = New System.Drawing.Point(275, 3)
        Me.UltraButton_KolicinaArtikla.Name = "UltraButton_KolicinaArtikla"
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_KolicinaArtikla.PressedAppearance = Appearance29
        Me.UltraButton_KolicinaArtikla.Size = New System.Drawing.Size(86, 72)
        Me.UltraButton_KolicinaArtikla.TabIndex = 3
        Me.UltraButton_KolicinaArtikla.Text = "xKolicina artikla"
        Me.UltraButton_KolicinaArtikla.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_UnosArtikla
        '
        Me.UltraButton_UnosArtikla.AcceptsFocus = False
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_UnosArtikla.Appearance = Appearance31
        Me.UltraButton_UnosArtikla.Location = New System.Drawing.Point(96, 3)
        Me.UltraButton_UnosArtikla.Name = "UltraButton_UnosArtikla"
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_UnosArtikla.PressedAppearance = Appearance30
        Me.UltraButton_UnosArtikla.Size = New System.Drawing.Size(86, 72)
        Me.UltraButton_UnosArtikla.TabIndex = 1
        Me.UltraButton_UnosArtikla.Text = "xUnos artikla"
        Me.UltraButton_UnosArtikla.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_SaveAndExit
        '
        Me.UltraButton_SaveAndExit.AcceptsFocus = False
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_SaveAndExit.Appearance = Appearance32
        Me.UltraButton_SaveAndExit.Location = New System.Drawing.Point(458, 3)
        Me.UltraButton_SaveAndExit.Name = "UltraButton_SaveAndExit"
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_SaveAndExit.PressedAppearance = Appearance33
        Me.UltraButton_SaveAndExit.Size = New System.Drawing.Size(86, 72)
        Me.UltraButton_SaveAndExit.TabIndex = 5
        Me.UltraButton_SaveAndExit.Text = "xIzlaz i snimanje promjena"
        Me.UltraButton_SaveAndExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_IzmjenaZaglavlja
        '
        Me.UltraButton_IzmjenaZaglavlja.AcceptsFocus = False
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_IzmjenaZaglavlja.Appearance = Appearance34
        Me.UltraButton_IzmjenaZaglavlja.Location = New System.Drawing.Point(6, 3)
        Me.UltraButton_IzmjenaZaglavlja.Name = "UltraButton_IzmjenaZaglavlja"
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_IzmjenaZaglavlja.PressedAppearance = Appearance35
        Me.UltraButton_IzmjenaZaglavlja.Size = New System.Drawing.Size(86, 72)
        Me.UltraButton_IzmjenaZaglavlja.TabIndex = 0
        Me.UltraButton_IzmjenaZaglavlja.Text = "xIzmjena zaglavlja"
        Me.UltraButton_IzmjenaZaglavlja.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_F_opt_2
        '
        Me.lbl_F_opt_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_opt_2.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_opt_2.Location = New System.Drawing.Point(0, 693)
        Me.lbl_F_opt_2.Name = "lbl_F_opt_2"
        Me.lbl_F_opt_2.Size = New System.Drawing.Size(999, 26)
        Me.lbl_F_opt_2.TabIndex = 18
        Me.lbl_F_opt_2.Text = "xxx F8 - Brisi   (slovo) - Trazi    ENTER - Pregled podataka    ESC - Izlaz"
        Me.lbl_F_opt_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F_opt_1
        '
        Me.lbl_F_opt_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_opt_1.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_opt_1.Location = New System.Drawing.Point(0, 667)
        Me.lbl_F_opt_1.Name = "lbl_F_opt_1"
        Me.lbl_F_opt_1.Size = New System.Drawing.Size(999, 26)
        Me.lbl_F_opt_1.TabIndex = 19
        Me.lbl_F_opt_1.Text = "xxx F2 - Redoslijed    f3 - Notmativ    F5 - upis artikla    F6 - izmjena" & _
            " podataka"
        Me.lbl_F_opt_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Stat7
        '
        Me.lbl_Stat7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat7.Location = New System.Drawing.Point(743, 154)
        Me.lbl_Stat7.Name = "lbl_Stat7"
        Me.lbl_Stat7.Size = New System.Drawing.Size(245, 31)
        Me.lbl_Stat7.TabIndex = 13
        Me.lbl_Stat7.Text = "x Ukupno:"
        Me.lbl_Stat7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ukupno
        '
        Me.lbl_ukupno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_ukupno.AutoEllipsis = True
        Me.lbl_ukupno.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ukupno.Location = New System.Drawing.Point(743, 186)
        Me.lbl_ukupno.Name = "lbl_ukupno"
        Me.lbl_ukupno.Size = New System.Drawing.Size(245, 42)
        Me.lbl_ukupno.TabIndex = 14
        Me.lbl_ukupno.Text = "34.542.234,56"
        Me.lbl_ukupno.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_GridMain
        '
        Me.Panel_GridMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_GridMain.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.Panel_GridMain.Controls.Add(Me.UltraGrid_Main)
        Me.Panel_GridMain.Location = New System.Drawing.Point(0, 276)
        Me.Panel_GridMain.Name = "Panel_GridMain"
        Me.Panel_GridMain.Size = New System.Drawing.Size(1000, 356)
        Me.Panel_GridMain.TabIndex = 17
        '
        'Panel_Buttons_UpDown
        '
        Me.Panel_Buttons_UpDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_down)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_down)
        Me.Panel_Buttons_UpDown.Location = New System.Drawing.Point(906, 0)
        Me.Panel_Buttons_UpDown.Name = "Panel_Buttons_UpDown"
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(92, 353)
        Me.Panel_Buttons_UpDown.TabIndex = 1
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance36.ForeColor = System.Drawing.Color.Gray
        Appearance36.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Appearance36.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance36.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance36
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(1, 0)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance37
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(84, 86)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.ForeColor = System.Drawing.Color.Gray
        Appearance38.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance38.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance38.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance38
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(1, 90)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance39
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(84, 86)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.ForeColor = System.Drawing.Color.Gray
        Appearance40.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Appearance40.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance40.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance40
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(1, 270)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance1
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(84, 86)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.ForeColor = System.Drawing.Color.Gray
        Appearance2.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance2
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(1, 180)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance3
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(84, 86)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance4
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance5
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.ThemedElementAlpha = Infragistics.Win.Alpha.[Transparent]
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance6
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance7
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance8.BackColor = System.Drawing.Color.Black
        ScrollBarLook1.Appearance = Appearance8
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(900, 353)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_Stat2
        '
        Me.lbl_Stat2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat2.Location = New System.Drawing.Point(10, 87)
        Me.lbl_Stat2.Name = "lbl_Stat2"
        Me.lbl_Stat2.Size = New System.Drawing.Size(202, 31)
        Me.lbl_Stat2.TabIndex = 3
        Me.lbl_Stat2.Text = "xVrijeme kreiranja:"
        Me.lbl_Stat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_vrijeme_kreiranja
        '
        Me.lbl_vrijeme_kreiranja.AutoEllipsis = True
        Me.lbl_vrijeme_kreiranja.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_vrijeme_kreiranja.Location = New System.Drawing.Point(213, 87)
        Me.lbl_vrijeme_kreiranja.Name = "lbl_vrijeme_kreiranja"
        Me.lbl_vrijeme_kreiranja.Size = New System.Drawing.Size(247, 31)
        Me.lbl_vrijeme_kreiranja.TabIndex = 4
        Me.lbl_vrijeme_kreiranja.Text = "x 12.12. 2009 13:34:55"
        Me.lbl_vrijeme_kreiranja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stol
        '
        Me.lbl_stol.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stol.AutoEllipsis = True
        Me.lbl_stol.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stol.Location = New System.Drawing.Point(620, 87)
        Me.lbl_stol.Name = "lbl_stol"
        Me.lbl_stol.Size = New System.Drawing.Size(375, 31)
        Me.lbl_stol.TabIndex = 8
        Me.lbl_stol.Text = "Sample text"
        Me.lbl_stol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_osoba
        '
        Me.lbl_osoba.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_osoba.AutoEllipsis = True
        Me.lbl_osoba.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_osoba.Location = New System.Drawing.Point(350, 154)
        Me.lbl_osoba.Name = "lbl_osoba"
        Me.lbl_osoba.Size = New System.Drawing.Size(387, 31)
        Me.lbl_osoba.TabIndex = 10
        Me.lbl_osoba.Text = "Sample text"
        Me.lbl_osoba.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat5
        '
        Me.lbl_Stat5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat5.Location = New System.Drawing.Point(10, 154)
        Me.lbl_Stat5.Name = "lbl_Stat5"
        Me.lbl_Stat5.Size = New System.Drawing.Size(339, 31)
        Me.lbl_Stat5.TabIndex = 9
        Me.lbl_Stat5.Text = "xOsoba vezana za rezervaciju stola:"
        Me.lbl_Stat5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_mob
        '
        Me.lbl_mob.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_mob.AutoEllipsis = True
        Me.lbl_mob.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_mob.Location = New System.Drawing.Point(350, 186)
        Me.lbl_mob.Name = "lbl_mob"
        Me.lbl_mob.Size = New System.Drawing.Size(387, 31)
        Me.lbl_mob.TabIndex = 12
        Me.lbl_mob.Text = "Sample text"
        Me.lbl_mob.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat6
        '
        Me.lbl_Stat6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat6.Location = New System.Drawing.Point(10, 186)
        Me.lbl_Stat6.Name = "lbl_Stat6"
        Me.lbl_Stat6.Size = New System.Drawing.Size(339, 31)
        Me.lbl_Stat6.TabIndex = 11
        Me.lbl_Stat6.Text = "xKontakt mobitel osobe za rezervaciju:"
        Me.lbl_Stat6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_preuzeto
        '
        Me.lbl_preuzeto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_preuzeto.AutoEllipsis = True
        Me.lbl_preuzeto.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_preuzeto.Location = New System.Drawing.Point(620, 119)
        Me.lbl_preuzeto.Name = "lbl_preuzeto"
        Me.lbl_preuzeto.Size = New System.Drawing.Size(375, 31)
        Me.lbl_preuzeto.TabIndex = 22
        Me.lbl_preuzeto.Text = "Sample text"
        Me.lbl_preuzeto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat9
        '
        Me.lbl_Stat9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat9.Location = New System.Drawing.Point(515, 119)
        Me.lbl_Stat9.Name = "lbl_Stat9"
        Me.lbl_Stat9.Size = New System.Drawing.Size(104, 31)
        Me.lbl_Stat9.TabIndex = 21
        Me.lbl_Stat9.Text = "xPreuzeto:"
        Me.lbl_Stat9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Manag_REZERVACIJA_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.lbl_preuzeto)
        Me.Controls.Add(Me.lbl_Stat9)
        Me.Controls.Add(Me.Panel_GridMain)
        Me.Controls.Add(Me.lbl_mob)
        Me.Controls.Add(Me.lbl_ukupno)
        Me.Controls.Add(Me.lbl_Stat7)
        Me.Controls.Add(Me.lbl_Stat6)
        Me.Controls.Add(Me.lbl_osoba)
        Me.Controls.Add(Me.lbl_Stat5)
        Me.Controls.Add(Me.lbl_stol)
        Me.Controls.Add(Me.lbl_vrijeme_kreiranja)
        Me.Controls.Add(Me.lbl_Stat2)
        Me.Controls.Add(Me.lbl_Stat8)
        Me.Controls.Add(Me.lbl_napomena)
        Me.Controls.Add(Me.lbl_vrijeme_rezervacije)
        Me.Controls.Add(Me.lbl_Stat4)
        Me.Controls.Add(Me.lbl_Stat1)
        Me.Controls.Add(Me.lbl_Stat3)
        Me.Controls.Add(Me.lbl_konobar)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.lbl_F_opt_2)
        Me.Controls.Add(Me.lbl_F_opt_1)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Manag_REZERVACIJA_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Manag_REZERVACIJA_Item"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.Panel_GridMain.ResumeLayout(False)
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_Stat8 As System.Windows.Forms.Label
    Friend WithEvents lbl_napomena As System.Windows.Forms.Label
    Friend WithEvents lbl_vrijeme_rezervacije As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat4 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat3 As System.Windows.Forms.Label
    Friend WithEvents lbl_konobar As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_NapomenaArtikla As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_BrisiArtikal As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_KolicinaArtikla As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_UnosArtikla As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_SaveAndExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_IzmjenaZaglavlja As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_F_opt_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_F_opt_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat7 As System.Windows.Forms.Label
    Friend WithEvents lbl_ukupno As System.Windows.Forms.Label
    Friend WithEvents Panel_GridMain As System.Windows.Forms.Panel
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lbl_Stat2 As System.Windows.Forms.Label
    Friend WithEvents lbl_vrijeme_kreiranja As System.Windows.Forms.Label
    Friend WithEvents lbl_stol As System.Windows.Forms.Label
    Friend WithEvents lbl_osoba As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat5 As System.Windows.Forms.Label
    Friend WithEvents lbl_mob As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat6 As System.Windows.Forms.Label
    Friend WithEvents lbl_preuzeto As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat9 As System.Windows.Forms.Label
End Class
