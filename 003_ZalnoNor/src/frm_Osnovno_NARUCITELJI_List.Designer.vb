<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Osnovno_NARUCITELJI_List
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
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Osnovno_NARUCITELJI_List))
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook3 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.panel_pretraga = New System.Windows.Forms.Panel()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_search = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.UltraButton_Redoslijed = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_PregledPodataka = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Upis = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Izmjena = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Brisi = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_sortBy = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.PanelMain2 = New System.Windows.Forms.Panel()
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraButton_Ponisti_RFID = New Infragistics.Win.Misc.UltraButton()
        Me.panel_pretraga.SuspendLayout()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.PanelMain.SuspendLayout()
        Me.PanelMain2.SuspendLayout()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panel_pretraga
        '
        Me.panel_pretraga.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_pretraga.Controls.Add(Me.lbl_stat_2)
        Me.panel_pretraga.Controls.Add(Me.lbl_search)
        Me.panel_pretraga.Location = New System.Drawing.Point(10, 78)
        Me.panel_pretraga.Name = "panel_pretraga"
        Me.panel_pretraga.Size = New System.Drawing.Size(980, 24)
        Me.panel_pretraga.TabIndex = 2
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(5, 0)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(466, 24)
        Me.lbl_stat_2.TabIndex = 58
        Me.lbl_stat_2.Text = "x Pretraga:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_search
        '
        Me.lbl_search.AutoEllipsis = True
        Me.lbl_search.ForeColor = System.Drawing.Color.White
        Me.lbl_search.Location = New System.Drawing.Point(480, 0)
        Me.lbl_search.Name = "lbl_search"
        Me.lbl_search.Size = New System.Drawing.Size(517, 24)
        Me.lbl_search.TabIndex = 59
        Me.lbl_search.Text = "x Search text goes here"
        Me.lbl_search.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Ponisti_RFID)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Redoslijed)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_PregledPodataka)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Upis)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Izmjena)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Brisi)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(9, 637)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(979, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 6
        '
        'UltraButton_Redoslijed
        '
        Me.UltraButton_Redoslijed.AcceptsFocus = False
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.Appearance = Appearance7
        Me.UltraButton_Redoslijed.Location = New System.Drawing.Point(3, 3)
        Me.UltraButton_Redoslijed.Name = "UltraButton_Redoslijed"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.PressedAppearance = Appearance8
        Me.UltraButton_Redoslijed.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Redoslijed.TabIndex = 0
        Me.UltraButton_Redoslijed.Text = "xRedoslijed"
        Me.UltraButton_Redoslijed.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance9
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(834, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance10
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Cancel.TabIndex = 5
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_PregledPodataka
        '
        Me.UltraButton_PregledPodataka.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_PregledPodataka.Appearance = Appearance11
        Me.UltraButton_PregledPodataka.Location = New System.Drawing.Point(528, 3)
        Me.UltraButton_PregledPodataka.Name = "UltraButton_PregledPodataka"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_PregledPodataka.PressedAppearance = Appearance12
        Me.UltraButton_PregledPodataka.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_PregledPodataka.TabIndex = 4
        Me.UltraButton_PregledPodataka.Text = "xPregled podataka"
        Me.UltraButton_PregledPodataka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Upis
        '
        Me.UltraButton_Upis.AcceptsFocus = False
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Upis.Appearance = Appearance13
        Me.UltraButton_Upis.Location = New System.Drawing.Point(142, 3)
        Me.UltraButton_Upis.Name = "UltraButton_Upis"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Upis.PressedAppearance = Appearance14
        Me.UltraButton_Upis.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Upis.TabIndex = 1
        Me.UltraButton_Upis.Text = "xUpis"
        Me.UltraButton_Upis.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Izmjena
        '
        Me.UltraButton_Izmjena.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Izmjena.Appearance = Appearance15
        Me.UltraButton_Izmjena.Location = New System.Drawing.Point(290, 3)
        Me.UltraButton_Izmjena.Name = "UltraButton_Izmjena"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Izmjena.PressedAppearance = Appearance16
        Me.UltraButton_Izmjena.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Izmjena.TabIndex = 2
        Me.UltraButton_Izmjena.Text = "xIzmjena"
        Me.UltraButton_Izmjena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Brisi
        '
        Me.UltraButton_Brisi.AcceptsFocus = False
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Brisi.Appearance = Appearance17
        Me.UltraButton_Brisi.Location = New System.Drawing.Point(411, 3)
        Me.UltraButton_Brisi.Name = "UltraButton_Brisi"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Brisi.PressedAppearance = Appearance18
        Me.UltraButton_Brisi.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Brisi.TabIndex = 3
        Me.UltraButton_Brisi.Text = "xBrisanje"
        Me.UltraButton_Brisi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_sortBy
        '
        Me.lbl_sortBy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_sortBy.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sortBy.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_sortBy.Location = New System.Drawing.Point(10, 58)
        Me.lbl_sortBy.Name = "lbl_sortBy"
        Me.lbl_sortBy.Size = New System.Drawing.Size(979, 19)
        Me.lbl_sortBy.TabIndex = 1
        Me.lbl_sortBy.Text = "x Redoslijed: po datumu"
        Me.lbl_sortBy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 32.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(10, 1)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(979, 56)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x LISTA NARUCITELJA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(0, 693)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(999, 26)
        Me.lab_F_options_2.TabIndex = 4
        Me.lab_F_options_2.Text = "xxx F8 - Brisi   (slovo) - Trazi    ENTER - Pregled podataka    ESC - Izlaz"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(0, 667)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(999, 26)
        Me.lab_F_options_1.TabIndex = 5
        Me.lab_F_options_1.Text = "xxx F2 - Redoslijed    f3 - Notmativ    F5 - upis artikla    F6 - izmjena " &
    "podataka"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PanelMain
        '
        Me.PanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain.Controls.Add(Me.PanelMain2)
        Me.PanelMain.Location = New System.Drawing.Point(0, 105)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(1000, 560)
        Me.PanelMain.TabIndex = 3
        '
        'PanelMain2
        '
        Me.PanelMain2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain2.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.PanelMain2.Controls.Add(Me.UltraGrid_Main)
        Me.PanelMain2.Location = New System.Drawing.Point(0, 0)
        Me.PanelMain2.Name = "PanelMain2"
        Me.PanelMain2.Size = New System.Drawing.Size(1000, 530)
        Me.PanelMain2.TabIndex = 0
        '
        'Panel_Buttons_UpDown
        '
        Me.Panel_Buttons_UpDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_Keyboard)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_down)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_down)
        Me.Panel_Buttons_UpDown.Location = New System.Drawing.Point(915, 0)
        Me.Panel_Buttons_UpDown.Name = "Panel_Buttons_UpDown"
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(84, 526)
        Me.Panel_Buttons_UpDown.TabIndex = 1
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Appearance19.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance19
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(1, 0)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance20
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(76, 95)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Appearance21.Image = CType(resources.GetObject("Appearance30.Image"), Object)
        Appearance21.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance21.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance21
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(1, 404)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance22
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(76, 95)
        Me.UltraButton_Keyboard.TabIndex = 4
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.ForeColor = System.Drawing.Color.Gray
        Appearance23.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance23.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance23.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance23
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(1, 101)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance24
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(76, 95)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ForeColor = System.Drawing.Color.Gray
        Appearance1.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance1
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(1, 303)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance2
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(76, 95)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance3
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(1, 202)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance4
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(76, 95)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance25.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance25
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance26
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance27
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance28
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance6.BackColor = System.Drawing.Color.Black
        ScrollBarLook3.Appearance = Appearance6
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook3
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(910, 526)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Ponisti_RFID
        '
        Me.UltraButton_Ponisti_RFID.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Ponisti_RFID.Appearance = Appearance5
        Me.UltraButton_Ponisti_RFID.Location = New System.Drawing.Point(658, 3)
        Me.UltraButton_Ponisti_RFID.Name = "UltraButton_Ponisti_RFID"
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Ponisti_RFID.PressedAppearance = Appearance29
        Me.UltraButton_Ponisti_RFID.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Ponisti_RFID.TabIndex = 6
        Me.UltraButton_Ponisti_RFID.Text = "x Ponisti sve RF ID kartice"
        Me.UltraButton_Ponisti_RFID.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Osnovno_NARUCITELJI_List
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.panel_pretraga)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.lbl_sortBy)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Controls.Add(Me.PanelMain)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Osnovno_NARUCITELJI_List"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Osnovno_NARUCITELJI_List"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panel_pretraga.ResumeLayout(False)
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.PanelMain.ResumeLayout(False)
        Me.PanelMain2.ResumeLayout(False)
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panel_pretraga As System.Windows.Forms.Panel
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_search As System.Windows.Forms.Label
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_Redoslijed As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_PregledPodataka As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Upis As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Izmjena As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Brisi As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_sortBy As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents PanelMain2 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraButton_Ponisti_RFID As Infragistics.Win.Misc.UltraButton
End Class
