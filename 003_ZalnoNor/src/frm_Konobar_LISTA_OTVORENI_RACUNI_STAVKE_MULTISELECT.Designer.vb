<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Konobar_LISTA_OTVORENI_RACUNI_STAVKE_MULTISELECT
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Konobar_LISTA_OTVORENI_RACUNI_STAVKE_MULTISELECT))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook2 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance_Btn_PONISTI_VRATI_SVE As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance_Btn_ODABERI_SVE As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.lbl_napomena = New System.Windows.Forms.Label()
        Me.lbl_stat15 = New System.Windows.Forms.Label()
        Me.lbl_stol = New System.Windows.Forms.Label()
        Me.lbl_stat13 = New System.Windows.Forms.Label()
        Me.lbl_iznos = New System.Windows.Forms.Label()
        Me.lbl_PNP = New System.Windows.Forms.Label()
        Me.lbl_stat7 = New System.Windows.Forms.Label()
        Me.lbl_PDV = New System.Windows.Forms.Label()
        Me.lbl_stat8 = New System.Windows.Forms.Label()
        Me.lbl_stat9 = New System.Windows.Forms.Label()
        Me.lbl_konobar = New System.Windows.Forms.Label()
        Me.lbl_stat2 = New System.Windows.Forms.Label()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat6 = New System.Windows.Forms.Label()
        Me.lbl_iznos_bez_popusta = New System.Windows.Forms.Label()
        Me.UltraButton_Kol_Plus = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Kol_Minus = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Ponisti_Sve = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Prebaci_Sve = New Infragistics.Win.Misc.UltraButton()
        Me.PanelMain.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_description
        '
        Me.lbl_description.AutoEllipsis = True
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.Location = New System.Drawing.Point(12, 2)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(792, 54)
        Me.lbl_description.TabIndex = 0
        Me.lbl_description.Text = "x Opis koji govori na koji nacin je moguce zakljuciti racun za jednu osobu tekst " & _
            "moze stati u dvije linije."
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_napomena
        '
        Me.lbl_napomena.AutoEllipsis = True
        Me.lbl_napomena.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_napomena.Location = New System.Drawing.Point(87, 173)
        Me.lbl_napomena.Name = "lbl_napomena"
        Me.lbl_napomena.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lbl_napomena.Size = New System.Drawing.Size(413, 18)
        Me.lbl_napomena.TabIndex = 6
        Me.lbl_napomena.Text = "x 123456789012 3456789012345678901234567890"
        '
        'lbl_stat15
        '
        Me.lbl_stat15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat15.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat15.Location = New System.Drawing.Point(12, 173)
        Me.lbl_stat15.Name = "lbl_stat15"
        Me.lbl_stat15.Size = New System.Drawing.Size(74, 18)
        Me.lbl_stat15.TabIndex = 5
        Me.lbl_stat15.Text = "xNapomena"
        Me.lbl_stat15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stol
        '
        Me.lbl_stol.AutoEllipsis = True
        Me.lbl_stol.Location = New System.Drawing.Point(81, 87)
        Me.lbl_stol.Name = "lbl_stol"
        Me.lbl_stol.Size = New System.Drawing.Size(365, 26)
        Me.lbl_stol.TabIndex = 4
        Me.lbl_stol.Text = "x 12.12.2009 12:56"
        Me.lbl_stol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat13
        '
        Me.lbl_stat13.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat13.Location = New System.Drawing.Point(12, 87)
        Me.lbl_stat13.Name = "lbl_stat13"
        Me.lbl_stat13.Size = New System.Drawing.Size(68, 26)
        Me.lbl_stat13.TabIndex = 3
        Me.lbl_stat13.Text = "x Stol:"
        Me.lbl_stat13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_iznos
        '
        Me.lbl_iznos.AutoEllipsis = True
        Me.lbl_iznos.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_iznos.Location = New System.Drawing.Point(582, 142)
        Me.lbl_iznos.Name = "lbl_iznos"
        Me.lbl_iznos.Size = New System.Drawing.Size(222, 44)
        Me.lbl_iznos.TabIndex = 20
        Me.lbl_iznos.Text = "x 634.234,67"
        Me.lbl_iznos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_PNP
        '
        Me.lbl_PNP.AutoEllipsis = True
        Me.lbl_PNP.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PNP.Location = New System.Drawing.Point(584, 82)
        Me.lbl_PNP.Name = "lbl_PNP"
        Me.lbl_PNP.Size = New System.Drawing.Size(216, 29)
        Me.lbl_PNP.TabIndex = 16
        Me.lbl_PNP.Text = "x 134.234,67"
        Me.lbl_PNP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat7
        '
        Me.lbl_stat7.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat7.Location = New System.Drawing.Point(506, 82)
        Me.lbl_stat7.Name = "lbl_stat7"
        Me.lbl_stat7.Size = New System.Drawing.Size(76, 29)
        Me.lbl_stat7.TabIndex = 15
        Me.lbl_stat7.Text = "x PNP:"
        Me.lbl_stat7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_PDV
        '
        Me.lbl_PDV.AutoEllipsis = True
        Me.lbl_PDV.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PDV.Location = New System.Drawing.Point(584, 112)
        Me.lbl_PDV.Name = "lbl_PDV"
        Me.lbl_PDV.Size = New System.Drawing.Size(216, 29)
        Me.lbl_PDV.TabIndex = 18
        Me.lbl_PDV.Text = "x 634.234,67"
        Me.lbl_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat8
        '
        Me.lbl_stat8.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat8.Location = New System.Drawing.Point(506, 112)
        Me.lbl_stat8.Name = "lbl_stat8"
        Me.lbl_stat8.Size = New System.Drawing.Size(76, 29)
        Me.lbl_stat8.TabIndex = 17
        Me.lbl_stat8.Text = "x PDV:"
        Me.lbl_stat8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat9
        '
        Me.lbl_stat9.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat9.Location = New System.Drawing.Point(506, 154)
        Me.lbl_stat9.Name = "lbl_stat9"
        Me.lbl_stat9.Size = New System.Drawing.Size(76, 29)
        Me.lbl_stat9.TabIndex = 19
        Me.lbl_stat9.Text = "x Iznos:"
        Me.lbl_stat9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_konobar
        '
        Me.lbl_konobar.AutoEllipsis = True
        Me.lbl_konobar.Location = New System.Drawing.Point(127, 60)
        Me.lbl_konobar.Name = "lbl_konobar"
        Me.lbl_konobar.Size = New System.Drawing.Size(319, 26)
        Me.lbl_konobar.TabIndex = 2
        Me.lbl_konobar.Text = "x Ivo Ivic"
        Me.lbl_konobar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat2
        '
        Me.lbl_stat2.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat2.Location = New System.Drawing.Point(12, 60)
        Me.lbl_stat2.Name = "lbl_stat2"
        Me.lbl_stat2.Size = New System.Drawing.Size(114, 26)
        Me.lbl_stat2.TabIndex = 1
        Me.lbl_stat2.Text = "x Konobar:"
        Me.lbl_stat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelMain
        '
        Me.PanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain.Controls.Add(Me.UltraButton_page_up)
        Me.PanelMain.Controls.Add(Me.UltraButton_up)
        Me.PanelMain.Controls.Add(Me.UltraButton_down)
        Me.PanelMain.Controls.Add(Me.UltraButton_page_down)
        Me.PanelMain.Controls.Add(Me.UltraGrid_Main)
        Me.PanelMain.Location = New System.Drawing.Point(0, 196)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(812, 412)
        Me.PanelMain.TabIndex = 21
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
        Me.UltraButton_page_up.Location = New System.Drawing.Point(720, 0)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance2
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(84, 90)
        Me.UltraButton_page_up.TabIndex = 1
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance15
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(720, 96)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance19
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(84, 90)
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
        Me.UltraButton_down.Location = New System.Drawing.Point(720, 192)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance8
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(84, 90)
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
        Me.UltraButton_page_down.Location = New System.Drawing.Point(720, 288)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance10
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(84, 90)
        Me.UltraButton_page_down.TabIndex = 4
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance11
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance12
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance13
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance14.FontData.BoldAsString = "True"
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectorAppearance = Appearance14
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance24
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance18.BackColor = System.Drawing.Color.Black
        ScrollBarLook2.Appearance = Appearance18
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook2
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(713, 378)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Appearance21.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance21.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance21
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(674, 586)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance17
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(130, 72)
        Me.UltraButton_Cancel.TabIndex = 28
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(0, 637)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(812, 26)
        Me.lab_F_options_2.TabIndex = 22
        Me.lab_F_options_2.Text = "x ENTER - Odaberi    ESC - Izlaz"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(0, 611)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(812, 26)
        Me.lab_F_options_1.TabIndex = 23
        Me.lab_F_options_1.Text = "x ENTER - Odaberi    ESC - Izlaz"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.ForeColor = System.Drawing.Color.White
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Appearance23.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance23.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance23
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(538, 586)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance20
        Me.UltraButton_OK.Size = New System.Drawing.Size(130, 72)
        Me.UltraButton_OK.TabIndex = 27
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat6
        '
        Me.lbl_stat6.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat6.Location = New System.Drawing.Point(12, 141)
        Me.lbl_stat6.Name = "lbl_stat6"
        Me.lbl_stat6.Size = New System.Drawing.Size(182, 26)
        Me.lbl_stat6.TabIndex = 13
        Me.lbl_stat6.Text = "xIznos bez popusta:"
        Me.lbl_stat6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_iznos_bez_popusta
        '
        Me.lbl_iznos_bez_popusta.AutoEllipsis = True
        Me.lbl_iznos_bez_popusta.Location = New System.Drawing.Point(195, 141)
        Me.lbl_iznos_bez_popusta.Name = "lbl_iznos_bez_popusta"
        Me.lbl_iznos_bez_popusta.Size = New System.Drawing.Size(251, 26)
        Me.lbl_iznos_bez_popusta.TabIndex = 14
        Me.lbl_iznos_bez_popusta.Text = "x 134.234,67"
        Me.lbl_iznos_bez_popusta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Kol_Plus
        '
        Me.UltraButton_Kol_Plus.AcceptsFocus = False
        Me.UltraButton_Kol_Plus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Kol_Plus.Appearance = Appearance3
        Me.UltraButton_Kol_Plus.Location = New System.Drawing.Point(326, 586)
        Me.UltraButton_Kol_Plus.Name = "UltraButton_Kol_Plus"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Kol_Plus.PressedAppearance = Appearance6
        Me.UltraButton_Kol_Plus.ShowOutline = False
        Me.UltraButton_Kol_Plus.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_Kol_Plus.TabIndex = 29
        Me.UltraButton_Kol_Plus.Text = "x Kol +"
        Me.UltraButton_Kol_Plus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Kol_Minus
        '
        Me.UltraButton_Kol_Minus.AcceptsFocus = False
        Me.UltraButton_Kol_Minus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Kol_Minus.Appearance = Appearance16
        Me.UltraButton_Kol_Minus.Location = New System.Drawing.Point(432, 586)
        Me.UltraButton_Kol_Minus.Name = "UltraButton_Kol_Minus"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Kol_Minus.PressedAppearance = Appearance4
        Me.UltraButton_Kol_Minus.ShowOutline = False
        Me.UltraButton_Kol_Minus.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_Kol_Minus.TabIndex = 30
        Me.UltraButton_Kol_Minus.Text = "x Kol -"
        Me.UltraButton_Kol_Minus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Me.UltraButton_Keyboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.ForeColor = System.Drawing.Color.Gray
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance9
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(8, 586)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance26
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_Keyboard.TabIndex = 95
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Ponisti_Sve
        '
        Me.UltraButton_Ponisti_Sve.AcceptsFocus = False
        Me.UltraButton_Ponisti_Sve.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Ponisti_Sve.Appearance = Appearance25
        Me.UltraButton_Ponisti_Sve.Location = New System.Drawing.Point(220, 586)
        Me.UltraButton_Ponisti_Sve.Name = "UltraButton_Ponisti_Sve"
        Appearance_Btn_PONISTI_VRATI_SVE.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Ponisti_Sve.PressedAppearance = Appearance_Btn_PONISTI_VRATI_SVE
        Me.UltraButton_Ponisti_Sve.ShowOutline = False
        Me.UltraButton_Ponisti_Sve.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_Ponisti_Sve.TabIndex = 94
        Me.UltraButton_Ponisti_Sve.Text = "x Ponisti sve"
        Me.UltraButton_Ponisti_Sve.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Prebaci_Sve
        '
        Me.UltraButton_Prebaci_Sve.AcceptsFocus = False
        Me.UltraButton_Prebaci_Sve.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance118.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Prebaci_Sve.Appearance = Appearance118
        Me.UltraButton_Prebaci_Sve.Location = New System.Drawing.Point(114, 586)
        Me.UltraButton_Prebaci_Sve.Name = "UltraButton_Prebaci_Sve"
        Appearance_Btn_ODABERI_SVE.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Prebaci_Sve.PressedAppearance = Appearance_Btn_ODABERI_SVE
        Me.UltraButton_Prebaci_Sve.ShowOutline = False
        Me.UltraButton_Prebaci_Sve.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_Prebaci_Sve.TabIndex = 93
        Me.UltraButton_Prebaci_Sve.Text = "x Prebaci sve"
        Me.UltraButton_Prebaci_Sve.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Konobar_LISTA_OTVORENI_RACUNI_STAVKE_MULTISELECT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(812, 664)
        Me.Controls.Add(Me.UltraButton_Kol_Plus)
        Me.Controls.Add(Me.UltraButton_Kol_Minus)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_Ponisti_Sve)
        Me.Controls.Add(Me.UltraButton_Prebaci_Sve)
        Me.Controls.Add(Me.lbl_iznos_bez_popusta)
        Me.Controls.Add(Me.lbl_stat6)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lbl_napomena)
        Me.Controls.Add(Me.lbl_stat15)
        Me.Controls.Add(Me.lbl_stol)
        Me.Controls.Add(Me.lbl_stat13)
        Me.Controls.Add(Me.lbl_iznos)
        Me.Controls.Add(Me.lbl_PNP)
        Me.Controls.Add(Me.lbl_stat7)
        Me.Controls.Add(Me.lbl_PDV)
        Me.Controls.Add(Me.lbl_stat8)
        Me.Controls.Add(Me.lbl_stat9)
        Me.Controls.Add(Me.lbl_konobar)
        Me.Controls.Add(Me.lbl_stat2)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Konobar_LISTA_OTVORENI_RACUNI_STAVKE_MULTISELECT"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Konobar_LISTA_OTVORENI_RACUNI_STAVKE_MULTISELECT"
        Me.PanelMain.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents lbl_napomena As System.Windows.Forms.Label
    Friend WithEvents lbl_stat15 As System.Windows.Forms.Label
    Friend WithEvents lbl_stol As System.Windows.Forms.Label
    Friend WithEvents lbl_stat13 As System.Windows.Forms.Label
    Friend WithEvents lbl_iznos As System.Windows.Forms.Label
    Friend WithEvents lbl_PNP As System.Windows.Forms.Label
    Friend WithEvents lbl_stat7 As System.Windows.Forms.Label
    Friend WithEvents lbl_PDV As System.Windows.Forms.Label
    Private WithEvents lbl_stat8 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat9 As System.Windows.Forms.Label
    Friend WithEvents lbl_konobar As System.Windows.Forms.Label
    Friend WithEvents lbl_stat2 As System.Windows.Forms.Label
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat6 As System.Windows.Forms.Label
    Friend WithEvents lbl_iznos_bez_popusta As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Kol_Plus As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Kol_Minus As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Ponisti_Sve As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Prebaci_Sve As Infragistics.Win.Misc.UltraButton
End Class
