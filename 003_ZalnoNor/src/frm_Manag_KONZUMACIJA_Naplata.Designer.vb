<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Manag_KONZUMACIJA_Naplata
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
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Manag_KONZUMACIJA_Naplata))
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook14 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook13 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lbl_headline = New System.Windows.Forms.Label
        Me.PanelMain_KONZUMACIJA = New System.Windows.Forms.Panel
        Me.Panel_Buttons_UpDown_KONZUMACIJA = New System.Windows.Forms.Panel
        Me.UltraButton_KONZUMACIJA_page_up = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_KONZUMACIJA_page_down = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_KONZUMACIJA_up = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_KONZUMACIJA_down = New Infragistics.Win.Misc.UltraButton
        Me.UltraGrid_KONZUMACIJA_Main = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.lab_F_options_2 = New System.Windows.Forms.Label
        Me.lab_F_options_1 = New System.Windows.Forms.Label
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_DETALJI_KONZUMACIJE = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_ZAKLJUCAK = New Infragistics.Win.Misc.UltraButton
        Me.lbl_name = New System.Windows.Forms.Label
        Me.lbl_stat1 = New System.Windows.Forms.Label
        Me.lbl_stat20 = New System.Windows.Forms.Label
        Me.lbl_stat21 = New System.Windows.Forms.Label
        Me.PanelMain = New System.Windows.Forms.Panel
        Me.PanelMain2_KONZUMACIJA = New System.Windows.Forms.Panel
        Me.PanelMain2_RACUN = New System.Windows.Forms.Panel
        Me.lbl_PNP = New System.Windows.Forms.Label
        Me.lbl_PDV = New System.Windows.Forms.Label
        Me.lbl_stat31 = New System.Windows.Forms.Label
        Me.lbl_stat30 = New System.Windows.Forms.Label
        Me.lbl_stat32 = New System.Windows.Forms.Label
        Me.lbl_TOTAL = New System.Windows.Forms.Label
        Me.PanelMain_RACUN = New System.Windows.Forms.Panel
        Me.Panel_Buttons_UpDown_RACUN = New System.Windows.Forms.Panel
        Me.UltraButton_RACUN_page_up = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_RACUN_page_down = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_RACUN_up = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_RACUN_down = New Infragistics.Win.Misc.UltraButton
        Me.UltraGrid_RACUN_Main = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraButton_ISPIS_SKUPNE_KONZUMACIJE = New Infragistics.Win.Misc.UltraButton
        Me.PanelMain_KONZUMACIJA.SuspendLayout()
        Me.Panel_Buttons_UpDown_KONZUMACIJA.SuspendLayout()
        CType(Me.UltraGrid_KONZUMACIJA_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.PanelMain.SuspendLayout()
        Me.PanelMain2_KONZUMACIJA.SuspendLayout()
        Me.PanelMain2_RACUN.SuspendLayout()
        Me.PanelMain_RACUN.SuspendLayout()
        Me.Panel_Buttons_UpDown_RACUN.SuspendLayout()
        CType(Me.UltraGrid_RACUN_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_headline
        '
        Me.lbl_headline.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 32.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_headline.Location = New System.Drawing.Point(2, 3)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(992, 52)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "x NAPLATA KONZUMACIJA"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelMain_KONZUMACIJA
        '
        Me.PanelMain_KONZUMACIJA.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain_KONZUMACIJA.Controls.Add(Me.Panel_Buttons_UpDown_KONZUMACIJA)
        Me.PanelMain_KONZUMACIJA.Controls.Add(Me.UltraGrid_KONZUMACIJA_Main)
        Me.PanelMain_KONZUMACIJA.Location = New System.Drawing.Point(0, 30)
        Me.PanelMain_KONZUMACIJA.Name = "PanelMain_KONZUMACIJA"
        Me.PanelMain_KONZUMACIJA.Size = New System.Drawing.Size(500, 488)
        Me.PanelMain_KONZUMACIJA.TabIndex = 1
        '
        'Panel_Buttons_UpDown_KONZUMACIJA
        '
        Me.Panel_Buttons_UpDown_KONZUMACIJA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_UpDown_KONZUMACIJA.Controls.Add(Me.UltraButton_KONZUMACIJA_page_up)
        Me.Panel_Buttons_UpDown_KONZUMACIJA.Controls.Add(Me.UltraButton_KONZUMACIJA_page_down)
        Me.Panel_Buttons_UpDown_KONZUMACIJA.Controls.Add(Me.UltraButton_KONZUMACIJA_up)
        Me.Panel_Buttons_UpDown_KONZUMACIJA.Controls.Add(Me.UltraButton_KONZUMACIJA_down)
        Me.Panel_Buttons_UpDown_KONZUMACIJA.Location = New System.Drawing.Point(404, 0)
        Me.Panel_Buttons_UpDown_KONZUMACIJA.Name = "Panel_Buttons_UpDown_KONZUMACIJA"
        Me.Panel_Buttons_UpDown_KONZUMACIJA.Size = New System.Drawing.Size(96, 480)
        Me.Panel_Buttons_UpDown_KONZUMACIJA.TabIndex = 1
        '
        'UltraButton_KONZUMACIJA_page_up
        '
        Me.UltraButton_KONZUMACIJA_page_up.AcceptsFocus = False
        Appearance102.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance102.ForeColor = System.Drawing.Color.Gray
        Appearance102.Image = CType(resources.GetObject("Appearance102.Image"), Object)
        Appearance102.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance102.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_KONZUMACIJA_page_up.Appearance = Appearance102
        Me.UltraButton_KONZUMACIJA_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_KONZUMACIJA_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_KONZUMACIJA_page_up.Location = New System.Drawing.Point(1, 3)
        Me.UltraButton_KONZUMACIJA_page_up.Name = "UltraButton_KONZUMACIJA_page_up"
        Appearance103.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_KONZUMACIJA_page_up.PressedAppearance = Appearance103
        Me.UltraButton_KONZUMACIJA_page_up.ShowOutline = False
        Me.UltraButton_KONZUMACIJA_page_up.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_KONZUMACIJA_page_up.TabIndex = 0
        Me.UltraButton_KONZUMACIJA_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_KONZUMACIJA_page_down
        '
        Me.UltraButton_KONZUMACIJA_page_down.AcceptsFocus = False
        Appearance104.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance104.ForeColor = System.Drawing.Color.Gray
        Appearance104.Image = CType(resources.GetObject("Appearance104.Image"), Object)
        Appearance104.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance104.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_KONZUMACIJA_page_down.Appearance = Appearance104
        Me.UltraButton_KONZUMACIJA_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_KONZUMACIJA_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_KONZUMACIJA_page_down.Location = New System.Drawing.Point(1, 235)
        Me.UltraButton_KONZUMACIJA_page_down.Name = "UltraButton_KONZUMACIJA_page_down"
        Appearance105.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_KONZUMACIJA_page_down.PressedAppearance = Appearance105
        Me.UltraButton_KONZUMACIJA_page_down.ShowOutline = False
        Me.UltraButton_KONZUMACIJA_page_down.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_KONZUMACIJA_page_down.TabIndex = 3
        Me.UltraButton_KONZUMACIJA_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_KONZUMACIJA_up
        '
        Me.UltraButton_KONZUMACIJA_up.AcceptsFocus = False
        Appearance106.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance106.ForeColor = System.Drawing.Color.Gray
        Appearance106.Image = CType(resources.GetObject("Appearance106.Image"), Object)
        Appearance106.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance106.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_KONZUMACIJA_up.Appearance = Appearance106
        Me.UltraButton_KONZUMACIJA_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_KONZUMACIJA_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_KONZUMACIJA_up.Location = New System.Drawing.Point(1, 80)
        Me.UltraButton_KONZUMACIJA_up.Name = "UltraButton_KONZUMACIJA_up"
        Appearance107.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_KONZUMACIJA_up.PressedAppearance = Appearance107
        Me.UltraButton_KONZUMACIJA_up.ShowOutline = False
        Me.UltraButton_KONZUMACIJA_up.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_KONZUMACIJA_up.TabIndex = 1
        Me.UltraButton_KONZUMACIJA_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_KONZUMACIJA_down
        '
        Me.UltraButton_KONZUMACIJA_down.AcceptsFocus = False
        Appearance108.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance108.ForeColor = System.Drawing.Color.Gray
        Appearance108.Image = CType(resources.GetObject("Appearance108.Image"), Object)
        Appearance108.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance108.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_KONZUMACIJA_down.Appearance = Appearance108
        Me.UltraButton_KONZUMACIJA_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_KONZUMACIJA_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_KONZUMACIJA_down.Location = New System.Drawing.Point(1, 158)
        Me.UltraButton_KONZUMACIJA_down.Name = "UltraButton_KONZUMACIJA_down"
        Appearance109.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_KONZUMACIJA_down.PressedAppearance = Appearance109
        Me.UltraButton_KONZUMACIJA_down.ShowOutline = False
        Me.UltraButton_KONZUMACIJA_down.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_KONZUMACIJA_down.TabIndex = 2
        Me.UltraButton_KONZUMACIJA_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid_KONZUMACIJA_Main
        '
        Me.UltraGrid_KONZUMACIJA_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_KONZUMACIJA_Main.DisplayLayout.Appearance = Appearance7
        Me.UltraGrid_KONZUMACIJA_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_KONZUMACIJA_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_KONZUMACIJA_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_KONZUMACIJA_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_KONZUMACIJA_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance74.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_KONZUMACIJA_Main.DisplayLayout.Override.CardAreaAppearance = Appearance74
        Me.UltraGrid_KONZUMACIJA_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_KONZUMACIJA_Main.DisplayLayout.Override.HeaderAppearance = Appearance35
        Me.UltraGrid_KONZUMACIJA_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_KONZUMACIJA_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraGrid_KONZUMACIJA_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance50
        Me.UltraGrid_KONZUMACIJA_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_KONZUMACIJA_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_KONZUMACIJA_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.UltraGrid_KONZUMACIJA_Main.DisplayLayout.RowConnectorColor = System.Drawing.Color.Black
        Appearance25.BackColor = System.Drawing.Color.Black
        ScrollBarLook14.Appearance = Appearance25
        Me.UltraGrid_KONZUMACIJA_Main.DisplayLayout.ScrollBarLook = ScrollBarLook14
        Me.UltraGrid_KONZUMACIJA_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_KONZUMACIJA_Main.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.UltraGrid_KONZUMACIJA_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_KONZUMACIJA_Main.Name = "UltraGrid_KONZUMACIJA_Main"
        Me.UltraGrid_KONZUMACIJA_Main.Size = New System.Drawing.Size(399, 480)
        Me.UltraGrid_KONZUMACIJA_Main.TabIndex = 0
        Me.UltraGrid_KONZUMACIJA_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(0, 693)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(1000, 26)
        Me.lab_F_options_2.TabIndex = 3
        Me.lab_F_options_2.Text = "xxx F2 - Redoslijed    F7 - Ispis    F8 - Briši narudžbu    F12 - Briši sve nard" & _
            "užbe    ENTER - Detalji narudžbe    ESC - Izlaz"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(0, 667)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(1000, 26)
        Me.lab_F_options_1.TabIndex = 4
        Me.lab_F_options_1.Text = "xxx F2 - Redoslijed    F7 - Ispis    F8 - Briši narudžbu    F12 - Briši sve nard" & _
            "užbe    ENTER - Detalji narudžbe    ESC - Izlaz"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_ISPIS_SKUPNE_KONZUMACIJE)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_DETALJI_KONZUMACIJE)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_ZAKLJUCAK)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(12, 637)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(979, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 5
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance24.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance24
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(754, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance44
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(220, 72)
        Me.UltraButton_Cancel.TabIndex = 4
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_DETALJI_KONZUMACIJE
        '
        Me.UltraButton_DETALJI_KONZUMACIJE.AcceptsFocus = False
        Me.UltraButton_DETALJI_KONZUMACIJE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_DETALJI_KONZUMACIJE.Appearance = Appearance61
        Me.UltraButton_DETALJI_KONZUMACIJE.Location = New System.Drawing.Point(302, 3)
        Me.UltraButton_DETALJI_KONZUMACIJE.Name = "UltraButton_DETALJI_KONZUMACIJE"
        Appearance76.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_DETALJI_KONZUMACIJE.PressedAppearance = Appearance76
        Me.UltraButton_DETALJI_KONZUMACIJE.Size = New System.Drawing.Size(220, 72)
        Me.UltraButton_DETALJI_KONZUMACIJE.TabIndex = 2
        Me.UltraButton_DETALJI_KONZUMACIJE.Text = "x Detalji konzumacije"
        Me.UltraButton_DETALJI_KONZUMACIJE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_ZAKLJUCAK
        '
        Me.UltraButton_ZAKLJUCAK.AcceptsFocus = False
        Me.UltraButton_ZAKLJUCAK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_ZAKLJUCAK.Appearance = Appearance18
        Me.UltraButton_ZAKLJUCAK.Location = New System.Drawing.Point(528, 3)
        Me.UltraButton_ZAKLJUCAK.Name = "UltraButton_ZAKLJUCAK"
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_ZAKLJUCAK.PressedAppearance = Appearance55
        Me.UltraButton_ZAKLJUCAK.Size = New System.Drawing.Size(220, 72)
        Me.UltraButton_ZAKLJUCAK.TabIndex = 3
        Me.UltraButton_ZAKLJUCAK.Text = "x Zakljucak"
        Me.UltraButton_ZAKLJUCAK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_name
        '
        Me.lbl_name.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_name.AutoEllipsis = True
        Me.lbl_name.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_name.Location = New System.Drawing.Point(380, 64)
        Me.lbl_name.Name = "lbl_name"
        Me.lbl_name.Size = New System.Drawing.Size(611, 30)
        Me.lbl_name.TabIndex = 1
        Me.lbl_name.Text = "Text goes here Text goes here"
        Me.lbl_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1.Location = New System.Drawing.Point(4, 64)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(363, 30)
        Me.lbl_stat1.TabIndex = 0
        Me.lbl_stat1.Text = "x Ime i prezime:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat20
        '
        Me.lbl_stat20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat20.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat20.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat20.Location = New System.Drawing.Point(1, 1)
        Me.lbl_stat20.Name = "lbl_stat20"
        Me.lbl_stat20.Size = New System.Drawing.Size(497, 28)
        Me.lbl_stat20.TabIndex = 0
        Me.lbl_stat20.Text = "x LISTA KONZUMACIJA"
        Me.lbl_stat20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat21
        '
        Me.lbl_stat21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat21.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat21.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat21.Location = New System.Drawing.Point(1, 1)
        Me.lbl_stat21.Name = "lbl_stat21"
        Me.lbl_stat21.Size = New System.Drawing.Size(506, 28)
        Me.lbl_stat21.TabIndex = 7
        Me.lbl_stat21.Text = "x UKUPNI RAČUN"
        Me.lbl_stat21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelMain
        '
        Me.PanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain.Controls.Add(Me.PanelMain2_KONZUMACIJA)
        Me.PanelMain.Controls.Add(Me.PanelMain2_RACUN)
        Me.PanelMain.Location = New System.Drawing.Point(-2, 110)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(1000, 525)
        Me.PanelMain.TabIndex = 2
        '
        'PanelMain2_KONZUMACIJA
        '
        Me.PanelMain2_KONZUMACIJA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain2_KONZUMACIJA.Controls.Add(Me.PanelMain_KONZUMACIJA)
        Me.PanelMain2_KONZUMACIJA.Controls.Add(Me.lbl_stat20)
        Me.PanelMain2_KONZUMACIJA.Location = New System.Drawing.Point(-20, 0)
        Me.PanelMain2_KONZUMACIJA.Name = "PanelMain2_KONZUMACIJA"
        Me.PanelMain2_KONZUMACIJA.Size = New System.Drawing.Size(500, 521)
        Me.PanelMain2_KONZUMACIJA.TabIndex = 104
        '
        'PanelMain2_RACUN
        '
        Me.PanelMain2_RACUN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain2_RACUN.Controls.Add(Me.lbl_PNP)
        Me.PanelMain2_RACUN.Controls.Add(Me.lbl_PDV)
        Me.PanelMain2_RACUN.Controls.Add(Me.lbl_stat31)
        Me.PanelMain2_RACUN.Controls.Add(Me.lbl_stat30)
        Me.PanelMain2_RACUN.Controls.Add(Me.lbl_stat32)
        Me.PanelMain2_RACUN.Controls.Add(Me.lbl_TOTAL)
        Me.PanelMain2_RACUN.Controls.Add(Me.PanelMain_RACUN)
        Me.PanelMain2_RACUN.Controls.Add(Me.lbl_stat21)
        Me.PanelMain2_RACUN.Location = New System.Drawing.Point(491, 0)
        Me.PanelMain2_RACUN.Name = "PanelMain2_RACUN"
        Me.PanelMain2_RACUN.Size = New System.Drawing.Size(507, 521)
        Me.PanelMain2_RACUN.TabIndex = 0
        '
        'lbl_PNP
        '
        Me.lbl_PNP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_PNP.AutoEllipsis = True
        Me.lbl_PNP.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PNP.ForeColor = System.Drawing.Color.White
        Me.lbl_PNP.Location = New System.Drawing.Point(87, 479)
        Me.lbl_PNP.Name = "lbl_PNP"
        Me.lbl_PNP.Size = New System.Drawing.Size(154, 26)
        Me.lbl_PNP.TabIndex = 4
        Me.lbl_PNP.Text = "x4. 234.567,45"
        Me.lbl_PNP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_PDV
        '
        Me.lbl_PDV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_PDV.AutoEllipsis = True
        Me.lbl_PDV.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PDV.ForeColor = System.Drawing.Color.White
        Me.lbl_PDV.Location = New System.Drawing.Point(87, 452)
        Me.lbl_PDV.Name = "lbl_PDV"
        Me.lbl_PDV.Size = New System.Drawing.Size(154, 26)
        Me.lbl_PDV.TabIndex = 2
        Me.lbl_PDV.Text = "x4. 234.567,45"
        Me.lbl_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat31
        '
        Me.lbl_stat31.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat31.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat31.Location = New System.Drawing.Point(3, 479)
        Me.lbl_stat31.Name = "lbl_stat31"
        Me.lbl_stat31.Size = New System.Drawing.Size(80, 26)
        Me.lbl_stat31.TabIndex = 3
        Me.lbl_stat31.Text = "x PNP:"
        Me.lbl_stat31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat30
        '
        Me.lbl_stat30.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat30.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat30.Location = New System.Drawing.Point(3, 452)
        Me.lbl_stat30.Name = "lbl_stat30"
        Me.lbl_stat30.Size = New System.Drawing.Size(80, 26)
        Me.lbl_stat30.TabIndex = 1
        Me.lbl_stat30.Text = "x PDV:"
        Me.lbl_stat30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat32
        '
        Me.lbl_stat32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat32.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat32.Location = New System.Drawing.Point(247, 449)
        Me.lbl_stat32.Name = "lbl_stat32"
        Me.lbl_stat32.Size = New System.Drawing.Size(255, 26)
        Me.lbl_stat32.TabIndex = 5
        Me.lbl_stat32.Text = "x Ukupno:"
        Me.lbl_stat32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_TOTAL
        '
        Me.lbl_TOTAL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_TOTAL.AutoEllipsis = True
        Me.lbl_TOTAL.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_TOTAL.ForeColor = System.Drawing.Color.White
        Me.lbl_TOTAL.Location = New System.Drawing.Point(244, 476)
        Me.lbl_TOTAL.Name = "lbl_TOTAL"
        Me.lbl_TOTAL.Size = New System.Drawing.Size(260, 42)
        Me.lbl_TOTAL.TabIndex = 6
        Me.lbl_TOTAL.Text = "x 234,45"
        Me.lbl_TOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelMain_RACUN
        '
        Me.PanelMain_RACUN.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain_RACUN.Controls.Add(Me.Panel_Buttons_UpDown_RACUN)
        Me.PanelMain_RACUN.Controls.Add(Me.UltraGrid_RACUN_Main)
        Me.PanelMain_RACUN.Location = New System.Drawing.Point(0, 30)
        Me.PanelMain_RACUN.Name = "PanelMain_RACUN"
        Me.PanelMain_RACUN.Size = New System.Drawing.Size(506, 417)
        Me.PanelMain_RACUN.TabIndex = 0
        '
        'Panel_Buttons_UpDown_RACUN
        '
        Me.Panel_Buttons_UpDown_RACUN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_UpDown_RACUN.Controls.Add(Me.UltraButton_RACUN_page_up)
        Me.Panel_Buttons_UpDown_RACUN.Controls.Add(Me.UltraButton_RACUN_page_down)
        Me.Panel_Buttons_UpDown_RACUN.Controls.Add(Me.UltraButton_RACUN_up)
        Me.Panel_Buttons_UpDown_RACUN.Controls.Add(Me.UltraButton_RACUN_down)
        Me.Panel_Buttons_UpDown_RACUN.Location = New System.Drawing.Point(410, 0)
        Me.Panel_Buttons_UpDown_RACUN.Name = "Panel_Buttons_UpDown_RACUN"
        Me.Panel_Buttons_UpDown_RACUN.Size = New System.Drawing.Size(96, 409)
        Me.Panel_Buttons_UpDown_RACUN.TabIndex = 1
        '
        'UltraButton_RACUN_page_up
        '
        Me.UltraButton_RACUN_page_up.AcceptsFocus = False
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance75.ForeColor = System.Drawing.Color.Gray
        Appearance75.Image = CType(resources.GetObject("Appearance75.Image"), Object)
        Appearance75.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance75.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_RACUN_page_up.Appearance = Appearance75
        Me.UltraButton_RACUN_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_RACUN_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_RACUN_page_up.Location = New System.Drawing.Point(1, 3)
        Me.UltraButton_RACUN_page_up.Name = "UltraButton_RACUN_page_up"
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_RACUN_page_up.PressedAppearance = Appearance70
        Me.UltraButton_RACUN_page_up.ShowOutline = False
        Me.UltraButton_RACUN_page_up.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_RACUN_page_up.TabIndex = 0
        Me.UltraButton_RACUN_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_RACUN_page_down
        '
        Me.UltraButton_RACUN_page_down.AcceptsFocus = False
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance73.ForeColor = System.Drawing.Color.Gray
        Appearance73.Image = CType(resources.GetObject("Appearance73.Image"), Object)
        Appearance73.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance73.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_RACUN_page_down.Appearance = Appearance73
        Me.UltraButton_RACUN_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_RACUN_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_RACUN_page_down.Location = New System.Drawing.Point(1, 235)
        Me.UltraButton_RACUN_page_down.Name = "UltraButton_RACUN_page_down"
        Appearance72.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_RACUN_page_down.PressedAppearance = Appearance72
        Me.UltraButton_RACUN_page_down.ShowOutline = False
        Me.UltraButton_RACUN_page_down.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_RACUN_page_down.TabIndex = 3
        Me.UltraButton_RACUN_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_RACUN_up
        '
        Me.UltraButton_RACUN_up.AcceptsFocus = False
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance77.ForeColor = System.Drawing.Color.Gray
        Appearance77.Image = CType(resources.GetObject("Appearance77.Image"), Object)
        Appearance77.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance77.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_RACUN_up.Appearance = Appearance77
        Me.UltraButton_RACUN_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_RACUN_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_RACUN_up.Location = New System.Drawing.Point(1, 80)
        Me.UltraButton_RACUN_up.Name = "UltraButton_RACUN_up"
        Appearance78.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_RACUN_up.PressedAppearance = Appearance78
        Me.UltraButton_RACUN_up.ShowOutline = False
        Me.UltraButton_RACUN_up.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_RACUN_up.TabIndex = 1
        Me.UltraButton_RACUN_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_RACUN_down
        '
        Me.UltraButton_RACUN_down.AcceptsFocus = False
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance79.ForeColor = System.Drawing.Color.Gray
        Appearance79.Image = CType(resources.GetObject("Appearance79.Image"), Object)
        Appearance79.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance79.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_RACUN_down.Appearance = Appearance79
        Me.UltraButton_RACUN_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_RACUN_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_RACUN_down.Location = New System.Drawing.Point(1, 158)
        Me.UltraButton_RACUN_down.Name = "UltraButton_RACUN_down"
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_RACUN_down.PressedAppearance = Appearance80
        Me.UltraButton_RACUN_down.ShowOutline = False
        Me.UltraButton_RACUN_down.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_RACUN_down.TabIndex = 2
        Me.UltraButton_RACUN_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid_RACUN_Main
        '
        Me.UltraGrid_RACUN_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance37.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_RACUN_Main.DisplayLayout.Appearance = Appearance37
        Me.UltraGrid_RACUN_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_RACUN_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_RACUN_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_RACUN_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_RACUN_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance34.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_RACUN_Main.DisplayLayout.Override.CardAreaAppearance = Appearance34
        Me.UltraGrid_RACUN_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance42.FontData.BoldAsString = "True"
        Appearance42.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_RACUN_Main.DisplayLayout.Override.HeaderAppearance = Appearance42
        Me.UltraGrid_RACUN_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_RACUN_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraGrid_RACUN_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance31
        Me.UltraGrid_RACUN_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_RACUN_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_RACUN_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.UltraGrid_RACUN_Main.DisplayLayout.RowConnectorColor = System.Drawing.Color.Black
        Appearance30.BackColor = System.Drawing.Color.Black
        ScrollBarLook13.Appearance = Appearance30
        Me.UltraGrid_RACUN_Main.DisplayLayout.ScrollBarLook = ScrollBarLook13
        Me.UltraGrid_RACUN_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_RACUN_Main.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.UltraGrid_RACUN_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_RACUN_Main.Name = "UltraGrid_RACUN_Main"
        Me.UltraGrid_RACUN_Main.Size = New System.Drawing.Size(405, 409)
        Me.UltraGrid_RACUN_Main.TabIndex = 0
        Me.UltraGrid_RACUN_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_ISPIS_SKUPNE_KONZUMACIJE
        '
        Me.UltraButton_ISPIS_SKUPNE_KONZUMACIJE.AcceptsFocus = False
        Me.UltraButton_ISPIS_SKUPNE_KONZUMACIJE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_ISPIS_SKUPNE_KONZUMACIJE.Appearance = Appearance2
        Me.UltraButton_ISPIS_SKUPNE_KONZUMACIJE.Location = New System.Drawing.Point(76, 3)
        Me.UltraButton_ISPIS_SKUPNE_KONZUMACIJE.Name = "UltraButton_ISPIS_SKUPNE_KONZUMACIJE"
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_ISPIS_SKUPNE_KONZUMACIJE.PressedAppearance = Appearance1
        Me.UltraButton_ISPIS_SKUPNE_KONZUMACIJE.Size = New System.Drawing.Size(220, 72)
        Me.UltraButton_ISPIS_SKUPNE_KONZUMACIJE.TabIndex = 5
        Me.UltraButton_ISPIS_SKUPNE_KONZUMACIJE.Text = "x Ispis skupne konzumacije"
        Me.UltraButton_ISPIS_SKUPNE_KONZUMACIJE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Manag_KONZUMACIJA_Naplata
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.lbl_name)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Manag_KONZUMACIJA_Naplata"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Manag_KONZUMACIJA_Naplata"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelMain_KONZUMACIJA.ResumeLayout(False)
        Me.Panel_Buttons_UpDown_KONZUMACIJA.ResumeLayout(False)
        CType(Me.UltraGrid_KONZUMACIJA_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.PanelMain.ResumeLayout(False)
        Me.PanelMain2_KONZUMACIJA.ResumeLayout(False)
        Me.PanelMain2_RACUN.ResumeLayout(False)
        Me.PanelMain_RACUN.ResumeLayout(False)
        Me.Panel_Buttons_UpDown_RACUN.ResumeLayout(False)
        CType(Me.UltraGrid_RACUN_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents PanelMain_KONZUMACIJA As System.Windows.Forms.Panel
    Private WithEvents UltraGrid_KONZUMACIJA_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel_Buttons_UpDown_KONZUMACIJA As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_KONZUMACIJA_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_KONZUMACIJA_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_KONZUMACIJA_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_KONZUMACIJA_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_DETALJI_KONZUMACIJE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_ZAKLJUCAK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_name As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Private WithEvents lbl_stat20 As System.Windows.Forms.Label
    Private WithEvents lbl_stat21 As System.Windows.Forms.Label
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents PanelMain_RACUN As System.Windows.Forms.Panel
    Friend WithEvents Panel_Buttons_UpDown_RACUN As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_RACUN_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_RACUN_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_RACUN_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_RACUN_down As Infragistics.Win.Misc.UltraButton
    Private WithEvents UltraGrid_RACUN_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents PanelMain2_KONZUMACIJA As System.Windows.Forms.Panel
    Friend WithEvents PanelMain2_RACUN As System.Windows.Forms.Panel
    Friend WithEvents lbl_stat32 As System.Windows.Forms.Label
    Friend WithEvents lbl_TOTAL As System.Windows.Forms.Label
    Friend WithEvents lbl_PNP As System.Windows.Forms.Label
    Friend WithEvents lbl_PDV As System.Windows.Forms.Label
    Friend WithEvents lbl_stat31 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat30 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_ISPIS_SKUPNE_KONZUMACIJE As Infragistics.Win.Misc.UltraButton
End Class
