<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Lanrera_PARTNER_FAKTURE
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
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("var_RBR")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("var_ARTIKL")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("var_NAZIV")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("var_KOLICINA")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("var_JMJ")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("var_CIJENA")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("var_RABAT_STOPA")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("var_POREZ")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("var_POREZ_STOPA")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("var_IZNOS_BEZ_POREZA")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("var_IZNOS_MP_POREZ_I_POVNAK")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJ_RACUNA")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUM_RACUNA")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUM_DOSPJECA")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUM_KNJIZENJA")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUM_ISPORUKE")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PARTNER")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJ")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SKLADISTE")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KOMERCIJALIST")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPERATER")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UKUPNO_BEZ_POREZA")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UKUPNO_POREZ")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UKUPNO_IZNOS")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook2 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Lanrera_PARTNER_FAKTURE))
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraGrid_Main_Detalji = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_POHRANA_U_BLUE_POS = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_grid_count = New System.Windows.Forms.Label()
        Me.lbl_stat_HEADER = New System.Windows.Forms.Label()
        Me.lbl_UKUPNO = New System.Windows.Forms.Label()
        Me.lbl_PDV = New System.Windows.Forms.Label()
        Me.panel_detalji = New System.Windows.Forms.Panel()
        Me.lbl_detalji_grid_count = New System.Windows.Forms.Label()
        Me.lbl_stat_detalji_HEADER = New System.Windows.Forms.Label()
        Me.lbl_detalji_OPERATER = New System.Windows.Forms.Label()
        Me.lbl_detalji_KOMERCIJALIST = New System.Windows.Forms.Label()
        Me.lbl_detalji_SKLADISTE = New System.Windows.Forms.Label()
        Me.lbl_detalji_PRIMATELJ = New System.Windows.Forms.Label()
        Me.lbl_detalji_PARTNER = New System.Windows.Forms.Label()
        Me.lbl_detalji_DATUM_ISPORUKE = New System.Windows.Forms.Label()
        Me.lbl_detalji_DATUM_KNJIZENJA = New System.Windows.Forms.Label()
        Me.lbl_detalji_DATUM_DOSPJECA = New System.Windows.Forms.Label()
        Me.lbl_detalji_DATUM_RACUNA = New System.Windows.Forms.Label()
        Me.lbl_detalji_UKUPNO = New System.Windows.Forms.Label()
        Me.lbl_detalji_PDV = New System.Windows.Forms.Label()
        Me.lbl_detalji_OSNOVICA = New System.Windows.Forms.Label()
        Me.lbl_stat_detalji_UKUPNO = New System.Windows.Forms.Label()
        Me.lbl_stat_detalji_PDV = New System.Windows.Forms.Label()
        Me.lbl_stat_detalji_OSNOVICA = New System.Windows.Forms.Label()
        Me.lbl_stat_detalji_OPERATER = New System.Windows.Forms.Label()
        Me.lbl_stat_detalji_KOMERCIJALIST = New System.Windows.Forms.Label()
        Me.lbl_stat_detalji_DATUM_ISPORUKE = New System.Windows.Forms.Label()
        Me.lbl_stat_detalji_DATUM_KNJIZENJA = New System.Windows.Forms.Label()
        Me.lbl_stat_detalji_DATUM_DOSPJECA = New System.Windows.Forms.Label()
        Me.lbl_stat_detalji_SKLADISTE = New System.Windows.Forms.Label()
        Me.lbl_stat_detalji_PRIMATELJ = New System.Windows.Forms.Label()
        Me.lbl_stat_detalji_PARTNER = New System.Windows.Forms.Label()
        Me.lbl_stat_detalji_DATUM_RACUNA = New System.Windows.Forms.Label()
        Me.lbl_stat_detalji_BROJ_RACUNA = New System.Windows.Forms.Label()
        Me.lbl_detalji_BROJ_RACUNA = New System.Windows.Forms.Label()
        Me.Panel_Buttons_detalji_UpDown = New System.Windows.Forms.Panel()
        Me.UltraButton_detalji_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_detalji_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_detalji_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_detalji_down = New Infragistics.Win.Misc.UltraButton()
        Me.panel_main = New System.Windows.Forms.Panel()
        Me.lbl_stat_UKUPNO = New System.Windows.Forms.Label()
        Me.lbl_stat_PDV = New System.Windows.Forms.Label()
        Me.lbl_stat_OSNOVICA = New System.Windows.Forms.Label()
        Me.lbl_OSNOVICA = New System.Windows.Forms.Label()
        CType(Me.UltraGrid_Main_Detalji, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.panel_detalji.SuspendLayout()
        Me.Panel_Buttons_detalji_UpDown.SuspendLayout()
        Me.panel_main.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraGrid_Main_Detalji
        '
        Me.UltraGrid_Main_Detalji.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance11.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main_Detalji.DisplayLayout.Appearance = Appearance11
        Me.UltraGrid_Main_Detalji.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn17.Header.VisiblePosition = 0
        UltraGridColumn17.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn17.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn17.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(25, 0)
        UltraGridColumn17.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn17.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn17.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn17.Width = 23
        UltraGridColumn18.Header.VisiblePosition = 1
        UltraGridColumn18.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn18.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn18.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(63, 0)
        UltraGridColumn18.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn18.RowLayoutColumnInfo.SpanX = 8
        UltraGridColumn18.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn18.Width = 28
        UltraGridColumn19.Header.VisiblePosition = 2
        UltraGridColumn19.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn19.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn19.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(252, 0)
        UltraGridColumn19.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn19.RowLayoutColumnInfo.SpanX = 17
        UltraGridColumn19.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn19.Width = 28
        UltraGridColumn20.Header.VisiblePosition = 3
        UltraGridColumn20.RowLayoutColumnInfo.OriginX = 15
        UltraGridColumn20.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn20.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(81, 0)
        UltraGridColumn20.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn20.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn20.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn20.Width = 27
        UltraGridColumn21.Header.VisiblePosition = 4
        UltraGridColumn21.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn21.RowLayoutColumnInfo.OriginY = 4
        UltraGridColumn21.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(63, 0)
        UltraGridColumn21.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn21.RowLayoutColumnInfo.SpanX = 8
        UltraGridColumn21.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn21.Width = 28
        UltraGridColumn22.Header.VisiblePosition = 5
        UltraGridColumn22.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn22.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn22.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(99, 0)
        UltraGridColumn22.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn22.RowLayoutColumnInfo.SpanX = 7
        UltraGridColumn22.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn22.Width = 23
        UltraGridColumn23.Header.VisiblePosition = 6
        UltraGridColumn23.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn23.RowLayoutColumnInfo.OriginY = 4
        UltraGridColumn23.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(69, 0)
        UltraGridColumn23.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn23.RowLayoutColumnInfo.SpanX = 5
        UltraGridColumn23.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn23.Width = 35
        UltraGridColumn24.Header.VisiblePosition = 7
        UltraGridColumn24.RowLayoutColumnInfo.OriginX = 13
        UltraGridColumn24.RowLayoutColumnInfo.OriginY = 4
        UltraGridColumn24.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(111, 0)
        UltraGridColumn24.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn24.RowLayoutColumnInfo.SpanX = 4
        UltraGridColumn24.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn24.Width = 23
        UltraGridColumn25.Header.VisiblePosition = 8
        UltraGridColumn25.RowLayoutColumnInfo.OriginX = 17
        UltraGridColumn25.RowLayoutColumnInfo.OriginY = 4
        UltraGridColumn25.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(75, 0)
        UltraGridColumn25.RowLayoutColumnInfo.SpanX = 3
        UltraGridColumn25.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn25.Width = 35
        UltraGridColumn26.Header.VisiblePosition = 9
        UltraGridColumn26.RowLayoutColumnInfo.OriginX = 17
        UltraGridColumn26.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn26.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(75, 0)
        UltraGridColumn26.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn26.RowLayoutColumnInfo.SpanX = 6
        UltraGridColumn26.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn26.Width = 45
        UltraGridColumn27.Header.VisiblePosition = 10
        UltraGridColumn27.RowLayoutColumnInfo.OriginX = 19
        UltraGridColumn27.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn27.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(62, 0)
        UltraGridColumn27.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn27.RowLayoutColumnInfo.SpanX = 6
        UltraGridColumn27.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn27.Width = 61
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27})
        UltraGridBand1.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.UltraGrid_Main_Detalji.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid_Main_Detalji.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main_Detalji.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main_Detalji.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main_Detalji.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main_Detalji.DisplayLayout.Override.CardAreaAppearance = Appearance12
        Me.UltraGrid_Main_Detalji.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.UltraGrid_Main_Detalji.DisplayLayout.Override.HeaderAppearance = Appearance13
        Me.UltraGrid_Main_Detalji.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main_Detalji.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGrid_Main_Detalji.DisplayLayout.Override.SelectedRowAppearance = Appearance14
        Me.UltraGrid_Main_Detalji.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main_Detalji.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main_Detalji.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance15.BackColor = System.Drawing.Color.Black
        ScrollBarLook1.Appearance = Appearance15
        Me.UltraGrid_Main_Detalji.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.UltraGrid_Main_Detalji.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_Main_Detalji.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main_Detalji.Location = New System.Drawing.Point(0, 185)
        Me.UltraGrid_Main_Detalji.Name = "UltraGrid_Main_Detalji"
        Me.UltraGrid_Main_Detalji.Size = New System.Drawing.Size(364, 374)
        Me.UltraGrid_Main_Detalji.TabIndex = 23
        Me.UltraGrid_Main_Detalji.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance10.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance10
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn1.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn1.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(119, 0)
        UltraGridColumn1.RowLayoutColumnInfo.SpanX = 8
        UltraGridColumn1.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn1.Width = 18
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn2.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(78, 0)
        UltraGridColumn2.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn2.RowLayoutColumnInfo.SpanX = 8
        UltraGridColumn2.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn2.Width = 31
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn3.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn3.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(62, 0)
        UltraGridColumn3.RowLayoutColumnInfo.SpanX = 4
        UltraGridColumn3.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn3.Width = 33
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn4.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn4.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(57, 0)
        UltraGridColumn4.RowLayoutColumnInfo.SpanX = 4
        UltraGridColumn4.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn4.Width = 35
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn5.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn5.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(54, 0)
        UltraGridColumn5.RowLayoutColumnInfo.SpanX = 4
        UltraGridColumn5.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn5.Width = 33
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.RowLayoutColumnInfo.OriginX = 12
        UltraGridColumn6.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn6.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(30, 0)
        UltraGridColumn6.RowLayoutColumnInfo.SpanX = 6
        UltraGridColumn6.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn6.Width = 27
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.RowLayoutColumnInfo.OriginX = 18
        UltraGridColumn7.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn7.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(36, 0)
        UltraGridColumn7.RowLayoutColumnInfo.SpanX = 4
        UltraGridColumn7.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn7.Width = 27
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.RowLayoutColumnInfo.OriginX = 22
        UltraGridColumn8.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn8.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(33, 0)
        UltraGridColumn8.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn8.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn8.Width = 27
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.RowLayoutColumnInfo.OriginX = 24
        UltraGridColumn9.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn9.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(55, 0)
        UltraGridColumn9.RowLayoutColumnInfo.SpanX = 8
        UltraGridColumn9.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn9.Width = 30
        UltraGridColumn10.Header.VisiblePosition = 9
        UltraGridColumn10.RowLayoutColumnInfo.OriginX = 32
        UltraGridColumn10.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn10.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(55, 0)
        UltraGridColumn10.RowLayoutColumnInfo.SpanX = 8
        UltraGridColumn10.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn10.Width = 27
        UltraGridColumn11.Header.VisiblePosition = 10
        UltraGridColumn11.RowLayoutColumnInfo.OriginX = 16
        UltraGridColumn11.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn11.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(75, 0)
        UltraGridColumn11.RowLayoutColumnInfo.SpanX = 8
        UltraGridColumn11.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn11.Width = 40
        UltraGridColumn12.Header.VisiblePosition = 11
        UltraGridColumn12.RowLayoutColumnInfo.OriginX = 24
        UltraGridColumn12.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn12.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(55, 0)
        UltraGridColumn12.RowLayoutColumnInfo.SpanX = 8
        UltraGridColumn12.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn12.Width = 30
        UltraGridColumn13.Header.VisiblePosition = 12
        UltraGridColumn13.RowLayoutColumnInfo.OriginX = 32
        UltraGridColumn13.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn13.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(61, 0)
        UltraGridColumn13.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn13.RowLayoutColumnInfo.SpanX = 8
        UltraGridColumn13.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn13.Width = 30
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13})
        UltraGridBand2.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.UltraGrid_Main.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance1
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance2
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance3
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance4.BackColor = System.Drawing.Color.Black
        ScrollBarLook2.Appearance = Appearance4
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook2
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(490, 503)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel_Buttons_UpDown
        '
        Me.Panel_Buttons_UpDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_down)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_down)
        Me.Panel_Buttons_UpDown.Location = New System.Drawing.Point(491, 0)
        Me.Panel_Buttons_UpDown.Name = "Panel_Buttons_UpDown"
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(70, 563)
        Me.Panel_Buttons_UpDown.TabIndex = 7
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.ForeColor = System.Drawing.Color.Gray
        Appearance24.Image = resources.GetObject("Appearance24.Image")
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance24.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance24
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(3, 3)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance25
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(60, 98)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance33.ForeColor = System.Drawing.Color.Gray
        Appearance33.Image = resources.GetObject("Appearance33.Image")
        Appearance33.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance33.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance33
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(3, 107)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance34
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(60, 98)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.ForeColor = System.Drawing.Color.Gray
        Appearance35.Image = resources.GetObject("Appearance35.Image")
        Appearance35.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance35.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance35
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(3, 312)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance36
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(60, 98)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.ForeColor = System.Drawing.Color.Gray
        Appearance37.Image = resources.GetObject("Appearance37.Image")
        Appearance37.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance37.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance37
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(3, 209)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance38
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(60, 98)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_POHRANA_U_BLUE_POS)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(9, 637)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(982, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 4
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.Image = resources.GetObject("Appearance8.Image")
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance8
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(770, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance9
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(210, 72)
        Me.UltraButton_Cancel.TabIndex = 1
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_POHRANA_U_BLUE_POS
        '
        Me.UltraButton_POHRANA_U_BLUE_POS.AcceptsFocus = False
        Me.UltraButton_POHRANA_U_BLUE_POS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_POHRANA_U_BLUE_POS.Appearance = Appearance6
        Me.UltraButton_POHRANA_U_BLUE_POS.Location = New System.Drawing.Point(552, 3)
        Me.UltraButton_POHRANA_U_BLUE_POS.Name = "UltraButton_POHRANA_U_BLUE_POS"
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_POHRANA_U_BLUE_POS.PressedAppearance = Appearance7
        Me.UltraButton_POHRANA_U_BLUE_POS.Size = New System.Drawing.Size(210, 72)
        Me.UltraButton_POHRANA_U_BLUE_POS.TabIndex = 0
        Me.UltraButton_POHRANA_U_BLUE_POS.Text = "x Pregled sadrzaja"
        Me.UltraButton_POHRANA_U_BLUE_POS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_grid_count
        '
        Me.lbl_grid_count.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_grid_count.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_grid_count.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_grid_count.Location = New System.Drawing.Point(3, 43)
        Me.lbl_grid_count.Name = "lbl_grid_count"
        Me.lbl_grid_count.Size = New System.Drawing.Size(559, 22)
        Me.lbl_grid_count.TabIndex = 1
        Me.lbl_grid_count.Text = "x Broj stavki u listi:"
        Me.lbl_grid_count.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_HEADER
        '
        Me.lbl_stat_HEADER.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_HEADER.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_HEADER.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_HEADER.Location = New System.Drawing.Point(4, 2)
        Me.lbl_stat_HEADER.Name = "lbl_stat_HEADER"
        Me.lbl_stat_HEADER.Size = New System.Drawing.Size(558, 40)
        Me.lbl_stat_HEADER.TabIndex = 0
        Me.lbl_stat_HEADER.Text = "x PARTNER - FAKTURE"
        Me.lbl_stat_HEADER.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_UKUPNO
        '
        Me.lbl_UKUPNO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_UKUPNO.AutoEllipsis = True
        Me.lbl_UKUPNO.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_UKUPNO.ForeColor = System.Drawing.Color.White
        Me.lbl_UKUPNO.Location = New System.Drawing.Point(328, 526)
        Me.lbl_UKUPNO.Name = "lbl_UKUPNO"
        Me.lbl_UKUPNO.Size = New System.Drawing.Size(142, 28)
        Me.lbl_UKUPNO.TabIndex = 6
        Me.lbl_UKUPNO.Text = "x34.234.567,45"
        Me.lbl_UKUPNO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_PDV
        '
        Me.lbl_PDV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_PDV.AutoEllipsis = True
        Me.lbl_PDV.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PDV.ForeColor = System.Drawing.Color.White
        Me.lbl_PDV.Location = New System.Drawing.Point(221, 526)
        Me.lbl_PDV.Name = "lbl_PDV"
        Me.lbl_PDV.Size = New System.Drawing.Size(106, 28)
        Me.lbl_PDV.TabIndex = 4
        Me.lbl_PDV.Text = "x4.234.567,45"
        Me.lbl_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'panel_detalji
        '
        Me.panel_detalji.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_detalji.BackColor = System.Drawing.Color.Gray
        Me.panel_detalji.Controls.Add(Me.lbl_detalji_grid_count)
        Me.panel_detalji.Controls.Add(Me.lbl_stat_detalji_HEADER)
        Me.panel_detalji.Controls.Add(Me.lbl_detalji_OPERATER)
        Me.panel_detalji.Controls.Add(Me.lbl_detalji_KOMERCIJALIST)
        Me.panel_detalji.Controls.Add(Me.lbl_detalji_SKLADISTE)
        Me.panel_detalji.Controls.Add(Me.lbl_detalji_PRIMATELJ)
        Me.panel_detalji.Controls.Add(Me.lbl_detalji_PARTNER)
        Me.panel_detalji.Controls.Add(Me.lbl_detalji_DATUM_ISPORUKE)
        Me.panel_detalji.Controls.Add(Me.lbl_detalji_DATUM_KNJIZENJA)
        Me.panel_detalji.Controls.Add(Me.lbl_detalji_DATUM_DOSPJECA)
        Me.panel_detalji.Controls.Add(Me.lbl_detalji_DATUM_RACUNA)
        Me.panel_detalji.Controls.Add(Me.lbl_detalji_UKUPNO)
        Me.panel_detalji.Controls.Add(Me.lbl_detalji_PDV)
        Me.panel_detalji.Controls.Add(Me.lbl_detalji_OSNOVICA)
        Me.panel_detalji.Controls.Add(Me.lbl_stat_detalji_UKUPNO)
        Me.panel_detalji.Controls.Add(Me.lbl_stat_detalji_PDV)
        Me.panel_detalji.Controls.Add(Me.lbl_stat_detalji_OSNOVICA)
        Me.panel_detalji.Controls.Add(Me.lbl_stat_detalji_OPERATER)
        Me.panel_detalji.Controls.Add(Me.lbl_stat_detalji_KOMERCIJALIST)
        Me.panel_detalji.Controls.Add(Me.lbl_stat_detalji_DATUM_ISPORUKE)
        Me.panel_detalji.Controls.Add(Me.lbl_stat_detalji_DATUM_KNJIZENJA)
        Me.panel_detalji.Controls.Add(Me.lbl_stat_detalji_DATUM_DOSPJECA)
        Me.panel_detalji.Controls.Add(Me.lbl_stat_detalji_SKLADISTE)
        Me.panel_detalji.Controls.Add(Me.lbl_stat_detalji_PRIMATELJ)
        Me.panel_detalji.Controls.Add(Me.lbl_stat_detalji_PARTNER)
        Me.panel_detalji.Controls.Add(Me.lbl_stat_detalji_DATUM_RACUNA)
        Me.panel_detalji.Controls.Add(Me.lbl_stat_detalji_BROJ_RACUNA)
        Me.panel_detalji.Controls.Add(Me.lbl_detalji_BROJ_RACUNA)
        Me.panel_detalji.Controls.Add(Me.Panel_Buttons_detalji_UpDown)
        Me.panel_detalji.Controls.Add(Me.UltraGrid_Main_Detalji)
        Me.panel_detalji.Location = New System.Drawing.Point(565, 12)
        Me.panel_detalji.Name = "panel_detalji"
        Me.panel_detalji.Size = New System.Drawing.Size(435, 619)
        Me.panel_detalji.TabIndex = 3
        '
        'lbl_detalji_grid_count
        '
        Me.lbl_detalji_grid_count.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_detalji_grid_count.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_detalji_grid_count.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_detalji_grid_count.Location = New System.Drawing.Point(2, 168)
        Me.lbl_detalji_grid_count.Name = "lbl_detalji_grid_count"
        Me.lbl_detalji_grid_count.Size = New System.Drawing.Size(362, 16)
        Me.lbl_detalji_grid_count.TabIndex = 22
        Me.lbl_detalji_grid_count.Text = "x Broj stavki u listi: 23"
        Me.lbl_detalji_grid_count.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_stat_detalji_HEADER
        '
        Me.lbl_stat_detalji_HEADER.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_detalji_HEADER.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_detalji_HEADER.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_detalji_HEADER.Location = New System.Drawing.Point(3, 2)
        Me.lbl_stat_detalji_HEADER.Name = "lbl_stat_detalji_HEADER"
        Me.lbl_stat_detalji_HEADER.Size = New System.Drawing.Size(428, 26)
        Me.lbl_stat_detalji_HEADER.TabIndex = 0
        Me.lbl_stat_detalji_HEADER.Text = "x DETALJI PRIMKE"
        Me.lbl_stat_detalji_HEADER.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_detalji_OPERATER
        '
        Me.lbl_detalji_OPERATER.AutoEllipsis = True
        Me.lbl_detalji_OPERATER.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_detalji_OPERATER.ForeColor = System.Drawing.Color.White
        Me.lbl_detalji_OPERATER.Location = New System.Drawing.Point(289, 142)
        Me.lbl_detalji_OPERATER.Name = "lbl_detalji_OPERATER"
        Me.lbl_detalji_OPERATER.Size = New System.Drawing.Size(142, 20)
        Me.lbl_detalji_OPERATER.TabIndex = 20
        Me.lbl_detalji_OPERATER.Text = "xIVO IVIC"
        Me.lbl_detalji_OPERATER.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_detalji_KOMERCIJALIST
        '
        Me.lbl_detalji_KOMERCIJALIST.AutoEllipsis = True
        Me.lbl_detalji_KOMERCIJALIST.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_detalji_KOMERCIJALIST.ForeColor = System.Drawing.Color.White
        Me.lbl_detalji_KOMERCIJALIST.Location = New System.Drawing.Point(289, 121)
        Me.lbl_detalji_KOMERCIJALIST.Name = "lbl_detalji_KOMERCIJALIST"
        Me.lbl_detalji_KOMERCIJALIST.Size = New System.Drawing.Size(142, 20)
        Me.lbl_detalji_KOMERCIJALIST.TabIndex = 18
        Me.lbl_detalji_KOMERCIJALIST.Text = "xANA ANIC"
        Me.lbl_detalji_KOMERCIJALIST.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_detalji_SKLADISTE
        '
        Me.lbl_detalji_SKLADISTE.AutoEllipsis = True
        Me.lbl_detalji_SKLADISTE.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_detalji_SKLADISTE.ForeColor = System.Drawing.Color.White
        Me.lbl_detalji_SKLADISTE.Location = New System.Drawing.Point(352, 100)
        Me.lbl_detalji_SKLADISTE.Name = "lbl_detalji_SKLADISTE"
        Me.lbl_detalji_SKLADISTE.Size = New System.Drawing.Size(79, 20)
        Me.lbl_detalji_SKLADISTE.TabIndex = 16
        Me.lbl_detalji_SKLADISTE.Text = "xD24"
        Me.lbl_detalji_SKLADISTE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_detalji_PRIMATELJ
        '
        Me.lbl_detalji_PRIMATELJ.AutoEllipsis = True
        Me.lbl_detalji_PRIMATELJ.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_detalji_PRIMATELJ.ForeColor = System.Drawing.Color.White
        Me.lbl_detalji_PRIMATELJ.Location = New System.Drawing.Point(352, 79)
        Me.lbl_detalji_PRIMATELJ.Name = "lbl_detalji_PRIMATELJ"
        Me.lbl_detalji_PRIMATELJ.Size = New System.Drawing.Size(79, 20)
        Me.lbl_detalji_PRIMATELJ.TabIndex = 14
        Me.lbl_detalji_PRIMATELJ.Text = "x32328-1"
        Me.lbl_detalji_PRIMATELJ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_detalji_PARTNER
        '
        Me.lbl_detalji_PARTNER.AutoEllipsis = True
        Me.lbl_detalji_PARTNER.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_detalji_PARTNER.ForeColor = System.Drawing.Color.White
        Me.lbl_detalji_PARTNER.Location = New System.Drawing.Point(352, 58)
        Me.lbl_detalji_PARTNER.Name = "lbl_detalji_PARTNER"
        Me.lbl_detalji_PARTNER.Size = New System.Drawing.Size(79, 20)
        Me.lbl_detalji_PARTNER.TabIndex = 12
        Me.lbl_detalji_PARTNER.Text = "x32328"
        Me.lbl_detalji_PARTNER.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_detalji_DATUM_ISPORUKE
        '
        Me.lbl_detalji_DATUM_ISPORUKE.AutoEllipsis = True
        Me.lbl_detalji_DATUM_ISPORUKE.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_detalji_DATUM_ISPORUKE.ForeColor = System.Drawing.Color.White
        Me.lbl_detalji_DATUM_ISPORUKE.Location = New System.Drawing.Point(118, 121)
        Me.lbl_detalji_DATUM_ISPORUKE.Name = "lbl_detalji_DATUM_ISPORUKE"
        Me.lbl_detalji_DATUM_ISPORUKE.Size = New System.Drawing.Size(87, 20)
        Me.lbl_detalji_DATUM_ISPORUKE.TabIndex = 10
        Me.lbl_detalji_DATUM_ISPORUKE.Text = "x12.12.2012"
        Me.lbl_detalji_DATUM_ISPORUKE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_detalji_DATUM_KNJIZENJA
        '
        Me.lbl_detalji_DATUM_KNJIZENJA.AutoEllipsis = True
        Me.lbl_detalji_DATUM_KNJIZENJA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_detalji_DATUM_KNJIZENJA.ForeColor = System.Drawing.Color.White
        Me.lbl_detalji_DATUM_KNJIZENJA.Location = New System.Drawing.Point(118, 100)
        Me.lbl_detalji_DATUM_KNJIZENJA.Name = "lbl_detalji_DATUM_KNJIZENJA"
        Me.lbl_detalji_DATUM_KNJIZENJA.Size = New System.Drawing.Size(87, 20)
        Me.lbl_detalji_DATUM_KNJIZENJA.TabIndex = 8
        Me.lbl_detalji_DATUM_KNJIZENJA.Text = "x12.12.2012"
        Me.lbl_detalji_DATUM_KNJIZENJA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_detalji_DATUM_DOSPJECA
        '
        Me.lbl_detalji_DATUM_DOSPJECA.AutoEllipsis = True
        Me.lbl_detalji_DATUM_DOSPJECA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_detalji_DATUM_DOSPJECA.ForeColor = System.Drawing.Color.White
        Me.lbl_detalji_DATUM_DOSPJECA.Location = New System.Drawing.Point(118, 79)
        Me.lbl_detalji_DATUM_DOSPJECA.Name = "lbl_detalji_DATUM_DOSPJECA"
        Me.lbl_detalji_DATUM_DOSPJECA.Size = New System.Drawing.Size(87, 20)
        Me.lbl_detalji_DATUM_DOSPJECA.TabIndex = 6
        Me.lbl_detalji_DATUM_DOSPJECA.Text = "x12.12.2012"
        Me.lbl_detalji_DATUM_DOSPJECA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_detalji_DATUM_RACUNA
        '
        Me.lbl_detalji_DATUM_RACUNA.AutoEllipsis = True
        Me.lbl_detalji_DATUM_RACUNA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_detalji_DATUM_RACUNA.ForeColor = System.Drawing.Color.White
        Me.lbl_detalji_DATUM_RACUNA.Location = New System.Drawing.Point(118, 58)
        Me.lbl_detalji_DATUM_RACUNA.Name = "lbl_detalji_DATUM_RACUNA"
        Me.lbl_detalji_DATUM_RACUNA.Size = New System.Drawing.Size(130, 20)
        Me.lbl_detalji_DATUM_RACUNA.TabIndex = 4
        Me.lbl_detalji_DATUM_RACUNA.Text = "x12.12.2012 23:45"
        Me.lbl_detalji_DATUM_RACUNA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_detalji_UKUPNO
        '
        Me.lbl_detalji_UKUPNO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_detalji_UKUPNO.AutoEllipsis = True
        Me.lbl_detalji_UKUPNO.ForeColor = System.Drawing.Color.White
        Me.lbl_detalji_UKUPNO.Location = New System.Drawing.Point(232, 582)
        Me.lbl_detalji_UKUPNO.Name = "lbl_detalji_UKUPNO"
        Me.lbl_detalji_UKUPNO.Size = New System.Drawing.Size(113, 28)
        Me.lbl_detalji_UKUPNO.TabIndex = 29
        Me.lbl_detalji_UKUPNO.Text = "x234.567,45"
        Me.lbl_detalji_UKUPNO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_detalji_PDV
        '
        Me.lbl_detalji_PDV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_detalji_PDV.AutoEllipsis = True
        Me.lbl_detalji_PDV.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_detalji_PDV.ForeColor = System.Drawing.Color.White
        Me.lbl_detalji_PDV.Location = New System.Drawing.Point(123, 582)
        Me.lbl_detalji_PDV.Name = "lbl_detalji_PDV"
        Me.lbl_detalji_PDV.Size = New System.Drawing.Size(106, 28)
        Me.lbl_detalji_PDV.TabIndex = 27
        Me.lbl_detalji_PDV.Text = "x34.567,45"
        Me.lbl_detalji_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_detalji_OSNOVICA
        '
        Me.lbl_detalji_OSNOVICA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_detalji_OSNOVICA.AutoEllipsis = True
        Me.lbl_detalji_OSNOVICA.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_detalji_OSNOVICA.ForeColor = System.Drawing.Color.White
        Me.lbl_detalji_OSNOVICA.Location = New System.Drawing.Point(7, 582)
        Me.lbl_detalji_OSNOVICA.Name = "lbl_detalji_OSNOVICA"
        Me.lbl_detalji_OSNOVICA.Size = New System.Drawing.Size(113, 28)
        Me.lbl_detalji_OSNOVICA.TabIndex = 25
        Me.lbl_detalji_OSNOVICA.Text = "x234.567,45"
        Me.lbl_detalji_OSNOVICA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_detalji_UKUPNO
        '
        Me.lbl_stat_detalji_UKUPNO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_detalji_UKUPNO.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_detalji_UKUPNO.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_detalji_UKUPNO.Location = New System.Drawing.Point(232, 563)
        Me.lbl_stat_detalji_UKUPNO.Name = "lbl_stat_detalji_UKUPNO"
        Me.lbl_stat_detalji_UKUPNO.Size = New System.Drawing.Size(113, 18)
        Me.lbl_stat_detalji_UKUPNO.TabIndex = 28
        Me.lbl_stat_detalji_UKUPNO.Text = "x Ukupno:"
        Me.lbl_stat_detalji_UKUPNO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_detalji_PDV
        '
        Me.lbl_stat_detalji_PDV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_detalji_PDV.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_detalji_PDV.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_detalji_PDV.Location = New System.Drawing.Point(123, 563)
        Me.lbl_stat_detalji_PDV.Name = "lbl_stat_detalji_PDV"
        Me.lbl_stat_detalji_PDV.Size = New System.Drawing.Size(106, 18)
        Me.lbl_stat_detalji_PDV.TabIndex = 26
        Me.lbl_stat_detalji_PDV.Text = "x PDV:"
        Me.lbl_stat_detalji_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_detalji_OSNOVICA
        '
        Me.lbl_stat_detalji_OSNOVICA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_detalji_OSNOVICA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_detalji_OSNOVICA.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_detalji_OSNOVICA.Location = New System.Drawing.Point(7, 563)
        Me.lbl_stat_detalji_OSNOVICA.Name = "lbl_stat_detalji_OSNOVICA"
        Me.lbl_stat_detalji_OSNOVICA.Size = New System.Drawing.Size(113, 18)
        Me.lbl_stat_detalji_OSNOVICA.TabIndex = 24
        Me.lbl_stat_detalji_OSNOVICA.Text = "x Osnovica:"
        Me.lbl_stat_detalji_OSNOVICA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_detalji_OPERATER
        '
        Me.lbl_stat_detalji_OPERATER.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_detalji_OPERATER.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_detalji_OPERATER.Location = New System.Drawing.Point(218, 142)
        Me.lbl_stat_detalji_OPERATER.Name = "lbl_stat_detalji_OPERATER"
        Me.lbl_stat_detalji_OPERATER.Size = New System.Drawing.Size(70, 20)
        Me.lbl_stat_detalji_OPERATER.TabIndex = 19
        Me.lbl_stat_detalji_OPERATER.Text = "x Operater:"
        Me.lbl_stat_detalji_OPERATER.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_detalji_KOMERCIJALIST
        '
        Me.lbl_stat_detalji_KOMERCIJALIST.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_detalji_KOMERCIJALIST.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_detalji_KOMERCIJALIST.Location = New System.Drawing.Point(218, 121)
        Me.lbl_stat_detalji_KOMERCIJALIST.Name = "lbl_stat_detalji_KOMERCIJALIST"
        Me.lbl_stat_detalji_KOMERCIJALIST.Size = New System.Drawing.Size(70, 20)
        Me.lbl_stat_detalji_KOMERCIJALIST.TabIndex = 17
        Me.lbl_stat_detalji_KOMERCIJALIST.Text = "x Komerc.:"
        Me.lbl_stat_detalji_KOMERCIJALIST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_detalji_DATUM_ISPORUKE
        '
        Me.lbl_stat_detalji_DATUM_ISPORUKE.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_detalji_DATUM_ISPORUKE.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_detalji_DATUM_ISPORUKE.Location = New System.Drawing.Point(3, 121)
        Me.lbl_stat_detalji_DATUM_ISPORUKE.Name = "lbl_stat_detalji_DATUM_ISPORUKE"
        Me.lbl_stat_detalji_DATUM_ISPORUKE.Size = New System.Drawing.Size(114, 20)
        Me.lbl_stat_detalji_DATUM_ISPORUKE.TabIndex = 9
        Me.lbl_stat_detalji_DATUM_ISPORUKE.Text = "x Datum isporuke:"
        Me.lbl_stat_detalji_DATUM_ISPORUKE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_detalji_DATUM_KNJIZENJA
        '
        Me.lbl_stat_detalji_DATUM_KNJIZENJA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_detalji_DATUM_KNJIZENJA.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_detalji_DATUM_KNJIZENJA.Location = New System.Drawing.Point(3, 100)
        Me.lbl_stat_detalji_DATUM_KNJIZENJA.Name = "lbl_stat_detalji_DATUM_KNJIZENJA"
        Me.lbl_stat_detalji_DATUM_KNJIZENJA.Size = New System.Drawing.Size(114, 20)
        Me.lbl_stat_detalji_DATUM_KNJIZENJA.TabIndex = 7
        Me.lbl_stat_detalji_DATUM_KNJIZENJA.Text = "x Datum knjizenja:"
        Me.lbl_stat_detalji_DATUM_KNJIZENJA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_detalji_DATUM_DOSPJECA
        '
        Me.lbl_stat_detalji_DATUM_DOSPJECA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_detalji_DATUM_DOSPJECA.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_detalji_DATUM_DOSPJECA.Location = New System.Drawing.Point(3, 79)
        Me.lbl_stat_detalji_DATUM_DOSPJECA.Name = "lbl_stat_detalji_DATUM_DOSPJECA"
        Me.lbl_stat_detalji_DATUM_DOSPJECA.Size = New System.Drawing.Size(114, 20)
        Me.lbl_stat_detalji_DATUM_DOSPJECA.TabIndex = 5
        Me.lbl_stat_detalji_DATUM_DOSPJECA.Text = "x Datum dospijeca:"
        Me.lbl_stat_detalji_DATUM_DOSPJECA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_detalji_SKLADISTE
        '
        Me.lbl_stat_detalji_SKLADISTE.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_detalji_SKLADISTE.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_detalji_SKLADISTE.Location = New System.Drawing.Point(281, 100)
        Me.lbl_stat_detalji_SKLADISTE.Name = "lbl_stat_detalji_SKLADISTE"
        Me.lbl_stat_detalji_SKLADISTE.Size = New System.Drawing.Size(70, 20)
        Me.lbl_stat_detalji_SKLADISTE.TabIndex = 15
        Me.lbl_stat_detalji_SKLADISTE.Text = "x Skladiste:"
        Me.lbl_stat_detalji_SKLADISTE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_detalji_PRIMATELJ
        '
        Me.lbl_stat_detalji_PRIMATELJ.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_detalji_PRIMATELJ.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_detalji_PRIMATELJ.Location = New System.Drawing.Point(281, 79)
        Me.lbl_stat_detalji_PRIMATELJ.Name = "lbl_stat_detalji_PRIMATELJ"
        Me.lbl_stat_detalji_PRIMATELJ.Size = New System.Drawing.Size(70, 20)
        Me.lbl_stat_detalji_PRIMATELJ.TabIndex = 13
        Me.lbl_stat_detalji_PRIMATELJ.Text = "x Primatelj:"
        Me.lbl_stat_detalji_PRIMATELJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_detalji_PARTNER
        '
        Me.lbl_stat_detalji_PARTNER.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_detalji_PARTNER.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_detalji_PARTNER.Location = New System.Drawing.Point(281, 58)
        Me.lbl_stat_detalji_PARTNER.Name = "lbl_stat_detalji_PARTNER"
        Me.lbl_stat_detalji_PARTNER.Size = New System.Drawing.Size(70, 20)
        Me.lbl_stat_detalji_PARTNER.TabIndex = 11
        Me.lbl_stat_detalji_PARTNER.Text = "x Partner:"
        Me.lbl_stat_detalji_PARTNER.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_detalji_DATUM_RACUNA
        '
        Me.lbl_stat_detalji_DATUM_RACUNA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_detalji_DATUM_RACUNA.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_detalji_DATUM_RACUNA.Location = New System.Drawing.Point(3, 58)
        Me.lbl_stat_detalji_DATUM_RACUNA.Name = "lbl_stat_detalji_DATUM_RACUNA"
        Me.lbl_stat_detalji_DATUM_RACUNA.Size = New System.Drawing.Size(114, 20)
        Me.lbl_stat_detalji_DATUM_RACUNA.TabIndex = 3
        Me.lbl_stat_detalji_DATUM_RACUNA.Text = "x Datum racuna:"
        Me.lbl_stat_detalji_DATUM_RACUNA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_detalji_BROJ_RACUNA
        '
        Me.lbl_stat_detalji_BROJ_RACUNA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_detalji_BROJ_RACUNA.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_detalji_BROJ_RACUNA.Location = New System.Drawing.Point(3, 31)
        Me.lbl_stat_detalji_BROJ_RACUNA.Name = "lbl_stat_detalji_BROJ_RACUNA"
        Me.lbl_stat_detalji_BROJ_RACUNA.Size = New System.Drawing.Size(87, 26)
        Me.lbl_stat_detalji_BROJ_RACUNA.TabIndex = 1
        Me.lbl_stat_detalji_BROJ_RACUNA.Text = "x Broj racuna:"
        Me.lbl_stat_detalji_BROJ_RACUNA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_detalji_BROJ_RACUNA
        '
        Me.lbl_detalji_BROJ_RACUNA.AutoEllipsis = True
        Me.lbl_detalji_BROJ_RACUNA.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_detalji_BROJ_RACUNA.ForeColor = System.Drawing.Color.White
        Me.lbl_detalji_BROJ_RACUNA.Location = New System.Drawing.Point(91, 31)
        Me.lbl_detalji_BROJ_RACUNA.Name = "lbl_detalji_BROJ_RACUNA"
        Me.lbl_detalji_BROJ_RACUNA.Size = New System.Drawing.Size(340, 26)
        Me.lbl_detalji_BROJ_RACUNA.TabIndex = 2
        Me.lbl_detalji_BROJ_RACUNA.Text = "x34.234.567,45"
        Me.lbl_detalji_BROJ_RACUNA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Buttons_detalji_UpDown
        '
        Me.Panel_Buttons_detalji_UpDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_detalji_UpDown.Controls.Add(Me.UltraButton_detalji_page_up)
        Me.Panel_Buttons_detalji_UpDown.Controls.Add(Me.UltraButton_detalji_up)
        Me.Panel_Buttons_detalji_UpDown.Controls.Add(Me.UltraButton_detalji_page_down)
        Me.Panel_Buttons_detalji_UpDown.Controls.Add(Me.UltraButton_detalji_down)
        Me.Panel_Buttons_detalji_UpDown.Location = New System.Drawing.Point(365, 185)
        Me.Panel_Buttons_detalji_UpDown.Name = "Panel_Buttons_detalji_UpDown"
        Me.Panel_Buttons_detalji_UpDown.Size = New System.Drawing.Size(70, 374)
        Me.Panel_Buttons_detalji_UpDown.TabIndex = 21
        '
        'UltraButton_detalji_page_up
        '
        Me.UltraButton_detalji_page_up.AcceptsFocus = False
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Appearance16.Image = resources.GetObject("Appearance16.Image")
        Appearance16.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance16.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_detalji_page_up.Appearance = Appearance16
        Me.UltraButton_detalji_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_detalji_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_detalji_page_up.Location = New System.Drawing.Point(3, 3)
        Me.UltraButton_detalji_page_up.Name = "UltraButton_detalji_page_up"
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_detalji_page_up.PressedAppearance = Appearance17
        Me.UltraButton_detalji_page_up.ShowOutline = False
        Me.UltraButton_detalji_page_up.Size = New System.Drawing.Size(60, 36)
        Me.UltraButton_detalji_page_up.TabIndex = 0
        Me.UltraButton_detalji_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_detalji_up
        '
        Me.UltraButton_detalji_up.AcceptsFocus = False
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Appearance20.Image = resources.GetObject("Appearance20.Image")
        Appearance20.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance20.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_detalji_up.Appearance = Appearance20
        Me.UltraButton_detalji_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_detalji_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_detalji_up.Location = New System.Drawing.Point(3, 43)
        Me.UltraButton_detalji_up.Name = "UltraButton_detalji_up"
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_detalji_up.PressedAppearance = Appearance21
        Me.UltraButton_detalji_up.ShowOutline = False
        Me.UltraButton_detalji_up.Size = New System.Drawing.Size(60, 36)
        Me.UltraButton_detalji_up.TabIndex = 1
        Me.UltraButton_detalji_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_detalji_page_down
        '
        Me.UltraButton_detalji_page_down.AcceptsFocus = False
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.Image = resources.GetObject("Appearance18.Image")
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_detalji_page_down.Appearance = Appearance18
        Me.UltraButton_detalji_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_detalji_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_detalji_page_down.Location = New System.Drawing.Point(3, 126)
        Me.UltraButton_detalji_page_down.Name = "UltraButton_detalji_page_down"
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_detalji_page_down.PressedAppearance = Appearance19
        Me.UltraButton_detalji_page_down.ShowOutline = False
        Me.UltraButton_detalji_page_down.Size = New System.Drawing.Size(60, 36)
        Me.UltraButton_detalji_page_down.TabIndex = 3
        Me.UltraButton_detalji_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_detalji_down
        '
        Me.UltraButton_detalji_down.AcceptsFocus = False
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.Image = resources.GetObject("Appearance22.Image")
        Appearance22.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance22.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_detalji_down.Appearance = Appearance22
        Me.UltraButton_detalji_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_detalji_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_detalji_down.Location = New System.Drawing.Point(3, 83)
        Me.UltraButton_detalji_down.Name = "UltraButton_detalji_down"
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_detalji_down.PressedAppearance = Appearance23
        Me.UltraButton_detalji_down.ShowOutline = False
        Me.UltraButton_detalji_down.Size = New System.Drawing.Size(60, 36)
        Me.UltraButton_detalji_down.TabIndex = 2
        Me.UltraButton_detalji_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'panel_main
        '
        Me.panel_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.panel_main.Controls.Add(Me.lbl_stat_UKUPNO)
        Me.panel_main.Controls.Add(Me.lbl_stat_PDV)
        Me.panel_main.Controls.Add(Me.lbl_stat_OSNOVICA)
        Me.panel_main.Controls.Add(Me.lbl_OSNOVICA)
        Me.panel_main.Controls.Add(Me.UltraGrid_Main)
        Me.panel_main.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.panel_main.Controls.Add(Me.lbl_UKUPNO)
        Me.panel_main.Controls.Add(Me.lbl_PDV)
        Me.panel_main.Location = New System.Drawing.Point(0, 68)
        Me.panel_main.Name = "panel_main"
        Me.panel_main.Size = New System.Drawing.Size(562, 563)
        Me.panel_main.TabIndex = 2
        '
        'lbl_stat_UKUPNO
        '
        Me.lbl_stat_UKUPNO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_UKUPNO.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_UKUPNO.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_UKUPNO.Location = New System.Drawing.Point(328, 507)
        Me.lbl_stat_UKUPNO.Name = "lbl_stat_UKUPNO"
        Me.lbl_stat_UKUPNO.Size = New System.Drawing.Size(142, 18)
        Me.lbl_stat_UKUPNO.TabIndex = 5
        Me.lbl_stat_UKUPNO.Text = "x Ukupno:"
        Me.lbl_stat_UKUPNO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_PDV
        '
        Me.lbl_stat_PDV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_PDV.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_PDV.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_PDV.Location = New System.Drawing.Point(221, 507)
        Me.lbl_stat_PDV.Name = "lbl_stat_PDV"
        Me.lbl_stat_PDV.Size = New System.Drawing.Size(106, 18)
        Me.lbl_stat_PDV.TabIndex = 3
        Me.lbl_stat_PDV.Text = "x PDV:"
        Me.lbl_stat_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_OSNOVICA
        '
        Me.lbl_stat_OSNOVICA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_OSNOVICA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_OSNOVICA.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_OSNOVICA.Location = New System.Drawing.Point(110, 507)
        Me.lbl_stat_OSNOVICA.Name = "lbl_stat_OSNOVICA"
        Me.lbl_stat_OSNOVICA.Size = New System.Drawing.Size(110, 18)
        Me.lbl_stat_OSNOVICA.TabIndex = 1
        Me.lbl_stat_OSNOVICA.Text = "x Osnovica:"
        Me.lbl_stat_OSNOVICA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_OSNOVICA
        '
        Me.lbl_OSNOVICA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_OSNOVICA.AutoEllipsis = True
        Me.lbl_OSNOVICA.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_OSNOVICA.ForeColor = System.Drawing.Color.White
        Me.lbl_OSNOVICA.Location = New System.Drawing.Point(110, 526)
        Me.lbl_OSNOVICA.Name = "lbl_OSNOVICA"
        Me.lbl_OSNOVICA.Size = New System.Drawing.Size(110, 28)
        Me.lbl_OSNOVICA.TabIndex = 2
        Me.lbl_OSNOVICA.Text = "x34.234.567,45"
        Me.lbl_OSNOVICA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_Lanrera_PARTNER_FAKTURE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.panel_main)
        Me.Controls.Add(Me.lbl_grid_count)
        Me.Controls.Add(Me.lbl_stat_HEADER)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.panel_detalji)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Lanrera_PARTNER_FAKTURE"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_PRIMKE_LIST"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.UltraGrid_Main_Detalji, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.panel_detalji.ResumeLayout(False)
        Me.Panel_Buttons_detalji_UpDown.ResumeLayout(False)
        Me.panel_main.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents UltraGrid_Main_Detalji As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_POHRANA_U_BLUE_POS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_grid_count As System.Windows.Forms.Label
    Private WithEvents lbl_stat_HEADER As System.Windows.Forms.Label
    Friend WithEvents lbl_UKUPNO As System.Windows.Forms.Label
    Friend WithEvents lbl_PDV As System.Windows.Forms.Label
    Friend WithEvents panel_detalji As System.Windows.Forms.Panel
    Friend WithEvents Panel_Buttons_detalji_UpDown As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_detalji_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_detalji_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_detalji_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_detalji_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat_detalji_BROJ_RACUNA As System.Windows.Forms.Label
    Friend WithEvents lbl_detalji_BROJ_RACUNA As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_detalji_SKLADISTE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_detalji_PRIMATELJ As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_detalji_PARTNER As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_detalji_DATUM_RACUNA As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_detalji_UKUPNO As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_detalji_PDV As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_detalji_OSNOVICA As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_detalji_OPERATER As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_detalji_KOMERCIJALIST As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_detalji_DATUM_ISPORUKE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_detalji_DATUM_KNJIZENJA As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_detalji_DATUM_DOSPJECA As System.Windows.Forms.Label
    Friend WithEvents lbl_detalji_OPERATER As System.Windows.Forms.Label
    Friend WithEvents lbl_detalji_KOMERCIJALIST As System.Windows.Forms.Label
    Friend WithEvents lbl_detalji_SKLADISTE As System.Windows.Forms.Label
    Friend WithEvents lbl_detalji_PRIMATELJ As System.Windows.Forms.Label
    Friend WithEvents lbl_detalji_PARTNER As System.Windows.Forms.Label
    Friend WithEvents lbl_detalji_DATUM_ISPORUKE As System.Windows.Forms.Label
    Friend WithEvents lbl_detalji_DATUM_KNJIZENJA As System.Windows.Forms.Label
    Friend WithEvents lbl_detalji_DATUM_DOSPJECA As System.Windows.Forms.Label
    Friend WithEvents lbl_detalji_DATUM_RACUNA As System.Windows.Forms.Label
    Friend WithEvents lbl_detalji_UKUPNO As System.Windows.Forms.Label
    Friend WithEvents lbl_detalji_PDV As System.Windows.Forms.Label
    Friend WithEvents lbl_detalji_OSNOVICA As System.Windows.Forms.Label
    Private WithEvents lbl_detalji_grid_count As System.Windows.Forms.Label
    Private WithEvents lbl_stat_detalji_HEADER As System.Windows.Forms.Label
    Friend WithEvents panel_main As System.Windows.Forms.Panel
    Friend WithEvents lbl_stat_UKUPNO As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_PDV As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_OSNOVICA As System.Windows.Forms.Label
    Friend WithEvents lbl_OSNOVICA As System.Windows.Forms.Label
End Class
