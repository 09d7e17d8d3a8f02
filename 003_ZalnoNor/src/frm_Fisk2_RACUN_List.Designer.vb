<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Fisk2_RACUN_List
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Fisk2_RACUN_List))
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
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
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
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.PanelGrid = New System.Windows.Forms.Panel()
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.lbl_SortByDescription = New System.Windows.Forms.Label()
        Me.lbl_main_description = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.UltraButton_IZUZECE = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_XML = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Salji_ERacun = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Search_Select = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_PregledSadrzaja = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Prikaz = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Redoslijed = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.lbl_Period = New System.Windows.Forms.Label()
        Me.lbl_count_poslani = New System.Windows.Forms.Label()
        Me.lbl_count_cekanje = New System.Windows.Forms.Label()
        Me.PanelMain.SuspendLayout()
        Me.PanelGrid.SuspendLayout()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelMain
        '
        Me.PanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain.Controls.Add(Me.PanelGrid)
        Me.PanelMain.Location = New System.Drawing.Point(0, 134)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(1000, 499)
        Me.PanelMain.TabIndex = 8
        '
        'PanelGrid
        '
        Me.PanelGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelGrid.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.PanelGrid.Controls.Add(Me.UltraGrid_Main)
        Me.PanelGrid.Location = New System.Drawing.Point(0, 0)
        Me.PanelGrid.Name = "PanelGrid"
        Me.PanelGrid.Size = New System.Drawing.Size(999, 495)
        Me.PanelGrid.TabIndex = 0
        '
        'Panel_Buttons_UpDown
        '
        Me.Panel_Buttons_UpDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_down)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_down)
        Me.Panel_Buttons_UpDown.Location = New System.Drawing.Point(916, 0)
        Me.Panel_Buttons_UpDown.Name = "Panel_Buttons_UpDown"
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(81, 492)
        Me.Panel_Buttons_UpDown.TabIndex = 1
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ForeColor = System.Drawing.Color.Gray
        Appearance1.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance1
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(3, 3)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance2
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(73, 116)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance3
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(3, 361)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance4
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(73, 116)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.ForeColor = System.Drawing.Color.Gray
        Appearance5.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance5
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(3, 122)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance6
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(73, 116)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.ForeColor = System.Drawing.Color.Gray
        Appearance7.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance7
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(3, 241)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance8
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(73, 116)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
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
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance12
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid_Main.DisplayLayout.RowConnectorColor = System.Drawing.Color.Black
        Appearance13.BackColor = System.Drawing.Color.Black
        ScrollBarLook1.Appearance = Appearance13
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(913, 492)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_SortByDescription
        '
        Me.lbl_SortByDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_SortByDescription.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_SortByDescription.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_SortByDescription.Location = New System.Drawing.Point(7, 115)
        Me.lbl_SortByDescription.Name = "lbl_SortByDescription"
        Me.lbl_SortByDescription.Size = New System.Drawing.Size(978, 16)
        Me.lbl_SortByDescription.TabIndex = 2
        Me.lbl_SortByDescription.Text = "x Slozeno prema: broju racuna"
        Me.lbl_SortByDescription.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main_description
        '
        Me.lbl_main_description.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main_description.Font = New System.Drawing.Font("Tahoma", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main_description.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main_description.Location = New System.Drawing.Point(7, 1)
        Me.lbl_main_description.Name = "lbl_main_description"
        Me.lbl_main_description.Size = New System.Drawing.Size(978, 56)
        Me.lbl_main_description.TabIndex = 0
        Me.lbl_main_description.Text = "x LISTA E-RAČUNA NA ČEKANJU ZA SLANJE"
        Me.lbl_main_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_IZUZECE)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_XML)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Salji_ERacun)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Search_Select)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_PregledSadrzaja)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Prikaz)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Redoslijed)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(9, 636)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(979, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 5
        '
        'UltraButton_IZUZECE
        '
        Me.UltraButton_IZUZECE.AcceptsFocus = False
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_IZUZECE.Appearance = Appearance14
        Me.UltraButton_IZUZECE.Location = New System.Drawing.Point(635, 3)
        Me.UltraButton_IZUZECE.Name = "UltraButton_IZUZECE"
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_IZUZECE.PressedAppearance = Appearance15
        Me.UltraButton_IZUZECE.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_IZUZECE.TabIndex = 9
        Me.UltraButton_IZUZECE.Text = "x Izuzece od primanja ERacuna"
        Me.UltraButton_IZUZECE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_XML
        '
        Me.UltraButton_XML.AcceptsFocus = False
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_XML.Appearance = Appearance16
        Me.UltraButton_XML.Location = New System.Drawing.Point(510, 3)
        Me.UltraButton_XML.Name = "UltraButton_XML"
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_XML.PressedAppearance = Appearance17
        Me.UltraButton_XML.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_XML.TabIndex = 8
        Me.UltraButton_XML.Text = "x Kreiraj UBL XML datoteku"
        Me.UltraButton_XML.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Salji_ERacun
        '
        Me.UltraButton_Salji_ERacun.AcceptsFocus = False
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Salji_ERacun.Appearance = Appearance18
        Me.UltraButton_Salji_ERacun.Location = New System.Drawing.Point(373, 3)
        Me.UltraButton_Salji_ERacun.Name = "UltraButton_Salji_ERacun"
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Salji_ERacun.PressedAppearance = Appearance19
        Me.UltraButton_Salji_ERacun.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Salji_ERacun.TabIndex = 3
        Me.UltraButton_Salji_ERacun.Text = "x Pošalji E Racun"
        Me.UltraButton_Salji_ERacun.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Search_Select
        '
        Me.UltraButton_Search_Select.AcceptsFocus = False
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Search_Select.Appearance = Appearance20
        Me.UltraButton_Search_Select.Location = New System.Drawing.Point(250, 3)
        Me.UltraButton_Search_Select.Name = "UltraButton_Search_Select"
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Search_Select.PressedAppearance = Appearance21
        Me.UltraButton_Search_Select.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Search_Select.TabIndex = 2
        Me.UltraButton_Search_Select.Text = "x Pretraga"
        Me.UltraButton_Search_Select.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.ForeColor = System.Drawing.Color.White
        Appearance22.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance22.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance22.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance22
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(866, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance23
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Cancel.TabIndex = 6
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_PregledSadrzaja
        '
        Me.UltraButton_PregledSadrzaja.AcceptsFocus = False
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_PregledSadrzaja.Appearance = Appearance24
        Me.UltraButton_PregledSadrzaja.Location = New System.Drawing.Point(753, 3)
        Me.UltraButton_PregledSadrzaja.Name = "UltraButton_PregledSadrzaja"
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_PregledSadrzaja.PressedAppearance = Appearance25
        Me.UltraButton_PregledSadrzaja.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_PregledSadrzaja.TabIndex = 5
        Me.UltraButton_PregledSadrzaja.Text = "x Pregled sadrzaja"
        Me.UltraButton_PregledSadrzaja.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Prikaz
        '
        Me.UltraButton_Prikaz.AcceptsFocus = False
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Prikaz.Appearance = Appearance26
        Me.UltraButton_Prikaz.Location = New System.Drawing.Point(126, 3)
        Me.UltraButton_Prikaz.Name = "UltraButton_Prikaz"
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Prikaz.PressedAppearance = Appearance27
        Me.UltraButton_Prikaz.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Prikaz.TabIndex = 1
        Me.UltraButton_Prikaz.Text = "x Prikaz"
        Me.UltraButton_Prikaz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Redoslijed
        '
        Me.UltraButton_Redoslijed.AcceptsFocus = False
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.Appearance = Appearance28
        Me.UltraButton_Redoslijed.Location = New System.Drawing.Point(2, 3)
        Me.UltraButton_Redoslijed.Name = "UltraButton_Redoslijed"
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.PressedAppearance = Appearance29
        Me.UltraButton_Redoslijed.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Redoslijed.TabIndex = 0
        Me.UltraButton_Redoslijed.Text = "x Redoslijed"
        Me.UltraButton_Redoslijed.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 692)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(999, 26)
        Me.lab_F_options.TabIndex = 3
        Me.lab_F_options.Text = "xxx F8 - Brisi   (slovo) - Trazi    ENTER - Pregled podataka    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Period
        '
        Me.lbl_Period.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Period.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Period.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Period.Location = New System.Drawing.Point(7, 58)
        Me.lbl_Period.Name = "lbl_Period"
        Me.lbl_Period.Size = New System.Drawing.Size(978, 22)
        Me.lbl_Period.TabIndex = 1
        Me.lbl_Period.Text = "x Period:"
        Me.lbl_Period.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_count_poslani
        '
        Me.lbl_count_poslani.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_count_poslani.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count_poslani.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_count_poslani.Location = New System.Drawing.Point(7, 81)
        Me.lbl_count_poslani.Name = "lbl_count_poslani"
        Me.lbl_count_poslani.Size = New System.Drawing.Size(978, 16)
        Me.lbl_count_poslani.TabIndex = 9
        Me.lbl_count_poslani.Text = "x Broj poslanih E-Racuna:"
        Me.lbl_count_poslani.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_count_cekanje
        '
        Me.lbl_count_cekanje.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_count_cekanje.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count_cekanje.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_count_cekanje.Location = New System.Drawing.Point(7, 98)
        Me.lbl_count_cekanje.Name = "lbl_count_cekanje"
        Me.lbl_count_cekanje.Size = New System.Drawing.Size(978, 16)
        Me.lbl_count_cekanje.TabIndex = 10
        Me.lbl_count_cekanje.Text = "x Broj E-Racuna na cekanju:"
        Me.lbl_count_cekanje.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Fisk2_RACUN_List
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.lbl_count_cekanje)
        Me.Controls.Add(Me.lbl_count_poslani)
        Me.Controls.Add(Me.lbl_Period)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.lbl_SortByDescription)
        Me.Controls.Add(Me.lbl_main_description)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.lab_F_options)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Fisk2_RACUN_List"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Fisk2_RACUN_List"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelMain.ResumeLayout(False)
        Me.PanelGrid.ResumeLayout(False)
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents PanelGrid As System.Windows.Forms.Panel
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lbl_SortByDescription As System.Windows.Forms.Label
    Private WithEvents lbl_main_description As System.Windows.Forms.Label
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_Search_Select As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_PregledSadrzaja As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Prikaz As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Redoslijed As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Salji_ERacun As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_Period As System.Windows.Forms.Label
    Friend WithEvents lbl_count_poslani As System.Windows.Forms.Label
    Friend WithEvents lbl_count_cekanje As System.Windows.Forms.Label
    Friend WithEvents UltraButton_XML As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_IZUZECE As Infragistics.Win.Misc.UltraButton
End Class
