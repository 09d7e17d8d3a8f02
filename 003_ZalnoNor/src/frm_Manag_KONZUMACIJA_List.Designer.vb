<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Manag_KONZUMACIJA_List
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Manag_KONZUMACIJA_List))
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Me.lbl_stat_total = New System.Windows.Forms.Label()
        Me.lbl_TOTAL = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.UltraButton_Delete_all = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Delete = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Redoslijed = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Details = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Tisak = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stol_name = New System.Windows.Forms.Label()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stol_DA_NE = New System.Windows.Forms.Label()
        Me.lbl_SortByDescription = New System.Windows.Forms.Label()
        Me.lbl_stat1_stol = New System.Windows.Forms.Label()
        Me.lbl_main_description = New System.Windows.Forms.Label()
        Me.lbl_narucitelj_DA_NE = New System.Windows.Forms.Label()
        Me.lbl_narucitelj_name = New System.Windows.Forms.Label()
        Me.lbl_stat1_time = New System.Windows.Forms.Label()
        Me.lbl_stat1_narucitelj = New System.Windows.Forms.Label()
        Me.lbl_konobar_name = New System.Windows.Forms.Label()
        Me.lbl_konobar_DA_NE = New System.Windows.Forms.Label()
        Me.lbl_stat1_konobar = New System.Windows.Forms.Label()
        Me.lbl_dateStartEnd = New System.Windows.Forms.Label()
        Me.lbl_time_DA_NE = New System.Windows.Forms.Label()
        Me.lbl_tvrtka_name = New System.Windows.Forms.Label()
        Me.lbl_tvrtka_DA_NE = New System.Windows.Forms.Label()
        Me.lbl_stat1_tvrtka = New System.Windows.Forms.Label()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.lbl_kasa_name = New System.Windows.Forms.Label()
        Me.lbl_kasa_DA_NE = New System.Windows.Forms.Label()
        Me.lbl_stat1_kasa = New System.Windows.Forms.Label()
        Me.lbl_filter = New System.Windows.Forms.Label()
        Me.UltraButton_KreirajIzdatnicu = New Infragistics.Win.Misc.UltraButton()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.PanelMain.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_stat_total
        '
        Me.lbl_stat_total.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_total.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_total.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_total.Location = New System.Drawing.Point(841, 141)
        Me.lbl_stat_total.Name = "lbl_stat_total"
        Me.lbl_stat_total.Size = New System.Drawing.Size(139, 24)
        Me.lbl_stat_total.TabIndex = 39
        Me.lbl_stat_total.Text = "x Ukupno:"
        Me.lbl_stat_total.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_TOTAL
        '
        Me.lbl_TOTAL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_TOTAL.AutoEllipsis = True
        Me.lbl_TOTAL.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_TOTAL.ForeColor = System.Drawing.Color.White
        Me.lbl_TOTAL.Location = New System.Drawing.Point(466, 166)
        Me.lbl_TOTAL.Name = "lbl_TOTAL"
        Me.lbl_TOTAL.Size = New System.Drawing.Size(516, 49)
        Me.lbl_TOTAL.TabIndex = 40
        Me.lbl_TOTAL.Text = "x 234,45"
        Me.lbl_TOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_KreirajIzdatnicu)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Delete_all)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Delete)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Redoslijed)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Details)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Tisak)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(9, 635)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(979, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 42
        '
        'UltraButton_Delete_all
        '
        Me.UltraButton_Delete_all.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Delete_all.Appearance = Appearance1
        Me.UltraButton_Delete_all.Location = New System.Drawing.Point(142, 3)
        Me.UltraButton_Delete_all.Name = "UltraButton_Delete_all"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Delete_all.PressedAppearance = Appearance2
        Me.UltraButton_Delete_all.Size = New System.Drawing.Size(120, 72)
        Me.UltraButton_Delete_all.TabIndex = 1
        Me.UltraButton_Delete_all.Text = "x Brisi sve konzumacije"
        Me.UltraButton_Delete_all.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Delete
        '
        Me.UltraButton_Delete.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Delete.Appearance = Appearance3
        Me.UltraButton_Delete.Location = New System.Drawing.Point(274, 3)
        Me.UltraButton_Delete.Name = "UltraButton_Delete"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Delete.PressedAppearance = Appearance4
        Me.UltraButton_Delete.Size = New System.Drawing.Size(120, 72)
        Me.UltraButton_Delete.TabIndex = 2
        Me.UltraButton_Delete.Text = "x Brisi odabranu konzumaciju"
        Me.UltraButton_Delete.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Redoslijed
        '
        Me.UltraButton_Redoslijed.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.Appearance = Appearance5
        Me.UltraButton_Redoslijed.Location = New System.Drawing.Point(9, 3)
        Me.UltraButton_Redoslijed.Name = "UltraButton_Redoslijed"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.PressedAppearance = Appearance6
        Me.UltraButton_Redoslijed.Size = New System.Drawing.Size(120, 72)
        Me.UltraButton_Redoslijed.TabIndex = 0
        Me.UltraButton_Redoslijed.Text = "x Redoslijed"
        Me.UltraButton_Redoslijed.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance7
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(855, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance8
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(120, 72)
        Me.UltraButton_Cancel.TabIndex = 5
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Details
        '
        Me.UltraButton_Details.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Details.Appearance = Appearance9
        Me.UltraButton_Details.Location = New System.Drawing.Point(403, 3)
        Me.UltraButton_Details.Name = "UltraButton_Details"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Details.PressedAppearance = Appearance10
        Me.UltraButton_Details.Size = New System.Drawing.Size(120, 72)
        Me.UltraButton_Details.TabIndex = 3
        Me.UltraButton_Details.Text = "x Detalji"
        Me.UltraButton_Details.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Tisak
        '
        Me.UltraButton_Tisak.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.Appearance = Appearance11
        Me.UltraButton_Tisak.Location = New System.Drawing.Point(726, 3)
        Me.UltraButton_Tisak.Name = "UltraButton_Tisak"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.PressedAppearance = Appearance12
        Me.UltraButton_Tisak.Size = New System.Drawing.Size(120, 72)
        Me.UltraButton_Tisak.TabIndex = 4
        Me.UltraButton_Tisak.Text = "x Ispis"
        Me.UltraButton_Tisak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stol_name
        '
        Me.lbl_stol_name.AutoEllipsis = True
        Me.lbl_stol_name.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stol_name.Location = New System.Drawing.Point(630, 106)
        Me.lbl_stol_name.Name = "lbl_stol_name"
        Me.lbl_stol_name.Size = New System.Drawing.Size(217, 28)
        Me.lbl_stol_name.TabIndex = 38
        Me.lbl_stol_name.Text = "Text goes"
        Me.lbl_stol_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelMain
        '
        Me.PanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain.Controls.Add(Me.UltraGrid_Main)
        Me.PanelMain.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.PanelMain.Location = New System.Drawing.Point(1, 229)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(999, 401)
        Me.PanelMain.TabIndex = 41
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance17
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance13
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance14
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance15
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.UltraGrid_Main.DisplayLayout.RowConnectorColor = System.Drawing.Color.Black
        Appearance16.BackColor = System.Drawing.Color.Black
        UltraScrollBarLook1.Appearance = Appearance16
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = UltraScrollBarLook1
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(898, 393)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel_Buttons_UpDown
        '
        Me.Panel_Buttons_UpDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_down)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_down)
        Me.Panel_Buttons_UpDown.Location = New System.Drawing.Point(904, 0)
        Me.Panel_Buttons_UpDown.Name = "Panel_Buttons_UpDown"
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(94, 393)
        Me.Panel_Buttons_UpDown.TabIndex = 1
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance18
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(1, 3)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance19
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance20.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance20.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance20
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(1, 235)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance21
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Appearance22.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance22.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance22
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(1, 80)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance23
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.ForeColor = System.Drawing.Color.Gray
        Appearance24.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance24.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance24
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(1, 158)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance25
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stol_DA_NE
        '
        Me.lbl_stol_DA_NE.Location = New System.Drawing.Point(569, 106)
        Me.lbl_stol_DA_NE.Name = "lbl_stol_DA_NE"
        Me.lbl_stol_DA_NE.Size = New System.Drawing.Size(60, 28)
        Me.lbl_stol_DA_NE.TabIndex = 37
        Me.lbl_stol_DA_NE.Text = "x DA"
        Me.lbl_stol_DA_NE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_SortByDescription
        '
        Me.lbl_SortByDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_SortByDescription.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_SortByDescription.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_SortByDescription.Location = New System.Drawing.Point(1, 58)
        Me.lbl_SortByDescription.Name = "lbl_SortByDescription"
        Me.lbl_SortByDescription.Size = New System.Drawing.Size(999, 20)
        Me.lbl_SortByDescription.TabIndex = 23
        Me.lbl_SortByDescription.Text = "x Slozeno prema: broju racuna"
        Me.lbl_SortByDescription.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat1_stol
        '
        Me.lbl_stat1_stol.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat1_stol.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1_stol.Location = New System.Drawing.Point(484, 106)
        Me.lbl_stat1_stol.Name = "lbl_stat1_stol"
        Me.lbl_stat1_stol.Size = New System.Drawing.Size(84, 28)
        Me.lbl_stat1_stol.TabIndex = 36
        Me.lbl_stat1_stol.Text = "x Stol:"
        Me.lbl_stat1_stol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_main_description
        '
        Me.lbl_main_description.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main_description.Font = New System.Drawing.Font("Tahoma", 32.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main_description.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main_description.Location = New System.Drawing.Point(3, 5)
        Me.lbl_main_description.Name = "lbl_main_description"
        Me.lbl_main_description.Size = New System.Drawing.Size(989, 52)
        Me.lbl_main_description.TabIndex = 22
        Me.lbl_main_description.Text = "x LISTA KONZUMACIJA"
        Me.lbl_main_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_narucitelj_DA_NE
        '
        Me.lbl_narucitelj_DA_NE.Location = New System.Drawing.Point(175, 193)
        Me.lbl_narucitelj_DA_NE.Name = "lbl_narucitelj_DA_NE"
        Me.lbl_narucitelj_DA_NE.Size = New System.Drawing.Size(60, 28)
        Me.lbl_narucitelj_DA_NE.TabIndex = 34
        Me.lbl_narucitelj_DA_NE.Text = "x DA"
        Me.lbl_narucitelj_DA_NE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_narucitelj_name
        '
        Me.lbl_narucitelj_name.AutoEllipsis = True
        Me.lbl_narucitelj_name.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_narucitelj_name.Location = New System.Drawing.Point(236, 193)
        Me.lbl_narucitelj_name.Name = "lbl_narucitelj_name"
        Me.lbl_narucitelj_name.Size = New System.Drawing.Size(247, 28)
        Me.lbl_narucitelj_name.TabIndex = 35
        Me.lbl_narucitelj_name.Text = "Text goes here"
        Me.lbl_narucitelj_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat1_time
        '
        Me.lbl_stat1_time.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat1_time.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1_time.Location = New System.Drawing.Point(6, 106)
        Me.lbl_stat1_time.Name = "lbl_stat1_time"
        Me.lbl_stat1_time.Size = New System.Drawing.Size(168, 28)
        Me.lbl_stat1_time.TabIndex = 24
        Me.lbl_stat1_time.Text = "x Vremenski interval:"
        Me.lbl_stat1_time.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat1_narucitelj
        '
        Me.lbl_stat1_narucitelj.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat1_narucitelj.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1_narucitelj.Location = New System.Drawing.Point(6, 193)
        Me.lbl_stat1_narucitelj.Name = "lbl_stat1_narucitelj"
        Me.lbl_stat1_narucitelj.Size = New System.Drawing.Size(168, 28)
        Me.lbl_stat1_narucitelj.TabIndex = 33
        Me.lbl_stat1_narucitelj.Text = "x Narucitelj:"
        Me.lbl_stat1_narucitelj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_konobar_name
        '
        Me.lbl_konobar_name.AutoEllipsis = True
        Me.lbl_konobar_name.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_konobar_name.Location = New System.Drawing.Point(236, 135)
        Me.lbl_konobar_name.Name = "lbl_konobar_name"
        Me.lbl_konobar_name.Size = New System.Drawing.Size(247, 28)
        Me.lbl_konobar_name.TabIndex = 29
        Me.lbl_konobar_name.Text = "Text goes here"
        Me.lbl_konobar_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_konobar_DA_NE
        '
        Me.lbl_konobar_DA_NE.Location = New System.Drawing.Point(175, 135)
        Me.lbl_konobar_DA_NE.Name = "lbl_konobar_DA_NE"
        Me.lbl_konobar_DA_NE.Size = New System.Drawing.Size(60, 28)
        Me.lbl_konobar_DA_NE.TabIndex = 28
        Me.lbl_konobar_DA_NE.Text = "x DA"
        Me.lbl_konobar_DA_NE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat1_konobar
        '
        Me.lbl_stat1_konobar.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat1_konobar.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1_konobar.Location = New System.Drawing.Point(6, 135)
        Me.lbl_stat1_konobar.Name = "lbl_stat1_konobar"
        Me.lbl_stat1_konobar.Size = New System.Drawing.Size(168, 28)
        Me.lbl_stat1_konobar.TabIndex = 27
        Me.lbl_stat1_konobar.Text = "x Ime Konobara:"
        Me.lbl_stat1_konobar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_dateStartEnd
        '
        Me.lbl_dateStartEnd.AutoEllipsis = True
        Me.lbl_dateStartEnd.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_dateStartEnd.ForeColor = System.Drawing.Color.White
        Me.lbl_dateStartEnd.Location = New System.Drawing.Point(236, 106)
        Me.lbl_dateStartEnd.Name = "lbl_dateStartEnd"
        Me.lbl_dateStartEnd.Size = New System.Drawing.Size(247, 28)
        Me.lbl_dateStartEnd.TabIndex = 26
        Me.lbl_dateStartEnd.Text = "x 25.12.2010 - 25.12.2010"
        Me.lbl_dateStartEnd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_time_DA_NE
        '
        Me.lbl_time_DA_NE.Location = New System.Drawing.Point(175, 106)
        Me.lbl_time_DA_NE.Name = "lbl_time_DA_NE"
        Me.lbl_time_DA_NE.Size = New System.Drawing.Size(60, 28)
        Me.lbl_time_DA_NE.TabIndex = 25
        Me.lbl_time_DA_NE.Text = "x DA"
        Me.lbl_time_DA_NE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_tvrtka_name
        '
        Me.lbl_tvrtka_name.AutoEllipsis = True
        Me.lbl_tvrtka_name.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_tvrtka_name.Location = New System.Drawing.Point(236, 164)
        Me.lbl_tvrtka_name.Name = "lbl_tvrtka_name"
        Me.lbl_tvrtka_name.Size = New System.Drawing.Size(247, 28)
        Me.lbl_tvrtka_name.TabIndex = 32
        Me.lbl_tvrtka_name.Text = "Text goes here"
        Me.lbl_tvrtka_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_tvrtka_DA_NE
        '
        Me.lbl_tvrtka_DA_NE.Location = New System.Drawing.Point(175, 164)
        Me.lbl_tvrtka_DA_NE.Name = "lbl_tvrtka_DA_NE"
        Me.lbl_tvrtka_DA_NE.Size = New System.Drawing.Size(60, 28)
        Me.lbl_tvrtka_DA_NE.TabIndex = 31
        Me.lbl_tvrtka_DA_NE.Text = "x DA"
        Me.lbl_tvrtka_DA_NE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat1_tvrtka
        '
        Me.lbl_stat1_tvrtka.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat1_tvrtka.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1_tvrtka.Location = New System.Drawing.Point(6, 164)
        Me.lbl_stat1_tvrtka.Name = "lbl_stat1_tvrtka"
        Me.lbl_stat1_tvrtka.Size = New System.Drawing.Size(168, 28)
        Me.lbl_stat1_tvrtka.TabIndex = 30
        Me.lbl_stat1_tvrtka.Text = "x Naziv tvrtke:"
        Me.lbl_stat1_tvrtka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(1, 690)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(1000, 26)
        Me.lab_F_options_2.TabIndex = 44
        Me.lab_F_options_2.Text = "xxx F2 - Redoslijed    F7 - Ispis    F8 - Briši narudžbu    F12 - Briši sve na" & _
            "rudžbe    ENTER - Detalji narudžbe    ESC - Izlaz"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(1, 664)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(1000, 26)
        Me.lab_F_options_1.TabIndex = 43
        Me.lab_F_options_1.Text = "xxx F2 - Redoslijed    F7 - Ispis    F8 - Briši narudžbu    F12 - Briši sve na" & _
            "rudžbe    ENTER - Detalji narudžbe    ESC - Izlaz"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_kasa_name
        '
        Me.lbl_kasa_name.AutoEllipsis = True
        Me.lbl_kasa_name.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_kasa_name.Location = New System.Drawing.Point(630, 135)
        Me.lbl_kasa_name.Name = "lbl_kasa_name"
        Me.lbl_kasa_name.Size = New System.Drawing.Size(217, 28)
        Me.lbl_kasa_name.TabIndex = 47
        Me.lbl_kasa_name.Text = "Text goes"
        Me.lbl_kasa_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_kasa_DA_NE
        '
        Me.lbl_kasa_DA_NE.Location = New System.Drawing.Point(569, 135)
        Me.lbl_kasa_DA_NE.Name = "lbl_kasa_DA_NE"
        Me.lbl_kasa_DA_NE.Size = New System.Drawing.Size(60, 28)
        Me.lbl_kasa_DA_NE.TabIndex = 46
        Me.lbl_kasa_DA_NE.Text = "x DA"
        Me.lbl_kasa_DA_NE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat1_kasa
        '
        Me.lbl_stat1_kasa.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat1_kasa.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1_kasa.Location = New System.Drawing.Point(484, 135)
        Me.lbl_stat1_kasa.Name = "lbl_stat1_kasa"
        Me.lbl_stat1_kasa.Size = New System.Drawing.Size(84, 28)
        Me.lbl_stat1_kasa.TabIndex = 45
        Me.lbl_stat1_kasa.Text = "x Kasa:"
        Me.lbl_stat1_kasa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_filter
        '
        Me.lbl_filter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_filter.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_filter.Location = New System.Drawing.Point(1, 79)
        Me.lbl_filter.Name = "lbl_filter"
        Me.lbl_filter.Size = New System.Drawing.Size(999, 26)
        Me.lbl_filter.TabIndex = 48
        Me.lbl_filter.Text = "x Filter: Otvorene konzumacije"
        Me.lbl_filter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_KreirajIzdatnicu
        '
        Me.UltraButton_KreirajIzdatnicu.AcceptsFocus = False
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_KreirajIzdatnicu.Appearance = Appearance26
        Me.UltraButton_KreirajIzdatnicu.Location = New System.Drawing.Point(537, 3)
        Me.UltraButton_KreirajIzdatnicu.Name = "UltraButton_KreirajIzdatnicu"
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_KreirajIzdatnicu.PressedAppearance = Appearance27
        Me.UltraButton_KreirajIzdatnicu.Size = New System.Drawing.Size(120, 72)
        Me.UltraButton_KreirajIzdatnicu.TabIndex = 6
        Me.UltraButton_KreirajIzdatnicu.Text = "x Kreiraj izdatnicu"
        Me.UltraButton_KreirajIzdatnicu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Manag_KONZUMACIJA_List
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.lbl_filter)
        Me.Controls.Add(Me.lbl_kasa_name)
        Me.Controls.Add(Me.lbl_kasa_DA_NE)
        Me.Controls.Add(Me.lbl_stat1_kasa)
        Me.Controls.Add(Me.lbl_tvrtka_name)
        Me.Controls.Add(Me.lbl_stat_total)
        Me.Controls.Add(Me.lbl_TOTAL)
        Me.Controls.Add(Me.lbl_tvrtka_DA_NE)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.lbl_stat1_tvrtka)
        Me.Controls.Add(Me.lbl_stol_name)
        Me.Controls.Add(Me.lbl_stol_DA_NE)
        Me.Controls.Add(Me.lbl_SortByDescription)
        Me.Controls.Add(Me.lbl_stat1_stol)
        Me.Controls.Add(Me.lbl_main_description)
        Me.Controls.Add(Me.lbl_narucitelj_DA_NE)
        Me.Controls.Add(Me.lbl_narucitelj_name)
        Me.Controls.Add(Me.lbl_stat1_time)
        Me.Controls.Add(Me.lbl_stat1_narucitelj)
        Me.Controls.Add(Me.lbl_konobar_name)
        Me.Controls.Add(Me.lbl_konobar_DA_NE)
        Me.Controls.Add(Me.lbl_stat1_konobar)
        Me.Controls.Add(Me.lbl_dateStartEnd)
        Me.Controls.Add(Me.lbl_time_DA_NE)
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
        Me.Name = "frm_Manag_KONZUMACIJA_List"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Manag_KONZUMACIJA_List"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.PanelMain.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_stat_total As System.Windows.Forms.Label
    Friend WithEvents lbl_TOTAL As System.Windows.Forms.Label
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_Delete As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Redoslijed As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Details As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Tisak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stol_name As System.Windows.Forms.Label
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stol_DA_NE As System.Windows.Forms.Label
    Friend WithEvents lbl_SortByDescription As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1_stol As System.Windows.Forms.Label
    Private WithEvents lbl_main_description As System.Windows.Forms.Label
    Friend WithEvents lbl_narucitelj_DA_NE As System.Windows.Forms.Label
    Friend WithEvents lbl_narucitelj_name As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1_time As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1_narucitelj As System.Windows.Forms.Label
    Friend WithEvents lbl_konobar_name As System.Windows.Forms.Label
    Friend WithEvents lbl_konobar_DA_NE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1_konobar As System.Windows.Forms.Label
    Friend WithEvents lbl_dateStartEnd As System.Windows.Forms.Label
    Friend WithEvents lbl_time_DA_NE As System.Windows.Forms.Label
    Friend WithEvents lbl_tvrtka_name As System.Windows.Forms.Label
    Friend WithEvents lbl_tvrtka_DA_NE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1_tvrtka As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_kasa_name As System.Windows.Forms.Label
    Friend WithEvents lbl_kasa_DA_NE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1_kasa As System.Windows.Forms.Label
    Friend WithEvents lbl_filter As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Delete_all As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_KreirajIzdatnicu As Infragistics.Win.Misc.UltraButton
End Class
