<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Manag_NARUDZBA_Utrosak_Artikala_Razlika_Full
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Manag_NARUDZBA_Utrosak_Artikala_Razlika_Full))
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance355 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook37 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance205 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance206 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance221 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance208 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance207 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance203 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance204 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_headline_2 = New System.Windows.Forms.Label()
        Me.lbl_stat_ukupno_racuni = New System.Windows.Forms.Label()
        Me.lbl_ukupno_racuni = New System.Windows.Forms.Label()
        Me.lbl_stat_ukupno_narudzba = New System.Windows.Forms.Label()
        Me.lbl_ukupno_narudzba = New System.Windows.Forms.Label()
        Me.lbl_stat_razlika = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.UltraButton_Redoslijed = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Tisak = New Infragistics.Win.Misc.UltraButton()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_RAZLIKA = New System.Windows.Forms.Label()
        Me.lbl_SortBy = New System.Windows.Forms.Label()
        Me.lbl_headline_1 = New System.Windows.Forms.Label()
        Me.lbl_date = New System.Windows.Forms.Label()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.lbl_stat_ukupno_racuni_bez_popusta = New System.Windows.Forms.Label()
        Me.lbl_ukupno_racuni_bez_popusta = New System.Windows.Forms.Label()
        Me.lbl_stat_razlika_bez_popusta = New System.Windows.Forms.Label()
        Me.lbl_RAZLIKA_BEZ_POPUSTA = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.PanelMain.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_headline_2
        '
        Me.lbl_headline_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_headline_2.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline_2.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_headline_2.Location = New System.Drawing.Point(10, 38)
        Me.lbl_headline_2.Name = "lbl_headline_2"
        Me.lbl_headline_2.Size = New System.Drawing.Size(972, 36)
        Me.lbl_headline_2.TabIndex = 95
        Me.lbl_headline_2.Text = "x RAZLIKA NARUDZBI I IZDANIH RACUNA (DETALJNO)"
        Me.lbl_headline_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_ukupno_racuni
        '
        Me.lbl_stat_ukupno_racuni.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_ukupno_racuni.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_ukupno_racuni.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_ukupno_racuni.Location = New System.Drawing.Point(193, 584)
        Me.lbl_stat_ukupno_racuni.Name = "lbl_stat_ukupno_racuni"
        Me.lbl_stat_ukupno_racuni.Size = New System.Drawing.Size(186, 20)
        Me.lbl_stat_ukupno_racuni.TabIndex = 93
        Me.lbl_stat_ukupno_racuni.Text = "x Ukupno racuni:"
        Me.lbl_stat_ukupno_racuni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ukupno_racuni
        '
        Me.lbl_ukupno_racuni.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_ukupno_racuni.AutoEllipsis = True
        Me.lbl_ukupno_racuni.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ukupno_racuni.ForeColor = System.Drawing.Color.White
        Me.lbl_ukupno_racuni.Location = New System.Drawing.Point(189, 605)
        Me.lbl_ukupno_racuni.Name = "lbl_ukupno_racuni"
        Me.lbl_ukupno_racuni.Size = New System.Drawing.Size(193, 28)
        Me.lbl_ukupno_racuni.TabIndex = 94
        Me.lbl_ukupno_racuni.Text = "x 123.234,45"
        Me.lbl_ukupno_racuni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_ukupno_narudzba
        '
        Me.lbl_stat_ukupno_narudzba.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_ukupno_narudzba.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_ukupno_narudzba.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_ukupno_narudzba.Location = New System.Drawing.Point(430, 584)
        Me.lbl_stat_ukupno_narudzba.Name = "lbl_stat_ukupno_narudzba"
        Me.lbl_stat_ukupno_narudzba.Size = New System.Drawing.Size(186, 20)
        Me.lbl_stat_ukupno_narudzba.TabIndex = 91
        Me.lbl_stat_ukupno_narudzba.Text = "x Ukupno narudzbe:"
        Me.lbl_stat_ukupno_narudzba.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ukupno_narudzba
        '
        Me.lbl_ukupno_narudzba.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_ukupno_narudzba.AutoEllipsis = True
        Me.lbl_ukupno_narudzba.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ukupno_narudzba.ForeColor = System.Drawing.Color.White
        Me.lbl_ukupno_narudzba.Location = New System.Drawing.Point(426, 605)
        Me.lbl_ukupno_narudzba.Name = "lbl_ukupno_narudzba"
        Me.lbl_ukupno_narudzba.Size = New System.Drawing.Size(193, 28)
        Me.lbl_ukupno_narudzba.TabIndex = 92
        Me.lbl_ukupno_narudzba.Text = "x 123.234,45"
        Me.lbl_ukupno_narudzba.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_razlika
        '
        Me.lbl_stat_razlika.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_razlika.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_razlika.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_razlika.Location = New System.Drawing.Point(667, 584)
        Me.lbl_stat_razlika.Name = "lbl_stat_razlika"
        Me.lbl_stat_razlika.Size = New System.Drawing.Size(186, 20)
        Me.lbl_stat_razlika.TabIndex = 86
        Me.lbl_stat_razlika.Text = "x Razlika:"
        Me.lbl_stat_razlika.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Redoslijed)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Tisak)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(9, 637)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(979, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 89
        '
        'UltraButton_Redoslijed
        '
        Me.UltraButton_Redoslijed.AcceptsFocus = False
        Me.UltraButton_Redoslijed.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.Appearance = Appearance2
        Me.UltraButton_Redoslijed.Location = New System.Drawing.Point(277, 0)
        Me.UltraButton_Redoslijed.Name = "UltraButton_Redoslijed"
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.PressedAppearance = Appearance1
        Me.UltraButton_Redoslijed.Size = New System.Drawing.Size(230, 72)
        Me.UltraButton_Redoslijed.TabIndex = 4
        Me.UltraButton_Redoslijed.Text = "x Redoslijed"
        Me.UltraButton_Redoslijed.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance141.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance141.FontData.BoldAsString = "True"
        Appearance141.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        Appearance141.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance141.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance141
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(749, 0)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance19
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(230, 72)
        Me.UltraButton_Cancel.TabIndex = 3
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Tisak
        '
        Me.UltraButton_Tisak.AcceptsFocus = False
        Me.UltraButton_Tisak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance143.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.Appearance = Appearance143
        Me.UltraButton_Tisak.Location = New System.Drawing.Point(513, 0)
        Me.UltraButton_Tisak.Name = "UltraButton_Tisak"
        Appearance142.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.PressedAppearance = Appearance142
        Me.UltraButton_Tisak.Size = New System.Drawing.Size(230, 72)
        Me.UltraButton_Tisak.TabIndex = 1
        Me.UltraButton_Tisak.Text = "x Ispis"
        Me.UltraButton_Tisak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanelMain
        '
        Me.PanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain.Controls.Add(Me.UltraGrid_Main)
        Me.PanelMain.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.PanelMain.Location = New System.Drawing.Point(1, 121)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(999, 410)
        Me.PanelMain.TabIndex = 88
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance355.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance355
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance157.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance157
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance6
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance9.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance9
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid_Main.DisplayLayout.RowConnectorColor = System.Drawing.Color.Black
        Appearance7.BackColor = System.Drawing.Color.Black
        ScrollBarLook37.Appearance = Appearance7
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook37
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(898, 407)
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
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(94, 407)
        Me.Panel_Buttons_UpDown.TabIndex = 1
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance205.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance205.ForeColor = System.Drawing.Color.Gray
        Appearance205.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Appearance205.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance205.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance205
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(1, 3)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance206.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance206
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance221.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance221.ForeColor = System.Drawing.Color.Gray
        Appearance221.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance221.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance221.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance221
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(1, 235)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance208.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance208
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance207.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance207.ForeColor = System.Drawing.Color.Gray
        Appearance207.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Appearance207.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance207.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance207
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(1, 80)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance203.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance203
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance204.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance204.ForeColor = System.Drawing.Color.Gray
        Appearance204.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        Appearance204.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance204.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance204
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(1, 158)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance4
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_RAZLIKA
        '
        Me.lbl_RAZLIKA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_RAZLIKA.AutoEllipsis = True
        Me.lbl_RAZLIKA.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_RAZLIKA.ForeColor = System.Drawing.Color.White
        Me.lbl_RAZLIKA.Location = New System.Drawing.Point(663, 605)
        Me.lbl_RAZLIKA.Name = "lbl_RAZLIKA"
        Me.lbl_RAZLIKA.Size = New System.Drawing.Size(193, 28)
        Me.lbl_RAZLIKA.TabIndex = 87
        Me.lbl_RAZLIKA.Text = "x 123.234,45"
        Me.lbl_RAZLIKA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_SortBy
        '
        Me.lbl_SortBy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_SortBy.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_SortBy.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_SortBy.Location = New System.Drawing.Point(10, 98)
        Me.lbl_SortBy.Name = "lbl_SortBy"
        Me.lbl_SortBy.Size = New System.Drawing.Size(971, 20)
        Me.lbl_SortBy.TabIndex = 84
        Me.lbl_SortBy.Text = "x Slozeno prema: broju racuna"
        Me.lbl_SortBy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_headline_1
        '
        Me.lbl_headline_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_headline_1.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline_1.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_headline_1.Location = New System.Drawing.Point(10, 1)
        Me.lbl_headline_1.Name = "lbl_headline_1"
        Me.lbl_headline_1.Size = New System.Drawing.Size(972, 36)
        Me.lbl_headline_1.TabIndex = 83
        Me.lbl_headline_1.Text = "x UTROSAK ARTIKALA U NARUDZBAMA"
        Me.lbl_headline_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_date
        '
        Me.lbl_date.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_date.AutoEllipsis = True
        Me.lbl_date.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_date.ForeColor = System.Drawing.Color.White
        Me.lbl_date.Location = New System.Drawing.Point(10, 75)
        Me.lbl_date.Name = "lbl_date"
        Me.lbl_date.Size = New System.Drawing.Size(972, 22)
        Me.lbl_date.TabIndex = 85
        Me.lbl_date.Text = "x 25.12.2010 - 25.12.2010"
        Me.lbl_date.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 693)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(1000, 26)
        Me.lab_F_options.TabIndex = 90
        Me.lab_F_options.Text = "xxx F2 - Redoslijed    F7 - Ispis    F8 - Briši narudžbu    F12 - Briši sve" & _
            " narudžbe    ENTER - Detalji narudžbe    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_ukupno_racuni_bez_popusta
        '
        Me.lbl_stat_ukupno_racuni_bez_popusta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_ukupno_racuni_bez_popusta.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_ukupno_racuni_bez_popusta.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_ukupno_racuni_bez_popusta.Location = New System.Drawing.Point(193, 534)
        Me.lbl_stat_ukupno_racuni_bez_popusta.Name = "lbl_stat_ukupno_racuni_bez_popusta"
        Me.lbl_stat_ukupno_racuni_bez_popusta.Size = New System.Drawing.Size(186, 20)
        Me.lbl_stat_ukupno_racuni_bez_popusta.TabIndex = 100
        Me.lbl_stat_ukupno_racuni_bez_popusta.Text = "x Ukupno racuni bez popusta:"
        Me.lbl_stat_ukupno_racuni_bez_popusta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ukupno_racuni_bez_popusta
        '
        Me.lbl_ukupno_racuni_bez_popusta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_ukupno_racuni_bez_popusta.AutoEllipsis = True
        Me.lbl_ukupno_racuni_bez_popusta.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ukupno_racuni_bez_popusta.ForeColor = System.Drawing.Color.White
        Me.lbl_ukupno_racuni_bez_popusta.Location = New System.Drawing.Point(189, 555)
        Me.lbl_ukupno_racuni_bez_popusta.Name = "lbl_ukupno_racuni_bez_popusta"
        Me.lbl_ukupno_racuni_bez_popusta.Size = New System.Drawing.Size(193, 28)
        Me.lbl_ukupno_racuni_bez_popusta.TabIndex = 101
        Me.lbl_ukupno_racuni_bez_popusta.Text = "x 123.234,45"
        Me.lbl_ukupno_racuni_bez_popusta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_razlika_bez_popusta
        '
        Me.lbl_stat_razlika_bez_popusta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_razlika_bez_popusta.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_razlika_bez_popusta.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_razlika_bez_popusta.Location = New System.Drawing.Point(667, 534)
        Me.lbl_stat_razlika_bez_popusta.Name = "lbl_stat_razlika_bez_popusta"
        Me.lbl_stat_razlika_bez_popusta.Size = New System.Drawing.Size(186, 20)
        Me.lbl_stat_razlika_bez_popusta.TabIndex = 96
        Me.lbl_stat_razlika_bez_popusta.Text = "x Razlika bez popusta:"
        Me.lbl_stat_razlika_bez_popusta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_RAZLIKA_BEZ_POPUSTA
        '
        Me.lbl_RAZLIKA_BEZ_POPUSTA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_RAZLIKA_BEZ_POPUSTA.AutoEllipsis = True
        Me.lbl_RAZLIKA_BEZ_POPUSTA.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_RAZLIKA_BEZ_POPUSTA.ForeColor = System.Drawing.Color.White
        Me.lbl_RAZLIKA_BEZ_POPUSTA.Location = New System.Drawing.Point(663, 555)
        Me.lbl_RAZLIKA_BEZ_POPUSTA.Name = "lbl_RAZLIKA_BEZ_POPUSTA"
        Me.lbl_RAZLIKA_BEZ_POPUSTA.Size = New System.Drawing.Size(193, 28)
        Me.lbl_RAZLIKA_BEZ_POPUSTA.TabIndex = 97
        Me.lbl_RAZLIKA_BEZ_POPUSTA.Text = "x 123.234,45"
        Me.lbl_RAZLIKA_BEZ_POPUSTA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_Manag_NARUDZBA_Utrosak_Artikala_Razlika_Full
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.lbl_stat_ukupno_racuni_bez_popusta)
        Me.Controls.Add(Me.lbl_ukupno_racuni_bez_popusta)
        Me.Controls.Add(Me.lbl_stat_razlika_bez_popusta)
        Me.Controls.Add(Me.lbl_RAZLIKA_BEZ_POPUSTA)
        Me.Controls.Add(Me.lbl_headline_2)
        Me.Controls.Add(Me.lbl_stat_ukupno_racuni)
        Me.Controls.Add(Me.lbl_ukupno_racuni)
        Me.Controls.Add(Me.lbl_stat_ukupno_narudzba)
        Me.Controls.Add(Me.lbl_ukupno_narudzba)
        Me.Controls.Add(Me.lbl_stat_razlika)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.lbl_RAZLIKA)
        Me.Controls.Add(Me.lbl_SortBy)
        Me.Controls.Add(Me.lbl_headline_1)
        Me.Controls.Add(Me.lbl_date)
        Me.Controls.Add(Me.lab_F_options)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Manag_NARUDZBA_Utrosak_Artikala_Razlika_Full"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Manag_NARUDZBA_Utrosak_Artikala_Razlika_Full"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.PanelMain.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents lbl_headline_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_ukupno_racuni As System.Windows.Forms.Label
    Friend WithEvents lbl_ukupno_racuni As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_ukupno_narudzba As System.Windows.Forms.Label
    Friend WithEvents lbl_ukupno_narudzba As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_razlika As System.Windows.Forms.Label
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_Redoslijed As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Tisak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_RAZLIKA As System.Windows.Forms.Label
    Friend WithEvents lbl_SortBy As System.Windows.Forms.Label
    Private WithEvents lbl_headline_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_date As System.Windows.Forms.Label
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_ukupno_racuni_bez_popusta As System.Windows.Forms.Label
    Friend WithEvents lbl_ukupno_racuni_bez_popusta As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_razlika_bez_popusta As System.Windows.Forms.Label
    Friend WithEvents lbl_RAZLIKA_BEZ_POPUSTA As System.Windows.Forms.Label

End Class
