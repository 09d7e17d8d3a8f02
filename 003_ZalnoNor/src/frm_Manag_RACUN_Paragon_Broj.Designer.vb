<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Manag_RACUN_Paragon_Broj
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
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Manag_RACUN_Paragon_Broj))
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_rest_description = New System.Windows.Forms.Label()
        Me.lbl_SortByDescription = New System.Windows.Forms.Label()
        Me.lbl_main_description = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.UltraButton_UnosParagonBroja = New Infragistics.Win.Misc.UltraButton()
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
        Me.lbl_rest_description.Location = New System.Drawing.Point(0, 64)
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
        Me.lbl_SortByDescription.Location = New System.Drawing.Point(0, 93)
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
        Me.lbl_main_description.Font = New System.Drawing.Font("Tahoma", 32.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main_description.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main_description.Location = New System.Drawing.Point(0, 2)
        Me.lbl_main_description.Name = "lbl_main_description"
        Me.lbl_main_description.Size = New System.Drawing.Size(999, 61)
        Me.lbl_main_description.TabIndex = 0
        Me.lbl_main_description.Text = "x MAIN DESCRIPTION"
        Me.lbl_main_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_UnosParagonBroja)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_PregledSadrzaja)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Redoslijed)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Prikaz)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(9, 633)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(979, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 6
        '
        'UltraButton_UnosParagonBroja
        '
        Me.UltraButton_UnosParagonBroja.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_UnosParagonBroja.Appearance = Appearance1
        Me.UltraButton_UnosParagonBroja.Location = New System.Drawing.Point(621, 3)
        Me.UltraButton_UnosParagonBroja.Name = "UltraButton_UnosParagonBroja"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_UnosParagonBroja.PressedAppearance = Appearance2
        Me.UltraButton_UnosParagonBroja.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_UnosParagonBroja.TabIndex = 4
        Me.UltraButton_UnosParagonBroja.Text = "x Unos paragon broja racuna"
        Me.UltraButton_UnosParagonBroja.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance4
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(796, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance5
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_Cancel.TabIndex = 5
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_PregledSadrzaja
        '
        Me.UltraButton_PregledSadrzaja.AcceptsFocus = False
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_PregledSadrzaja.Appearance = Appearance6
        Me.UltraButton_PregledSadrzaja.Location = New System.Drawing.Point(402, 3)
        Me.UltraButton_PregledSadrzaja.Name = "UltraButton_PregledSadrzaja"
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_PregledSadrzaja.PressedAppearance = Appearance19
        Me.UltraButton_PregledSadrzaja.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_PregledSadrzaja.TabIndex = 2
        Me.UltraButton_PregledSadrzaja.Text = "x Pregled sadrzaja"
        Me.UltraButton_PregledSadrzaja.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Redoslijed
        '
        Me.UltraButton_Redoslijed.AcceptsFocus = False
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.Appearance = Appearance20
        Me.UltraButton_Redoslijed.Location = New System.Drawing.Point(7, 3)
        Me.UltraButton_Redoslijed.Name = "UltraButton_Redoslijed"
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.PressedAppearance = Appearance21
        Me.UltraButton_Redoslijed.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_Redoslijed.TabIndex = 0
        Me.UltraButton_Redoslijed.Text = "x Redoslijed"
        Me.UltraButton_Redoslijed.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Prikaz
        '
        Me.UltraButton_Prikaz.AcceptsFocus = False
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Prikaz.Appearance = Appearance22
        Me.UltraButton_Prikaz.Location = New System.Drawing.Point(201, 3)
        Me.UltraButton_Prikaz.Name = "UltraButton_Prikaz"
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Prikaz.PressedAppearance = Appearance23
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
        Me.PanelMain.Location = New System.Drawing.Point(0, 115)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(999, 549)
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
        Me.PanelMain2.Size = New System.Drawing.Size(999, 515)
        Me.PanelMain2.TabIndex = 0
        '
        'lbl_TOTAL
        '
        Me.lbl_TOTAL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_TOTAL.AutoEllipsis = True
        Me.lbl_TOTAL.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_TOTAL.ForeColor = System.Drawing.Color.White
        Me.lbl_TOTAL.Location = New System.Drawing.Point(10, 474)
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
        Me.lbl_Stat3.Location = New System.Drawing.Point(10, 453)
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
        Me.PanelGrid.Size = New System.Drawing.Size(999, 448)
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
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(96, 445)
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
        Me.UltraButton_page_up.Location = New System.Drawing.Point(3, 3)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance25
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(84, 90)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.ForeColor = System.Drawing.Color.Gray
        Appearance26.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance26.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance26.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance26
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(3, 100)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance27
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(84, 90)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance28.ForeColor = System.Drawing.Color.Gray
        Appearance28.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Appearance28.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance28.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance28
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(3, 295)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance29
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(84, 90)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance30.ForeColor = System.Drawing.Color.Gray
        Appearance30.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        Appearance30.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance30.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance30
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(3, 198)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance31
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(84, 90)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance7
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance8
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance9
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance10
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid_Main.DisplayLayout.RowConnectorColor = System.Drawing.Color.Black
        Appearance11.BackColor = System.Drawing.Color.Black
        ScrollBarLook1.Appearance = Appearance11
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(896, 445)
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
        'frm_Manag_RACUN_Paragon_Broj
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
        Me.Name = "frm_Manag_RACUN_Paragon_Broj"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Manag_RACUN_Paragon_Broj"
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
    Friend WithEvents UltraButton_UnosParagonBroja As Infragistics.Win.Misc.UltraButton
End Class
