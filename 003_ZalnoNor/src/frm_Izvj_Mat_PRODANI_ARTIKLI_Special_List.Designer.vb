<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Izvj_Mat_PRODANI_ARTIKLI_Special_List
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
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Izvj_Mat_PRODANI_ARTIKLI_Special_List))
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement3 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement4 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement5 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement6 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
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
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.lbl_main2 = New System.Windows.Forms.Label()
        Me.lbl_main1 = New System.Windows.Forms.Label()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.lbl_konobar = New System.Windows.Forms.Label()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_stol = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_Company = New System.Windows.Forms.Label()
        Me.lbl_stat_4 = New System.Windows.Forms.Label()
        Me.lbl_Narucitelj = New System.Windows.Forms.Label()
        Me.lbl_stat_5 = New System.Windows.Forms.Label()
        Me.lbl_payType = New System.Windows.Forms.Label()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_stat_6 = New System.Windows.Forms.Label()
        Me.lbl_total = New System.Windows.Forms.Label()
        Me.lbl_redoslijed = New System.Windows.Forms.Label()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Tisak = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Redoslijed = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.PanelGrid = New System.Windows.Forms.Panel()
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel()
        Me.UltraChart_Main = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.lbl_kasa = New System.Windows.Forms.Label()
        Me.lbl_stat_7 = New System.Windows.Forms.Label()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.UltraButton_Graf = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_Text = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_RightAll = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_Minus = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_LeftAll = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_Left = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_Right = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_Plus = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_All = New Infragistics.Win.Misc.UltraButton()
        Me.SplitContainerMain = New System.Windows.Forms.SplitContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbl_Artikal_Kategorija = New System.Windows.Forms.Label()
        Me.lbl_stat_8 = New System.Windows.Forms.Label()
        Me.lbl_Artikal_Grupa = New System.Windows.Forms.Label()
        Me.lbl_stat_9 = New System.Windows.Forms.Label()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGrid.SuspendLayout()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        CType(Me.UltraChart_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        CType(Me.SplitContainerMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerMain.Panel1.SuspendLayout()
        Me.SplitContainerMain.Panel2.SuspendLayout()
        Me.SplitContainerMain.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(1, 693)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(998, 26)
        Me.lab_F_options_2.TabIndex = 18
        Me.lab_F_options_2.Text = "xxx F2 - Redoslijed    f3 - Notmativ    F5 - upis artikla    F6 - izmjena pod" & _
            "ataka"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main2
        '
        Me.lbl_main2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main2.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main2.Location = New System.Drawing.Point(7, 39)
        Me.lbl_main2.Name = "lbl_main2"
        Me.lbl_main2.Size = New System.Drawing.Size(985, 24)
        Me.lbl_main2.TabIndex = 1
        Me.lbl_main2.Text = "x ZA PERIOD OD 25.04.2009 DO 15.06.2009"
        Me.lbl_main2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main1
        '
        Me.lbl_main1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main1.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main1.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main1.Location = New System.Drawing.Point(7, 2)
        Me.lbl_main1.Name = "lbl_main1"
        Me.lbl_main1.Size = New System.Drawing.Size(985, 36)
        Me.lbl_main1.TabIndex = 0
        Me.lbl_main1.Text = "x PERIODIČNO IZVJESCE PRODANIH ARTIKALA"
        Me.lbl_main1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance2
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance3
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.[Fixed]
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance4
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance5.BackColor = System.Drawing.Color.Black
        ScrollBarLook1.Appearance = Appearance5
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(888, 262)
        Me.UltraGrid_Main.TabIndex = 1
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_konobar
        '
        Me.lbl_konobar.AutoEllipsis = True
        Me.lbl_konobar.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_konobar.Location = New System.Drawing.Point(117, 89)
        Me.lbl_konobar.Name = "lbl_konobar"
        Me.lbl_konobar.Size = New System.Drawing.Size(223, 20)
        Me.lbl_konobar.TabIndex = 6
        Me.lbl_konobar.Text = "Pero Peric"
        Me.lbl_konobar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.AutoEllipsis = True
        Me.lbl_stat_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(7, 89)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(109, 20)
        Me.lbl_stat_1.TabIndex = 3
        Me.lbl_stat_1.Text = "x Konobar:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stol
        '
        Me.lbl_stol.AutoEllipsis = True
        Me.lbl_stol.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stol.Location = New System.Drawing.Point(117, 110)
        Me.lbl_stol.Name = "lbl_stol"
        Me.lbl_stol.Size = New System.Drawing.Size(223, 20)
        Me.lbl_stol.TabIndex = 7
        Me.lbl_stol.Text = "Stol 1"
        Me.lbl_stol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.AutoEllipsis = True
        Me.lbl_stat_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(7, 110)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(109, 20)
        Me.lbl_stat_2.TabIndex = 4
        Me.lbl_stat_2.Text = "x Stol:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Company
        '
        Me.lbl_Company.AutoEllipsis = True
        Me.lbl_Company.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Company.Location = New System.Drawing.Point(503, 89)
        Me.lbl_Company.Name = "lbl_Company"
        Me.lbl_Company.Size = New System.Drawing.Size(262, 20)
        Me.lbl_Company.TabIndex = 13
        Me.lbl_Company.Text = "1.123.345,45"
        Me.lbl_Company.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.AutoEllipsis = True
        Me.lbl_stat_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_4.Location = New System.Drawing.Point(341, 89)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(161, 20)
        Me.lbl_stat_4.TabIndex = 10
        Me.lbl_stat_4.Text = "x Tvrtka:"
        Me.lbl_stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Narucitelj
        '
        Me.lbl_Narucitelj.AutoEllipsis = True
        Me.lbl_Narucitelj.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Narucitelj.Location = New System.Drawing.Point(503, 110)
        Me.lbl_Narucitelj.Name = "lbl_Narucitelj"
        Me.lbl_Narucitelj.Size = New System.Drawing.Size(262, 20)
        Me.lbl_Narucitelj.TabIndex = 14
        Me.lbl_Narucitelj.Text = "1.123.345,45"
        Me.lbl_Narucitelj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_5
        '
        Me.lbl_stat_5.AutoEllipsis = True
        Me.lbl_stat_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_5.Location = New System.Drawing.Point(341, 110)
        Me.lbl_stat_5.Name = "lbl_stat_5"
        Me.lbl_stat_5.Size = New System.Drawing.Size(161, 20)
        Me.lbl_stat_5.TabIndex = 11
        Me.lbl_stat_5.Text = "x Narucitelj:"
        Me.lbl_stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_payType
        '
        Me.lbl_payType.AutoEllipsis = True
        Me.lbl_payType.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_payType.Location = New System.Drawing.Point(117, 152)
        Me.lbl_payType.Name = "lbl_payType"
        Me.lbl_payType.Size = New System.Drawing.Size(223, 20)
        Me.lbl_payType.TabIndex = 12
        Me.lbl_payType.Text = "1.123.345,45"
        Me.lbl_payType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.AutoEllipsis = True
        Me.lbl_stat_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_3.Location = New System.Drawing.Point(7, 152)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(109, 20)
        Me.lbl_stat_3.TabIndex = 9
        Me.lbl_stat_3.Text = "x Placanje:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_6
        '
        Me.lbl_stat_6.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_6.Location = New System.Drawing.Point(774, 96)
        Me.lbl_stat_6.Name = "lbl_stat_6"
        Me.lbl_stat_6.Size = New System.Drawing.Size(240, 20)
        Me.lbl_stat_6.TabIndex = 15
        Me.lbl_stat_6.Text = "x Ukupno:"
        Me.lbl_stat_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_total
        '
        Me.lbl_total.AutoEllipsis = True
        Me.lbl_total.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_total.ForeColor = System.Drawing.Color.White
        Me.lbl_total.Location = New System.Drawing.Point(774, 117)
        Me.lbl_total.Name = "lbl_total"
        Me.lbl_total.Size = New System.Drawing.Size(240, 44)
        Me.lbl_total.TabIndex = 16
        Me.lbl_total.Text = "x 234,45"
        Me.lbl_total.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_redoslijed
        '
        Me.lbl_redoslijed.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_redoslijed.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_redoslijed.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_redoslijed.Location = New System.Drawing.Point(7, 64)
        Me.lbl_redoslijed.Name = "lbl_redoslijed"
        Me.lbl_redoslijed.Size = New System.Drawing.Size(985, 24)
        Me.lbl_redoslijed.TabIndex = 2
        Me.lbl_redoslijed.Text = "x Redoslijed"
        Me.lbl_redoslijed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.ForeColor = System.Drawing.Color.White
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance6
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(883, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance7
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Cancel.TabIndex = 11
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Tisak
        '
        Me.UltraButton_Tisak.AcceptsFocus = False
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.Appearance = Appearance8
        Me.UltraButton_Tisak.Location = New System.Drawing.Point(801, 3)
        Me.UltraButton_Tisak.Name = "UltraButton_Tisak"
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.PressedAppearance = Appearance9
        Me.UltraButton_Tisak.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Tisak.TabIndex = 10
        Me.UltraButton_Tisak.Text = "x Tisak"
        Me.UltraButton_Tisak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Redoslijed
        '
        Me.UltraButton_Redoslijed.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.Appearance = Appearance11
        Me.UltraButton_Redoslijed.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Redoslijed.Location = New System.Drawing.Point(721, 3)
        Me.UltraButton_Redoslijed.Name = "UltraButton_Redoslijed"
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.PressedAppearance = Appearance13
        Me.UltraButton_Redoslijed.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Redoslijed.TabIndex = 9
        Me.UltraButton_Redoslijed.Text = "x Redoslijed"
        Me.UltraButton_Redoslijed.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance10
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(1, 3)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance14
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(84, 51)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance12
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(1, 60)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance16
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(84, 51)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.ForeColor = System.Drawing.Color.Gray
        Appearance35.Image = CType(resources.GetObject("Appearance35.Image"), Object)
        Appearance35.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance35.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance35
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(1, 117)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance17
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(84, 51)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance15
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(1, 174)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance18
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(84, 51)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanelGrid
        '
        Me.PanelGrid.Controls.Add(Me.UltraGrid_Main)
        Me.PanelGrid.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.PanelGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelGrid.Location = New System.Drawing.Point(0, 0)
        Me.PanelGrid.Name = "PanelGrid"
        Me.PanelGrid.Size = New System.Drawing.Size(987, 264)
        Me.PanelGrid.TabIndex = 6
        '
        'Panel_Buttons_UpDown
        '
        Me.Panel_Buttons_UpDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_down)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_down)
        Me.Panel_Buttons_UpDown.Location = New System.Drawing.Point(895, 0)
        Me.Panel_Buttons_UpDown.Name = "Panel_Buttons_UpDown"
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(90, 262)
        Me.Panel_Buttons_UpDown.TabIndex = 0
        '
        'UltraChart_Main
        '
        Me.UltraChart_Main.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UltraChart_Main.Axis.PE = PaintElement1
        Me.UltraChart_Main.Axis.X.Extent = 60
        Me.UltraChart_Main.Axis.X.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraChart_Main.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart_Main.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart_Main.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart_Main.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart_Main.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.UltraChart_Main.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart_Main.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart_Main.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart_Main.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UltraChart_Main.Axis.X.MajorGridLines.Visible = True
        Me.UltraChart_Main.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart_Main.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UltraChart_Main.Axis.X.MinorGridLines.Visible = False
        Me.UltraChart_Main.Axis.X.Visible = True
        Me.UltraChart_Main.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart_Main.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart_Main.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart_Main.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart_Main.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart_Main.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.X2.Labels.Visible = False
        Me.UltraChart_Main.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart_Main.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UltraChart_Main.Axis.X2.MajorGridLines.Visible = True
        Me.UltraChart_Main.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart_Main.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UltraChart_Main.Axis.X2.MinorGridLines.Visible = False
        Me.UltraChart_Main.Axis.X2.Visible = False
        Me.UltraChart_Main.Axis.Y.Extent = 20
        Me.UltraChart_Main.Axis.Y.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.UltraChart_Main.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart_Main.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UltraChart_Main.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart_Main.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart_Main.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart_Main.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart_Main.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart_Main.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UltraChart_Main.Axis.Y.MajorGridLines.Visible = True
        Me.UltraChart_Main.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart_Main.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UltraChart_Main.Axis.Y.MinorGridLines.Visible = False
        Me.UltraChart_Main.Axis.Y.TickmarkInterval = 200.0R
        Me.UltraChart_Main.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart_Main.Axis.Y.Visible = True
        Me.UltraChart_Main.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart_Main.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UltraChart_Main.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart_Main.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart_Main.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart_Main.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart_Main.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Y2.Labels.Visible = False
        Me.UltraChart_Main.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart_Main.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UltraChart_Main.Axis.Y2.MajorGridLines.Visible = True
        Me.UltraChart_Main.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart_Main.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UltraChart_Main.Axis.Y2.MinorGridLines.Visible = False
        Me.UltraChart_Main.Axis.Y2.Visible = False
        Me.UltraChart_Main.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart_Main.Axis.Z.Labels.ItemFormatString = ""
        Me.UltraChart_Main.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart_Main.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart_Main.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart_Main.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart_Main.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UltraChart_Main.Axis.Z.MajorGridLines.Visible = True
        Me.UltraChart_Main.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart_Main.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UltraChart_Main.Axis.Z.MinorGridLines.Visible = False
        Me.UltraChart_Main.Axis.Z.Visible = False
        Me.UltraChart_Main.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart_Main.Axis.Z2.Labels.ItemFormatString = ""
        Me.UltraChart_Main.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart_Main.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart_Main.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart_Main.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Z2.Labels.Visible = False
        Me.UltraChart_Main.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart_Main.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UltraChart_Main.Axis.Z2.MajorGridLines.Visible = True
        Me.UltraChart_Main.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart_Main.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UltraChart_Main.Axis.Z2.MinorGridLines.Visible = False
        Me.UltraChart_Main.Axis.Z2.Visible = False
        Me.UltraChart_Main.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UltraChart_Main.Border.CornerRadius = 5
        Me.UltraChart_Main.Border.Thickness = 0
        Me.UltraChart_Main.ColorModel.AlphaLevel = CType(150, Byte)
        Me.UltraChart_Main.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
        PaintElement2.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement2.Fill = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(36, Byte), Integer))
        PaintElement2.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Horizontal
        PaintElement2.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(17, Byte), Integer))
        PaintElement3.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement3.Fill = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(176, Byte), Integer))
        PaintElement3.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Horizontal
        PaintElement3.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        PaintElement4.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement4.Fill = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(5, Byte), Integer))
        PaintElement4.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Horizontal
        PaintElement4.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(16, Byte), Integer))
        PaintElement5.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement5.Fill = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(2, Byte), Integer))
        PaintElement5.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Horizontal
        PaintElement5.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(81, Byte), Integer))
        PaintElement6.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement6.Fill = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(10, Byte), Integer))
        PaintElement6.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Horizontal
        PaintElement6.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.UltraChart_Main.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement2, PaintElement3, PaintElement4, PaintElement5, PaintElement6})
        Me.UltraChart_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraChart_Main.Enabled = False
        Me.UltraChart_Main.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraChart_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraChart_Main.Name = "UltraChart_Main"
        Me.UltraChart_Main.Size = New System.Drawing.Size(987, 189)
        Me.UltraChart_Main.TabIndex = 52
        Me.UltraChart_Main.TitleTop.Text = "Chart 2"
        Me.UltraChart_Main.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        '
        'lbl_kasa
        '
        Me.lbl_kasa.AutoEllipsis = True
        Me.lbl_kasa.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_kasa.Location = New System.Drawing.Point(117, 131)
        Me.lbl_kasa.Name = "lbl_kasa"
        Me.lbl_kasa.Size = New System.Drawing.Size(223, 20)
        Me.lbl_kasa.TabIndex = 8
        Me.lbl_kasa.Text = "Kasa 1"
        Me.lbl_kasa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_7
        '
        Me.lbl_stat_7.AutoEllipsis = True
        Me.lbl_stat_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_7.Location = New System.Drawing.Point(7, 131)
        Me.lbl_stat_7.Name = "lbl_stat_7"
        Me.lbl_stat_7.Size = New System.Drawing.Size(109, 20)
        Me.lbl_stat_7.TabIndex = 5
        Me.lbl_stat_7.Text = "x Kasa:"
        Me.lbl_stat_7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(1, 667)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(998, 26)
        Me.lab_F_options_1.TabIndex = 19
        Me.lab_F_options_1.Text = "xxx F2 - Redoslijed    f3 - Notmativ    F5 - upis artikla    F6 - izmjena pod" & _
            "ataka"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_Text)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_RightAll)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_Minus)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_LeftAll)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_Left)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_Right)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_Plus)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_All)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Redoslijed)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Tisak)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(9, 637)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(979, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 20
        '
        'UltraButton_Graf
        '
        Me.UltraButton_Graf.AcceptsFocus = False
        Me.UltraButton_Graf.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf.Appearance = Appearance19
        Me.UltraButton_Graf.Location = New System.Drawing.Point(4, 3)
        Me.UltraButton_Graf.Name = "UltraButton_Graf"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf.PressedAppearance = Appearance20
        Me.UltraButton_Graf.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf.TabIndex = 0
        Me.UltraButton_Graf.Text = "x Graf"
        Me.UltraButton_Graf.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Text
        '
        Me.UltraButton_Graf_Text.AcceptsFocus = False
        Me.UltraButton_Graf_Text.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Text.Appearance = Appearance21
        Me.UltraButton_Graf_Text.Location = New System.Drawing.Point(84, 3)
        Me.UltraButton_Graf_Text.Name = "UltraButton_Graf_Text"
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Text.PressedAppearance = Appearance22
        Me.UltraButton_Graf_Text.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_Text.TabIndex = 1
        Me.UltraButton_Graf_Text.Text = "x G text"
        Me.UltraButton_Graf_Text.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_RightAll
        '
        Me.UltraButton_Graf_RightAll.AcceptsFocus = False
        Me.UltraButton_Graf_RightAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_RightAll.Appearance = Appearance23
        Me.UltraButton_Graf_RightAll.Location = New System.Drawing.Point(641, 3)
        Me.UltraButton_Graf_RightAll.Name = "UltraButton_Graf_RightAll"
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_RightAll.PressedAppearance = Appearance24
        Me.UltraButton_Graf_RightAll.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_RightAll.TabIndex = 8
        Me.UltraButton_Graf_RightAll.Text = "x G >>"
        Me.UltraButton_Graf_RightAll.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Minus
        '
        Me.UltraButton_Graf_Minus.AcceptsFocus = False
        Me.UltraButton_Graf_Minus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Minus.Appearance = Appearance25
        Me.UltraButton_Graf_Minus.Location = New System.Drawing.Point(323, 3)
        Me.UltraButton_Graf_Minus.Name = "UltraButton_Graf_Minus"
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Minus.PressedAppearance = Appearance26
        Me.UltraButton_Graf_Minus.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_Minus.TabIndex = 4
        Me.UltraButton_Graf_Minus.Text = "x G -"
        Me.UltraButton_Graf_Minus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_LeftAll
        '
        Me.UltraButton_Graf_LeftAll.AcceptsFocus = False
        Me.UltraButton_Graf_LeftAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_LeftAll.Appearance = Appearance27
        Me.UltraButton_Graf_LeftAll.Location = New System.Drawing.Point(401, 3)
        Me.UltraButton_Graf_LeftAll.Name = "UltraButton_Graf_LeftAll"
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_LeftAll.PressedAppearance = Appearance28
        Me.UltraButton_Graf_LeftAll.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_LeftAll.TabIndex = 5
        Me.UltraButton_Graf_LeftAll.Text = "x G <<"
        Me.UltraButton_Graf_LeftAll.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Left
        '
        Me.UltraButton_Graf_Left.AcceptsFocus = False
        Me.UltraButton_Graf_Left.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Left.Appearance = Appearance29
        Me.UltraButton_Graf_Left.Location = New System.Drawing.Point(481, 3)
        Me.UltraButton_Graf_Left.Name = "UltraButton_Graf_Left"
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Left.PressedAppearance = Appearance30
        Me.UltraButton_Graf_Left.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_Left.TabIndex = 6
        Me.UltraButton_Graf_Left.Text = "x G <"
        Me.UltraButton_Graf_Left.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Right
        '
        Me.UltraButton_Graf_Right.AcceptsFocus = False
        Me.UltraButton_Graf_Right.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Right.Appearance = Appearance31
        Me.UltraButton_Graf_Right.Location = New System.Drawing.Point(561, 3)
        Me.UltraButton_Graf_Right.Name = "UltraButton_Graf_Right"
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Right.PressedAppearance = Appearance32
        Me.UltraButton_Graf_Right.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_Right.TabIndex = 7
        Me.UltraButton_Graf_Right.Text = "x G >"
        Me.UltraButton_Graf_Right.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Plus
        '
        Me.UltraButton_Graf_Plus.AcceptsFocus = False
        Me.UltraButton_Graf_Plus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Plus.Appearance = Appearance33
        Me.UltraButton_Graf_Plus.Location = New System.Drawing.Point(244, 3)
        Me.UltraButton_Graf_Plus.Name = "UltraButton_Graf_Plus"
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Plus.PressedAppearance = Appearance34
        Me.UltraButton_Graf_Plus.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_Plus.TabIndex = 3
        Me.UltraButton_Graf_Plus.Text = "x G +"
        Me.UltraButton_Graf_Plus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_All
        '
        Me.UltraButton_Graf_All.AcceptsFocus = False
        Me.UltraButton_Graf_All.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_All.Appearance = Appearance36
        Me.UltraButton_Graf_All.Location = New System.Drawing.Point(164, 3)
        Me.UltraButton_Graf_All.Name = "UltraButton_Graf_All"
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_All.PressedAppearance = Appearance37
        Me.UltraButton_Graf_All.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_All.TabIndex = 2
        Me.UltraButton_Graf_All.Text = "x G sve"
        Me.UltraButton_Graf_All.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'SplitContainerMain
        '
        Me.SplitContainerMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainerMain.IsSplitterFixed = True
        Me.SplitContainerMain.Location = New System.Drawing.Point(5, 177)
        Me.SplitContainerMain.Margin = New System.Windows.Forms.Padding(5)
        Me.SplitContainerMain.Name = "SplitContainerMain"
        Me.SplitContainerMain.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainerMain.Panel1
        '
        Me.SplitContainerMain.Panel1.Controls.Add(Me.Panel1)
        Me.SplitContainerMain.Panel1MinSize = 0
        '
        'SplitContainerMain.Panel2
        '
        Me.SplitContainerMain.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainerMain.Panel2MinSize = 0
        Me.SplitContainerMain.Size = New System.Drawing.Size(987, 455)
        Me.SplitContainerMain.SplitterDistance = 189
        Me.SplitContainerMain.SplitterWidth = 2
        Me.SplitContainerMain.TabIndex = 21
        Me.SplitContainerMain.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraChart_Main)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(987, 189)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PanelGrid)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(987, 264)
        Me.Panel2.TabIndex = 1
        '
        'lbl_Artikal_Kategorija
        '
        Me.lbl_Artikal_Kategorija.AutoEllipsis = True
        Me.lbl_Artikal_Kategorija.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Artikal_Kategorija.Location = New System.Drawing.Point(503, 131)
        Me.lbl_Artikal_Kategorija.Name = "lbl_Artikal_Kategorija"
        Me.lbl_Artikal_Kategorija.Size = New System.Drawing.Size(262, 20)
        Me.lbl_Artikal_Kategorija.TabIndex = 23
        Me.lbl_Artikal_Kategorija.Text = "1.123.345,45"
        Me.lbl_Artikal_Kategorija.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_8
        '
        Me.lbl_stat_8.AutoEllipsis = True
        Me.lbl_stat_8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_8.Location = New System.Drawing.Point(341, 131)
        Me.lbl_stat_8.Name = "lbl_stat_8"
        Me.lbl_stat_8.Size = New System.Drawing.Size(161, 20)
        Me.lbl_stat_8.TabIndex = 22
        Me.lbl_stat_8.Text = "x Artikal kategorija:"
        Me.lbl_stat_8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Artikal_Grupa
        '
        Me.lbl_Artikal_Grupa.AutoEllipsis = True
        Me.lbl_Artikal_Grupa.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Artikal_Grupa.Location = New System.Drawing.Point(503, 152)
        Me.lbl_Artikal_Grupa.Name = "lbl_Artikal_Grupa"
        Me.lbl_Artikal_Grupa.Size = New System.Drawing.Size(262, 20)
        Me.lbl_Artikal_Grupa.TabIndex = 25
        Me.lbl_Artikal_Grupa.Text = "1.123.345,45"
        Me.lbl_Artikal_Grupa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_9
        '
        Me.lbl_stat_9.AutoEllipsis = True
        Me.lbl_stat_9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_9.Location = New System.Drawing.Point(341, 152)
        Me.lbl_stat_9.Name = "lbl_stat_9"
        Me.lbl_stat_9.Size = New System.Drawing.Size(161, 20)
        Me.lbl_stat_9.TabIndex = 24
        Me.lbl_stat_9.Text = "x Artikal grupa:"
        Me.lbl_stat_9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_Izvj_Mat_PRODANI_ARTIKLI_Special_List
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.lbl_Artikal_Grupa)
        Me.Controls.Add(Me.lbl_stat_9)
        Me.Controls.Add(Me.lbl_Artikal_Kategorija)
        Me.Controls.Add(Me.lbl_stat_8)
        Me.Controls.Add(Me.SplitContainerMain)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.lbl_kasa)
        Me.Controls.Add(Me.lbl_stat_7)
        Me.Controls.Add(Me.lbl_redoslijed)
        Me.Controls.Add(Me.lbl_stat_6)
        Me.Controls.Add(Me.lbl_total)
        Me.Controls.Add(Me.lbl_payType)
        Me.Controls.Add(Me.lbl_stat_3)
        Me.Controls.Add(Me.lbl_Narucitelj)
        Me.Controls.Add(Me.lbl_stat_5)
        Me.Controls.Add(Me.lbl_Company)
        Me.Controls.Add(Me.lbl_stat_4)
        Me.Controls.Add(Me.lbl_stol)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.lbl_konobar)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.lbl_main2)
        Me.Controls.Add(Me.lbl_main1)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Izvj_Mat_PRODANI_ARTIKLI_Special_List"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Izvj_Mat_PRODANI_ARTIKLI_Special_List"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelGrid.ResumeLayout(False)
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        CType(Me.UltraChart_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.SplitContainerMain.Panel1.ResumeLayout(False)
        Me.SplitContainerMain.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerMain.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_main2 As System.Windows.Forms.Label
    Friend WithEvents lbl_main1 As System.Windows.Forms.Label
    Friend WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lbl_konobar As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_stol As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Company As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_Narucitelj As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_payType As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_total As System.Windows.Forms.Label
    Friend WithEvents lbl_redoslijed As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Tisak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Redoslijed As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_kasa As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_7 As System.Windows.Forms.Label
    Friend WithEvents PanelGrid As System.Windows.Forms.Panel
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Private WithEvents UltraChart_Main As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_Graf As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Text As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_RightAll As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Minus As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_LeftAll As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Left As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Right As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Plus As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_All As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SplitContainerMain As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbl_Artikal_Kategorija As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_8 As System.Windows.Forms.Label
    Friend WithEvents lbl_Artikal_Grupa As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_9 As System.Windows.Forms.Label
End Class
