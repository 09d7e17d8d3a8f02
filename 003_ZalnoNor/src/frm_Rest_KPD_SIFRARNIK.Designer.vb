<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Rest_KPD_SIFRARNIK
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
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Rest_KPD_SIFRARNIK))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.lbl_sel_item_A = New System.Windows.Forms.Label()
        Me.lbl_sel_item_00 = New System.Windows.Forms.Label()
        Me.lbl_sel_item_00x0 = New System.Windows.Forms.Label()
        Me.lbl_sel_item_00x00 = New System.Windows.Forms.Label()
        Me.lbl_sel_item_00x00x0 = New System.Windows.Forms.Label()
        Me.lbl_sel_item_00x00x00 = New System.Windows.Forms.Label()
        Me.lbl_filter_00x00x0 = New System.Windows.Forms.Label()
        Me.lbl_filter_00x00 = New System.Windows.Forms.Label()
        Me.lbl_filter_00x0 = New System.Windows.Forms.Label()
        Me.lbl_filter_00 = New System.Windows.Forms.Label()
        Me.lbl_filter_A = New System.Windows.Forms.Label()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.panel_selected_item = New System.Windows.Forms.Panel()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_stat_4 = New System.Windows.Forms.Label()
        Me.lbl_stat_5 = New System.Windows.Forms.Label()
        Me.UltraButton_Filter = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.PanelMain.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel_selected_item.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.ForeColor = System.Drawing.Color.Gray
        Appearance40.Image = CType(resources.GetObject("Appearance40.Image"), Object)
        Appearance40.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance40.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance40
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(340, 576)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance1
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(196, 72)
        Me.UltraButton_Keyboard.TabIndex = 27
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanelMain
        '
        Me.PanelMain.Controls.Add(Me.UltraButton_page_down)
        Me.PanelMain.Controls.Add(Me.UltraButton_page_up)
        Me.PanelMain.Controls.Add(Me.UltraButton_down)
        Me.PanelMain.Controls.Add(Me.UltraButton_up)
        Me.PanelMain.Controls.Add(Me.UltraGrid_Main)
        Me.PanelMain.Location = New System.Drawing.Point(163, 186)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(777, 388)
        Me.PanelMain.TabIndex = 23
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Me.UltraButton_page_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.ForeColor = System.Drawing.Color.Gray
        Appearance2.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance2
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(706, 294)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance3
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(70, 90)
        Me.UltraButton_page_down.TabIndex = 4
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Me.UltraButton_page_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.ForeColor = System.Drawing.Color.Gray
        Appearance4.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance4
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(706, 0)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance5
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(70, 90)
        Me.UltraButton_page_up.TabIndex = 1
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.ForeColor = System.Drawing.Color.Gray
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance6
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(706, 196)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance7
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(70, 90)
        Me.UltraButton_down.TabIndex = 3
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.ForeColor = System.Drawing.Color.Gray
        Appearance8.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance8
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(706, 98)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance9
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(70, 90)
        Me.UltraButton_up.TabIndex = 2
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid_Main
        '
        Appearance10.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance10
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance11
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance13
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance14.BackColor = System.Drawing.Color.Black
        ScrollBarLook1.Appearance = Appearance14
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(700, 386)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_sel_item_A
        '
        Me.lbl_sel_item_A.AutoEllipsis = True
        Me.lbl_sel_item_A.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sel_item_A.ForeColor = System.Drawing.Color.Black
        Me.lbl_sel_item_A.Location = New System.Drawing.Point(5, 5)
        Me.lbl_sel_item_A.Name = "lbl_sel_item_A"
        Me.lbl_sel_item_A.Size = New System.Drawing.Size(764, 17)
        Me.lbl_sel_item_A.TabIndex = 0
        Me.lbl_sel_item_A.Text = "x A POLJOPRIVREDA"
        Me.lbl_sel_item_A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_sel_item_00
        '
        Me.lbl_sel_item_00.AutoEllipsis = True
        Me.lbl_sel_item_00.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sel_item_00.ForeColor = System.Drawing.Color.Black
        Me.lbl_sel_item_00.Location = New System.Drawing.Point(10, 23)
        Me.lbl_sel_item_00.Name = "lbl_sel_item_00"
        Me.lbl_sel_item_00.Size = New System.Drawing.Size(759, 17)
        Me.lbl_sel_item_00.TabIndex = 1
        Me.lbl_sel_item_00.Text = "x 01 Biljni proizvodi"
        Me.lbl_sel_item_00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_sel_item_00x0
        '
        Me.lbl_sel_item_00x0.AutoEllipsis = True
        Me.lbl_sel_item_00x0.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sel_item_00x0.ForeColor = System.Drawing.Color.Black
        Me.lbl_sel_item_00x0.Location = New System.Drawing.Point(15, 41)
        Me.lbl_sel_item_00x0.Name = "lbl_sel_item_00x0"
        Me.lbl_sel_item_00x0.Size = New System.Drawing.Size(754, 17)
        Me.lbl_sel_item_00x0.TabIndex = 2
        Me.lbl_sel_item_00x0.Text = "x 01.1 Jednogodisnji usjevi"
        Me.lbl_sel_item_00x0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_sel_item_00x00
        '
        Me.lbl_sel_item_00x00.AutoEllipsis = True
        Me.lbl_sel_item_00x00.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sel_item_00x00.ForeColor = System.Drawing.Color.Black
        Me.lbl_sel_item_00x00.Location = New System.Drawing.Point(20, 59)
        Me.lbl_sel_item_00x00.Name = "lbl_sel_item_00x00"
        Me.lbl_sel_item_00x00.Size = New System.Drawing.Size(749, 17)
        Me.lbl_sel_item_00x00.TabIndex = 3
        Me.lbl_sel_item_00x00.Text = "x 01.11 Žitarice"
        Me.lbl_sel_item_00x00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_sel_item_00x00x0
        '
        Me.lbl_sel_item_00x00x0.AutoEllipsis = True
        Me.lbl_sel_item_00x00x0.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sel_item_00x00x0.ForeColor = System.Drawing.Color.Black
        Me.lbl_sel_item_00x00x0.Location = New System.Drawing.Point(25, 77)
        Me.lbl_sel_item_00x00x0.Name = "lbl_sel_item_00x00x0"
        Me.lbl_sel_item_00x00x0.Size = New System.Drawing.Size(744, 17)
        Me.lbl_sel_item_00x00x0.TabIndex = 4
        Me.lbl_sel_item_00x00x0.Text = "x 01.11.0 Žitarice 2"
        Me.lbl_sel_item_00x00x0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_sel_item_00x00x00
        '
        Me.lbl_sel_item_00x00x00.AutoEllipsis = True
        Me.lbl_sel_item_00x00x00.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sel_item_00x00x00.ForeColor = System.Drawing.Color.Black
        Me.lbl_sel_item_00x00x00.Location = New System.Drawing.Point(30, 95)
        Me.lbl_sel_item_00x00x00.Name = "lbl_sel_item_00x00x00"
        Me.lbl_sel_item_00x00x00.Size = New System.Drawing.Size(739, 17)
        Me.lbl_sel_item_00x00x00.TabIndex = 5
        Me.lbl_sel_item_00x00x00.Text = "x 01.11.10 Artikal"
        Me.lbl_sel_item_00x00x00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_filter_00x00x0
        '
        Me.lbl_filter_00x00x0.AutoEllipsis = True
        Me.lbl_filter_00x00x0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_filter_00x00x0.ForeColor = System.Drawing.Color.White
        Me.lbl_filter_00x00x0.Location = New System.Drawing.Point(8, 484)
        Me.lbl_filter_00x00x0.Name = "lbl_filter_00x00x0"
        Me.lbl_filter_00x00x0.Size = New System.Drawing.Size(149, 80)
        Me.lbl_filter_00x00x0.TabIndex = 21
        Me.lbl_filter_00x00x0.Text = "x 01.11.0 Žitarice 2"
        '
        'lbl_filter_00x00
        '
        Me.lbl_filter_00x00.AutoEllipsis = True
        Me.lbl_filter_00x00.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_filter_00x00.ForeColor = System.Drawing.Color.White
        Me.lbl_filter_00x00.Location = New System.Drawing.Point(8, 385)
        Me.lbl_filter_00x00.Name = "lbl_filter_00x00"
        Me.lbl_filter_00x00.Size = New System.Drawing.Size(149, 80)
        Me.lbl_filter_00x00.TabIndex = 17
        Me.lbl_filter_00x00.Text = "x 01.11 Žitarice"
        '
        'lbl_filter_00x0
        '
        Me.lbl_filter_00x0.AutoEllipsis = True
        Me.lbl_filter_00x0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_filter_00x0.ForeColor = System.Drawing.Color.White
        Me.lbl_filter_00x0.Location = New System.Drawing.Point(8, 286)
        Me.lbl_filter_00x0.Name = "lbl_filter_00x0"
        Me.lbl_filter_00x0.Size = New System.Drawing.Size(149, 80)
        Me.lbl_filter_00x0.TabIndex = 13
        Me.lbl_filter_00x0.Text = "x 01.1 Jednogodisnji usjevi"
        '
        'lbl_filter_00
        '
        Me.lbl_filter_00.AutoEllipsis = True
        Me.lbl_filter_00.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_filter_00.ForeColor = System.Drawing.Color.White
        Me.lbl_filter_00.Location = New System.Drawing.Point(8, 187)
        Me.lbl_filter_00.Name = "lbl_filter_00"
        Me.lbl_filter_00.Size = New System.Drawing.Size(149, 80)
        Me.lbl_filter_00.TabIndex = 9
        Me.lbl_filter_00.Text = "x 01 Biljni proizvodi"
        '
        'lbl_filter_A
        '
        Me.lbl_filter_A.AutoEllipsis = True
        Me.lbl_filter_A.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_filter_A.ForeColor = System.Drawing.Color.White
        Me.lbl_filter_A.Location = New System.Drawing.Point(8, 88)
        Me.lbl_filter_A.Name = "lbl_filter_A"
        Me.lbl_filter_A.Size = New System.Drawing.Size(149, 80)
        Me.lbl_filter_A.TabIndex = 5
        Me.lbl_filter_A.Text = "x A POLJOPRIVREDA"
        '
        'lbl_description
        '
        Me.lbl_description.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_description.Location = New System.Drawing.Point(5, 29)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(927, 32)
        Me.lbl_description.TabIndex = 1
        Me.lbl_description.Text = "x KPD je središnja klasifikacija proizvoda i statistički standard koji se koristi " & _
    "za prikupljanje i objavu podataka koji zahtijevaju razinu proizvoda te za međunar" & _
    "odnu razmjenu podataka."
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(5, 0)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(927, 28)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x KLASIFIKACIJA PROIZVODA PO DJELATNOSTIMA REPUBLIKE HRVATSKE (KPD)"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panel_selected_item
        '
        Me.panel_selected_item.BackColor = System.Drawing.Color.DarkGray
        Me.panel_selected_item.Controls.Add(Me.lbl_sel_item_A)
        Me.panel_selected_item.Controls.Add(Me.lbl_sel_item_00)
        Me.panel_selected_item.Controls.Add(Me.lbl_sel_item_00x0)
        Me.panel_selected_item.Controls.Add(Me.lbl_sel_item_00x00)
        Me.panel_selected_item.Controls.Add(Me.lbl_sel_item_00x00x0)
        Me.panel_selected_item.Controls.Add(Me.lbl_sel_item_00x00x00)
        Me.panel_selected_item.Location = New System.Drawing.Point(163, 64)
        Me.panel_selected_item.Name = "panel_selected_item"
        Me.panel_selected_item.Size = New System.Drawing.Size(777, 118)
        Me.panel_selected_item.TabIndex = 22
        '
        'lab_F_options
        '
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 626)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(943, 26)
        Me.lab_F_options.TabIndex = 26
        Me.lab_F_options.Text = "x ENTER - Odaberi    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.AutoEllipsis = True
        Me.lbl_stat_1.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.White
        Me.lbl_stat_1.Location = New System.Drawing.Point(8, 70)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(96, 17)
        Me.lbl_stat_1.TabIndex = 2
        Me.lbl_stat_1.Text = "x Kategorija 1:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.AutoEllipsis = True
        Me.lbl_stat_2.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.White
        Me.lbl_stat_2.Location = New System.Drawing.Point(8, 169)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(96, 17)
        Me.lbl_stat_2.TabIndex = 6
        Me.lbl_stat_2.Text = "x Kategorija 2:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.AutoEllipsis = True
        Me.lbl_stat_3.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.White
        Me.lbl_stat_3.Location = New System.Drawing.Point(8, 268)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(96, 17)
        Me.lbl_stat_3.TabIndex = 10
        Me.lbl_stat_3.Text = "x Kategorija 3:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.AutoEllipsis = True
        Me.lbl_stat_4.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_4.ForeColor = System.Drawing.Color.White
        Me.lbl_stat_4.Location = New System.Drawing.Point(8, 367)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(96, 17)
        Me.lbl_stat_4.TabIndex = 14
        Me.lbl_stat_4.Text = "x Kategorija 4:"
        Me.lbl_stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_5
        '
        Me.lbl_stat_5.AutoEllipsis = True
        Me.lbl_stat_5.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_5.ForeColor = System.Drawing.Color.White
        Me.lbl_stat_5.Location = New System.Drawing.Point(8, 466)
        Me.lbl_stat_5.Name = "lbl_stat_5"
        Me.lbl_stat_5.Size = New System.Drawing.Size(96, 17)
        Me.lbl_stat_5.TabIndex = 18
        Me.lbl_stat_5.Text = "x Kategorija 5:"
        Me.lbl_stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Filter
        '
        Me.UltraButton_Filter.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Filter.Appearance = Appearance15
        Me.UltraButton_Filter.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Filter.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Filter.Location = New System.Drawing.Point(138, 576)
        Me.UltraButton_Filter.Name = "UltraButton_Filter"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Filter.PressedAppearance = Appearance16
        Me.UltraButton_Filter.ShowOutline = False
        Me.UltraButton_Filter.Size = New System.Drawing.Size(196, 72)
        Me.UltraButton_Filter.TabIndex = 30
        Me.UltraButton_Filter.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.White
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance17
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(542, 576)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance18
        Me.UltraButton_OK.Size = New System.Drawing.Size(196, 72)
        Me.UltraButton_OK.TabIndex = 31
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.ForeColor = System.Drawing.Color.White
        Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance19
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(744, 576)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance20
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(196, 72)
        Me.UltraButton_Cancel.TabIndex = 32
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Rest_KPD_SIFRARNIK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(944, 652)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_Filter)
        Me.Controls.Add(Me.lbl_stat_5)
        Me.Controls.Add(Me.lbl_stat_4)
        Me.Controls.Add(Me.lbl_stat_3)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.panel_selected_item)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lbl_filter_00x00x0)
        Me.Controls.Add(Me.lbl_filter_00x00)
        Me.Controls.Add(Me.lbl_filter_00x0)
        Me.Controls.Add(Me.lbl_filter_00)
        Me.Controls.Add(Me.lbl_filter_A)
        Me.Controls.Add(Me.PanelMain)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Rest_KPD_SIFRARNIK"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Rest_KPD_SIFRARNIK"
        Me.PanelMain.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel_selected_item.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lbl_sel_item_A As System.Windows.Forms.Label
    Friend WithEvents lbl_sel_item_00 As System.Windows.Forms.Label
    Friend WithEvents lbl_sel_item_00x0 As System.Windows.Forms.Label
    Friend WithEvents lbl_sel_item_00x00 As System.Windows.Forms.Label
    Friend WithEvents lbl_sel_item_00x00x0 As System.Windows.Forms.Label
    Friend WithEvents lbl_sel_item_00x00x00 As System.Windows.Forms.Label
    Friend WithEvents lbl_filter_00x00x0 As System.Windows.Forms.Label
    Friend WithEvents lbl_filter_00x00 As System.Windows.Forms.Label
    Friend WithEvents lbl_filter_00x0 As System.Windows.Forms.Label
    Friend WithEvents lbl_filter_00 As System.Windows.Forms.Label
    Friend WithEvents lbl_filter_A As System.Windows.Forms.Label
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents panel_selected_item As System.Windows.Forms.Panel
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_5 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Filter As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
End Class
