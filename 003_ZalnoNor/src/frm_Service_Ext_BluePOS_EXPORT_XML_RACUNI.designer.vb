<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Ext_BluePOS_EXPORT_XML_RACUNI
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
        components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook9 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraDataBand1 As Infragistics.Win.UltraWinDataSource.UltraDataBand = New Infragistics.Win.UltraWinDataSource.UltraDataBand("Band 1")
        Dim UltraDataColumn1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Column 0")
        Dim UltraDataColumn2 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Column 1")
        Dim UltraDataColumn3 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Column 2")
        Dim UltraDataColumn4 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Column 3")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Ext_BluePOS_EXPORT_XML_RACUNI))
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.txt_xml = New System.Windows.Forms.TextBox()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraButton_save_XML = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_prikaz = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_PrikazZaglavlja = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Detalji = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_DetaljiSvi = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_BezDetaljaListe = New Infragistics.Win.Misc.UltraButton()
        Me.UltraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.lbl_period = New System.Windows.Forms.Label()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.lbl_title_GRID = New System.Windows.Forms.Label()
        Me.lbl_title_XML = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_xml
        '
        Me.txt_xml.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_xml.BackColor = System.Drawing.Color.Black
        Me.txt_xml.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_xml.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_xml.ForeColor = System.Drawing.Color.Cyan
        Me.txt_xml.Location = New System.Drawing.Point(628, 106)
        Me.txt_xml.MaxLength = 332767
        Me.txt_xml.Multiline = True
        Me.txt_xml.Name = "txt_xml"
        Me.txt_xml.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txt_xml.Size = New System.Drawing.Size(370, 524)
        Me.txt_xml.TabIndex = 5
        Me.txt_xml.Text = "XML text goes here"
        Me.txt_xml.WordWrap = False
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance1
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance6
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance8
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance9.FontData.BoldAsString = "True"
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance9
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance2.BackColor = System.Drawing.Color.Black
        ScrollBarLook9.Appearance = Appearance2
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook9
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 106)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(624, 524)
        Me.UltraGrid_Main.TabIndex = 4
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_save_XML
        '
        Me.UltraButton_save_XML.AcceptsFocus = False
        Me.UltraButton_save_XML.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_save_XML.Appearance = Appearance3
        Me.UltraButton_save_XML.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_save_XML.Location = New System.Drawing.Point(775, 3)
        Me.UltraButton_save_XML.Name = "UltraButton_save_XML"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_save_XML.PressedAppearance = Appearance4
        Me.UltraButton_save_XML.Size = New System.Drawing.Size(96, 72)
        Me.UltraButton_save_XML.TabIndex = 7
        Me.UltraButton_save_XML.Text = "x Spremi u XML datoteku"
        Me.UltraButton_save_XML.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_prikaz
        '
        Me.UltraButton_prikaz.AcceptsFocus = False
        Me.UltraButton_prikaz.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_prikaz.Appearance = Appearance5
        Me.UltraButton_prikaz.Location = New System.Drawing.Point(48, 3)
        Me.UltraButton_prikaz.Name = "UltraButton_prikaz"
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_prikaz.PressedAppearance = Appearance7
        Me.UltraButton_prikaz.Size = New System.Drawing.Size(96, 72)
        Me.UltraButton_prikaz.TabIndex = 0
        Me.UltraButton_prikaz.Text = "x Prikaz"
        Me.UltraButton_prikaz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_PrikazZaglavlja
        '
        Me.UltraButton_PrikazZaglavlja.AcceptsFocus = False
        Me.UltraButton_PrikazZaglavlja.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_PrikazZaglavlja.Appearance = Appearance10
        Me.UltraButton_PrikazZaglavlja.Location = New System.Drawing.Point(673, 3)
        Me.UltraButton_PrikazZaglavlja.Name = "UltraButton_PrikazZaglavlja"
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_PrikazZaglavlja.PressedAppearance = Appearance11
        Me.UltraButton_PrikazZaglavlja.Size = New System.Drawing.Size(96, 72)
        Me.UltraButton_PrikazZaglavlja.TabIndex = 6
        Me.UltraButton_PrikazZaglavlja.Text = "x Prikaz zaglavlja"
        Me.UltraButton_PrikazZaglavlja.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Detalji
        '
        Me.UltraButton_Detalji.AcceptsFocus = False
        Me.UltraButton_Detalji.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Detalji.Appearance = Appearance12
        Me.UltraButton_Detalji.Location = New System.Drawing.Point(362, 3)
        Me.UltraButton_Detalji.Name = "UltraButton_Detalji"
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Detalji.PressedAppearance = Appearance19
        Me.UltraButton_Detalji.Size = New System.Drawing.Size(96, 72)
        Me.UltraButton_Detalji.TabIndex = 3
        Me.UltraButton_Detalji.Text = "x Detalji stavke"
        Me.UltraButton_Detalji.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_DetaljiSvi
        '
        Me.UltraButton_DetaljiSvi.AcceptsFocus = False
        Me.UltraButton_DetaljiSvi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_DetaljiSvi.Appearance = Appearance20
        Me.UltraButton_DetaljiSvi.Location = New System.Drawing.Point(467, 3)
        Me.UltraButton_DetaljiSvi.Name = "UltraButton_DetaljiSvi"
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_DetaljiSvi.PressedAppearance = Appearance21
        Me.UltraButton_DetaljiSvi.Size = New System.Drawing.Size(96, 72)
        Me.UltraButton_DetaljiSvi.TabIndex = 4
        Me.UltraButton_DetaljiSvi.Text = "x Prikaz svih detalja liste"
        Me.UltraButton_DetaljiSvi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_BezDetaljaListe
        '
        Me.UltraButton_BezDetaljaListe.AcceptsFocus = False
        Me.UltraButton_BezDetaljaListe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_BezDetaljaListe.Appearance = Appearance22
        Me.UltraButton_BezDetaljaListe.Location = New System.Drawing.Point(570, 3)
        Me.UltraButton_BezDetaljaListe.Name = "UltraButton_BezDetaljaListe"
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_BezDetaljaListe.PressedAppearance = Appearance23
        Me.UltraButton_BezDetaljaListe.Size = New System.Drawing.Size(96, 72)
        Me.UltraButton_BezDetaljaListe.TabIndex = 5
        Me.UltraButton_BezDetaljaListe.Text = "x Bez detalja liste"
        Me.UltraButton_BezDetaljaListe.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraDataSource1
        '
        Me.UltraDataSource1.Band.ChildBands.AddRange(New Object() {UltraDataBand1})
        Me.UltraDataSource1.Band.Columns.AddRange(New Object() {UltraDataColumn1, UltraDataColumn2, UltraDataColumn3, UltraDataColumn4})
        '
        'lbl_period
        '
        Me.lbl_period.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_period.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_period.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_period.Location = New System.Drawing.Point(6, 52)
        Me.lbl_period.Name = "lbl_period"
        Me.lbl_period.Size = New System.Drawing.Size(990, 26)
        Me.lbl_period.TabIndex = 1
        Me.lbl_period.Text = "x ZA PERIOD OD 25.04.2009 DO 15.06.2009"
        Me.lbl_period.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_headline
        '
        Me.lbl_headline.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_headline.Location = New System.Drawing.Point(6, 1)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(990, 50)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "x LISTA RACUNA ZA IZVOZ"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_title_GRID
        '
        Me.lbl_title_GRID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_title_GRID.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_title_GRID.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_title_GRID.Location = New System.Drawing.Point(4, 79)
        Me.lbl_title_GRID.Name = "lbl_title_GRID"
        Me.lbl_title_GRID.Size = New System.Drawing.Size(620, 24)
        Me.lbl_title_GRID.TabIndex = 2
        Me.lbl_title_GRID.Text = "x ZA PERIOD OD 25.04.2009 DO 15.06.2009"
        Me.lbl_title_GRID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_title_XML
        '
        Me.lbl_title_XML.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_title_XML.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_title_XML.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_title_XML.Location = New System.Drawing.Point(630, 79)
        Me.lbl_title_XML.Name = "lbl_title_XML"
        Me.lbl_title_XML.Size = New System.Drawing.Size(364, 24)
        Me.lbl_title_XML.TabIndex = 3
        Me.lbl_title_XML.Text = "x ZA PERIOD OD 25.04.2009 DO 15.06.2009"
        Me.lbl_title_XML.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_down)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_up)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Detalji)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_save_XML)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_prikaz)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_BezDetaljaListe)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_PrikazZaglavlja)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_DetaljiSvi)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(10, 636)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(980, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 7
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.ForeColor = System.Drawing.Color.White
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance13
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(875, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance14
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(96, 72)
        Me.UltraButton_Cancel.TabIndex = 8
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance15
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(217, 3)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance16
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(96, 72)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.ForeColor = System.Drawing.Color.Gray
        Appearance17.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance17
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(112, 3)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance18
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(96, 72)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(0, 693)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(1000, 26)
        Me.lab_F_options_2.TabIndex = 6
        Me.lab_F_options_2.Text = "xxx F7 - Tisak    ESC - Zatvori"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(0, 667)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(1000, 26)
        Me.lab_F_options_1.TabIndex = 8
        Me.lab_F_options_1.Text = "xxx F7 - Tisak    ESC - Zatvori"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Service_Ext_BluePOS_EXPORT_XML_RACUNI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Controls.Add(Me.lbl_title_XML)
        Me.Controls.Add(Me.lbl_title_GRID)
        Me.Controls.Add(Me.lbl_period)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.txt_xml)
        Me.Controls.Add(Me.UltraGrid_Main)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Ext_BluePOS_EXPORT_XML_RACUNI"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Ext_BluePOS_EXPORT_XML_RACUNI"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_xml As System.Windows.Forms.TextBox
    Friend WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraButton_save_XML As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_prikaz As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_PrikazZaglavlja As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Detalji As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_DetaljiSvi As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_BezDetaljaListe As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents lbl_period As System.Windows.Forms.Label
    Friend WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents lbl_title_GRID As System.Windows.Forms.Label
    Friend WithEvents lbl_title_XML As System.Windows.Forms.Label
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
End Class
