<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Main_NARUDZBA_ITEM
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
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Main_NARUDZBA_ITEM))
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.UltraButton_Unselect_ALL = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Select_ALL = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_stat_4 = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_vrijeme = New System.Windows.Forms.Label()
        Me.lbl_konobar = New System.Windows.Forms.Label()
        Me.lbl_stol = New System.Windows.Forms.Label()
        Me.lbl_narudzba = New System.Windows.Forms.Label()
        Me.lbl_count_total = New System.Windows.Forms.Label()
        Me.lbl_stat_5 = New System.Windows.Forms.Label()
        Me.lbl_count_isporuceno = New System.Windows.Forms.Label()
        Me.lbl_stat_6 = New System.Windows.Forms.Label()
        Me.lbl_count_cekanje = New System.Windows.Forms.Label()
        Me.lbl_stat_7 = New System.Windows.Forms.Label()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Filter_ALL = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Filter_PROGRESS = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Filter_DONE = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_status = New System.Windows.Forms.Label()
        Me.lbl_stat_8 = New System.Windows.Forms.Label()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(8, 3)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(919, 50)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x DETALJI NARUDZBE"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Unselect_ALL
        '
        Me.UltraButton_Unselect_ALL.AcceptsFocus = False
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.ForeColor = System.Drawing.Color.Gray
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Unselect_ALL.Appearance = Appearance8
        Me.UltraButton_Unselect_ALL.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Unselect_ALL.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_Unselect_ALL.Location = New System.Drawing.Point(859, 484)
        Me.UltraButton_Unselect_ALL.Name = "UltraButton_Unselect_ALL"
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Unselect_ALL.PressedAppearance = Appearance9
        Me.UltraButton_Unselect_ALL.ShowOutline = False
        Me.UltraButton_Unselect_ALL.Size = New System.Drawing.Size(70, 80)
        Me.UltraButton_Unselect_ALL.TabIndex = 23
        Me.UltraButton_Unselect_ALL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Select_ALL
        '
        Me.UltraButton_Select_ALL.AcceptsFocus = False
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.ForeColor = System.Drawing.Color.Gray
        Appearance24.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance24.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_ALL.Appearance = Appearance24
        Me.UltraButton_Select_ALL.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_ALL.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_Select_ALL.Location = New System.Drawing.Point(859, 398)
        Me.UltraButton_Select_ALL.Name = "UltraButton_Select_ALL"
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_ALL.PressedAppearance = Appearance25
        Me.UltraButton_Select_ALL.ShowOutline = False
        Me.UltraButton_Select_ALL.Size = New System.Drawing.Size(70, 80)
        Me.UltraButton_Select_ALL.TabIndex = 22
        Me.UltraButton_Select_ALL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.ForeColor = System.Drawing.Color.Gray
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance6
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(859, 118)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance7
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(70, 64)
        Me.UltraButton_page_up.TabIndex = 18
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        Appearance22.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance22.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance22
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(859, 188)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance23
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(70, 64)
        Me.UltraButton_up.TabIndex = 19
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.ForeColor = System.Drawing.Color.Gray
        Appearance26.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        Appearance26.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance26.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance26
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(859, 328)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance27
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(70, 64)
        Me.UltraButton_page_down.TabIndex = 21
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance10
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(859, 258)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance11
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(70, 64)
        Me.UltraButton_down.TabIndex = 20
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid_Main
        '
        Appearance15.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance15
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
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance19
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance16.BackColor = System.Drawing.Color.Black
        ScrollBarLook1.Appearance = Appearance16
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 118)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(853, 447)
        Me.UltraGrid_Main.TabIndex = 17
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance3
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(729, 571)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance17
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(200, 72)
        Me.UltraButton_Cancel.TabIndex = 28
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(8, 54)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(120, 30)
        Me.lbl_stat_1.TabIndex = 1
        Me.lbl_stat_1.Text = "x Narudzba:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_3.Location = New System.Drawing.Point(485, 54)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(72, 30)
        Me.lbl_stat_3.TabIndex = 5
        Me.lbl_stat_3.Text = "x Stol:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_4.Location = New System.Drawing.Point(229, 85)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(110, 30)
        Me.lbl_stat_4.TabIndex = 9
        Me.lbl_stat_4.Text = "x Konobar:"
        Me.lbl_stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(8, 85)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(100, 30)
        Me.lbl_stat_2.TabIndex = 7
        Me.lbl_stat_2.Text = "x Vrijeme:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_vrijeme
        '
        Me.lbl_vrijeme.ForeColor = System.Drawing.Color.White
        Me.lbl_vrijeme.Location = New System.Drawing.Point(109, 85)
        Me.lbl_vrijeme.Name = "lbl_vrijeme"
        Me.lbl_vrijeme.Size = New System.Drawing.Size(119, 30)
        Me.lbl_vrijeme.TabIndex = 8
        Me.lbl_vrijeme.Text = "x 12:34:34"
        Me.lbl_vrijeme.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_konobar
        '
        Me.lbl_konobar.ForeColor = System.Drawing.Color.White
        Me.lbl_konobar.Location = New System.Drawing.Point(340, 85)
        Me.lbl_konobar.Name = "lbl_konobar"
        Me.lbl_konobar.Size = New System.Drawing.Size(372, 30)
        Me.lbl_konobar.TabIndex = 10
        Me.lbl_konobar.Text = "x Marko Markovic"
        Me.lbl_konobar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stol
        '
        Me.lbl_stol.ForeColor = System.Drawing.Color.White
        Me.lbl_stol.Location = New System.Drawing.Point(559, 54)
        Me.lbl_stol.Name = "lbl_stol"
        Me.lbl_stol.Size = New System.Drawing.Size(153, 30)
        Me.lbl_stol.TabIndex = 6
        Me.lbl_stol.Text = "x Stol 123"
        Me.lbl_stol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_narudzba
        '
        Me.lbl_narudzba.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_narudzba.ForeColor = System.Drawing.Color.White
        Me.lbl_narudzba.Location = New System.Drawing.Point(129, 54)
        Me.lbl_narudzba.Name = "lbl_narudzba"
        Me.lbl_narudzba.Size = New System.Drawing.Size(99, 30)
        Me.lbl_narudzba.TabIndex = 2
        Me.lbl_narudzba.Text = "x 34567"
        Me.lbl_narudzba.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_count_total
        '
        Me.lbl_count_total.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count_total.ForeColor = System.Drawing.Color.White
        Me.lbl_count_total.Location = New System.Drawing.Point(806, 55)
        Me.lbl_count_total.Name = "lbl_count_total"
        Me.lbl_count_total.Size = New System.Drawing.Size(96, 18)
        Me.lbl_count_total.TabIndex = 12
        Me.lbl_count_total.Text = "x 123"
        Me.lbl_count_total.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_5
        '
        Me.lbl_stat_5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_5.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_5.Location = New System.Drawing.Point(718, 55)
        Me.lbl_stat_5.Name = "lbl_stat_5"
        Me.lbl_stat_5.Size = New System.Drawing.Size(86, 18)
        Me.lbl_stat_5.TabIndex = 11
        Me.lbl_stat_5.Text = "x Broj stavki:"
        Me.lbl_stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_count_isporuceno
        '
        Me.lbl_count_isporuceno.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count_isporuceno.ForeColor = System.Drawing.Color.White
        Me.lbl_count_isporuceno.Location = New System.Drawing.Point(806, 75)
        Me.lbl_count_isporuceno.Name = "lbl_count_isporuceno"
        Me.lbl_count_isporuceno.Size = New System.Drawing.Size(96, 18)
        Me.lbl_count_isporuceno.TabIndex = 14
        Me.lbl_count_isporuceno.Text = "x 123"
        Me.lbl_count_isporuceno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_6
        '
        Me.lbl_stat_6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_6.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_6.Location = New System.Drawing.Point(718, 75)
        Me.lbl_stat_6.Name = "lbl_stat_6"
        Me.lbl_stat_6.Size = New System.Drawing.Size(86, 18)
        Me.lbl_stat_6.TabIndex = 13
        Me.lbl_stat_6.Text = "x Isporuceno:"
        Me.lbl_stat_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_count_cekanje
        '
        Me.lbl_count_cekanje.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count_cekanje.ForeColor = System.Drawing.Color.White
        Me.lbl_count_cekanje.Location = New System.Drawing.Point(806, 94)
        Me.lbl_count_cekanje.Name = "lbl_count_cekanje"
        Me.lbl_count_cekanje.Size = New System.Drawing.Size(96, 18)
        Me.lbl_count_cekanje.TabIndex = 16
        Me.lbl_count_cekanje.Text = "x 123"
        Me.lbl_count_cekanje.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_7
        '
        Me.lbl_stat_7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_7.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_7.Location = New System.Drawing.Point(718, 95)
        Me.lbl_stat_7.Name = "lbl_stat_7"
        Me.lbl_stat_7.Size = New System.Drawing.Size(86, 18)
        Me.lbl_stat_7.TabIndex = 15
        Me.lbl_stat_7.Text = "x U cekanju:"
        Me.lbl_stat_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance1
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(523, 571)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance2
        Me.UltraButton_OK.Size = New System.Drawing.Size(200, 72)
        Me.UltraButton_OK.TabIndex = 27
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Filter_ALL
        '
        Me.UltraButton_Filter_ALL.AcceptsFocus = False
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Filter_ALL.Appearance = Appearance18
        Me.UltraButton_Filter_ALL.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Filter_ALL.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_Filter_ALL.Location = New System.Drawing.Point(8, 571)
        Me.UltraButton_Filter_ALL.Name = "UltraButton_Filter_ALL"
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Filter_ALL.PressedAppearance = Appearance21
        Me.UltraButton_Filter_ALL.ShowOutline = False
        Me.UltraButton_Filter_ALL.Size = New System.Drawing.Size(60, 50)
        Me.UltraButton_Filter_ALL.TabIndex = 24
        Me.UltraButton_Filter_ALL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Filter_PROGRESS
        '
        Me.UltraButton_Filter_PROGRESS.AcceptsFocus = False
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance20.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance20.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Filter_PROGRESS.Appearance = Appearance20
        Me.UltraButton_Filter_PROGRESS.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Filter_PROGRESS.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_Filter_PROGRESS.Location = New System.Drawing.Point(140, 571)
        Me.UltraButton_Filter_PROGRESS.Name = "UltraButton_Filter_PROGRESS"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Filter_PROGRESS.PressedAppearance = Appearance4
        Me.UltraButton_Filter_PROGRESS.ShowOutline = False
        Me.UltraButton_Filter_PROGRESS.Size = New System.Drawing.Size(60, 50)
        Me.UltraButton_Filter_PROGRESS.TabIndex = 26
        Me.UltraButton_Filter_PROGRESS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Filter_DONE
        '
        Me.UltraButton_Filter_DONE.AcceptsFocus = False
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Filter_DONE.Appearance = Appearance12
        Me.UltraButton_Filter_DONE.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Filter_DONE.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_Filter_DONE.Location = New System.Drawing.Point(74, 571)
        Me.UltraButton_Filter_DONE.Name = "UltraButton_Filter_DONE"
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Filter_DONE.PressedAppearance = Appearance5
        Me.UltraButton_Filter_DONE.ShowOutline = False
        Me.UltraButton_Filter_DONE.Size = New System.Drawing.Size(60, 50)
        Me.UltraButton_Filter_DONE.TabIndex = 25
        Me.UltraButton_Filter_DONE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_status
        '
        Me.lbl_status.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_status.ForeColor = System.Drawing.Color.White
        Me.lbl_status.Location = New System.Drawing.Point(319, 54)
        Me.lbl_status.Name = "lbl_status"
        Me.lbl_status.Size = New System.Drawing.Size(164, 30)
        Me.lbl_status.TabIndex = 4
        Me.lbl_status.Text = "x KORISTI SE"
        Me.lbl_status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_8
        '
        Me.lbl_stat_8.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_8.Location = New System.Drawing.Point(229, 54)
        Me.lbl_stat_8.Name = "lbl_stat_8"
        Me.lbl_stat_8.Size = New System.Drawing.Size(89, 30)
        Me.lbl_stat_8.TabIndex = 3
        Me.lbl_stat_8.Text = "x Status:"
        Me.lbl_stat_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Main_NARUDZBA_ITEM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(934, 648)
        Me.Controls.Add(Me.lbl_status)
        Me.Controls.Add(Me.lbl_stat_8)
        Me.Controls.Add(Me.UltraButton_Unselect_ALL)
        Me.Controls.Add(Me.UltraButton_Filter_DONE)
        Me.Controls.Add(Me.UltraButton_Select_ALL)
        Me.Controls.Add(Me.UltraButton_Filter_PROGRESS)
        Me.Controls.Add(Me.UltraButton_page_up)
        Me.Controls.Add(Me.UltraButton_Filter_ALL)
        Me.Controls.Add(Me.UltraButton_page_down)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.lbl_count_cekanje)
        Me.Controls.Add(Me.lbl_stat_7)
        Me.Controls.Add(Me.lbl_count_isporuceno)
        Me.Controls.Add(Me.lbl_stat_6)
        Me.Controls.Add(Me.lbl_count_total)
        Me.Controls.Add(Me.lbl_stat_5)
        Me.Controls.Add(Me.lbl_vrijeme)
        Me.Controls.Add(Me.lbl_konobar)
        Me.Controls.Add(Me.lbl_stol)
        Me.Controls.Add(Me.lbl_narudzba)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.lbl_stat_4)
        Me.Controls.Add(Me.lbl_stat_3)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraGrid_Main)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Main_NARUDZBA_ITEM"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Main_NARUDZBA_ITEM"
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_vrijeme As System.Windows.Forms.Label
    Friend WithEvents lbl_konobar As System.Windows.Forms.Label
    Friend WithEvents lbl_stol As System.Windows.Forms.Label
    Friend WithEvents lbl_narudzba As System.Windows.Forms.Label
    Friend WithEvents lbl_count_total As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_count_isporuceno As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_count_cekanje As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_7 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Unselect_ALL As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Select_ALL As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Filter_ALL As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Filter_PROGRESS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Filter_DONE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_status As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_8 As System.Windows.Forms.Label
End Class
