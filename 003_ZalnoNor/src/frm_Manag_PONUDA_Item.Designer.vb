<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Manag_PONUDA_Item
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Manag_PONUDA_Item))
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
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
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
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.UltraButton_Popust_Ponude = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Tisak = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Popust = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cijena = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_SaveAndExit = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Brisi = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Zaglavlje = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Unos = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Kolicina = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.lbl_Broj_ponude = New System.Windows.Forms.Label()
        Me.lbl_Stat_1 = New System.Windows.Forms.Label()
        Me.lbl_Count_TOTAL = New System.Windows.Forms.Label()
        Me.lbl_Stat_9 = New System.Windows.Forms.Label()
        Me.lbl_Stat_8 = New System.Windows.Forms.Label()
        Me.lbl_Count_PDV = New System.Windows.Forms.Label()
        Me.lbl_Stat_6 = New System.Windows.Forms.Label()
        Me.lbl_Count_OSNOVICA = New System.Windows.Forms.Label()
        Me.lbl_Kupac = New System.Windows.Forms.Label()
        Me.lbl_Stat_2 = New System.Windows.Forms.Label()
        Me.lbl_Ponudu_kreirao = New System.Windows.Forms.Label()
        Me.lbl_Stat_4 = New System.Windows.Forms.Label()
        Me.lbl_Nadnevak = New System.Windows.Forms.Label()
        Me.lbl_Stat_3 = New System.Windows.Forms.Label()
        Me.lbl_Napomena = New System.Windows.Forms.Label()
        Me.lbl_Stat_5 = New System.Windows.Forms.Label()
        Me.lbl_Stat_7 = New System.Windows.Forms.Label()
        Me.lbl_Count_PNP = New System.Windows.Forms.Label()
        Me.lbl_Ponudu_kreirao_ID = New System.Windows.Forms.Label()
        Me.lbl_Kupac_ID = New System.Windows.Forms.Label()
        Me.UltraButton_CijenaBezPop = New Infragistics.Win.Misc.UltraButton()
        Me.PanelMain.SuspendLayout()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(0, 0)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(1001, 58)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x PONUDA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PanelMain
        '
        Me.PanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.PanelMain.Controls.Add(Me.UltraGrid_Main)
        Me.PanelMain.Location = New System.Drawing.Point(2, 157)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(1001, 415)
        Me.PanelMain.TabIndex = 13
        '
        'Panel_Buttons_UpDown
        '
        Me.Panel_Buttons_UpDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_down)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_down)
        Me.Panel_Buttons_UpDown.Location = New System.Drawing.Point(904, 0)
        Me.Panel_Buttons_UpDown.Name = "Panel_Buttons_UpDown"
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(96, 412)
        Me.Panel_Buttons_UpDown.TabIndex = 1
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ForeColor = System.Drawing.Color.Gray
        Appearance1.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance1
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(3, 3)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance16
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(84, 98)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.ForeColor = System.Drawing.Color.Gray
        Appearance17.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance17
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(3, 107)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance18
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(84, 98)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Appearance19.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance19
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(3, 312)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance20
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(84, 98)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Appearance21.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        Appearance21.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance21.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance21
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(3, 209)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance22
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(84, 98)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance23
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance24
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance25
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance26
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.UltraGrid_Main.DisplayLayout.RowConnectorColor = System.Drawing.Color.Black
        Appearance27.BackColor = System.Drawing.Color.Black
        ScrollBarLook1.Appearance = Appearance27
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(898, 412)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_CijenaBezPop)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Popust_Ponude)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Tisak)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Popust)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cijena)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_SaveAndExit)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Brisi)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Zaglavlje)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Unos)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Kolicina)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(12, 637)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(981, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 24
        '
        'UltraButton_Popust_Ponude
        '
        Me.UltraButton_Popust_Ponude.AcceptsFocus = False
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Popust_Ponude.Appearance = Appearance28
        Me.UltraButton_Popust_Ponude.Location = New System.Drawing.Point(563, 3)
        Me.UltraButton_Popust_Ponude.Name = "UltraButton_Popust_Ponude"
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Popust_Ponude.PressedAppearance = Appearance29
        Me.UltraButton_Popust_Ponude.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_Popust_Ponude.TabIndex = 9
        Me.UltraButton_Popust_Ponude.Text = "x Popust ponude"
        Me.UltraButton_Popust_Ponude.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Tisak
        '
        Me.UltraButton_Tisak.AcceptsFocus = False
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.Appearance = Appearance30
        Me.UltraButton_Tisak.Location = New System.Drawing.Point(807, 3)
        Me.UltraButton_Tisak.Name = "UltraButton_Tisak"
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.PressedAppearance = Appearance31
        Me.UltraButton_Tisak.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_Tisak.TabIndex = 8
        Me.UltraButton_Tisak.Text = "x Tisak"
        Me.UltraButton_Tisak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Popust
        '
        Me.UltraButton_Popust.AcceptsFocus = False
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Popust.Appearance = Appearance32
        Me.UltraButton_Popust.Location = New System.Drawing.Point(478, 3)
        Me.UltraButton_Popust.Name = "UltraButton_Popust"
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Popust.PressedAppearance = Appearance33
        Me.UltraButton_Popust.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_Popust.TabIndex = 4
        Me.UltraButton_Popust.Text = "x Popust stavke"
        Me.UltraButton_Popust.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cijena
        '
        Me.UltraButton_Cijena.AcceptsFocus = False
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cijena.Appearance = Appearance34
        Me.UltraButton_Cijena.Location = New System.Drawing.Point(374, 3)
        Me.UltraButton_Cijena.Name = "UltraButton_Cijena"
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cijena.PressedAppearance = Appearance35
        Me.UltraButton_Cijena.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_Cijena.TabIndex = 3
        Me.UltraButton_Cijena.Text = "x Cijena stavke"
        Me.UltraButton_Cijena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_SaveAndExit
        '
        Me.UltraButton_SaveAndExit.AcceptsFocus = False
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_SaveAndExit.Appearance = Appearance36
        Me.UltraButton_SaveAndExit.Location = New System.Drawing.Point(725, 3)
        Me.UltraButton_SaveAndExit.Name = "UltraButton_SaveAndExit"
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_SaveAndExit.PressedAppearance = Appearance37
        Me.UltraButton_SaveAndExit.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_SaveAndExit.TabIndex = 6
        Me.UltraButton_SaveAndExit.Text = "x Snimanje promjena i izlaz"
        Me.UltraButton_SaveAndExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Brisi
        '
        Me.UltraButton_Brisi.AcceptsFocus = False
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Brisi.Appearance = Appearance38
        Me.UltraButton_Brisi.Location = New System.Drawing.Point(91, 3)
        Me.UltraButton_Brisi.Name = "UltraButton_Brisi"
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Brisi.PressedAppearance = Appearance39
        Me.UltraButton_Brisi.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_Brisi.TabIndex = 1
        Me.UltraButton_Brisi.Text = "x Brisi stavku"
        Me.UltraButton_Brisi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.FontData.BoldAsString = "True"
        Appearance40.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Appearance40.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance40.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance40
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(890, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance41
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_Cancel.TabIndex = 7
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Zaglavlje
        '
        Me.UltraButton_Zaglavlje.AcceptsFocus = False
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Zaglavlje.Appearance = Appearance42
        Me.UltraButton_Zaglavlje.Location = New System.Drawing.Point(644, 3)
        Me.UltraButton_Zaglavlje.Name = "UltraButton_Zaglavlje"
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Zaglavlje.PressedAppearance = Appearance43
        Me.UltraButton_Zaglavlje.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_Zaglavlje.TabIndex = 5
        Me.UltraButton_Zaglavlje.Text = "x Zaglavlje ponude"
        Me.UltraButton_Zaglavlje.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Unos
        '
        Me.UltraButton_Unos.AcceptsFocus = False
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Unos.Appearance = Appearance44
        Me.UltraButton_Unos.Location = New System.Drawing.Point(7, 3)
        Me.UltraButton_Unos.Name = "UltraButton_Unos"
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Unos.PressedAppearance = Appearance45
        Me.UltraButton_Unos.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_Unos.TabIndex = 0
        Me.UltraButton_Unos.Text = "x Unos stavke"
        Me.UltraButton_Unos.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Kolicina
        '
        Me.UltraButton_Kolicina.AcceptsFocus = False
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Kolicina.Appearance = Appearance46
        Me.UltraButton_Kolicina.Location = New System.Drawing.Point(173, 3)
        Me.UltraButton_Kolicina.Name = "UltraButton_Kolicina"
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Kolicina.PressedAppearance = Appearance47
        Me.UltraButton_Kolicina.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_Kolicina.TabIndex = 2
        Me.UltraButton_Kolicina.Text = "x Kolicina stavke"
        Me.UltraButton_Kolicina.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(1, 667)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(1002, 26)
        Me.lab_F_options_1.TabIndex = 23
        Me.lab_F_options_1.Text = "xxx F8 - Brisi   (slovo) - Trazi    ENTER - Pregled podataka    ESC - Izlaz"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(1, 693)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(1002, 26)
        Me.lab_F_options_2.TabIndex = 22
        Me.lab_F_options_2.Text = "xxx F8 - Brisi   (slovo) - Trazi    ENTER - Pregled podataka    ESC - Izlaz"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Broj_ponude
        '
        Me.lbl_Broj_ponude.AutoEllipsis = True
        Me.lbl_Broj_ponude.Font = New System.Drawing.Font("Tahoma", 32.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Broj_ponude.Location = New System.Drawing.Point(149, 59)
        Me.lbl_Broj_ponude.Name = "lbl_Broj_ponude"
        Me.lbl_Broj_ponude.Size = New System.Drawing.Size(192, 63)
        Me.lbl_Broj_ponude.TabIndex = 2
        Me.lbl_Broj_ponude.Text = "x12345"
        Me.lbl_Broj_ponude.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_1
        '
        Me.lbl_Stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_1.Location = New System.Drawing.Point(1, 59)
        Me.lbl_Stat_1.Name = "lbl_Stat_1"
        Me.lbl_Stat_1.Size = New System.Drawing.Size(147, 63)
        Me.lbl_Stat_1.TabIndex = 1
        Me.lbl_Stat_1.Text = "x Broj ponude:"
        Me.lbl_Stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Count_TOTAL
        '
        Me.lbl_Count_TOTAL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Count_TOTAL.AutoEllipsis = True
        Me.lbl_Count_TOTAL.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Count_TOTAL.Location = New System.Drawing.Point(721, 599)
        Me.lbl_Count_TOTAL.Name = "lbl_Count_TOTAL"
        Me.lbl_Count_TOTAL.Size = New System.Drawing.Size(179, 32)
        Me.lbl_Count_TOTAL.TabIndex = 21
        Me.lbl_Count_TOTAL.Text = "34.542.234,56"
        Me.lbl_Count_TOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_9
        '
        Me.lbl_Stat_9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_9.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_9.Location = New System.Drawing.Point(721, 576)
        Me.lbl_Stat_9.Name = "lbl_Stat_9"
        Me.lbl_Stat_9.Size = New System.Drawing.Size(179, 22)
        Me.lbl_Stat_9.TabIndex = 20
        Me.lbl_Stat_9.Text = "x Ukupno:"
        Me.lbl_Stat_9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_8
        '
        Me.lbl_Stat_8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_8.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_8.Location = New System.Drawing.Point(554, 576)
        Me.lbl_Stat_8.Name = "lbl_Stat_8"
        Me.lbl_Stat_8.Size = New System.Drawing.Size(166, 22)
        Me.lbl_Stat_8.TabIndex = 18
        Me.lbl_Stat_8.Text = "x PDV:"
        Me.lbl_Stat_8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Count_PDV
        '
        Me.lbl_Count_PDV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Count_PDV.AutoEllipsis = True
        Me.lbl_Count_PDV.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Count_PDV.Location = New System.Drawing.Point(554, 599)
        Me.lbl_Count_PDV.Name = "lbl_Count_PDV"
        Me.lbl_Count_PDV.Size = New System.Drawing.Size(166, 32)
        Me.lbl_Count_PDV.TabIndex = 19
        Me.lbl_Count_PDV.Text = "4.512.234,56"
        Me.lbl_Count_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_6
        '
        Me.lbl_Stat_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_6.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_6.Location = New System.Drawing.Point(213, 576)
        Me.lbl_Stat_6.Name = "lbl_Stat_6"
        Me.lbl_Stat_6.Size = New System.Drawing.Size(167, 22)
        Me.lbl_Stat_6.TabIndex = 14
        Me.lbl_Stat_6.Text = "x Osnovica:"
        Me.lbl_Stat_6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Count_OSNOVICA
        '
        Me.lbl_Count_OSNOVICA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Count_OSNOVICA.AutoEllipsis = True
        Me.lbl_Count_OSNOVICA.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Count_OSNOVICA.Location = New System.Drawing.Point(213, 599)
        Me.lbl_Count_OSNOVICA.Name = "lbl_Count_OSNOVICA"
        Me.lbl_Count_OSNOVICA.Size = New System.Drawing.Size(167, 32)
        Me.lbl_Count_OSNOVICA.TabIndex = 15
        Me.lbl_Count_OSNOVICA.Text = "5.512.234,56"
        Me.lbl_Count_OSNOVICA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Kupac
        '
        Me.lbl_Kupac.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Kupac.AutoEllipsis = True
        Me.lbl_Kupac.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Kupac.Location = New System.Drawing.Point(474, 59)
        Me.lbl_Kupac.Name = "lbl_Kupac"
        Me.lbl_Kupac.Size = New System.Drawing.Size(267, 31)
        Me.lbl_Kupac.TabIndex = 5
        Me.lbl_Kupac.Text = "x12345"
        Me.lbl_Kupac.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_2
        '
        Me.lbl_Stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_2.Location = New System.Drawing.Point(342, 59)
        Me.lbl_Stat_2.Name = "lbl_Stat_2"
        Me.lbl_Stat_2.Size = New System.Drawing.Size(131, 31)
        Me.lbl_Stat_2.TabIndex = 3
        Me.lbl_Stat_2.Text = "x Kupac:"
        Me.lbl_Stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Ponudu_kreirao
        '
        Me.lbl_Ponudu_kreirao.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Ponudu_kreirao.AutoEllipsis = True
        Me.lbl_Ponudu_kreirao.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Ponudu_kreirao.Location = New System.Drawing.Point(742, 91)
        Me.lbl_Ponudu_kreirao.Name = "lbl_Ponudu_kreirao"
        Me.lbl_Ponudu_kreirao.Size = New System.Drawing.Size(251, 31)
        Me.lbl_Ponudu_kreirao.TabIndex = 10
        Me.lbl_Ponudu_kreirao.Text = "x12345"
        Me.lbl_Ponudu_kreirao.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_4
        '
        Me.lbl_Stat_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_4.Location = New System.Drawing.Point(742, 59)
        Me.lbl_Stat_4.Name = "lbl_Stat_4"
        Me.lbl_Stat_4.Size = New System.Drawing.Size(251, 31)
        Me.lbl_Stat_4.TabIndex = 8
        Me.lbl_Stat_4.Text = "x Ponudu kreirao:"
        Me.lbl_Stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Nadnevak
        '
        Me.lbl_Nadnevak.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Nadnevak.AutoEllipsis = True
        Me.lbl_Nadnevak.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Nadnevak.Location = New System.Drawing.Point(474, 91)
        Me.lbl_Nadnevak.Name = "lbl_Nadnevak"
        Me.lbl_Nadnevak.Size = New System.Drawing.Size(267, 31)
        Me.lbl_Nadnevak.TabIndex = 7
        Me.lbl_Nadnevak.Text = "x12345"
        Me.lbl_Nadnevak.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_3
        '
        Me.lbl_Stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_3.Location = New System.Drawing.Point(342, 91)
        Me.lbl_Stat_3.Name = "lbl_Stat_3"
        Me.lbl_Stat_3.Size = New System.Drawing.Size(131, 31)
        Me.lbl_Stat_3.TabIndex = 6
        Me.lbl_Stat_3.Text = "x Nadnevak:"
        Me.lbl_Stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Napomena
        '
        Me.lbl_Napomena.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Napomena.AutoEllipsis = True
        Me.lbl_Napomena.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Napomena.Location = New System.Drawing.Point(149, 123)
        Me.lbl_Napomena.Name = "lbl_Napomena"
        Me.lbl_Napomena.Size = New System.Drawing.Size(844, 31)
        Me.lbl_Napomena.TabIndex = 12
        Me.lbl_Napomena.Text = "x12345"
        Me.lbl_Napomena.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_5
        '
        Me.lbl_Stat_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_5.Location = New System.Drawing.Point(1, 123)
        Me.lbl_Stat_5.Name = "lbl_Stat_5"
        Me.lbl_Stat_5.Size = New System.Drawing.Size(147, 31)
        Me.lbl_Stat_5.TabIndex = 11
        Me.lbl_Stat_5.Text = "x Napomena:"
        Me.lbl_Stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_7
        '
        Me.lbl_Stat_7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_7.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_7.Location = New System.Drawing.Point(386, 575)
        Me.lbl_Stat_7.Name = "lbl_Stat_7"
        Me.lbl_Stat_7.Size = New System.Drawing.Size(166, 22)
        Me.lbl_Stat_7.TabIndex = 16
        Me.lbl_Stat_7.Text = "x PNP:"
        Me.lbl_Stat_7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Count_PNP
        '
        Me.lbl_Count_PNP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Count_PNP.AutoEllipsis = True
        Me.lbl_Count_PNP.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Count_PNP.Location = New System.Drawing.Point(386, 598)
        Me.lbl_Count_PNP.Name = "lbl_Count_PNP"
        Me.lbl_Count_PNP.Size = New System.Drawing.Size(166, 32)
        Me.lbl_Count_PNP.TabIndex = 17
        Me.lbl_Count_PNP.Text = "4.512.234,56"
        Me.lbl_Count_PNP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Ponudu_kreirao_ID
        '
        Me.lbl_Ponudu_kreirao_ID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Ponudu_kreirao_ID.AutoEllipsis = True
        Me.lbl_Ponudu_kreirao_ID.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Ponudu_kreirao_ID.Location = New System.Drawing.Point(994, 60)
        Me.lbl_Ponudu_kreirao_ID.Name = "lbl_Ponudu_kreirao_ID"
        Me.lbl_Ponudu_kreirao_ID.Size = New System.Drawing.Size(24, 31)
        Me.lbl_Ponudu_kreirao_ID.TabIndex = 9
        Me.lbl_Ponudu_kreirao_ID.Text = "X"
        Me.lbl_Ponudu_kreirao_ID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_Ponudu_kreirao_ID.Visible = False
        '
        'lbl_Kupac_ID
        '
        Me.lbl_Kupac_ID.AutoEllipsis = True
        Me.lbl_Kupac_ID.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Kupac_ID.Location = New System.Drawing.Point(449, 59)
        Me.lbl_Kupac_ID.Name = "lbl_Kupac_ID"
        Me.lbl_Kupac_ID.Size = New System.Drawing.Size(24, 31)
        Me.lbl_Kupac_ID.TabIndex = 4
        Me.lbl_Kupac_ID.Text = "X"
        Me.lbl_Kupac_ID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_Kupac_ID.Visible = False
        '
        'UltraButton_CijenaBezPop
        '
        Me.UltraButton_CijenaBezPop.AcceptsFocus = False
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_CijenaBezPop.Appearance = Appearance48
        Me.UltraButton_CijenaBezPop.Location = New System.Drawing.Point(288, 3)
        Me.UltraButton_CijenaBezPop.Name = "UltraButton_CijenaBezPop"
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_CijenaBezPop.PressedAppearance = Appearance49
        Me.UltraButton_CijenaBezPop.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_CijenaBezPop.TabIndex = 10
        Me.UltraButton_CijenaBezPop.Text = "x Cijena stavke bez pop."
        Me.UltraButton_CijenaBezPop.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Manag_PONUDA_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.lbl_Kupac_ID)
        Me.Controls.Add(Me.lbl_Ponudu_kreirao_ID)
        Me.Controls.Add(Me.lbl_Stat_7)
        Me.Controls.Add(Me.lbl_Count_PNP)
        Me.Controls.Add(Me.lbl_Napomena)
        Me.Controls.Add(Me.lbl_Stat_5)
        Me.Controls.Add(Me.lbl_Nadnevak)
        Me.Controls.Add(Me.lbl_Ponudu_kreirao)
        Me.Controls.Add(Me.lbl_Kupac)
        Me.Controls.Add(Me.lbl_Stat_3)
        Me.Controls.Add(Me.lbl_Count_TOTAL)
        Me.Controls.Add(Me.lbl_Stat_4)
        Me.Controls.Add(Me.lbl_Stat_9)
        Me.Controls.Add(Me.lbl_Stat_2)
        Me.Controls.Add(Me.lbl_Stat_8)
        Me.Controls.Add(Me.lbl_Count_PDV)
        Me.Controls.Add(Me.lbl_Stat_6)
        Me.Controls.Add(Me.lbl_Count_OSNOVICA)
        Me.Controls.Add(Me.lbl_Broj_ponude)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.lbl_Stat_1)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Controls.Add(Me.lbl_main)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Manag_PONUDA_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Manag_PONUDA_Item"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelMain.ResumeLayout(False)
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_SaveAndExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Brisi As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Zaglavlje As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Unos As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Kolicina As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Broj_ponude As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Count_TOTAL As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_9 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_8 As System.Windows.Forms.Label
    Friend WithEvents lbl_Count_PDV As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_Count_OSNOVICA As System.Windows.Forms.Label
    Friend WithEvents lbl_Kupac As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Ponudu_kreirao As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_Nadnevak As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Napomena As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_7 As System.Windows.Forms.Label
    Friend WithEvents lbl_Count_PNP As System.Windows.Forms.Label
    Friend WithEvents lbl_Ponudu_kreirao_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_Kupac_ID As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Popust As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cijena As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Tisak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Popust_Ponude As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_CijenaBezPop As Infragistics.Win.Misc.UltraButton


End Class
