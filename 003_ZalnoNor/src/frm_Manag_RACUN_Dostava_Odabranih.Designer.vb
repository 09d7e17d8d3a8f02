<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Manag_RACUN_Dostava_Odabranih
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
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Manag_RACUN_Dostava_Odabranih))
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim scrollbarlook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_rest_description = New System.Windows.Forms.Label()
        Me.lbl_SortByDescription = New System.Windows.Forms.Label()
        Me.lbl_main_description = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.UltraButton_StartPotpisivanje = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_PregledSadrzaja = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Redoslijed = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Prikaz = New Infragistics.Win.Misc.UltraButton()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.PanelMain2 = New System.Windows.Forms.Panel()
        Me.lbl_TOTAL = New System.Windows.Forms.Label()
        Me.lbl_Stat3 = New System.Windows.Forms.Label()
        Me.PanelGrid = New System.Windows.Forms.Panel()
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.PanelMain.SuspendLayout()
        Me.PanelMain2.SuspendLayout()
        Me.PanelGrid.SuspendLayout()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_rest_description
        '
        Me.lbl_rest_description.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_rest_description.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_rest_description.Location = New System.Drawing.Point(0, 54)
        Me.lbl_rest_description.Name = "lbl_rest_description"
        Me.lbl_rest_description.Size = New System.Drawing.Size(1000, 28)
        Me.lbl_rest_description.TabIndex = 1
        Me.lbl_rest_description.Text = "x REST DESCRIPTION"
        Me.lbl_rest_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_SortByDescription
        '
        Me.lbl_SortByDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_SortByDescription.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_SortByDescription.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_SortByDescription.Location = New System.Drawing.Point(0, 83)
        Me.lbl_SortByDescription.Name = "lbl_SortByDescription"
        Me.lbl_SortByDescription.Size = New System.Drawing.Size(999, 18)
        Me.lbl_SortByDescription.TabIndex = 2
        Me.lbl_SortByDescription.Text = "x Slozeno prema: broju racuna"
        Me.lbl_SortByDescription.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main_description
        '
        Me.lbl_main_description.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main_description.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main_description.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main_description.Location = New System.Drawing.Point(5, 1)
        Me.lbl_main_description.Name = "lbl_main_description"
        Me.lbl_main_description.Size = New System.Drawing.Size(982, 52)
        Me.lbl_main_description.TabIndex = 0
        Me.lbl_main_description.Text = "x MAIN DESCRIPTION"
        Me.lbl_main_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_StartPotpisivanje)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_PregledSadrzaja)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Redoslijed)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Prikaz)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(9, 633)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(979, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 6
        '
        'UltraButton_StartPotpisivanje
        '
        Me.UltraButton_StartPotpisivanje.AcceptsFocus = False
        appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_StartPotpisivanje.Appearance = appearance1
        Me.UltraButton_StartPotpisivanje.Location = New System.Drawing.Point(606, 3)
        Me.UltraButton_StartPotpisivanje.Name = "UltraButton_StartPotpisivanje"
        appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_StartPotpisivanje.PressedAppearance = appearance2
        Me.UltraButton_StartPotpisivanje.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_StartPotpisivanje.TabIndex = 4
        Me.UltraButton_StartPotpisivanje.Text = "x Pokretanje potpisivanja"
        Me.UltraButton_StartPotpisivanje.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance3.FontData.BoldAsString = "True"
        appearance3.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = appearance3
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(796, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = appearance4
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_Cancel.TabIndex = 5
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_PregledSadrzaja
        '
        Me.UltraButton_PregledSadrzaja.AcceptsFocus = False
        appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_PregledSadrzaja.Appearance = appearance5
        Me.UltraButton_PregledSadrzaja.Location = New System.Drawing.Point(387, 3)
        Me.UltraButton_PregledSadrzaja.Name = "UltraButton_PregledSadrzaja"
        appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_PregledSadrzaja.PressedAppearance = appearance6
        Me.UltraButton_PregledSadrzaja.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_PregledSadrzaja.TabIndex = 2
        Me.UltraButton_PregledSadrzaja.Text = "x Pregled sadrzaja"
        Me.UltraButton_PregledSadrzaja.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Redoslijed
        '
        Me.UltraButton_Redoslijed.AcceptsFocus = False
        appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.Appearance = appearance7
        Me.UltraButton_Redoslijed.Location = New System.Drawing.Point(7, 3)
        Me.UltraButton_Redoslijed.Name = "UltraButton_Redoslijed"
        appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.PressedAppearance = appearance8
        Me.UltraButton_Redoslijed.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_Redoslijed.TabIndex = 0
        Me.UltraButton_Redoslijed.Text = "x Redoslijed"
        Me.UltraButton_Redoslijed.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Prikaz
        '
        Me.UltraButton_Prikaz.AcceptsFocus = False
        appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Prikaz.Appearance = appearance9
        Me.UltraButton_Prikaz.Location = New System.Drawing.Point(193, 3)
        Me.UltraButton_Prikaz.Name = "UltraButton_Prikaz"
        appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Prikaz.PressedAppearance = appearance10
        Me.UltraButton_Prikaz.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_Prikaz.TabIndex = 1
        Me.UltraButton_Prikaz.Text = "x Prikaz"
        Me.UltraButton_Prikaz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanelMain
        '
        Me.PanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain.Controls.Add(Me.PanelMain2)
        Me.PanelMain.Location = New System.Drawing.Point(0, 103)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(999, 563)
        Me.PanelMain.TabIndex = 3
        '
        'PanelMain2
        '
        Me.PanelMain2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain2.Controls.Add(Me.lbl_TOTAL)
        Me.PanelMain2.Controls.Add(Me.lbl_Stat3)
        Me.PanelMain2.Controls.Add(Me.PanelGrid)
        Me.PanelMain2.Location = New System.Drawing.Point(0, 0)
        Me.PanelMain2.Name = "PanelMain2"
        Me.PanelMain2.Size = New System.Drawing.Size(999, 530)
        Me.PanelMain2.TabIndex = 0
        '
        'lbl_TOTAL
        '
        Me.lbl_TOTAL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_TOTAL.AutoEllipsis = True
        Me.lbl_TOTAL.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_TOTAL.ForeColor = System.Drawing.Color.White
        Me.lbl_TOTAL.Location = New System.Drawing.Point(10, 488)
        Me.lbl_TOTAL.Name = "lbl_TOTAL"
        Me.lbl_TOTAL.Size = New System.Drawing.Size(972, 36)
        Me.lbl_TOTAL.TabIndex = 2
        Me.lbl_TOTAL.Text = "x34.456.845,65"
        Me.lbl_TOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat3
        '
        Me.lbl_Stat3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat3.Location = New System.Drawing.Point(10, 467)
        Me.lbl_Stat3.Name = "lbl_Stat3"
        Me.lbl_Stat3.Size = New System.Drawing.Size(972, 20)
        Me.lbl_Stat3.TabIndex = 1
        Me.lbl_Stat3.Text = "x Ukupno:"
        Me.lbl_Stat3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.PanelGrid.Size = New System.Drawing.Size(999, 463)
        Me.PanelGrid.TabIndex = 0
        '
        'Panel_Buttons_UpDown
        '
        Me.Panel_Buttons_UpDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_down)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_down)
        Me.Panel_Buttons_UpDown.Location = New System.Drawing.Point(902, 0)
        Me.Panel_Buttons_UpDown.Name = "Panel_Buttons_UpDown"
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(96, 460)
        Me.Panel_Buttons_UpDown.TabIndex = 1
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance11.ForeColor = System.Drawing.Color.Gray
        appearance11.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = appearance11
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(3, 3)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = appearance12
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(84, 98)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance13.ForeColor = System.Drawing.Color.Gray
        appearance13.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = appearance13
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(3, 107)
        Me.UltraButton_up.Name = "UltraButton_up"
        appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = appearance14
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(84, 98)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance15.ForeColor = System.Drawing.Color.Gray
        appearance15.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = appearance15
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(3, 312)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = appearance16
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(84, 98)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance17.ForeColor = System.Drawing.Color.Gray
        appearance17.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        appearance17.ImageHAlign = Infragistics.Win.HAlign.Center
        appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = appearance17
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(3, 209)
        Me.UltraButton_down.Name = "UltraButton_down"
        appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = appearance18
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(84, 98)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        appearance19.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = appearance19
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        appearance20.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = appearance20
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance21.FontData.BoldAsString = "True"
        appearance21.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = appearance21
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = appearance22
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid_Main.DisplayLayout.RowConnectorColor = System.Drawing.Color.Black
        appearance23.BackColor = System.Drawing.Color.Black
        scrollbarlook1.Appearance = appearance23
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = scrollbarlook1
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(896, 460)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(0, 693)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(1000, 26)
        Me.lab_F_options_2.TabIndex = 4
        Me.lab_F_options_2.Text = "xxx F8 - Brisi   (slovo) - Trazi    ENTER - Pregled podataka    ESC - Izlaz"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(0, 667)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(1000, 26)
        Me.lab_F_options_1.TabIndex = 5
        Me.lab_F_options_1.Text = "xxx F8 - Brisi   (slovo) - Trazi    ENTER - Pregled podataka    ESC - Izlaz"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Manag_RACUN_Dostava_Odabranih
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.lbl_rest_description)
        Me.Controls.Add(Me.lbl_SortByDescription)
        Me.Controls.Add(Me.lbl_main_description)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.PanelMain)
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
        Me.Name = "frm_Manag_RACUN_Dostava_Odabranih"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Manag_RACUN_Dostava_Odabranih"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.PanelMain.ResumeLayout(False)
        Me.PanelMain2.ResumeLayout(False)
        Me.PanelGrid.ResumeLayout(False)
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_rest_description As System.Windows.Forms.Label
    Friend WithEvents lbl_SortByDescription As System.Windows.Forms.Label
    Private WithEvents lbl_main_description As System.Windows.Forms.Label
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_PregledSadrzaja As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Redoslijed As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Prikaz As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents PanelMain2 As System.Windows.Forms.Panel
    Friend WithEvents lbl_TOTAL As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat3 As System.Windows.Forms.Label
    Friend WithEvents PanelGrid As System.Windows.Forms.Panel
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_StartPotpisivanje As Infragistics.Win.Misc.UltraButton
End Class
