<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_Skladiste_Report_KALKULACIJA_ARTIKLA_Item
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Skladiste_Report_KALKULACIJA_ARTIKLA_Item))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.lbl_header_grid = New System.Windows.Forms.Label()
        Me.lbl_uk_nab_VPC = New System.Windows.Forms.Label()
        Me.lbl_stat_11 = New System.Windows.Forms.Label()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraButton_Tisak = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_PNP = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_stat_4 = New System.Windows.Forms.Label()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_PDV = New System.Windows.Forms.Label()
        Me.lbl_priceWithDiscount = New System.Windows.Forms.Label()
        Me.lbl_MjestoIzdavanja = New System.Windows.Forms.Label()
        Me.lbl_jmj = New System.Windows.Forms.Label()
        Me.lbl_articleType = New System.Windows.Forms.Label()
        Me.lbl_stat_0 = New System.Windows.Forms.Label()
        Me.lbl_sifra = New System.Windows.Forms.Label()
        Me.lbl_articleGroup = New System.Windows.Forms.Label()
        Me.lbl_drinkGroup = New System.Windows.Forms.Label()
        Me.lbl_price = New System.Windows.Forms.Label()
        Me.lbl_stat_10 = New System.Windows.Forms.Label()
        Me.lbl_stat_9 = New System.Windows.Forms.Label()
        Me.lbl_stat_8 = New System.Windows.Forms.Label()
        Me.lbl_stat_7 = New System.Windows.Forms.Label()
        Me.lbl_stat_6 = New System.Windows.Forms.Label()
        Me.lbl_stat_5 = New System.Windows.Forms.Label()
        Me.lbl_name = New System.Windows.Forms.Label()
        Me.lbl_prod_VPC = New System.Windows.Forms.Label()
        Me.lbl_stat_13 = New System.Windows.Forms.Label()
        Me.lbl_stat_15 = New System.Windows.Forms.Label()
        Me.lbl_marza = New System.Windows.Forms.Label()
        Me.lbl_stat_16 = New System.Windows.Forms.Label()
        Me.lbl_type = New System.Windows.Forms.Label()
        Me.lbl_marza_postotak = New System.Windows.Forms.Label()
        Me.lbl_stat_17 = New System.Windows.Forms.Label()
        Me.PanelMain.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 32.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(8, 3)
        Me.lbl_main.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(691, 50)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x KALKULACIJA ARTIKLA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_description
        '
        Me.lbl_description.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_description.AutoEllipsis = True
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.Location = New System.Drawing.Point(8, 55)
        Me.lbl_description.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(691, 42)
        Me.lbl_description.TabIndex = 1
        Me.lbl_description.Text = "x Izvjestaj sa podacima o vrijednosnoj nabavi artikala preko normativa i marze u " &
    "odnosu na prodajnu cijenu."
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_header_grid
        '
        Me.lbl_header_grid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_header_grid.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_header_grid.Location = New System.Drawing.Point(11, 249)
        Me.lbl_header_grid.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_header_grid.Name = "lbl_header_grid"
        Me.lbl_header_grid.Size = New System.Drawing.Size(680, 20)
        Me.lbl_header_grid.TabIndex = 33
        Me.lbl_header_grid.Text = "x Izracun nabavne vrijednosti prema normativu artikla"
        Me.lbl_header_grid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_uk_nab_VPC
        '
        Me.lbl_uk_nab_VPC.AutoEllipsis = True
        Me.lbl_uk_nab_VPC.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_uk_nab_VPC.Location = New System.Drawing.Point(4, 558)
        Me.lbl_uk_nab_VPC.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_uk_nab_VPC.Name = "lbl_uk_nab_VPC"
        Me.lbl_uk_nab_VPC.Size = New System.Drawing.Size(175, 26)
        Me.lbl_uk_nab_VPC.TabIndex = 36
        Me.lbl_uk_nab_VPC.Text = "x 34.786,78"
        Me.lbl_uk_nab_VPC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_11
        '
        Me.lbl_stat_11.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_11.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat_11.Location = New System.Drawing.Point(4, 535)
        Me.lbl_stat_11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_stat_11.Name = "lbl_stat_11"
        Me.lbl_stat_11.Size = New System.Drawing.Size(177, 22)
        Me.lbl_stat_11.TabIndex = 34
        Me.lbl_stat_11.Text = "x Ukupna nabavna VPC:"
        Me.lbl_stat_11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 649)
        Me.lab_F_options.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(703, 26)
        Me.lab_F_options.TabIndex = 45
        Me.lab_F_options.Text = "x ENTER - Odaberi    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelMain
        '
        Me.PanelMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain.Controls.Add(Me.UltraButton_page_up)
        Me.PanelMain.Controls.Add(Me.UltraButton_up)
        Me.PanelMain.Controls.Add(Me.UltraButton_down)
        Me.PanelMain.Controls.Add(Me.UltraButton_page_down)
        Me.PanelMain.Controls.Add(Me.UltraGrid_Main)
        Me.PanelMain.Location = New System.Drawing.Point(4, 272)
        Me.PanelMain.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(699, 259)
        Me.PanelMain.TabIndex = 32
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Me.UltraButton_page_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ForeColor = System.Drawing.Color.Gray
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance1
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(606, 0)
        Me.UltraButton_page_up.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance2
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(84, 59)
        Me.UltraButton_page_up.TabIndex = 1
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance3
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(606, 65)
        Me.UltraButton_up.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance4
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(84, 59)
        Me.UltraButton_up.TabIndex = 2
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.ForeColor = System.Drawing.Color.Gray
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance5
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(606, 130)
        Me.UltraButton_down.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance6
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(84, 59)
        Me.UltraButton_down.TabIndex = 3
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Me.UltraButton_page_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.ForeColor = System.Drawing.Color.Gray
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance7
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(606, 195)
        Me.UltraButton_page_down.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance8
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(84, 59)
        Me.UltraButton_page_down.TabIndex = 4
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance9
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance11
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalRightFlatCenter
        Appearance12.FontData.BoldAsString = "True"
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectorAppearance = Appearance12
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.[Fixed]
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalRightFlatCenter
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance13
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance14.BackColor = System.Drawing.Color.Black
        ScrollBarLook1.Appearance = Appearance14
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(599, 254)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Tisak
        '
        Me.UltraButton_Tisak.AcceptsFocus = False
        Me.UltraButton_Tisak.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.Appearance = Appearance15
        Me.UltraButton_Tisak.Location = New System.Drawing.Point(323, 598)
        Me.UltraButton_Tisak.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.UltraButton_Tisak.Name = "UltraButton_Tisak"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.PressedAppearance = Appearance16
        Me.UltraButton_Tisak.ShowOutline = False
        Me.UltraButton_Tisak.Size = New System.Drawing.Size(184, 72)
        Me.UltraButton_Tisak.TabIndex = 46
        Me.UltraButton_Tisak.Text = "x Ispis"
        Me.UltraButton_Tisak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance17
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(513, 598)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance18
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(184, 72)
        Me.UltraButton_Cancel.TabIndex = 47
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_PNP
        '
        Me.lbl_PNP.AutoEllipsis = True
        Me.lbl_PNP.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PNP.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_PNP.Location = New System.Drawing.Point(389, 186)
        Me.lbl_PNP.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_PNP.Name = "lbl_PNP"
        Me.lbl_PNP.Size = New System.Drawing.Size(302, 18)
        Me.lbl_PNP.TabIndex = 24
        Me.lbl_PNP.Text = "x PNP (3%)"
        Me.lbl_PNP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(8, 186)
        Me.lbl_stat_2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(117, 18)
        Me.lbl_stat_2.TabIndex = 6
        Me.lbl_stat_2.Text = "xJedinica mjere:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_3.Location = New System.Drawing.Point(8, 205)
        Me.lbl_stat_3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(117, 18)
        Me.lbl_stat_3.TabIndex = 8
        Me.lbl_stat_3.Text = "xProdajna cijena:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_4.Location = New System.Drawing.Point(8, 224)
        Me.lbl_stat_4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(117, 18)
        Me.lbl_stat_4.TabIndex = 10
        Me.lbl_stat_4.Text = "xPopustna cijena:"
        Me.lbl_stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(8, 167)
        Me.lbl_stat_1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(117, 18)
        Me.lbl_stat_1.TabIndex = 4
        Me.lbl_stat_1.Text = "xSifra artikla:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_PDV
        '
        Me.lbl_PDV.AutoEllipsis = True
        Me.lbl_PDV.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PDV.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_PDV.Location = New System.Drawing.Point(389, 205)
        Me.lbl_PDV.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_PDV.Name = "lbl_PDV"
        Me.lbl_PDV.Size = New System.Drawing.Size(302, 18)
        Me.lbl_PDV.TabIndex = 28
        Me.lbl_PDV.Text = "x 23,56"
        Me.lbl_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_priceWithDiscount
        '
        Me.lbl_priceWithDiscount.AutoEllipsis = True
        Me.lbl_priceWithDiscount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_priceWithDiscount.Location = New System.Drawing.Point(127, 224)
        Me.lbl_priceWithDiscount.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_priceWithDiscount.Name = "lbl_priceWithDiscount"
        Me.lbl_priceWithDiscount.Size = New System.Drawing.Size(104, 18)
        Me.lbl_priceWithDiscount.TabIndex = 11
        Me.lbl_priceWithDiscount.Text = "1234567890"
        Me.lbl_priceWithDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_MjestoIzdavanja
        '
        Me.lbl_MjestoIzdavanja.AutoEllipsis = True
        Me.lbl_MjestoIzdavanja.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_MjestoIzdavanja.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_MjestoIzdavanja.Location = New System.Drawing.Point(389, 224)
        Me.lbl_MjestoIzdavanja.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_MjestoIzdavanja.Name = "lbl_MjestoIzdavanja"
        Me.lbl_MjestoIzdavanja.Size = New System.Drawing.Size(302, 18)
        Me.lbl_MjestoIzdavanja.TabIndex = 31
        Me.lbl_MjestoIzdavanja.Text = "x 23,56"
        Me.lbl_MjestoIzdavanja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_jmj
        '
        Me.lbl_jmj.AutoEllipsis = True
        Me.lbl_jmj.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_jmj.Location = New System.Drawing.Point(127, 186)
        Me.lbl_jmj.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_jmj.Name = "lbl_jmj"
        Me.lbl_jmj.Size = New System.Drawing.Size(104, 18)
        Me.lbl_jmj.TabIndex = 7
        Me.lbl_jmj.Text = "x kol"
        Me.lbl_jmj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_articleType
        '
        Me.lbl_articleType.AutoEllipsis = True
        Me.lbl_articleType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_articleType.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_articleType.Location = New System.Drawing.Point(389, 129)
        Me.lbl_articleType.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_articleType.Name = "lbl_articleType"
        Me.lbl_articleType.Size = New System.Drawing.Size(302, 18)
        Me.lbl_articleType.TabIndex = 14
        Me.lbl_articleType.Text = "x 23,56"
        Me.lbl_articleType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_0
        '
        Me.lbl_stat_0.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_0.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_0.Location = New System.Drawing.Point(8, 105)
        Me.lbl_stat_0.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_stat_0.Name = "lbl_stat_0"
        Me.lbl_stat_0.Size = New System.Drawing.Size(99, 24)
        Me.lbl_stat_0.TabIndex = 2
        Me.lbl_stat_0.Text = "x Naziv artikla:"
        Me.lbl_stat_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_sifra
        '
        Me.lbl_sifra.AutoEllipsis = True
        Me.lbl_sifra.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sifra.Location = New System.Drawing.Point(127, 167)
        Me.lbl_sifra.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_sifra.Name = "lbl_sifra"
        Me.lbl_sifra.Size = New System.Drawing.Size(104, 18)
        Me.lbl_sifra.TabIndex = 5
        Me.lbl_sifra.Text = "x 002345"
        Me.lbl_sifra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_articleGroup
        '
        Me.lbl_articleGroup.AutoEllipsis = True
        Me.lbl_articleGroup.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_articleGroup.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_articleGroup.Location = New System.Drawing.Point(389, 167)
        Me.lbl_articleGroup.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_articleGroup.Name = "lbl_articleGroup"
        Me.lbl_articleGroup.Size = New System.Drawing.Size(302, 18)
        Me.lbl_articleGroup.TabIndex = 20
        Me.lbl_articleGroup.Text = "x 23,56"
        Me.lbl_articleGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_drinkGroup
        '
        Me.lbl_drinkGroup.AutoEllipsis = True
        Me.lbl_drinkGroup.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_drinkGroup.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_drinkGroup.Location = New System.Drawing.Point(389, 148)
        Me.lbl_drinkGroup.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_drinkGroup.Name = "lbl_drinkGroup"
        Me.lbl_drinkGroup.Size = New System.Drawing.Size(302, 18)
        Me.lbl_drinkGroup.TabIndex = 17
        Me.lbl_drinkGroup.Text = "x Žestoko alkoholno pice"
        Me.lbl_drinkGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_price
        '
        Me.lbl_price.AutoEllipsis = True
        Me.lbl_price.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_price.Location = New System.Drawing.Point(127, 205)
        Me.lbl_price.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_price.Name = "lbl_price"
        Me.lbl_price.Size = New System.Drawing.Size(104, 18)
        Me.lbl_price.TabIndex = 9
        Me.lbl_price.Text = "12345678"
        Me.lbl_price.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_10
        '
        Me.lbl_stat_10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_10.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_10.Location = New System.Drawing.Point(247, 224)
        Me.lbl_stat_10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_stat_10.Name = "lbl_stat_10"
        Me.lbl_stat_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_stat_10.Size = New System.Drawing.Size(141, 18)
        Me.lbl_stat_10.TabIndex = 30
        Me.lbl_stat_10.Text = "xLok. isporuke:"
        Me.lbl_stat_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_9
        '
        Me.lbl_stat_9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_9.Location = New System.Drawing.Point(247, 205)
        Me.lbl_stat_9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_stat_9.Name = "lbl_stat_9"
        Me.lbl_stat_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_stat_9.Size = New System.Drawing.Size(141, 18)
        Me.lbl_stat_9.TabIndex = 25
        Me.lbl_stat_9.Text = "xPDV Grupa:"
        Me.lbl_stat_9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_8
        '
        Me.lbl_stat_8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_8.Location = New System.Drawing.Point(247, 186)
        Me.lbl_stat_8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_stat_8.Name = "lbl_stat_8"
        Me.lbl_stat_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_stat_8.Size = New System.Drawing.Size(141, 18)
        Me.lbl_stat_8.TabIndex = 21
        Me.lbl_stat_8.Text = "xPNP Grupa:"
        Me.lbl_stat_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_7
        '
        Me.lbl_stat_7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_7.Location = New System.Drawing.Point(247, 167)
        Me.lbl_stat_7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_stat_7.Name = "lbl_stat_7"
        Me.lbl_stat_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_stat_7.Size = New System.Drawing.Size(141, 18)
        Me.lbl_stat_7.TabIndex = 19
        Me.lbl_stat_7.Text = "xGrupa artikala:"
        Me.lbl_stat_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_6
        '
        Me.lbl_stat_6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_6.Location = New System.Drawing.Point(247, 148)
        Me.lbl_stat_6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_stat_6.Name = "lbl_stat_6"
        Me.lbl_stat_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_stat_6.Size = New System.Drawing.Size(141, 18)
        Me.lbl_stat_6.TabIndex = 16
        Me.lbl_stat_6.Text = "xVrsta pica:"
        Me.lbl_stat_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_5
        '
        Me.lbl_stat_5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_5.Location = New System.Drawing.Point(247, 129)
        Me.lbl_stat_5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_stat_5.Name = "lbl_stat_5"
        Me.lbl_stat_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_stat_5.Size = New System.Drawing.Size(141, 18)
        Me.lbl_stat_5.TabIndex = 13
        Me.lbl_stat_5.Text = "xVrsta artikla:"
        Me.lbl_stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_name
        '
        Me.lbl_name.AutoEllipsis = True
        Me.lbl_name.Location = New System.Drawing.Point(108, 100)
        Me.lbl_name.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_name.Name = "lbl_name"
        Me.lbl_name.Size = New System.Drawing.Size(516, 28)
        Me.lbl_name.TabIndex = 3
        Me.lbl_name.Text = "x Kava s mlijekom velika do 25"
        Me.lbl_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_prod_VPC
        '
        Me.lbl_prod_VPC.AutoEllipsis = True
        Me.lbl_prod_VPC.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_prod_VPC.Location = New System.Drawing.Point(180, 558)
        Me.lbl_prod_VPC.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_prod_VPC.Name = "lbl_prod_VPC"
        Me.lbl_prod_VPC.Size = New System.Drawing.Size(154, 26)
        Me.lbl_prod_VPC.TabIndex = 40
        Me.lbl_prod_VPC.Text = "x 34.786,78"
        Me.lbl_prod_VPC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_13
        '
        Me.lbl_stat_13.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_13.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat_13.Location = New System.Drawing.Point(187, 535)
        Me.lbl_stat_13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_stat_13.Name = "lbl_stat_13"
        Me.lbl_stat_13.Size = New System.Drawing.Size(149, 22)
        Me.lbl_stat_13.TabIndex = 38
        Me.lbl_stat_13.Text = "x Prodajna VPC:"
        Me.lbl_stat_13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_15
        '
        Me.lbl_stat_15.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_15.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat_15.Location = New System.Drawing.Point(493, 535)
        Me.lbl_stat_15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_stat_15.Name = "lbl_stat_15"
        Me.lbl_stat_15.Size = New System.Drawing.Size(149, 22)
        Me.lbl_stat_15.TabIndex = 42
        Me.lbl_stat_15.Text = "x Vrijednost marže:"
        Me.lbl_stat_15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_marza
        '
        Me.lbl_marza.AutoEllipsis = True
        Me.lbl_marza.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_marza.Location = New System.Drawing.Point(476, 558)
        Me.lbl_marza.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_marza.Name = "lbl_marza"
        Me.lbl_marza.Size = New System.Drawing.Size(164, 26)
        Me.lbl_marza.TabIndex = 43
        Me.lbl_marza.Text = "x 34.786,78"
        Me.lbl_marza.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_16
        '
        Me.lbl_stat_16.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_16.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_16.Location = New System.Drawing.Point(8, 141)
        Me.lbl_stat_16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_stat_16.Name = "lbl_stat_16"
        Me.lbl_stat_16.Size = New System.Drawing.Size(117, 18)
        Me.lbl_stat_16.TabIndex = 48
        Me.lbl_stat_16.Text = "xTip artikla:"
        Me.lbl_stat_16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_type
        '
        Me.lbl_type.AutoEllipsis = True
        Me.lbl_type.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_type.Location = New System.Drawing.Point(127, 141)
        Me.lbl_type.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_type.Name = "lbl_type"
        Me.lbl_type.Size = New System.Drawing.Size(104, 18)
        Me.lbl_type.TabIndex = 49
        Me.lbl_type.Text = "x USLUGA"
        Me.lbl_type.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_marza_postotak
        '
        Me.lbl_marza_postotak.AutoEllipsis = True
        Me.lbl_marza_postotak.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_marza_postotak.Location = New System.Drawing.Point(339, 558)
        Me.lbl_marza_postotak.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_marza_postotak.Name = "lbl_marza_postotak"
        Me.lbl_marza_postotak.Size = New System.Drawing.Size(135, 26)
        Me.lbl_marza_postotak.TabIndex = 51
        Me.lbl_marza_postotak.Text = "x 34.786,78"
        Me.lbl_marza_postotak.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_17
        '
        Me.lbl_stat_17.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_17.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat_17.Location = New System.Drawing.Point(339, 535)
        Me.lbl_stat_17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_stat_17.Name = "lbl_stat_17"
        Me.lbl_stat_17.Size = New System.Drawing.Size(137, 22)
        Me.lbl_stat_17.TabIndex = 50
        Me.lbl_stat_17.Text = "x Postotak marže:"
        Me.lbl_stat_17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_Skladiste_Report_KALKULACIJA_ARTIKLA_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(702, 677)
        Me.Controls.Add(Me.lbl_marza_postotak)
        Me.Controls.Add(Me.lbl_stat_17)
        Me.Controls.Add(Me.lbl_stat_16)
        Me.Controls.Add(Me.lbl_type)
        Me.Controls.Add(Me.lbl_marza)
        Me.Controls.Add(Me.lbl_stat_15)
        Me.Controls.Add(Me.lbl_prod_VPC)
        Me.Controls.Add(Me.lbl_stat_13)
        Me.Controls.Add(Me.lbl_PNP)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.lbl_stat_3)
        Me.Controls.Add(Me.lbl_stat_4)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.lbl_PDV)
        Me.Controls.Add(Me.lbl_priceWithDiscount)
        Me.Controls.Add(Me.lbl_MjestoIzdavanja)
        Me.Controls.Add(Me.lbl_jmj)
        Me.Controls.Add(Me.lbl_articleType)
        Me.Controls.Add(Me.lbl_stat_0)
        Me.Controls.Add(Me.lbl_sifra)
        Me.Controls.Add(Me.lbl_articleGroup)
        Me.Controls.Add(Me.lbl_drinkGroup)
        Me.Controls.Add(Me.lbl_price)
        Me.Controls.Add(Me.lbl_stat_10)
        Me.Controls.Add(Me.lbl_stat_9)
        Me.Controls.Add(Me.lbl_stat_8)
        Me.Controls.Add(Me.lbl_stat_7)
        Me.Controls.Add(Me.lbl_stat_6)
        Me.Controls.Add(Me.lbl_stat_5)
        Me.Controls.Add(Me.lbl_name)
        Me.Controls.Add(Me.UltraButton_Tisak)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lbl_header_grid)
        Me.Controls.Add(Me.lbl_uk_nab_VPC)
        Me.Controls.Add(Me.lbl_stat_11)
        Me.Controls.Add(Me.lbl_main)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Skladiste_Report_KALKULACIJA_ARTIKLA_Item"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Skladiste_Report_KALKULACIJA_ARTIKLA_Item"
        Me.PanelMain.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lbl_main As Label
    Friend WithEvents lbl_description As Label
    Friend WithEvents lbl_header_grid As Label
    Friend WithEvents lbl_uk_nab_VPC As Label
    Friend WithEvents lbl_stat_11 As Label
    Friend WithEvents lab_F_options As Label
    Friend WithEvents PanelMain As Panel
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraButton_Tisak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_PNP As Label
    Friend WithEvents lbl_stat_2 As Label
    Friend WithEvents lbl_stat_3 As Label
    Friend WithEvents lbl_stat_4 As Label
    Friend WithEvents lbl_stat_1 As Label
    Friend WithEvents lbl_PDV As Label
    Friend WithEvents lbl_priceWithDiscount As Label
    Friend WithEvents lbl_MjestoIzdavanja As Label
    Friend WithEvents lbl_jmj As Label
    Friend WithEvents lbl_articleType As Label
    Friend WithEvents lbl_stat_0 As Label
    Friend WithEvents lbl_sifra As Label
    Friend WithEvents lbl_articleGroup As Label
    Friend WithEvents lbl_drinkGroup As Label
    Friend WithEvents lbl_price As Label
    Friend WithEvents lbl_stat_10 As Label
    Friend WithEvents lbl_stat_9 As Label
    Friend WithEvents lbl_stat_8 As Label
    Friend WithEvents lbl_stat_7 As Label
    Friend WithEvents lbl_stat_6 As Label
    Friend WithEvents lbl_stat_5 As Label
    Friend WithEvents lbl_name As Label
    Friend WithEvents lbl_prod_VPC As Label
    Friend WithEvents lbl_stat_13 As Label
    Friend WithEvents lbl_stat_15 As Label
    Friend WithEvents lbl_marza As Label
    Friend WithEvents lbl_stat_16 As Label
    Friend WithEvents lbl_type As Label
    Friend WithEvents lbl_marza_postotak As Label
    Friend WithEvents lbl_stat_17 As Label
End Class
