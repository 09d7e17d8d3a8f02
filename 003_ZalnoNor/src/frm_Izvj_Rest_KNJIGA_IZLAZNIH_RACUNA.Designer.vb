<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Izvj_Rest_KNJIGA_IZLAZNIH_RACUNA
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
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Izvj_Rest_KNJIGA_IZLAZNIH_RACUNA))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook9 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Tisak = New Infragistics.Win.Misc.UltraButton()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat_11 = New System.Windows.Forms.Label()
        Me.lbl_Tot_Ukupno_UKUPNO = New System.Windows.Forms.Label()
        Me.lbl_stat_15 = New System.Windows.Forms.Label()
        Me.lbl_Tot_Ukupno_PNP = New System.Windows.Forms.Label()
        Me.lbl_stat_14 = New System.Windows.Forms.Label()
        Me.lbl_Tot_Ukupno_PDV = New System.Windows.Forms.Label()
        Me.lbl_stat_13 = New System.Windows.Forms.Label()
        Me.lbl_Tot_Ukupno_OSNOVICA = New System.Windows.Forms.Label()
        Me.lbl_stat_12 = New System.Windows.Forms.Label()
        Me.lbl_stat_06 = New System.Windows.Forms.Label()
        Me.lbl_stat_01 = New System.Windows.Forms.Label()
        Me.lbl_Tot_Trans_UKUPNO = New System.Windows.Forms.Label()
        Me.lbl_stat_05 = New System.Windows.Forms.Label()
        Me.lbl_Tot_Trans_PNP = New System.Windows.Forms.Label()
        Me.lbl_stat_04 = New System.Windows.Forms.Label()
        Me.lbl_Tot_Trans_PDV = New System.Windows.Forms.Label()
        Me.lbl_stat_03 = New System.Windows.Forms.Label()
        Me.lbl_Tot_Trans_OSNOVICA = New System.Windows.Forms.Label()
        Me.lbl_stat_02 = New System.Windows.Forms.Label()
        Me.lbl_Tot_Promet_UKUPNO = New System.Windows.Forms.Label()
        Me.lbl_stat_10 = New System.Windows.Forms.Label()
        Me.lbl_Tot_Promet_PNP = New System.Windows.Forms.Label()
        Me.lbl_stat_09 = New System.Windows.Forms.Label()
        Me.lbl_Tot_Promet_PDV = New System.Windows.Forms.Label()
        Me.lbl_stat_08 = New System.Windows.Forms.Label()
        Me.lbl_Tot_Promet_OSNOVICA = New System.Windows.Forms.Label()
        Me.lbl_stat_07 = New System.Windows.Forms.Label()
        Me.lbl_Interval = New System.Windows.Forms.Label()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.lab_F_options = New System.Windows.Forms.Label()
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
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Tisak)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(9, 637)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(979, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 4
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance24.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance24
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(759, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance2
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(220, 72)
        Me.UltraButton_Cancel.TabIndex = 1
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Tisak
        '
        Me.UltraButton_Tisak.AcceptsFocus = False
        Me.UltraButton_Tisak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.Appearance = Appearance3
        Me.UltraButton_Tisak.Location = New System.Drawing.Point(531, 3)
        Me.UltraButton_Tisak.Name = "UltraButton_Tisak"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.PressedAppearance = Appearance4
        Me.UltraButton_Tisak.Size = New System.Drawing.Size(220, 72)
        Me.UltraButton_Tisak.TabIndex = 0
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
        Me.PanelMain.Location = New System.Drawing.Point(1, 88)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(999, 434)
        Me.PanelMain.TabIndex = 2
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance5
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance6
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance7
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance8
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid_Main.DisplayLayout.RowConnectorColor = System.Drawing.Color.Black
        Appearance10.BackColor = System.Drawing.Color.Black
        ScrollBarLook9.Appearance = Appearance10
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook9
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(898, 431)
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
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(94, 431)
        Me.Panel_Buttons_UpDown.TabIndex = 1
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Appearance16.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance16.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance16
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(1, 3)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance17
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance20.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance20.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance20
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(1, 235)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance21
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance18
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(1, 80)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance19
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        Appearance22.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance22.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance22
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(1, 158)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance23
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(84, 74)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_11
        '
        Me.lbl_stat_11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_11.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_11.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_11.Location = New System.Drawing.Point(656, 525)
        Me.lbl_stat_11.Name = "lbl_stat_11"
        Me.lbl_stat_11.Size = New System.Drawing.Size(273, 20)
        Me.lbl_stat_11.TabIndex = 20
        Me.lbl_stat_11.Text = "x UKUPNI PROMET"
        Me.lbl_stat_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Tot_Ukupno_UKUPNO
        '
        Me.lbl_Tot_Ukupno_UKUPNO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Tot_Ukupno_UKUPNO.AutoEllipsis = True
        Me.lbl_Tot_Ukupno_UKUPNO.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Tot_Ukupno_UKUPNO.Location = New System.Drawing.Point(744, 609)
        Me.lbl_Tot_Ukupno_UKUPNO.Name = "lbl_Tot_Ukupno_UKUPNO"
        Me.lbl_Tot_Ukupno_UKUPNO.Size = New System.Drawing.Size(185, 20)
        Me.lbl_Tot_Ukupno_UKUPNO.TabIndex = 28
        Me.lbl_Tot_Ukupno_UKUPNO.Text = "Text goes here"
        Me.lbl_Tot_Ukupno_UKUPNO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_15
        '
        Me.lbl_stat_15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_15.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_15.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_15.Location = New System.Drawing.Point(656, 609)
        Me.lbl_stat_15.Name = "lbl_stat_15"
        Me.lbl_stat_15.Size = New System.Drawing.Size(87, 20)
        Me.lbl_stat_15.TabIndex = 27
        Me.lbl_stat_15.Text = "x Ukupno:"
        Me.lbl_stat_15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Tot_Ukupno_PNP
        '
        Me.lbl_Tot_Ukupno_PNP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Tot_Ukupno_PNP.AutoEllipsis = True
        Me.lbl_Tot_Ukupno_PNP.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Tot_Ukupno_PNP.Location = New System.Drawing.Point(744, 588)
        Me.lbl_Tot_Ukupno_PNP.Name = "lbl_Tot_Ukupno_PNP"
        Me.lbl_Tot_Ukupno_PNP.Size = New System.Drawing.Size(185, 20)
        Me.lbl_Tot_Ukupno_PNP.TabIndex = 26
        Me.lbl_Tot_Ukupno_PNP.Text = "Text goes here"
        Me.lbl_Tot_Ukupno_PNP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_14
        '
        Me.lbl_stat_14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_14.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_14.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_14.Location = New System.Drawing.Point(656, 588)
        Me.lbl_stat_14.Name = "lbl_stat_14"
        Me.lbl_stat_14.Size = New System.Drawing.Size(87, 20)
        Me.lbl_stat_14.TabIndex = 25
        Me.lbl_stat_14.Text = "x PNP:"
        Me.lbl_stat_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Tot_Ukupno_PDV
        '
        Me.lbl_Tot_Ukupno_PDV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Tot_Ukupno_PDV.AutoEllipsis = True
        Me.lbl_Tot_Ukupno_PDV.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Tot_Ukupno_PDV.Location = New System.Drawing.Point(744, 567)
        Me.lbl_Tot_Ukupno_PDV.Name = "lbl_Tot_Ukupno_PDV"
        Me.lbl_Tot_Ukupno_PDV.Size = New System.Drawing.Size(185, 20)
        Me.lbl_Tot_Ukupno_PDV.TabIndex = 24
        Me.lbl_Tot_Ukupno_PDV.Text = "Text goes here"
        Me.lbl_Tot_Ukupno_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_13
        '
        Me.lbl_stat_13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_13.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_13.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_13.Location = New System.Drawing.Point(656, 567)
        Me.lbl_stat_13.Name = "lbl_stat_13"
        Me.lbl_stat_13.Size = New System.Drawing.Size(87, 20)
        Me.lbl_stat_13.TabIndex = 23
        Me.lbl_stat_13.Text = "x PDV:"
        Me.lbl_stat_13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Tot_Ukupno_OSNOVICA
        '
        Me.lbl_Tot_Ukupno_OSNOVICA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Tot_Ukupno_OSNOVICA.AutoEllipsis = True
        Me.lbl_Tot_Ukupno_OSNOVICA.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Tot_Ukupno_OSNOVICA.Location = New System.Drawing.Point(744, 546)
        Me.lbl_Tot_Ukupno_OSNOVICA.Name = "lbl_Tot_Ukupno_OSNOVICA"
        Me.lbl_Tot_Ukupno_OSNOVICA.Size = New System.Drawing.Size(185, 20)
        Me.lbl_Tot_Ukupno_OSNOVICA.TabIndex = 22
        Me.lbl_Tot_Ukupno_OSNOVICA.Text = "Text goes here"
        Me.lbl_Tot_Ukupno_OSNOVICA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_12
        '
        Me.lbl_stat_12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_12.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_12.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_12.Location = New System.Drawing.Point(656, 546)
        Me.lbl_stat_12.Name = "lbl_stat_12"
        Me.lbl_stat_12.Size = New System.Drawing.Size(87, 20)
        Me.lbl_stat_12.TabIndex = 21
        Me.lbl_stat_12.Text = "x Osnovica:"
        Me.lbl_stat_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_06
        '
        Me.lbl_stat_06.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_06.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_06.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_06.Location = New System.Drawing.Point(375, 525)
        Me.lbl_stat_06.Name = "lbl_stat_06"
        Me.lbl_stat_06.Size = New System.Drawing.Size(273, 20)
        Me.lbl_stat_06.TabIndex = 11
        Me.lbl_stat_06.Text = "x DNEVNI PROMETI"
        Me.lbl_stat_06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_01
        '
        Me.lbl_stat_01.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_01.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_01.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_01.Location = New System.Drawing.Point(94, 525)
        Me.lbl_stat_01.Name = "lbl_stat_01"
        Me.lbl_stat_01.Size = New System.Drawing.Size(273, 20)
        Me.lbl_stat_01.TabIndex = 2
        Me.lbl_stat_01.Text = "x TRANSAKCIJSKI RACUNI"
        Me.lbl_stat_01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Tot_Trans_UKUPNO
        '
        Me.lbl_Tot_Trans_UKUPNO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Tot_Trans_UKUPNO.AutoEllipsis = True
        Me.lbl_Tot_Trans_UKUPNO.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Tot_Trans_UKUPNO.Location = New System.Drawing.Point(182, 609)
        Me.lbl_Tot_Trans_UKUPNO.Name = "lbl_Tot_Trans_UKUPNO"
        Me.lbl_Tot_Trans_UKUPNO.Size = New System.Drawing.Size(185, 20)
        Me.lbl_Tot_Trans_UKUPNO.TabIndex = 10
        Me.lbl_Tot_Trans_UKUPNO.Text = "Text goes here"
        Me.lbl_Tot_Trans_UKUPNO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_05
        '
        Me.lbl_stat_05.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_05.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_05.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_05.Location = New System.Drawing.Point(94, 609)
        Me.lbl_stat_05.Name = "lbl_stat_05"
        Me.lbl_stat_05.Size = New System.Drawing.Size(87, 20)
        Me.lbl_stat_05.TabIndex = 9
        Me.lbl_stat_05.Text = "x Ukupno:"
        Me.lbl_stat_05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Tot_Trans_PNP
        '
        Me.lbl_Tot_Trans_PNP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Tot_Trans_PNP.AutoEllipsis = True
        Me.lbl_Tot_Trans_PNP.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Tot_Trans_PNP.Location = New System.Drawing.Point(182, 588)
        Me.lbl_Tot_Trans_PNP.Name = "lbl_Tot_Trans_PNP"
        Me.lbl_Tot_Trans_PNP.Size = New System.Drawing.Size(185, 20)
        Me.lbl_Tot_Trans_PNP.TabIndex = 8
        Me.lbl_Tot_Trans_PNP.Text = "Text goes here"
        Me.lbl_Tot_Trans_PNP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_04
        '
        Me.lbl_stat_04.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_04.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_04.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_04.Location = New System.Drawing.Point(94, 588)
        Me.lbl_stat_04.Name = "lbl_stat_04"
        Me.lbl_stat_04.Size = New System.Drawing.Size(87, 20)
        Me.lbl_stat_04.TabIndex = 7
        Me.lbl_stat_04.Text = "x PNP:"
        Me.lbl_stat_04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Tot_Trans_PDV
        '
        Me.lbl_Tot_Trans_PDV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Tot_Trans_PDV.AutoEllipsis = True
        Me.lbl_Tot_Trans_PDV.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Tot_Trans_PDV.Location = New System.Drawing.Point(182, 567)
        Me.lbl_Tot_Trans_PDV.Name = "lbl_Tot_Trans_PDV"
        Me.lbl_Tot_Trans_PDV.Size = New System.Drawing.Size(185, 20)
        Me.lbl_Tot_Trans_PDV.TabIndex = 6
        Me.lbl_Tot_Trans_PDV.Text = "Text goes here"
        Me.lbl_Tot_Trans_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_03
        '
        Me.lbl_stat_03.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_03.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_03.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_03.Location = New System.Drawing.Point(94, 567)
        Me.lbl_stat_03.Name = "lbl_stat_03"
        Me.lbl_stat_03.Size = New System.Drawing.Size(87, 20)
        Me.lbl_stat_03.TabIndex = 5
        Me.lbl_stat_03.Text = "x PDV:"
        Me.lbl_stat_03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Tot_Trans_OSNOVICA
        '
        Me.lbl_Tot_Trans_OSNOVICA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Tot_Trans_OSNOVICA.AutoEllipsis = True
        Me.lbl_Tot_Trans_OSNOVICA.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Tot_Trans_OSNOVICA.Location = New System.Drawing.Point(182, 546)
        Me.lbl_Tot_Trans_OSNOVICA.Name = "lbl_Tot_Trans_OSNOVICA"
        Me.lbl_Tot_Trans_OSNOVICA.Size = New System.Drawing.Size(185, 20)
        Me.lbl_Tot_Trans_OSNOVICA.TabIndex = 4
        Me.lbl_Tot_Trans_OSNOVICA.Text = "Text goes here"
        Me.lbl_Tot_Trans_OSNOVICA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_02
        '
        Me.lbl_stat_02.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_02.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_02.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_02.Location = New System.Drawing.Point(94, 546)
        Me.lbl_stat_02.Name = "lbl_stat_02"
        Me.lbl_stat_02.Size = New System.Drawing.Size(87, 20)
        Me.lbl_stat_02.TabIndex = 3
        Me.lbl_stat_02.Text = "x Osnovica:"
        Me.lbl_stat_02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Tot_Promet_UKUPNO
        '
        Me.lbl_Tot_Promet_UKUPNO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Tot_Promet_UKUPNO.AutoEllipsis = True
        Me.lbl_Tot_Promet_UKUPNO.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Tot_Promet_UKUPNO.Location = New System.Drawing.Point(463, 609)
        Me.lbl_Tot_Promet_UKUPNO.Name = "lbl_Tot_Promet_UKUPNO"
        Me.lbl_Tot_Promet_UKUPNO.Size = New System.Drawing.Size(185, 20)
        Me.lbl_Tot_Promet_UKUPNO.TabIndex = 19
        Me.lbl_Tot_Promet_UKUPNO.Text = "Text goes here"
        Me.lbl_Tot_Promet_UKUPNO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_10
        '
        Me.lbl_stat_10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_10.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_10.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_10.Location = New System.Drawing.Point(375, 609)
        Me.lbl_stat_10.Name = "lbl_stat_10"
        Me.lbl_stat_10.Size = New System.Drawing.Size(87, 20)
        Me.lbl_stat_10.TabIndex = 18
        Me.lbl_stat_10.Text = "x Ukupno:"
        Me.lbl_stat_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Tot_Promet_PNP
        '
        Me.lbl_Tot_Promet_PNP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Tot_Promet_PNP.AutoEllipsis = True
        Me.lbl_Tot_Promet_PNP.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Tot_Promet_PNP.Location = New System.Drawing.Point(463, 588)
        Me.lbl_Tot_Promet_PNP.Name = "lbl_Tot_Promet_PNP"
        Me.lbl_Tot_Promet_PNP.Size = New System.Drawing.Size(185, 20)
        Me.lbl_Tot_Promet_PNP.TabIndex = 17
        Me.lbl_Tot_Promet_PNP.Text = "Text goes here"
        Me.lbl_Tot_Promet_PNP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_09
        '
        Me.lbl_stat_09.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_09.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_09.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_09.Location = New System.Drawing.Point(375, 588)
        Me.lbl_stat_09.Name = "lbl_stat_09"
        Me.lbl_stat_09.Size = New System.Drawing.Size(87, 20)
        Me.lbl_stat_09.TabIndex = 16
        Me.lbl_stat_09.Text = "x PNP:"
        Me.lbl_stat_09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Tot_Promet_PDV
        '
        Me.lbl_Tot_Promet_PDV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Tot_Promet_PDV.AutoEllipsis = True
        Me.lbl_Tot_Promet_PDV.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Tot_Promet_PDV.Location = New System.Drawing.Point(463, 567)
        Me.lbl_Tot_Promet_PDV.Name = "lbl_Tot_Promet_PDV"
        Me.lbl_Tot_Promet_PDV.Size = New System.Drawing.Size(185, 20)
        Me.lbl_Tot_Promet_PDV.TabIndex = 15
        Me.lbl_Tot_Promet_PDV.Text = "Text goes here"
        Me.lbl_Tot_Promet_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_08
        '
        Me.lbl_stat_08.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_08.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_08.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_08.Location = New System.Drawing.Point(375, 567)
        Me.lbl_stat_08.Name = "lbl_stat_08"
        Me.lbl_stat_08.Size = New System.Drawing.Size(87, 20)
        Me.lbl_stat_08.TabIndex = 14
        Me.lbl_stat_08.Text = "x PDV:"
        Me.lbl_stat_08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Tot_Promet_OSNOVICA
        '
        Me.lbl_Tot_Promet_OSNOVICA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Tot_Promet_OSNOVICA.AutoEllipsis = True
        Me.lbl_Tot_Promet_OSNOVICA.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Tot_Promet_OSNOVICA.Location = New System.Drawing.Point(463, 546)
        Me.lbl_Tot_Promet_OSNOVICA.Name = "lbl_Tot_Promet_OSNOVICA"
        Me.lbl_Tot_Promet_OSNOVICA.Size = New System.Drawing.Size(185, 20)
        Me.lbl_Tot_Promet_OSNOVICA.TabIndex = 13
        Me.lbl_Tot_Promet_OSNOVICA.Text = "Text goes here"
        Me.lbl_Tot_Promet_OSNOVICA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_07
        '
        Me.lbl_stat_07.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_07.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_07.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_07.Location = New System.Drawing.Point(375, 546)
        Me.lbl_stat_07.Name = "lbl_stat_07"
        Me.lbl_stat_07.Size = New System.Drawing.Size(87, 20)
        Me.lbl_stat_07.TabIndex = 12
        Me.lbl_stat_07.Text = "x Osnovica:"
        Me.lbl_stat_07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Interval
        '
        Me.lbl_Interval.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Interval.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Interval.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Interval.Location = New System.Drawing.Point(14, 61)
        Me.lbl_Interval.Name = "lbl_Interval"
        Me.lbl_Interval.Size = New System.Drawing.Size(962, 24)
        Me.lbl_Interval.TabIndex = 1
        Me.lbl_Interval.Text = "x Vremenski interval: 25.12.2010 - 25.12.2010"
        Me.lbl_Interval.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_headline
        '
        Me.lbl_headline.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 32.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_headline.Location = New System.Drawing.Point(14, 1)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(962, 59)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "x KNJIGA IZLAZNIH RACUNA"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.lab_F_options.TabIndex = 3
        Me.lab_F_options.Text = "xxx F2 - Redoslijed    F7 - Ispis    F8 - Briši narudžbu    F12 - Briši sve" & _
    " narudžbe    ENTER - Detalji narudžbe    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Izvj_Rest_KNJIGA_IZLAZNIH_RACUNA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.lbl_stat_11)
        Me.Controls.Add(Me.lbl_Tot_Ukupno_UKUPNO)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.lbl_stat_15)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.lbl_Tot_Ukupno_PNP)
        Me.Controls.Add(Me.lbl_Interval)
        Me.Controls.Add(Me.lbl_stat_14)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.lbl_Tot_Ukupno_PDV)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.lbl_stat_13)
        Me.Controls.Add(Me.lbl_stat_07)
        Me.Controls.Add(Me.lbl_Tot_Ukupno_OSNOVICA)
        Me.Controls.Add(Me.lbl_Tot_Promet_OSNOVICA)
        Me.Controls.Add(Me.lbl_stat_12)
        Me.Controls.Add(Me.lbl_stat_08)
        Me.Controls.Add(Me.lbl_stat_06)
        Me.Controls.Add(Me.lbl_Tot_Promet_PDV)
        Me.Controls.Add(Me.lbl_stat_01)
        Me.Controls.Add(Me.lbl_stat_09)
        Me.Controls.Add(Me.lbl_Tot_Trans_UKUPNO)
        Me.Controls.Add(Me.lbl_Tot_Promet_PNP)
        Me.Controls.Add(Me.lbl_stat_05)
        Me.Controls.Add(Me.lbl_stat_10)
        Me.Controls.Add(Me.lbl_Tot_Trans_PNP)
        Me.Controls.Add(Me.lbl_Tot_Promet_UKUPNO)
        Me.Controls.Add(Me.lbl_stat_04)
        Me.Controls.Add(Me.lbl_stat_02)
        Me.Controls.Add(Me.lbl_Tot_Trans_PDV)
        Me.Controls.Add(Me.lbl_Tot_Trans_OSNOVICA)
        Me.Controls.Add(Me.lbl_stat_03)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Izvj_Rest_KNJIGA_IZLAZNIH_RACUNA"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Izvj_Rest_KNJIGA_IZLAZNIH_RACUNA"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.PanelMain.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Tisak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Dim WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_Interval As System.Windows.Forms.Label
    Dim WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_06 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_01 As System.Windows.Forms.Label
    Friend WithEvents lbl_Tot_Trans_UKUPNO As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_05 As System.Windows.Forms.Label
    Friend WithEvents lbl_Tot_Trans_PNP As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_04 As System.Windows.Forms.Label
    Friend WithEvents lbl_Tot_Trans_PDV As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_03 As System.Windows.Forms.Label
    Friend WithEvents lbl_Tot_Trans_OSNOVICA As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_02 As System.Windows.Forms.Label
    Friend WithEvents lbl_Tot_Promet_UKUPNO As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_10 As System.Windows.Forms.Label
    Friend WithEvents lbl_Tot_Promet_PNP As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_09 As System.Windows.Forms.Label
    Friend WithEvents lbl_Tot_Promet_PDV As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_08 As System.Windows.Forms.Label
    Friend WithEvents lbl_Tot_Promet_OSNOVICA As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_07 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_11 As System.Windows.Forms.Label
    Friend WithEvents lbl_Tot_Ukupno_UKUPNO As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_15 As System.Windows.Forms.Label
    Friend WithEvents lbl_Tot_Ukupno_PNP As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_14 As System.Windows.Forms.Label
    Friend WithEvents lbl_Tot_Ukupno_PDV As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_13 As System.Windows.Forms.Label
    Friend WithEvents lbl_Tot_Ukupno_OSNOVICA As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_12 As System.Windows.Forms.Label
End Class
