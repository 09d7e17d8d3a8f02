<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Manag_NARUDZBA_List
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
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook7 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Manag_NARUDZBA_List))
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_artikal_name = New System.Windows.Forms.Label()
        Me.lbl_artikal_DA_NE = New System.Windows.Forms.Label()
        Me.lbl_stat1_artikal = New System.Windows.Forms.Label()
        Me.lbl_stol_name = New System.Windows.Forms.Label()
        Me.lbl_stol_DA_NE = New System.Windows.Forms.Label()
        Me.lbl_stat1_stol = New System.Windows.Forms.Label()
        Me.lbl_stat1_time = New System.Windows.Forms.Label()
        Me.lbl_time_DA_NE = New System.Windows.Forms.Label()
        Me.lbl_dateStartEnd = New System.Windows.Forms.Label()
        Me.lbl_stat1_konobar = New System.Windows.Forms.Label()
        Me.lbl_konobar_DA_NE = New System.Windows.Forms.Label()
        Me.lbl_konobar_name = New System.Windows.Forms.Label()
        Me.lbl_SortByDescription = New System.Windows.Forms.Label()
        Me.lbl_main_description = New System.Windows.Forms.Label()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat_total = New System.Windows.Forms.Label()
        Me.lbl_TOTAL = New System.Windows.Forms.Label()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.UltraButton_Delete_all = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Delete = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Redoslijed = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Details = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Tisak = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.lbl_akcija_name = New System.Windows.Forms.Label()
        Me.lbl_stat1_akcija = New System.Windows.Forms.Label()
        Me.lbl_akcija_DA_NE = New System.Windows.Forms.Label()
        Me.PanelMain.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_artikal_name
        '
        Me.lbl_artikal_name.AutoEllipsis = True
        Me.lbl_artikal_name.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_artikal_name.Location = New System.Drawing.Point(236, 150)
        Me.lbl_artikal_name.Name = "lbl_artikal_name"
        Me.lbl_artikal_name.Size = New System.Drawing.Size(247, 31)
        Me.lbl_artikal_name.TabIndex = 10
        Me.lbl_artikal_name.Text = "Text goes here"
        Me.lbl_artikal_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_artikal_DA_NE
        '
        Me.lbl_artikal_DA_NE.Location = New System.Drawing.Point(175, 150)
        Me.lbl_artikal_DA_NE.Name = "lbl_artikal_DA_NE"
        Me.lbl_artikal_DA_NE.Size = New System.Drawing.Size(60, 31)
        Me.lbl_artikal_DA_NE.TabIndex = 9
        Me.lbl_artikal_DA_NE.Text = "x DA"
        Me.lbl_artikal_DA_NE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat1_artikal
        '
        Me.lbl_stat1_artikal.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat1_artikal.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1_artikal.Location = New System.Drawing.Point(6, 150)
        Me.lbl_stat1_artikal.Name = "lbl_stat1_artikal"
        Me.lbl_stat1_artikal.Size = New System.Drawing.Size(168, 31)
        Me.lbl_stat1_artikal.TabIndex = 8
        Me.lbl_stat1_artikal.Text = "x Naziv artikla:"
        Me.lbl_stat1_artikal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stol_name
        '
        Me.lbl_stol_name.AutoEllipsis = True
        Me.lbl_stol_name.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stol_name.Location = New System.Drawing.Point(630, 86)
        Me.lbl_stol_name.Name = "lbl_stol_name"
        Me.lbl_stol_name.Size = New System.Drawing.Size(217, 31)
        Me.lbl_stol_name.TabIndex = 16
        Me.lbl_stol_name.Text = "Text goes"
        Me.lbl_stol_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stol_DA_NE
        '
        Me.lbl_stol_DA_NE.Location = New System.Drawing.Point(569, 86)
        Me.lbl_stol_DA_NE.Name = "lbl_stol_DA_NE"
        Me.lbl_stol_DA_NE.Size = New System.Drawing.Size(60, 31)
        Me.lbl_stol_DA_NE.TabIndex = 15
        Me.lbl_stol_DA_NE.Text = "x DA"
        Me.lbl_stol_DA_NE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat1_stol
        '
        Me.lbl_stat1_stol.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat1_stol.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1_stol.Location = New System.Drawing.Point(484, 86)
        Me.lbl_stat1_stol.Name = "lbl_stat1_stol"
        Me.lbl_stat1_stol.Size = New System.Drawing.Size(84, 31)
        Me.lbl_stat1_stol.TabIndex = 14
        Me.lbl_stat1_stol.Text = "x Stol:"
        Me.lbl_stat1_stol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat1_time
        '
        Me.lbl_stat1_time.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat1_time.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1_time.Location = New System.Drawing.Point(6, 86)
        Me.lbl_stat1_time.Name = "lbl_stat1_time"
        Me.lbl_stat1_time.Size = New System.Drawing.Size(168, 31)
        Me.lbl_stat1_time.TabIndex = 2
        Me.lbl_stat1_time.Text = "x Vremenski interval:"
        Me.lbl_stat1_time.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_time_DA_NE
        '
        Me.lbl_time_DA_NE.Location = New System.Drawing.Point(175, 86)
        Me.lbl_time_DA_NE.Name = "lbl_time_DA_NE"
        Me.lbl_time_DA_NE.Size = New System.Drawing.Size(60, 31)
        Me.lbl_time_DA_NE.TabIndex = 3
        Me.lbl_time_DA_NE.Text = "x DA"
        Me.lbl_time_DA_NE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_dateStartEnd
        '
        Me.lbl_dateStartEnd.AutoEllipsis = True
        Me.lbl_dateStartEnd.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_dateStartEnd.ForeColor = System.Drawing.Color.White
        Me.lbl_dateStartEnd.Location = New System.Drawing.Point(236, 86)
        Me.lbl_dateStartEnd.Name = "lbl_dateStartEnd"
        Me.lbl_dateStartEnd.Size = New System.Drawing.Size(247, 31)
        Me.lbl_dateStartEnd.TabIndex = 4
        Me.lbl_dateStartEnd.Text = "x 25.12.2010 - 25.12.2010"
        Me.lbl_dateStartEnd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat1_konobar
        '
        Me.lbl_stat1_konobar.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat1_konobar.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1_konobar.Location = New System.Drawing.Point(6, 118)
        Me.lbl_stat1_konobar.Name = "lbl_stat1_konobar"
        Me.lbl_stat1_konobar.Size = New System.Drawing.Size(168, 31)
        Me.lbl_stat1_konobar.TabIndex = 5
        Me.lbl_stat1_konobar.Text = "x Ime Konobara:"
        Me.lbl_stat1_konobar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_konobar_DA_NE
        '
        Me.lbl_konobar_DA_NE.Location = New System.Drawing.Point(175, 118)
        Me.lbl_konobar_DA_NE.Name = "lbl_konobar_DA_NE"
        Me.lbl_konobar_DA_NE.Size = New System.Drawing.Size(60, 31)
        Me.lbl_konobar_DA_NE.TabIndex = 6
        Me.lbl_konobar_DA_NE.Text = "x DA"
        Me.lbl_konobar_DA_NE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_konobar_name
        '
        Me.lbl_konobar_name.AutoEllipsis = True
        Me.lbl_konobar_name.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_konobar_name.Location = New System.Drawing.Point(236, 118)
        Me.lbl_konobar_name.Name = "lbl_konobar_name"
        Me.lbl_konobar_name.Size = New System.Drawing.Size(247, 31)
        Me.lbl_konobar_name.TabIndex = 7
        Me.lbl_konobar_name.Text = "Text goes here"
        Me.lbl_konobar_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_SortByDescription
        '
        Me.lbl_SortByDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_SortByDescription.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_SortByDescription.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_SortByDescription.Location = New System.Drawing.Point(10, 61)
        Me.lbl_SortByDescription.Name = "lbl_SortByDescription"
        Me.lbl_SortByDescription.Size = New System.Drawing.Size(962, 24)
        Me.lbl_SortByDescription.TabIndex = 1
        Me.lbl_SortByDescription.Text = "x Slozeno prema: broju racuna"
        Me.lbl_SortByDescription.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main_description
        '
        Me.lbl_main_description.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main_description.Font = New System.Drawing.Font("Tahoma", 32.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main_description.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main_description.Location = New System.Drawing.Point(10, 1)
        Me.lbl_main_description.Name = "lbl_main_description"
        Me.lbl_main_description.Size = New System.Drawing.Size(962, 59)
        Me.lbl_main_description.TabIndex = 0
        Me.lbl_main_description.Text = "x LISTA NARUDZBI"
        Me.lbl_main_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelMain
        '
        Me.PanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain.Controls.Add(Me.UltraGrid_Main)
        Me.PanelMain.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.PanelMain.Location = New System.Drawing.Point(1, 203)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(999, 457)
        Me.PanelMain.TabIndex = 19
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance12
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance6
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance7
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance8
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid_Main.DisplayLayout.RowConnectorColor = System.Drawing.Color.Black
        Appearance13.BackColor = System.Drawing.Color.Black
        ScrollBarLook7.Appearance = Appearance13
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook7
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(898, 428)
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
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(94, 427)
        Me.Panel_Buttons_UpDown.TabIndex = 1
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Appearance16.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance16.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance16
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(1, 3)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance9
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
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance17
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance18
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(1, 80)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance19
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        Appearance22.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance22.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance22
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(1, 158)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance21
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_total
        '
        Me.lbl_stat_total.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_total.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_total.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_total.Location = New System.Drawing.Point(507, 166)
        Me.lbl_stat_total.Name = "lbl_stat_total"
        Me.lbl_stat_total.Size = New System.Drawing.Size(161, 24)
        Me.lbl_stat_total.TabIndex = 17
        Me.lbl_stat_total.Text = "x Ukupno:"
        Me.lbl_stat_total.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_TOTAL
        '
        Me.lbl_TOTAL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_TOTAL.AutoEllipsis = True
        Me.lbl_TOTAL.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_TOTAL.ForeColor = System.Drawing.Color.White
        Me.lbl_TOTAL.Location = New System.Drawing.Point(671, 151)
        Me.lbl_TOTAL.Name = "lbl_TOTAL"
        Me.lbl_TOTAL.Size = New System.Drawing.Size(317, 46)
        Me.lbl_TOTAL.TabIndex = 18
        Me.lbl_TOTAL.Text = "x 234,45"
        Me.lbl_TOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.lab_F_options_1.TabIndex = 20
        Me.lab_F_options_1.Text = "xxx F2 - Redoslijed    F7 - Ispis    F8 - Briši narudžbu    F12 - Briši " & _
            "sve narudžbe    ENTER - Detalji narudžbe    ESC - Izlaz"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Delete_all)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Delete)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Redoslijed)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Details)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Tisak)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(9, 637)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(979, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 21
        '
        'UltraButton_Delete_all
        '
        Me.UltraButton_Delete_all.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Delete_all.Appearance = Appearance11
        Me.UltraButton_Delete_all.Location = New System.Drawing.Point(164, 3)
        Me.UltraButton_Delete_all.Name = "UltraButton_Delete_all"
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Delete_all.PressedAppearance = Appearance23
        Me.UltraButton_Delete_all.Size = New System.Drawing.Size(144, 72)
        Me.UltraButton_Delete_all.TabIndex = 5
        Me.UltraButton_Delete_all.Text = "x Brisi sve narudzbe"
        Me.UltraButton_Delete_all.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Delete
        '
        Me.UltraButton_Delete.AcceptsFocus = False
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Delete.Appearance = Appearance14
        Me.UltraButton_Delete.Location = New System.Drawing.Point(323, 3)
        Me.UltraButton_Delete.Name = "UltraButton_Delete"
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Delete.PressedAppearance = Appearance15
        Me.UltraButton_Delete.Size = New System.Drawing.Size(144, 72)
        Me.UltraButton_Delete.TabIndex = 4
        Me.UltraButton_Delete.Text = "x Brisi odabranu narudzbu"
        Me.UltraButton_Delete.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Redoslijed
        '
        Me.UltraButton_Redoslijed.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.Appearance = Appearance1
        Me.UltraButton_Redoslijed.Location = New System.Drawing.Point(9, 3)
        Me.UltraButton_Redoslijed.Name = "UltraButton_Redoslijed"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.PressedAppearance = Appearance2
        Me.UltraButton_Redoslijed.Size = New System.Drawing.Size(144, 72)
        Me.UltraButton_Redoslijed.TabIndex = 0
        Me.UltraButton_Redoslijed.Text = "x Redoslijed"
        Me.UltraButton_Redoslijed.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance24.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance24
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(832, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance3
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(144, 72)
        Me.UltraButton_Cancel.TabIndex = 3
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Details
        '
        Me.UltraButton_Details.AcceptsFocus = False
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Details.Appearance = Appearance4
        Me.UltraButton_Details.Location = New System.Drawing.Point(491, 3)
        Me.UltraButton_Details.Name = "UltraButton_Details"
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Details.PressedAppearance = Appearance5
        Me.UltraButton_Details.Size = New System.Drawing.Size(144, 72)
        Me.UltraButton_Details.TabIndex = 2
        Me.UltraButton_Details.Text = "x Detalji narudzbe"
        Me.UltraButton_Details.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Tisak
        '
        Me.UltraButton_Tisak.AcceptsFocus = False
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.Appearance = Appearance25
        Me.UltraButton_Tisak.Location = New System.Drawing.Point(660, 3)
        Me.UltraButton_Tisak.Name = "UltraButton_Tisak"
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.PressedAppearance = Appearance26
        Me.UltraButton_Tisak.Size = New System.Drawing.Size(144, 72)
        Me.UltraButton_Tisak.TabIndex = 1
        Me.UltraButton_Tisak.Text = "x Ispis"
        Me.UltraButton_Tisak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        Me.lab_F_options_2.TabIndex = 22
        Me.lab_F_options_2.Text = "xxx F2 - Redoslijed    F7 - Ispis    F8 - Briši narudžbu    F12 - Briši " & _
            "sve narudžbe    ENTER - Detalji narudžbe    ESC - Izlaz"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_akcija_name
        '
        Me.lbl_akcija_name.AutoEllipsis = True
        Me.lbl_akcija_name.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_akcija_name.Location = New System.Drawing.Point(630, 118)
        Me.lbl_akcija_name.Name = "lbl_akcija_name"
        Me.lbl_akcija_name.Size = New System.Drawing.Size(217, 31)
        Me.lbl_akcija_name.TabIndex = 25
        Me.lbl_akcija_name.Text = "Text goes"
        Me.lbl_akcija_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat1_akcija
        '
        Me.lbl_stat1_akcija.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat1_akcija.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1_akcija.Location = New System.Drawing.Point(484, 118)
        Me.lbl_stat1_akcija.Name = "lbl_stat1_akcija"
        Me.lbl_stat1_akcija.Size = New System.Drawing.Size(84, 31)
        Me.lbl_stat1_akcija.TabIndex = 23
        Me.lbl_stat1_akcija.Text = "x Akcija:"
        Me.lbl_stat1_akcija.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_akcija_DA_NE
        '
        Me.lbl_akcija_DA_NE.Location = New System.Drawing.Point(569, 118)
        Me.lbl_akcija_DA_NE.Name = "lbl_akcija_DA_NE"
        Me.lbl_akcija_DA_NE.Size = New System.Drawing.Size(60, 31)
        Me.lbl_akcija_DA_NE.TabIndex = 26
        Me.lbl_akcija_DA_NE.Text = "x DA"
        Me.lbl_akcija_DA_NE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Manag_NARUDZBA_List
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.lbl_akcija_DA_NE)
        Me.Controls.Add(Me.lbl_akcija_name)
        Me.Controls.Add(Me.lbl_stat1_akcija)
        Me.Controls.Add(Me.lbl_artikal_name)
        Me.Controls.Add(Me.lbl_stat_total)
        Me.Controls.Add(Me.lbl_TOTAL)
        Me.Controls.Add(Me.lbl_artikal_DA_NE)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.lbl_stat1_artikal)
        Me.Controls.Add(Me.lbl_stol_name)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.lbl_stol_DA_NE)
        Me.Controls.Add(Me.lbl_SortByDescription)
        Me.Controls.Add(Me.lbl_stat1_stol)
        Me.Controls.Add(Me.lbl_main_description)
        Me.Controls.Add(Me.lbl_stat1_time)
        Me.Controls.Add(Me.lbl_konobar_name)
        Me.Controls.Add(Me.lbl_konobar_DA_NE)
        Me.Controls.Add(Me.lbl_stat1_konobar)
        Me.Controls.Add(Me.lbl_dateStartEnd)
        Me.Controls.Add(Me.lbl_time_DA_NE)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "frm_Manag_NARUDZBA_List"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Manag_NARUDZBA_List"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelMain.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_artikal_name As System.Windows.Forms.Label
    Friend WithEvents lbl_artikal_DA_NE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1_artikal As System.Windows.Forms.Label
    Friend WithEvents lbl_stol_name As System.Windows.Forms.Label
    Friend WithEvents lbl_stol_DA_NE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1_stol As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1_time As System.Windows.Forms.Label
    Friend WithEvents lbl_time_DA_NE As System.Windows.Forms.Label
    Friend WithEvents lbl_dateStartEnd As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1_konobar As System.Windows.Forms.Label
    Friend WithEvents lbl_konobar_DA_NE As System.Windows.Forms.Label
    Friend WithEvents lbl_konobar_name As System.Windows.Forms.Label
    Friend WithEvents lbl_SortByDescription As System.Windows.Forms.Label
    Private WithEvents lbl_main_description As System.Windows.Forms.Label
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lbl_stat_total As System.Windows.Forms.Label
    Friend WithEvents lbl_TOTAL As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_Redoslijed As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Details As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Tisak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Delete_all As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Delete As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_akcija_name As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1_akcija As System.Windows.Forms.Label
    Friend WithEvents lbl_akcija_DA_NE As System.Windows.Forms.Label

End Class
