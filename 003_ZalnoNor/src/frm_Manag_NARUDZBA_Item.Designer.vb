<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Manag_NARUDZBA_Item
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
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Manag_NARUDZBA_Item))
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lbl_stol = New System.Windows.Forms.Label()
        Me.lbl_stat5 = New System.Windows.Forms.Label()
        Me.lbl_konobar = New System.Windows.Forms.Label()
        Me.lbl_stat3 = New System.Windows.Forms.Label()
        Me.lbl_vrijeme = New System.Windows.Forms.Label()
        Me.lbl_stat4 = New System.Windows.Forms.Label()
        Me.lbl_sys_broj = New System.Windows.Forms.Label()
        Me.lbl_stat1 = New System.Windows.Forms.Label()
        Me.PanelGrid = New System.Windows.Forms.Panel()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.lbl_dnevni_broj = New System.Windows.Forms.Label()
        Me.lbl_stat2 = New System.Windows.Forms.Label()
        Me.lbl_ukupno = New System.Windows.Forms.Label()
        Me.lbl_stat6 = New System.Windows.Forms.Label()
        Me.lbl_tip_akcije = New System.Windows.Forms.Label()
        Me.lbl_stat9 = New System.Windows.Forms.Label()
        Me.lbl_kasa = New System.Windows.Forms.Label()
        Me.lbl_stat7 = New System.Windows.Forms.Label()
        Me.lbl_stat11 = New System.Windows.Forms.Label()
        Me.lbl_stat10 = New System.Windows.Forms.Label()
        Me.lbl_iznos_bez_popusta = New System.Windows.Forms.Label()
        Me.lbl_popust = New System.Windows.Forms.Label()
        Me.PanelGrid.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_stol
        '
        Me.lbl_stol.AutoEllipsis = True
        Me.lbl_stol.Location = New System.Drawing.Point(452, 46)
        Me.lbl_stol.Name = "lbl_stol"
        Me.lbl_stol.Size = New System.Drawing.Size(136, 29)
        Me.lbl_stol.TabIndex = 13
        Me.lbl_stol.Text = "x Stol 2"
        Me.lbl_stol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat5
        '
        Me.lbl_stat5.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat5.Location = New System.Drawing.Point(352, 46)
        Me.lbl_stat5.Name = "lbl_stat5"
        Me.lbl_stat5.Size = New System.Drawing.Size(98, 29)
        Me.lbl_stat5.TabIndex = 12
        Me.lbl_stat5.Text = "x Stol:"
        Me.lbl_stat5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_konobar
        '
        Me.lbl_konobar.AutoEllipsis = True
        Me.lbl_konobar.Location = New System.Drawing.Point(119, 91)
        Me.lbl_konobar.Name = "lbl_konobar"
        Me.lbl_konobar.Size = New System.Drawing.Size(232, 29)
        Me.lbl_konobar.TabIndex = 5
        Me.lbl_konobar.Text = "x Ana Kovac"
        Me.lbl_konobar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat3
        '
        Me.lbl_stat3.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat3.Location = New System.Drawing.Point(8, 91)
        Me.lbl_stat3.Name = "lbl_stat3"
        Me.lbl_stat3.Size = New System.Drawing.Size(110, 29)
        Me.lbl_stat3.TabIndex = 4
        Me.lbl_stat3.Text = "x Konobar:"
        Me.lbl_stat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_vrijeme
        '
        Me.lbl_vrijeme.AutoEllipsis = True
        Me.lbl_vrijeme.Location = New System.Drawing.Point(119, 121)
        Me.lbl_vrijeme.Name = "lbl_vrijeme"
        Me.lbl_vrijeme.Size = New System.Drawing.Size(232, 29)
        Me.lbl_vrijeme.TabIndex = 7
        Me.lbl_vrijeme.Text = "x 12.12.2009 12:56:45"
        Me.lbl_vrijeme.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat4
        '
        Me.lbl_stat4.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat4.Location = New System.Drawing.Point(8, 121)
        Me.lbl_stat4.Name = "lbl_stat4"
        Me.lbl_stat4.Size = New System.Drawing.Size(110, 29)
        Me.lbl_stat4.TabIndex = 6
        Me.lbl_stat4.Text = "x Vrijeme:"
        Me.lbl_stat4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_sys_broj
        '
        Me.lbl_sys_broj.AutoEllipsis = True
        Me.lbl_sys_broj.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sys_broj.Location = New System.Drawing.Point(168, 2)
        Me.lbl_sys_broj.Name = "lbl_sys_broj"
        Me.lbl_sys_broj.Size = New System.Drawing.Size(183, 43)
        Me.lbl_sys_broj.TabIndex = 1
        Me.lbl_sys_broj.Text = "x 600345"
        Me.lbl_sys_broj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat1.Location = New System.Drawing.Point(8, 11)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(159, 29)
        Me.lbl_stat1.TabIndex = 0
        Me.lbl_stat1.Text = "x Sistemski broj:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGrid
        '
        Me.PanelGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelGrid.Controls.Add(Me.UltraGrid_Main)
        Me.PanelGrid.Controls.Add(Me.UltraButton_page_up)
        Me.PanelGrid.Controls.Add(Me.UltraButton_page_down)
        Me.PanelGrid.Controls.Add(Me.UltraButton_up)
        Me.PanelGrid.Controls.Add(Me.UltraButton_down)
        Me.PanelGrid.Location = New System.Drawing.Point(0, 155)
        Me.PanelGrid.Name = "PanelGrid"
        Me.PanelGrid.Size = New System.Drawing.Size(945, 467)
        Me.PanelGrid.TabIndex = 18
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance7
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance2
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance3
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance4
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance8.BackColor = System.Drawing.Color.Black
        ScrollBarLook1.Appearance = Appearance8
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(869, 410)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Me.UltraButton_page_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.ForeColor = System.Drawing.Color.Gray
        Appearance5.Image = resources.GetObject("Appearance10.Image")
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance5
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(873, 0)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance6
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(64, 98)
        Me.UltraButton_page_up.TabIndex = 1
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Me.UltraButton_page_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.Image = resources.GetObject("Appearance12.Image")
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance10
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(873, 312)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance9
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(64, 98)
        Me.UltraButton_page_down.TabIndex = 4
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.Image = resources.GetObject("Appearance16.Image")
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance11
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(873, 104)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance12
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(64, 98)
        Me.UltraButton_up.TabIndex = 2
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.Image = resources.GetObject("Appearance14.Image")
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance13
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(873, 208)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance1
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(64, 98)
        Me.UltraButton_down.TabIndex = 3
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.Image = resources.GetObject("Appearance8.Image")
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance14.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance14
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(727, 573)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance15
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(210, 72)
        Me.UltraButton_Cancel.TabIndex = 21
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 625)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(945, 26)
        Me.lab_F_options.TabIndex = 19
        Me.lab_F_options.Text = "xxx F2 - Redoslijed    f3 - Notmativ    F5 - upis artikla    F6 - izmjena pod" & _
            "ataka"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_dnevni_broj
        '
        Me.lbl_dnevni_broj.AutoEllipsis = True
        Me.lbl_dnevni_broj.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_dnevni_broj.Location = New System.Drawing.Point(168, 46)
        Me.lbl_dnevni_broj.Name = "lbl_dnevni_broj"
        Me.lbl_dnevni_broj.Size = New System.Drawing.Size(183, 43)
        Me.lbl_dnevni_broj.TabIndex = 3
        Me.lbl_dnevni_broj.Text = "x 600345"
        Me.lbl_dnevni_broj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat2
        '
        Me.lbl_stat2.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat2.Location = New System.Drawing.Point(8, 54)
        Me.lbl_stat2.Name = "lbl_stat2"
        Me.lbl_stat2.Size = New System.Drawing.Size(159, 29)
        Me.lbl_stat2.TabIndex = 2
        Me.lbl_stat2.Text = "x Dnevni broj:"
        Me.lbl_stat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ukupno
        '
        Me.lbl_ukupno.AutoEllipsis = True
        Me.lbl_ukupno.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ukupno.Location = New System.Drawing.Point(697, 107)
        Me.lbl_ukupno.Name = "lbl_ukupno"
        Me.lbl_ukupno.Size = New System.Drawing.Size(241, 43)
        Me.lbl_ukupno.TabIndex = 17
        Me.lbl_ukupno.Text = "x 3.434.549,23"
        Me.lbl_ukupno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat6
        '
        Me.lbl_stat6.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat6.Location = New System.Drawing.Point(558, 107)
        Me.lbl_stat6.Name = "lbl_stat6"
        Me.lbl_stat6.Size = New System.Drawing.Size(134, 43)
        Me.lbl_stat6.TabIndex = 16
        Me.lbl_stat6.Text = "x Ukupno:"
        Me.lbl_stat6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_tip_akcije
        '
        Me.lbl_tip_akcije.AutoEllipsis = True
        Me.lbl_tip_akcije.Location = New System.Drawing.Point(768, 9)
        Me.lbl_tip_akcije.Name = "lbl_tip_akcije"
        Me.lbl_tip_akcije.Size = New System.Drawing.Size(170, 29)
        Me.lbl_tip_akcije.TabIndex = 11
        Me.lbl_tip_akcije.Text = "x PONISTAVANJE"
        Me.lbl_tip_akcije.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat9
        '
        Me.lbl_stat9.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat9.Location = New System.Drawing.Point(643, 9)
        Me.lbl_stat9.Name = "lbl_stat9"
        Me.lbl_stat9.Size = New System.Drawing.Size(124, 29)
        Me.lbl_stat9.TabIndex = 10
        Me.lbl_stat9.Text = "x Tip akcije:"
        Me.lbl_stat9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_kasa
        '
        Me.lbl_kasa.AutoEllipsis = True
        Me.lbl_kasa.Location = New System.Drawing.Point(452, 76)
        Me.lbl_kasa.Name = "lbl_kasa"
        Me.lbl_kasa.Size = New System.Drawing.Size(136, 29)
        Me.lbl_kasa.TabIndex = 15
        Me.lbl_kasa.Text = "x Kasa 1"
        Me.lbl_kasa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat7
        '
        Me.lbl_stat7.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat7.Location = New System.Drawing.Point(352, 76)
        Me.lbl_stat7.Name = "lbl_stat7"
        Me.lbl_stat7.Size = New System.Drawing.Size(98, 29)
        Me.lbl_stat7.TabIndex = 14
        Me.lbl_stat7.Text = "x Kasa:"
        Me.lbl_stat7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat11
        '
        Me.lbl_stat11.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat11.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat11.Location = New System.Drawing.Point(589, 76)
        Me.lbl_stat11.Name = "lbl_stat11"
        Me.lbl_stat11.Size = New System.Drawing.Size(178, 29)
        Me.lbl_stat11.TabIndex = 22
        Me.lbl_stat11.Text = "x Postotak popusta:"
        Me.lbl_stat11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat10
        '
        Me.lbl_stat10.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat10.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat10.Location = New System.Drawing.Point(589, 46)
        Me.lbl_stat10.Name = "lbl_stat10"
        Me.lbl_stat10.Size = New System.Drawing.Size(178, 29)
        Me.lbl_stat10.TabIndex = 23
        Me.lbl_stat10.Text = "x Ukupno bez popusta:"
        Me.lbl_stat10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_iznos_bez_popusta
        '
        Me.lbl_iznos_bez_popusta.AutoEllipsis = True
        Me.lbl_iznos_bez_popusta.Location = New System.Drawing.Point(768, 46)
        Me.lbl_iznos_bez_popusta.Name = "lbl_iznos_bez_popusta"
        Me.lbl_iznos_bez_popusta.Size = New System.Drawing.Size(170, 29)
        Me.lbl_iznos_bez_popusta.TabIndex = 24
        Me.lbl_iznos_bez_popusta.Text = "x 123,89"
        Me.lbl_iznos_bez_popusta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_popust
        '
        Me.lbl_popust.AutoEllipsis = True
        Me.lbl_popust.Location = New System.Drawing.Point(768, 76)
        Me.lbl_popust.Name = "lbl_popust"
        Me.lbl_popust.Size = New System.Drawing.Size(170, 29)
        Me.lbl_popust.TabIndex = 25
        Me.lbl_popust.Text = "x 56"
        Me.lbl_popust.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Manag_NARUDZBA_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(944, 652)
        Me.Controls.Add(Me.lbl_popust)
        Me.Controls.Add(Me.lbl_iznos_bez_popusta)
        Me.Controls.Add(Me.lbl_stat10)
        Me.Controls.Add(Me.lbl_stat11)
        Me.Controls.Add(Me.lbl_kasa)
        Me.Controls.Add(Me.lbl_stat7)
        Me.Controls.Add(Me.lbl_tip_akcije)
        Me.Controls.Add(Me.lbl_stat9)
        Me.Controls.Add(Me.lbl_ukupno)
        Me.Controls.Add(Me.lbl_stat6)
        Me.Controls.Add(Me.lbl_dnevni_broj)
        Me.Controls.Add(Me.lbl_stat2)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.PanelGrid)
        Me.Controls.Add(Me.lbl_stol)
        Me.Controls.Add(Me.lbl_stat5)
        Me.Controls.Add(Me.lbl_konobar)
        Me.Controls.Add(Me.lbl_stat3)
        Me.Controls.Add(Me.lbl_vrijeme)
        Me.Controls.Add(Me.lbl_stat4)
        Me.Controls.Add(Me.lbl_sys_broj)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Manag_NARUDZBA_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Manag_NARUDZBA_Item"
        Me.PanelGrid.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_stol As System.Windows.Forms.Label
    Friend WithEvents lbl_stat5 As System.Windows.Forms.Label
    Friend WithEvents lbl_konobar As System.Windows.Forms.Label
    Friend WithEvents lbl_stat3 As System.Windows.Forms.Label
    Friend WithEvents lbl_vrijeme As System.Windows.Forms.Label
    Friend WithEvents lbl_stat4 As System.Windows.Forms.Label
    Friend WithEvents lbl_sys_broj As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Friend WithEvents PanelGrid As System.Windows.Forms.Panel
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents lbl_dnevni_broj As System.Windows.Forms.Label
    Friend WithEvents lbl_stat2 As System.Windows.Forms.Label
    Friend WithEvents lbl_ukupno As System.Windows.Forms.Label
    Friend WithEvents lbl_stat6 As System.Windows.Forms.Label
    Friend WithEvents lbl_tip_akcije As System.Windows.Forms.Label
    Friend WithEvents lbl_stat9 As System.Windows.Forms.Label
    Friend WithEvents lbl_kasa As System.Windows.Forms.Label
    Friend WithEvents lbl_stat7 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat11 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat10 As System.Windows.Forms.Label
    Friend WithEvents lbl_iznos_bez_popusta As System.Windows.Forms.Label
    Friend WithEvents lbl_popust As System.Windows.Forms.Label
End Class
