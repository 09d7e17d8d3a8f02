<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Pod_ExtSus_Kartice_M2PAY_Main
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
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Pod_ExtSus_Kartice_M2PAY_Main))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_Ukljucivanje = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.PictureBox_Print = New System.Windows.Forms.PictureBox()
        Me.lbl_m2pay_use = New System.Windows.Forms.Label()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_F_options_2 = New System.Windows.Forms.Label()
        Me.lbl_F_options_1 = New System.Windows.Forms.Label()
        Me.PanelGrid = New System.Windows.Forms.Panel()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_IZMJENA = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_BRISI = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_UNOS = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.UltraButton_PLACANJE = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_m2pay_placanje = New System.Windows.Forms.Label()
        Me.lbl_m2pay_placanje_id = New System.Windows.Forms.Label()
        Me.UltraButton_API_KEY_CLOUD = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_m2pay_api_key_cloud = New System.Windows.Forms.Label()
        Me.UltraButton_AutoNaplata = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat_4 = New System.Windows.Forms.Label()
        Me.lbl_m2pay_auto_naplata = New System.Windows.Forms.Label()
        CType(Me.PictureBox_Print, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGrid.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraButton_Ukljucivanje
        '
        Me.UltraButton_Ukljucivanje.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraButton_Ukljucivanje.Appearance = Appearance5
        Me.UltraButton_Ukljucivanje.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Ukljucivanje.Location = New System.Drawing.Point(8, 608)
        Me.UltraButton_Ukljucivanje.Name = "UltraButton_Ukljucivanje"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraButton_Ukljucivanje.PressedAppearance = Appearance6
        Me.UltraButton_Ukljucivanje.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_Ukljucivanje.TabIndex = 7
        Me.UltraButton_Ukljucivanje.Text = "xUkljuci / iskljuci"
        Me.UltraButton_Ukljucivanje.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(12, 172)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(292, 40)
        Me.lbl_stat_1.TabIndex = 2
        Me.lbl_stat_1.Text = "x Koristenje m2 pay placanja:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_description.Location = New System.Drawing.Point(12, 61)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(647, 111)
        Me.lbl_description.TabIndex = 1
        Me.lbl_description.Text = resources.GetString("lbl_description.Text")
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox_Print
        '
        Me.PictureBox_Print.Image = CType(resources.GetObject("PictureBox_Print.Image"), System.Drawing.Image)
        Me.PictureBox_Print.Location = New System.Drawing.Point(665, 72)
        Me.PictureBox_Print.Name = "PictureBox_Print"
        Me.PictureBox_Print.Size = New System.Drawing.Size(207, 57)
        Me.PictureBox_Print.TabIndex = 86
        Me.PictureBox_Print.TabStop = False
        '
        'lbl_m2pay_use
        '
        Me.lbl_m2pay_use.AutoEllipsis = True
        Me.lbl_m2pay_use.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_m2pay_use.ForeColor = System.Drawing.Color.White
        Me.lbl_m2pay_use.Location = New System.Drawing.Point(305, 172)
        Me.lbl_m2pay_use.Name = "lbl_m2pay_use"
        Me.lbl_m2pay_use.Size = New System.Drawing.Size(440, 40)
        Me.lbl_m2pay_use.TabIndex = 3
        Me.lbl_m2pay_use.Text = "xDANE"
        Me.lbl_m2pay_use.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.ForeColor = System.Drawing.Color.White
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance15
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(752, 608)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraButton_Cancel.PressedAppearance = Appearance16
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(126, 72)
        Me.UltraButton_Cancel.TabIndex = 11
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_F_options_2
        '
        Me.lbl_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_2.Location = New System.Drawing.Point(1, 659)
        Me.lbl_F_options_2.Name = "lbl_F_options_2"
        Me.lbl_F_options_2.Size = New System.Drawing.Size(883, 26)
        Me.lbl_F_options_2.TabIndex = 5
        Me.lbl_F_options_2.Text = "ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F_options_1
        '
        Me.lbl_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_1.Location = New System.Drawing.Point(1, 633)
        Me.lbl_F_options_1.Name = "lbl_F_options_1"
        Me.lbl_F_options_1.Size = New System.Drawing.Size(883, 26)
        Me.lbl_F_options_1.TabIndex = 6
        Me.lbl_F_options_1.Text = "ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelGrid
        '
        Me.PanelGrid.Controls.Add(Me.UltraGrid_Main)
        Me.PanelGrid.Controls.Add(Me.UltraButton_down)
        Me.PanelGrid.Controls.Add(Me.UltraButton_up)
        Me.PanelGrid.Location = New System.Drawing.Point(1, 310)
        Me.PanelGrid.Name = "PanelGrid"
        Me.PanelGrid.Size = New System.Drawing.Size(883, 319)
        Me.PanelGrid.TabIndex = 4
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.UltraGrid_Main.Cursor = System.Windows.Forms.Cursors.Default
        Appearance23.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance23
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance8
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance29.FontData.BoldAsString = "True"
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectorAppearance = Appearance29
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance30
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance24.BackColor = System.Drawing.Color.Black
        ScrollBarLook1.Appearance = Appearance24
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(779, 289)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance11
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(787, 80)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraButton_down.PressedAppearance = Appearance12
        Me.UltraButton_down.Size = New System.Drawing.Size(90, 71)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance13
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(787, 3)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraButton_up.PressedAppearance = Appearance14
        Me.UltraButton_up.Size = New System.Drawing.Size(90, 71)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_IZMJENA
        '
        Me.UltraButton_IZMJENA.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraButton_IZMJENA.Appearance = Appearance3
        Me.UltraButton_IZMJENA.Location = New System.Drawing.Point(538, 608)
        Me.UltraButton_IZMJENA.Name = "UltraButton_IZMJENA"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraButton_IZMJENA.PressedAppearance = Appearance4
        Me.UltraButton_IZMJENA.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_IZMJENA.TabIndex = 9
        Me.UltraButton_IZMJENA.Text = "x Izmjena"
        Me.UltraButton_IZMJENA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_BRISI
        '
        Me.UltraButton_BRISI.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraButton_BRISI.Appearance = Appearance1
        Me.UltraButton_BRISI.Location = New System.Drawing.Point(644, 608)
        Me.UltraButton_BRISI.Name = "UltraButton_BRISI"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraButton_BRISI.PressedAppearance = Appearance2
        Me.UltraButton_BRISI.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_BRISI.TabIndex = 10
        Me.UltraButton_BRISI.Text = "x Brisi"
        Me.UltraButton_BRISI.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_UNOS
        '
        Me.UltraButton_UNOS.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraButton_UNOS.Appearance = Appearance9
        Me.UltraButton_UNOS.Location = New System.Drawing.Point(432, 608)
        Me.UltraButton_UNOS.Name = "UltraButton_UNOS"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraButton_UNOS.PressedAppearance = Appearance10
        Me.UltraButton_UNOS.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_UNOS.TabIndex = 8
        Me.UltraButton_UNOS.Text = "x Upis"
        Me.UltraButton_UNOS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_headline
        '
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_headline.Location = New System.Drawing.Point(12, 9)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(866, 49)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "x X M2PAY KARTICNO PLACANJE"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_PLACANJE
        '
        Me.UltraButton_PLACANJE.AcceptsFocus = False
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraButton_PLACANJE.Appearance = Appearance21
        Me.UltraButton_PLACANJE.Location = New System.Drawing.Point(220, 608)
        Me.UltraButton_PLACANJE.Name = "UltraButton_PLACANJE"
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraButton_PLACANJE.PressedAppearance = Appearance22
        Me.UltraButton_PLACANJE.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_PLACANJE.TabIndex = 87
        Me.UltraButton_PLACANJE.Text = "x Vrsta Placanja"
        Me.UltraButton_PLACANJE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(12, 245)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(292, 31)
        Me.lbl_stat_2.TabIndex = 88
        Me.lbl_stat_2.Text = "x Vrsta placanja za m2pay:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_m2pay_placanje
        '
        Me.lbl_m2pay_placanje.AutoEllipsis = True
        Me.lbl_m2pay_placanje.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_m2pay_placanje.ForeColor = System.Drawing.Color.White
        Me.lbl_m2pay_placanje.Location = New System.Drawing.Point(305, 245)
        Me.lbl_m2pay_placanje.Name = "lbl_m2pay_placanje"
        Me.lbl_m2pay_placanje.Size = New System.Drawing.Size(440, 31)
        Me.lbl_m2pay_placanje.TabIndex = 89
        Me.lbl_m2pay_placanje.Text = "x Placanje"
        Me.lbl_m2pay_placanje.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_m2pay_placanje_id
        '
        Me.lbl_m2pay_placanje_id.AutoEllipsis = True
        Me.lbl_m2pay_placanje_id.ForeColor = System.Drawing.Color.White
        Me.lbl_m2pay_placanje_id.Location = New System.Drawing.Point(751, 245)
        Me.lbl_m2pay_placanje_id.Name = "lbl_m2pay_placanje_id"
        Me.lbl_m2pay_placanje_id.Size = New System.Drawing.Size(71, 31)
        Me.lbl_m2pay_placanje_id.TabIndex = 90
        Me.lbl_m2pay_placanje_id.Text = "xID"
        Me.lbl_m2pay_placanje_id.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_m2pay_placanje_id.Visible = False
        '
        'UltraButton_API_KEY_CLOUD
        '
        Me.UltraButton_API_KEY_CLOUD.AcceptsFocus = False
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraButton_API_KEY_CLOUD.Appearance = Appearance17
        Me.UltraButton_API_KEY_CLOUD.Location = New System.Drawing.Point(326, 608)
        Me.UltraButton_API_KEY_CLOUD.Name = "UltraButton_API_KEY_CLOUD"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraButton_API_KEY_CLOUD.PressedAppearance = Appearance18
        Me.UltraButton_API_KEY_CLOUD.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_API_KEY_CLOUD.TabIndex = 91
        Me.UltraButton_API_KEY_CLOUD.Text = "x API Key Cloud"
        Me.UltraButton_API_KEY_CLOUD.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_3.Location = New System.Drawing.Point(12, 277)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(292, 31)
        Me.lbl_stat_3.TabIndex = 92
        Me.lbl_stat_3.Text = "x API Key Cloud:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_m2pay_api_key_cloud
        '
        Me.lbl_m2pay_api_key_cloud.AutoEllipsis = True
        Me.lbl_m2pay_api_key_cloud.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_m2pay_api_key_cloud.ForeColor = System.Drawing.Color.White
        Me.lbl_m2pay_api_key_cloud.Location = New System.Drawing.Point(305, 277)
        Me.lbl_m2pay_api_key_cloud.Name = "lbl_m2pay_api_key_cloud"
        Me.lbl_m2pay_api_key_cloud.Size = New System.Drawing.Size(440, 31)
        Me.lbl_m2pay_api_key_cloud.TabIndex = 93
        Me.lbl_m2pay_api_key_cloud.Text = "x API Key Cloud"
        Me.lbl_m2pay_api_key_cloud.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_AutoNaplata
        '
        Me.UltraButton_AutoNaplata.AcceptsFocus = False
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraButton_AutoNaplata.Appearance = Appearance19
        Me.UltraButton_AutoNaplata.Location = New System.Drawing.Point(114, 608)
        Me.UltraButton_AutoNaplata.Name = "UltraButton_AutoNaplata"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraButton_AutoNaplata.PressedAppearance = Appearance20
        Me.UltraButton_AutoNaplata.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_AutoNaplata.TabIndex = 94
        Me.UltraButton_AutoNaplata.Text = "x Auto naplata"
        Me.UltraButton_AutoNaplata.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_4.Location = New System.Drawing.Point(12, 213)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(292, 31)
        Me.lbl_stat_4.TabIndex = 95
        Me.lbl_stat_4.Text = "x Auto naplata:"
        Me.lbl_stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_m2pay_auto_naplata
        '
        Me.lbl_m2pay_auto_naplata.AutoEllipsis = True
        Me.lbl_m2pay_auto_naplata.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_m2pay_auto_naplata.ForeColor = System.Drawing.Color.White
        Me.lbl_m2pay_auto_naplata.Location = New System.Drawing.Point(305, 213)
        Me.lbl_m2pay_auto_naplata.Name = "lbl_m2pay_auto_naplata"
        Me.lbl_m2pay_auto_naplata.Size = New System.Drawing.Size(440, 31)
        Me.lbl_m2pay_auto_naplata.TabIndex = 96
        Me.lbl_m2pay_auto_naplata.Text = "xDANE"
        Me.lbl_m2pay_auto_naplata.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Service_Pod_ExtSus_Kartice_M2PAY_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(884, 686)
        Me.Controls.Add(Me.lbl_stat_4)
        Me.Controls.Add(Me.lbl_m2pay_auto_naplata)
        Me.Controls.Add(Me.UltraButton_AutoNaplata)
        Me.Controls.Add(Me.lbl_stat_3)
        Me.Controls.Add(Me.lbl_m2pay_api_key_cloud)
        Me.Controls.Add(Me.UltraButton_API_KEY_CLOUD)
        Me.Controls.Add(Me.lbl_m2pay_placanje_id)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.lbl_m2pay_placanje)
        Me.Controls.Add(Me.UltraButton_PLACANJE)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.UltraButton_IZMJENA)
        Me.Controls.Add(Me.UltraButton_BRISI)
        Me.Controls.Add(Me.UltraButton_UNOS)
        Me.Controls.Add(Me.UltraButton_Ukljucivanje)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.PictureBox_Print)
        Me.Controls.Add(Me.lbl_m2pay_use)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lbl_F_options_2)
        Me.Controls.Add(Me.lbl_F_options_1)
        Me.Controls.Add(Me.PanelGrid)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Pod_ExtSus_Kartice_M2PAY_Main"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Pod_ExtSus_Kartice_M2PAY_Main"
        CType(Me.PictureBox_Print, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelGrid.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraButton_Ukljucivanje As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents PictureBox_Print As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_m2pay_use As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents PanelGrid As System.Windows.Forms.Panel
    Friend WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_IZMJENA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_BRISI As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_UNOS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents UltraButton_PLACANJE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_m2pay_placanje As System.Windows.Forms.Label
    Friend WithEvents lbl_m2pay_placanje_id As System.Windows.Forms.Label
    Friend WithEvents UltraButton_API_KEY_CLOUD As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_m2pay_api_key_cloud As System.Windows.Forms.Label
    Friend WithEvents UltraButton_AutoNaplata As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_m2pay_auto_naplata As System.Windows.Forms.Label
End Class
