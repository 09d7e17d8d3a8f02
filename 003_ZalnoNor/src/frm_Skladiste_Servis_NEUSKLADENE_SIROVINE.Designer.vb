<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Skladiste_Servis_NEUSKLADENE_SIROVINE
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
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Skladiste_Servis_NEUSKLADENE_SIROVINE))
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook3 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.UltraButton_Tisak = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Filter = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Redoslijed = New Infragistics.Win.Misc.UltraButton()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_SortBy = New System.Windows.Forms.Label()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.lbl_stat_count_ukupna_nabava = New System.Windows.Forms.Label()
        Me.lbl_count_ukupna_nabava = New System.Windows.Forms.Label()
        Me.lbl_stat_count_ukupni_utrosak = New System.Windows.Forms.Label()
        Me.lbl_count_ukupni_utrosak = New System.Windows.Forms.Label()
        Me.lbl_stat_count_stanje_skladista = New System.Windows.Forms.Label()
        Me.lbl_count_stanje_skladista = New System.Windows.Forms.Label()
        Me.lbl_stat_count_neuskladena_razlika = New System.Windows.Forms.Label()
        Me.lbl_count_neuskladena_razlika = New System.Windows.Forms.Label()
        Me.lbl_filter = New System.Windows.Forms.Label()
        Me.lbl_count_neuskladena_razlika_minus = New System.Windows.Forms.Label()
        Me.lbl_count_neuskladena_razlika_plus = New System.Windows.Forms.Label()
        Me.lbl_stat_count_neuskladena_razlika_minus = New System.Windows.Forms.Label()
        Me.lbl_stat_count_neuskladena_razlika_plus = New System.Windows.Forms.Label()
        Me.lbl_stat_broj_sirovina = New System.Windows.Forms.Label()
        Me.lbl_stat_broj_sirovina_uskladeni = New System.Windows.Forms.Label()
        Me.lbl_stat_broj_sirovina_neuskladeni = New System.Windows.Forms.Label()
        Me.lbl_broj_sirovina = New System.Windows.Forms.Label()
        Me.lbl_broj_sirovina_uskladeni = New System.Windows.Forms.Label()
        Me.lbl_broj_sirovina_neuskladeni = New System.Windows.Forms.Label()
        Me.lbl_stat_count_utrosak_racuni = New System.Windows.Forms.Label()
        Me.lbl_count_utrosak_racuni = New System.Windows.Forms.Label()
        Me.lbl_stat_count_utrosak_inventure = New System.Windows.Forms.Label()
        Me.lbl_count_utrosak_inventure = New System.Windows.Forms.Label()
        Me.lbl_stat_count_utrosak_izdatnice = New System.Windows.Forms.Label()
        Me.lbl_count_utrosak_izdatnice = New System.Windows.Forms.Label()
        Me.lbl_stat_count_utrosak_otpisi = New System.Windows.Forms.Label()
        Me.lbl_count_utrosak_otpisi = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.PanelMain.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Tisak)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Filter)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Redoslijed)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(9, 637)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(979, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 69
        '
        'UltraButton_Tisak
        '
        Me.UltraButton_Tisak.AcceptsFocus = False
        Me.UltraButton_Tisak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.Appearance = Appearance29
        Me.UltraButton_Tisak.Location = New System.Drawing.Point(120, 3)
        Me.UltraButton_Tisak.Name = "UltraButton_Tisak"
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.PressedAppearance = Appearance1
        Me.UltraButton_Tisak.Size = New System.Drawing.Size(210, 72)
        Me.UltraButton_Tisak.TabIndex = 3
        Me.UltraButton_Tisak.Text = "x Ispis"
        Me.UltraButton_Tisak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Filter
        '
        Me.UltraButton_Filter.AcceptsFocus = False
        Me.UltraButton_Filter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Filter.Appearance = Appearance2
        Me.UltraButton_Filter.Location = New System.Drawing.Point(336, 3)
        Me.UltraButton_Filter.Name = "UltraButton_Filter"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Filter.PressedAppearance = Appearance4
        Me.UltraButton_Filter.Size = New System.Drawing.Size(210, 72)
        Me.UltraButton_Filter.TabIndex = 2
        Me.UltraButton_Filter.Text = "x Filter"
        Me.UltraButton_Filter.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance3
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(768, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance6
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(210, 72)
        Me.UltraButton_Cancel.TabIndex = 1
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Redoslijed
        '
        Me.UltraButton_Redoslijed.AcceptsFocus = False
        Me.UltraButton_Redoslijed.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.Appearance = Appearance8
        Me.UltraButton_Redoslijed.Location = New System.Drawing.Point(552, 3)
        Me.UltraButton_Redoslijed.Name = "UltraButton_Redoslijed"
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.PressedAppearance = Appearance11
        Me.UltraButton_Redoslijed.Size = New System.Drawing.Size(210, 72)
        Me.UltraButton_Redoslijed.TabIndex = 0
        Me.UltraButton_Redoslijed.Text = "x Redoslijed"
        Me.UltraButton_Redoslijed.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanelMain
        '
        Me.PanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain.Controls.Add(Me.UltraGrid_Main)
        Me.PanelMain.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.PanelMain.Location = New System.Drawing.Point(1, 102)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(999, 458)
        Me.PanelMain.TabIndex = 2
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance13
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance32.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance32
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.ThemedElementAlpha = Infragistics.Win.Alpha.[Transparent]
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance21
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance22
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid_Main.DisplayLayout.RowConnectorColor = System.Drawing.Color.Black
        Appearance23.BackColor = System.Drawing.Color.Black
        ScrollBarLook3.Appearance = Appearance23
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook3
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(898, 450)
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
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(94, 450)
        Me.Panel_Buttons_UpDown.TabIndex = 1
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.ForeColor = System.Drawing.Color.Gray
        Appearance24.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance24.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance24
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(1, 3)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance28
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.ForeColor = System.Drawing.Color.Gray
        Appearance26.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance26.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance26.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance26
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(1, 235)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance25
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Appearance19.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance19
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(1, 80)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance20
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance15
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(1, 158)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance17
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_SortBy
        '
        Me.lbl_SortBy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_SortBy.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_SortBy.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_SortBy.Location = New System.Drawing.Point(1, 58)
        Me.lbl_SortBy.Name = "lbl_SortBy"
        Me.lbl_SortBy.Size = New System.Drawing.Size(991, 20)
        Me.lbl_SortBy.TabIndex = 1
        Me.lbl_SortBy.Text = "x Slozeno prema: broju racuna"
        Me.lbl_SortBy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_headline
        '
        Me.lbl_headline.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 32.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_headline.Location = New System.Drawing.Point(3, 5)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(989, 52)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "x NEUSKLADENE SIROVINE"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(1, 690)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(1000, 26)
        Me.lab_F_options.TabIndex = 11
        Me.lab_F_options.Text = "xxx F2 - Redoslijed    F7 - Ispis    F8 - Briši narudžbu    F12 - Briši sv" & _
            "e narudžbe    ENTER - Detalji narudžbe    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_count_ukupna_nabava
        '
        Me.lbl_stat_count_ukupna_nabava.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_count_ukupna_nabava.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_count_ukupna_nabava.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_count_ukupna_nabava.Location = New System.Drawing.Point(186, 564)
        Me.lbl_stat_count_ukupna_nabava.Name = "lbl_stat_count_ukupna_nabava"
        Me.lbl_stat_count_ukupna_nabava.Size = New System.Drawing.Size(131, 20)
        Me.lbl_stat_count_ukupna_nabava.TabIndex = 3
        Me.lbl_stat_count_ukupna_nabava.Text = "x Ukupna nabava:"
        Me.lbl_stat_count_ukupna_nabava.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_count_ukupna_nabava
        '
        Me.lbl_count_ukupna_nabava.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_count_ukupna_nabava.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count_ukupna_nabava.Location = New System.Drawing.Point(318, 564)
        Me.lbl_count_ukupna_nabava.Name = "lbl_count_ukupna_nabava"
        Me.lbl_count_ukupna_nabava.Size = New System.Drawing.Size(114, 20)
        Me.lbl_count_ukupna_nabava.TabIndex = 4
        Me.lbl_count_ukupna_nabava.Text = "x 12.234.657,78"
        Me.lbl_count_ukupna_nabava.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_count_ukupni_utrosak
        '
        Me.lbl_stat_count_ukupni_utrosak.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_count_ukupni_utrosak.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_count_ukupni_utrosak.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_count_ukupni_utrosak.Location = New System.Drawing.Point(186, 585)
        Me.lbl_stat_count_ukupni_utrosak.Name = "lbl_stat_count_ukupni_utrosak"
        Me.lbl_stat_count_ukupni_utrosak.Size = New System.Drawing.Size(131, 20)
        Me.lbl_stat_count_ukupni_utrosak.TabIndex = 5
        Me.lbl_stat_count_ukupni_utrosak.Text = "x Ukupni utrosak:"
        Me.lbl_stat_count_ukupni_utrosak.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_count_ukupni_utrosak
        '
        Me.lbl_count_ukupni_utrosak.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_count_ukupni_utrosak.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count_ukupni_utrosak.Location = New System.Drawing.Point(318, 585)
        Me.lbl_count_ukupni_utrosak.Name = "lbl_count_ukupni_utrosak"
        Me.lbl_count_ukupni_utrosak.Size = New System.Drawing.Size(114, 20)
        Me.lbl_count_ukupni_utrosak.TabIndex = 6
        Me.lbl_count_ukupni_utrosak.Text = "x 12.234.657,78"
        Me.lbl_count_ukupni_utrosak.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_count_stanje_skladista
        '
        Me.lbl_stat_count_stanje_skladista.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_count_stanje_skladista.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_stat_count_stanje_skladista.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_count_stanje_skladista.Location = New System.Drawing.Point(186, 606)
        Me.lbl_stat_count_stanje_skladista.Name = "lbl_stat_count_stanje_skladista"
        Me.lbl_stat_count_stanje_skladista.Size = New System.Drawing.Size(131, 20)
        Me.lbl_stat_count_stanje_skladista.TabIndex = 7
        Me.lbl_stat_count_stanje_skladista.Text = "x Stanje skladišta:"
        Me.lbl_stat_count_stanje_skladista.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_count_stanje_skladista
        '
        Me.lbl_count_stanje_skladista.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_count_stanje_skladista.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_count_stanje_skladista.Location = New System.Drawing.Point(318, 606)
        Me.lbl_count_stanje_skladista.Name = "lbl_count_stanje_skladista"
        Me.lbl_count_stanje_skladista.Size = New System.Drawing.Size(114, 20)
        Me.lbl_count_stanje_skladista.TabIndex = 8
        Me.lbl_count_stanje_skladista.Text = "x 12.234.657,78"
        Me.lbl_count_stanje_skladista.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_count_neuskladena_razlika
        '
        Me.lbl_stat_count_neuskladena_razlika.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_count_neuskladena_razlika.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_count_neuskladena_razlika.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_count_neuskladena_razlika.Location = New System.Drawing.Point(669, 564)
        Me.lbl_stat_count_neuskladena_razlika.Name = "lbl_stat_count_neuskladena_razlika"
        Me.lbl_stat_count_neuskladena_razlika.Size = New System.Drawing.Size(156, 30)
        Me.lbl_stat_count_neuskladena_razlika.TabIndex = 9
        Me.lbl_stat_count_neuskladena_razlika.Text = "x Neuskladena razlika:"
        Me.lbl_stat_count_neuskladena_razlika.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_count_neuskladena_razlika
        '
        Me.lbl_count_neuskladena_razlika.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_count_neuskladena_razlika.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count_neuskladena_razlika.Location = New System.Drawing.Point(826, 564)
        Me.lbl_count_neuskladena_razlika.Name = "lbl_count_neuskladena_razlika"
        Me.lbl_count_neuskladena_razlika.Size = New System.Drawing.Size(146, 30)
        Me.lbl_count_neuskladena_razlika.TabIndex = 10
        Me.lbl_count_neuskladena_razlika.Text = "x 12.234.657,78"
        Me.lbl_count_neuskladena_razlika.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_filter
        '
        Me.lbl_filter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_filter.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_filter.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_filter.Location = New System.Drawing.Point(1, 79)
        Me.lbl_filter.Name = "lbl_filter"
        Me.lbl_filter.Size = New System.Drawing.Size(991, 20)
        Me.lbl_filter.TabIndex = 70
        Me.lbl_filter.Text = "x Filter"
        Me.lbl_filter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_count_neuskladena_razlika_minus
        '
        Me.lbl_count_neuskladena_razlika_minus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_count_neuskladena_razlika_minus.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count_neuskladena_razlika_minus.Location = New System.Drawing.Point(826, 595)
        Me.lbl_count_neuskladena_razlika_minus.Name = "lbl_count_neuskladena_razlika_minus"
        Me.lbl_count_neuskladena_razlika_minus.Size = New System.Drawing.Size(146, 18)
        Me.lbl_count_neuskladena_razlika_minus.TabIndex = 71
        Me.lbl_count_neuskladena_razlika_minus.Text = "x 12.234.657,78"
        Me.lbl_count_neuskladena_razlika_minus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_count_neuskladena_razlika_plus
        '
        Me.lbl_count_neuskladena_razlika_plus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_count_neuskladena_razlika_plus.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count_neuskladena_razlika_plus.Location = New System.Drawing.Point(826, 614)
        Me.lbl_count_neuskladena_razlika_plus.Name = "lbl_count_neuskladena_razlika_plus"
        Me.lbl_count_neuskladena_razlika_plus.Size = New System.Drawing.Size(146, 18)
        Me.lbl_count_neuskladena_razlika_plus.TabIndex = 72
        Me.lbl_count_neuskladena_razlika_plus.Text = "x 12.234.657,78"
        Me.lbl_count_neuskladena_razlika_plus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_count_neuskladena_razlika_minus
        '
        Me.lbl_stat_count_neuskladena_razlika_minus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_count_neuskladena_razlika_minus.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_count_neuskladena_razlika_minus.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_count_neuskladena_razlika_minus.Location = New System.Drawing.Point(669, 595)
        Me.lbl_stat_count_neuskladena_razlika_minus.Name = "lbl_stat_count_neuskladena_razlika_minus"
        Me.lbl_stat_count_neuskladena_razlika_minus.Size = New System.Drawing.Size(156, 18)
        Me.lbl_stat_count_neuskladena_razlika_minus.TabIndex = 73
        Me.lbl_stat_count_neuskladena_razlika_minus.Text = "x Razlika (-):"
        Me.lbl_stat_count_neuskladena_razlika_minus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_count_neuskladena_razlika_plus
        '
        Me.lbl_stat_count_neuskladena_razlika_plus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_count_neuskladena_razlika_plus.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_count_neuskladena_razlika_plus.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_count_neuskladena_razlika_plus.Location = New System.Drawing.Point(669, 614)
        Me.lbl_stat_count_neuskladena_razlika_plus.Name = "lbl_stat_count_neuskladena_razlika_plus"
        Me.lbl_stat_count_neuskladena_razlika_plus.Size = New System.Drawing.Size(156, 18)
        Me.lbl_stat_count_neuskladena_razlika_plus.TabIndex = 74
        Me.lbl_stat_count_neuskladena_razlika_plus.Text = "x Razlika (-):"
        Me.lbl_stat_count_neuskladena_razlika_plus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_broj_sirovina
        '
        Me.lbl_stat_broj_sirovina.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_broj_sirovina.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_broj_sirovina.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_broj_sirovina.Location = New System.Drawing.Point(433, 564)
        Me.lbl_stat_broj_sirovina.Name = "lbl_stat_broj_sirovina"
        Me.lbl_stat_broj_sirovina.Size = New System.Drawing.Size(174, 20)
        Me.lbl_stat_broj_sirovina.TabIndex = 75
        Me.lbl_stat_broj_sirovina.Text = "x Broj sirovina:"
        Me.lbl_stat_broj_sirovina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_broj_sirovina_uskladeni
        '
        Me.lbl_stat_broj_sirovina_uskladeni.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_broj_sirovina_uskladeni.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_broj_sirovina_uskladeni.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_broj_sirovina_uskladeni.Location = New System.Drawing.Point(433, 585)
        Me.lbl_stat_broj_sirovina_uskladeni.Name = "lbl_stat_broj_sirovina_uskladeni"
        Me.lbl_stat_broj_sirovina_uskladeni.Size = New System.Drawing.Size(174, 20)
        Me.lbl_stat_broj_sirovina_uskladeni.TabIndex = 76
        Me.lbl_stat_broj_sirovina_uskladeni.Text = "x Broj uskladenih sirovina:"
        Me.lbl_stat_broj_sirovina_uskladeni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_broj_sirovina_neuskladeni
        '
        Me.lbl_stat_broj_sirovina_neuskladeni.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_broj_sirovina_neuskladeni.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_broj_sirovina_neuskladeni.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_broj_sirovina_neuskladeni.Location = New System.Drawing.Point(433, 606)
        Me.lbl_stat_broj_sirovina_neuskladeni.Name = "lbl_stat_broj_sirovina_neuskladeni"
        Me.lbl_stat_broj_sirovina_neuskladeni.Size = New System.Drawing.Size(174, 20)
        Me.lbl_stat_broj_sirovina_neuskladeni.TabIndex = 77
        Me.lbl_stat_broj_sirovina_neuskladeni.Text = "x Broj neuskladenih sirovina:"
        Me.lbl_stat_broj_sirovina_neuskladeni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_broj_sirovina
        '
        Me.lbl_broj_sirovina.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_broj_sirovina.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_broj_sirovina.Location = New System.Drawing.Point(608, 564)
        Me.lbl_broj_sirovina.Name = "lbl_broj_sirovina"
        Me.lbl_broj_sirovina.Size = New System.Drawing.Size(60, 20)
        Me.lbl_broj_sirovina.TabIndex = 78
        Me.lbl_broj_sirovina.Text = "x 12345"
        Me.lbl_broj_sirovina.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_broj_sirovina_uskladeni
        '
        Me.lbl_broj_sirovina_uskladeni.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_broj_sirovina_uskladeni.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_broj_sirovina_uskladeni.Location = New System.Drawing.Point(608, 585)
        Me.lbl_broj_sirovina_uskladeni.Name = "lbl_broj_sirovina_uskladeni"
        Me.lbl_broj_sirovina_uskladeni.Size = New System.Drawing.Size(60, 20)
        Me.lbl_broj_sirovina_uskladeni.TabIndex = 79
        Me.lbl_broj_sirovina_uskladeni.Text = "x 12345"
        Me.lbl_broj_sirovina_uskladeni.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_broj_sirovina_neuskladeni
        '
        Me.lbl_broj_sirovina_neuskladeni.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_broj_sirovina_neuskladeni.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_broj_sirovina_neuskladeni.Location = New System.Drawing.Point(608, 606)
        Me.lbl_broj_sirovina_neuskladeni.Name = "lbl_broj_sirovina_neuskladeni"
        Me.lbl_broj_sirovina_neuskladeni.Size = New System.Drawing.Size(60, 20)
        Me.lbl_broj_sirovina_neuskladeni.TabIndex = 80
        Me.lbl_broj_sirovina_neuskladeni.Text = "x 12345"
        Me.lbl_broj_sirovina_neuskladeni.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_count_utrosak_racuni
        '
        Me.lbl_stat_count_utrosak_racuni.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_count_utrosak_racuni.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_count_utrosak_racuni.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_count_utrosak_racuni.Location = New System.Drawing.Point(-11, 564)
        Me.lbl_stat_count_utrosak_racuni.Name = "lbl_stat_count_utrosak_racuni"
        Me.lbl_stat_count_utrosak_racuni.Size = New System.Drawing.Size(106, 16)
        Me.lbl_stat_count_utrosak_racuni.TabIndex = 81
        Me.lbl_stat_count_utrosak_racuni.Text = "x Utrosak racuni:"
        Me.lbl_stat_count_utrosak_racuni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_count_utrosak_racuni
        '
        Me.lbl_count_utrosak_racuni.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_count_utrosak_racuni.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count_utrosak_racuni.Location = New System.Drawing.Point(96, 564)
        Me.lbl_count_utrosak_racuni.Name = "lbl_count_utrosak_racuni"
        Me.lbl_count_utrosak_racuni.Size = New System.Drawing.Size(89, 16)
        Me.lbl_count_utrosak_racuni.TabIndex = 82
        Me.lbl_count_utrosak_racuni.Text = "x 12.234.657,78"
        Me.lbl_count_utrosak_racuni.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_count_utrosak_inventure
        '
        Me.lbl_stat_count_utrosak_inventure.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_count_utrosak_inventure.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_count_utrosak_inventure.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_count_utrosak_inventure.Location = New System.Drawing.Point(-11, 581)
        Me.lbl_stat_count_utrosak_inventure.Name = "lbl_stat_count_utrosak_inventure"
        Me.lbl_stat_count_utrosak_inventure.Size = New System.Drawing.Size(106, 16)
        Me.lbl_stat_count_utrosak_inventure.TabIndex = 83
        Me.lbl_stat_count_utrosak_inventure.Text = "x Utrosak inventura:"
        Me.lbl_stat_count_utrosak_inventure.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_count_utrosak_inventure
        '
        Me.lbl_count_utrosak_inventure.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_count_utrosak_inventure.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count_utrosak_inventure.Location = New System.Drawing.Point(96, 581)
        Me.lbl_count_utrosak_inventure.Name = "lbl_count_utrosak_inventure"
        Me.lbl_count_utrosak_inventure.Size = New System.Drawing.Size(89, 16)
        Me.lbl_count_utrosak_inventure.TabIndex = 84
        Me.lbl_count_utrosak_inventure.Text = "x 12.234.657,78"
        Me.lbl_count_utrosak_inventure.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_count_utrosak_izdatnice
        '
        Me.lbl_stat_count_utrosak_izdatnice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_count_utrosak_izdatnice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_count_utrosak_izdatnice.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_count_utrosak_izdatnice.Location = New System.Drawing.Point(-11, 598)
        Me.lbl_stat_count_utrosak_izdatnice.Name = "lbl_stat_count_utrosak_izdatnice"
        Me.lbl_stat_count_utrosak_izdatnice.Size = New System.Drawing.Size(106, 16)
        Me.lbl_stat_count_utrosak_izdatnice.TabIndex = 85
        Me.lbl_stat_count_utrosak_izdatnice.Text = "x Utrosak izdatnice:"
        Me.lbl_stat_count_utrosak_izdatnice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_count_utrosak_izdatnice
        '
        Me.lbl_count_utrosak_izdatnice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_count_utrosak_izdatnice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count_utrosak_izdatnice.Location = New System.Drawing.Point(96, 598)
        Me.lbl_count_utrosak_izdatnice.Name = "lbl_count_utrosak_izdatnice"
        Me.lbl_count_utrosak_izdatnice.Size = New System.Drawing.Size(89, 16)
        Me.lbl_count_utrosak_izdatnice.TabIndex = 86
        Me.lbl_count_utrosak_izdatnice.Text = "x 12.234.657,78"
        Me.lbl_count_utrosak_izdatnice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_count_utrosak_otpisi
        '
        Me.lbl_stat_count_utrosak_otpisi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_count_utrosak_otpisi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_count_utrosak_otpisi.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_count_utrosak_otpisi.Location = New System.Drawing.Point(-11, 615)
        Me.lbl_stat_count_utrosak_otpisi.Name = "lbl_stat_count_utrosak_otpisi"
        Me.lbl_stat_count_utrosak_otpisi.Size = New System.Drawing.Size(106, 16)
        Me.lbl_stat_count_utrosak_otpisi.TabIndex = 87
        Me.lbl_stat_count_utrosak_otpisi.Text = "x Utrosak otpisi:"
        Me.lbl_stat_count_utrosak_otpisi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_count_utrosak_otpisi
        '
        Me.lbl_count_utrosak_otpisi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_count_utrosak_otpisi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count_utrosak_otpisi.Location = New System.Drawing.Point(96, 615)
        Me.lbl_count_utrosak_otpisi.Name = "lbl_count_utrosak_otpisi"
        Me.lbl_count_utrosak_otpisi.Size = New System.Drawing.Size(89, 16)
        Me.lbl_count_utrosak_otpisi.TabIndex = 88
        Me.lbl_count_utrosak_otpisi.Text = "x 12.234.657,78"
        Me.lbl_count_utrosak_otpisi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Skladiste_Servis_NEUSKLADENE_SIROVINE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.lbl_stat_count_utrosak_otpisi)
        Me.Controls.Add(Me.lbl_count_utrosak_otpisi)
        Me.Controls.Add(Me.lbl_stat_count_utrosak_izdatnice)
        Me.Controls.Add(Me.lbl_count_utrosak_izdatnice)
        Me.Controls.Add(Me.lbl_stat_count_utrosak_inventure)
        Me.Controls.Add(Me.lbl_count_utrosak_inventure)
        Me.Controls.Add(Me.lbl_stat_count_utrosak_racuni)
        Me.Controls.Add(Me.lbl_count_utrosak_racuni)
        Me.Controls.Add(Me.lbl_broj_sirovina_neuskladeni)
        Me.Controls.Add(Me.lbl_broj_sirovina_uskladeni)
        Me.Controls.Add(Me.lbl_broj_sirovina)
        Me.Controls.Add(Me.lbl_stat_broj_sirovina_neuskladeni)
        Me.Controls.Add(Me.lbl_stat_broj_sirovina_uskladeni)
        Me.Controls.Add(Me.lbl_stat_broj_sirovina)
        Me.Controls.Add(Me.lbl_stat_count_neuskladena_razlika_plus)
        Me.Controls.Add(Me.lbl_stat_count_neuskladena_razlika_minus)
        Me.Controls.Add(Me.lbl_count_neuskladena_razlika_plus)
        Me.Controls.Add(Me.lbl_count_neuskladena_razlika_minus)
        Me.Controls.Add(Me.lbl_filter)
        Me.Controls.Add(Me.lbl_stat_count_neuskladena_razlika)
        Me.Controls.Add(Me.lbl_count_neuskladena_razlika)
        Me.Controls.Add(Me.lbl_stat_count_stanje_skladista)
        Me.Controls.Add(Me.lbl_count_stanje_skladista)
        Me.Controls.Add(Me.lbl_stat_count_ukupni_utrosak)
        Me.Controls.Add(Me.lbl_count_ukupni_utrosak)
        Me.Controls.Add(Me.lbl_stat_count_ukupna_nabava)
        Me.Controls.Add(Me.lbl_count_ukupna_nabava)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.lbl_SortBy)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.lab_F_options)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Skladiste_Servis_NEUSKLADENE_SIROVINE"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Skladiste_Servis_NEUSKLADENE_SIROVINE"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.PanelMain.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_Redoslijed As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_SortBy As System.Windows.Forms.Label
    Private WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_count_ukupna_nabava As System.Windows.Forms.Label
    Friend WithEvents lbl_count_ukupna_nabava As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_count_ukupni_utrosak As System.Windows.Forms.Label
    Friend WithEvents lbl_count_ukupni_utrosak As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_count_stanje_skladista As System.Windows.Forms.Label
    Friend WithEvents lbl_count_stanje_skladista As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_count_neuskladena_razlika As System.Windows.Forms.Label
    Friend WithEvents lbl_count_neuskladena_razlika As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Filter As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_filter As System.Windows.Forms.Label
    Friend WithEvents lbl_count_neuskladena_razlika_minus As System.Windows.Forms.Label
    Friend WithEvents lbl_count_neuskladena_razlika_plus As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_count_neuskladena_razlika_minus As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_count_neuskladena_razlika_plus As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_broj_sirovina As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_broj_sirovina_uskladeni As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_broj_sirovina_neuskladeni As System.Windows.Forms.Label
    Friend WithEvents lbl_broj_sirovina As System.Windows.Forms.Label
    Friend WithEvents lbl_broj_sirovina_uskladeni As System.Windows.Forms.Label
    Friend WithEvents lbl_broj_sirovina_neuskladeni As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Tisak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat_count_utrosak_racuni As System.Windows.Forms.Label
    Friend WithEvents lbl_count_utrosak_racuni As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_count_utrosak_inventure As System.Windows.Forms.Label
    Friend WithEvents lbl_count_utrosak_inventure As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_count_utrosak_izdatnice As System.Windows.Forms.Label
    Friend WithEvents lbl_count_utrosak_izdatnice As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_count_utrosak_otpisi As System.Windows.Forms.Label
    Friend WithEvents lbl_count_utrosak_otpisi As System.Windows.Forms.Label
End Class
