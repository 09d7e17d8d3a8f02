<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Osnovno_STOLOVI_List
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
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Osnovno_STOLOVI_List))
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBar_Look As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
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
        Me.UltraButton_Brisi = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Izmjena = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Upis = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.lbl_Description = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.PictureBox_TABLE = New System.Windows.Forms.PictureBox()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_broj_stola = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_opis_stola = New System.Windows.Forms.Label()
        Me.PictureBox_KOCKA = New System.Windows.Forms.PictureBox()
        Me.PictureBox_VER_ROUND = New System.Windows.Forms.PictureBox()
        Me.PictureBox_VER = New System.Windows.Forms.PictureBox()
        Me.PictureBox_HOR_ROUND = New System.Windows.Forms.PictureBox()
        Me.PictureBox_HOR = New System.Windows.Forms.PictureBox()
        Me.PictureBox_KRUG = New System.Windows.Forms.PictureBox()
        Me.UltraButton_AutoUnos = New Infragistics.Win.Misc.UltraButton()
        Me.PanelMain.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_TABLE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_KOCKA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_VER_ROUND, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_VER, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_HOR_ROUND, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_HOR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_KRUG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraButton_Brisi
        '
        Me.UltraButton_Brisi.AcceptsFocus = False
        Me.UltraButton_Brisi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Brisi.Appearance = Appearance1
        Me.UltraButton_Brisi.Location = New System.Drawing.Point(325, 576)
        Me.UltraButton_Brisi.Name = "UltraButton_Brisi"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Brisi.PressedAppearance = Appearance2
        Me.UltraButton_Brisi.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_Brisi.TabIndex = 12
        Me.UltraButton_Brisi.Text = "xBrisanje"
        Me.UltraButton_Brisi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Izmjena
        '
        Me.UltraButton_Izmjena.AcceptsFocus = False
        Me.UltraButton_Izmjena.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Izmjena.Appearance = Appearance3
        Me.UltraButton_Izmjena.Location = New System.Drawing.Point(219, 576)
        Me.UltraButton_Izmjena.Name = "UltraButton_Izmjena"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Izmjena.PressedAppearance = Appearance4
        Me.UltraButton_Izmjena.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_Izmjena.TabIndex = 11
        Me.UltraButton_Izmjena.Text = "xIzmjena"
        Me.UltraButton_Izmjena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Upis
        '
        Me.UltraButton_Upis.AcceptsFocus = False
        Me.UltraButton_Upis.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Upis.Appearance = Appearance5
        Me.UltraButton_Upis.Location = New System.Drawing.Point(113, 576)
        Me.UltraButton_Upis.Name = "UltraButton_Upis"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Upis.PressedAppearance = Appearance6
        Me.UltraButton_Upis.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_Upis.TabIndex = 10
        Me.UltraButton_Upis.Text = "xUpis"
        Me.UltraButton_Upis.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance7
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(432, 576)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance8
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_Cancel.TabIndex = 13
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanelMain
        '
        Me.PanelMain.Controls.Add(Me.UltraGrid_Main)
        Me.PanelMain.Controls.Add(Me.UltraButton_page_up)
        Me.PanelMain.Controls.Add(Me.UltraButton_up)
        Me.PanelMain.Controls.Add(Me.UltraButton_down)
        Me.PanelMain.Controls.Add(Me.UltraButton_page_down)
        Me.PanelMain.Location = New System.Drawing.Point(0, 187)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(540, 413)
        Me.PanelMain.TabIndex = 6
        '
        'UltraGrid_Main
        '
        Appearance9.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance9
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.[None]
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.ThemedElementAlpha = Infragistics.Win.Alpha.[Opaque]
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance12
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.[None]
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[None]
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance13.BackColor = System.Drawing.Color.Black
        ScrollBar_Look.Appearance = Appearance13
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBar_Look
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(441, 383)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.ForeColor = System.Drawing.Color.Gray
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance14.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance14
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(448, 5)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance15
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(84, 90)
        Me.UltraButton_page_up.TabIndex = 1
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Appearance16.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance16.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance16
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(448, 101)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance17
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(84, 90)
        Me.UltraButton_up.TabIndex = 2
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance18
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(448, 197)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance19
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(84, 90)
        Me.UltraButton_down.TabIndex = 3
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        Me.UltraButton_page_down.Location = New System.Drawing.Point(448, 293)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance21
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(84, 90)
        Me.UltraButton_page_down.TabIndex = 4
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(0, 603)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(540, 26)
        Me.lab_F_options_1.TabIndex = 8
        Me.lab_F_options_1.Text = "xxx F2 - Redoslijed    f3 - Notmativ"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(0, 629)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(540, 26)
        Me.lab_F_options_2.TabIndex = 7
        Me.lab_F_options_2.Text = "xxx F8 - Brisi   ENTER - Pregled podataka"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Description
        '
        Me.lbl_Description.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Description.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_Description.Location = New System.Drawing.Point(12, 64)
        Me.lbl_Description.Name = "lbl_Description"
        Me.lbl_Description.Size = New System.Drawing.Size(289, 54)
        Me.lbl_Description.TabIndex = 1
        Me.lbl_Description.Text = "x Description text goes here"
        Me.lbl_Description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(4, 3)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(526, 60)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x LISTA STOLOVA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox_TABLE
        '
        Me.PictureBox_TABLE.Image = My.Resources.Resources.bcimg_St_Kocka_Empty_Blue
        Me.PictureBox_TABLE.Location = New System.Drawing.Point(409, 64)
        Me.PictureBox_TABLE.Name = "PictureBox_TABLE"
        Me.PictureBox_TABLE.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox_TABLE.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_TABLE.TabIndex = 20
        Me.PictureBox_TABLE.TabStop = False
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(12, 120)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(218, 31)
        Me.lbl_stat_1.TabIndex = 2
        Me.lbl_stat_1.Text = "x Broj stola:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_broj_stola
        '
        Me.lbl_broj_stola.AutoEllipsis = True
        Me.lbl_broj_stola.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_broj_stola.Location = New System.Drawing.Point(231, 120)
        Me.lbl_broj_stola.Name = "lbl_broj_stola"
        Me.lbl_broj_stola.Size = New System.Drawing.Size(90, 31)
        Me.lbl_broj_stola.TabIndex = 3
        Me.lbl_broj_stola.Text = "x kol"
        Me.lbl_broj_stola.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(12, 152)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(218, 31)
        Me.lbl_stat_2.TabIndex = 4
        Me.lbl_stat_2.Text = "x Opis stola:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_opis_stola
        '
        Me.lbl_opis_stola.AutoEllipsis = True
        Me.lbl_opis_stola.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_opis_stola.Location = New System.Drawing.Point(231, 152)
        Me.lbl_opis_stola.Name = "lbl_opis_stola"
        Me.lbl_opis_stola.Size = New System.Drawing.Size(149, 31)
        Me.lbl_opis_stola.TabIndex = 5
        Me.lbl_opis_stola.Text = "x kol"
        Me.lbl_opis_stola.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox_KOCKA
        '
        Me.PictureBox_KOCKA.Image = My.Resources.Resources.bcimg_St_Kocka_Empty_Blue
        Me.PictureBox_KOCKA.Location = New System.Drawing.Point(353, 66)
        Me.PictureBox_KOCKA.Name = "PictureBox_KOCKA"
        Me.PictureBox_KOCKA.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_KOCKA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_KOCKA.TabIndex = 32
        Me.PictureBox_KOCKA.TabStop = False
        Me.PictureBox_KOCKA.Visible = False
        '
        'PictureBox_VER_ROUND
        '
        Me.PictureBox_VER_ROUND.Image = My.Resources.Resources.bcimg_St_VerRound_Empty_Blue
        Me.PictureBox_VER_ROUND.Location = New System.Drawing.Point(379, 108)
        Me.PictureBox_VER_ROUND.Name = "PictureBox_VER_ROUND"
        Me.PictureBox_VER_ROUND.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_VER_ROUND.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_VER_ROUND.TabIndex = 31
        Me.PictureBox_VER_ROUND.TabStop = False
        Me.PictureBox_VER_ROUND.Visible = False
        '
        'PictureBox_VER
        '
        Me.PictureBox_VER.Image = My.Resources.Resources.bcimg_St_Ver_Empty_Blue
        Me.PictureBox_VER.Location = New System.Drawing.Point(379, 66)
        Me.PictureBox_VER.Name = "PictureBox_VER"
        Me.PictureBox_VER.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_VER.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_VER.TabIndex = 30
        Me.PictureBox_VER.TabStop = False
        Me.PictureBox_VER.Visible = False
        '
        'PictureBox_HOR_ROUND
        '
        Me.PictureBox_HOR_ROUND.Image = My.Resources.Resources.bcimg_St_HorRound_Empty_Blue
        Me.PictureBox_HOR_ROUND.Location = New System.Drawing.Point(379, 87)
        Me.PictureBox_HOR_ROUND.Name = "PictureBox_HOR_ROUND"
        Me.PictureBox_HOR_ROUND.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_HOR_ROUND.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_HOR_ROUND.TabIndex = 29
        Me.PictureBox_HOR_ROUND.TabStop = False
        Me.PictureBox_HOR_ROUND.Visible = False
        '
        'PictureBox_HOR
        '
        Me.PictureBox_HOR.Image = My.Resources.Resources.bcimg_St_Hor_Empty_Blue
        Me.PictureBox_HOR.Location = New System.Drawing.Point(353, 108)
        Me.PictureBox_HOR.Name = "PictureBox_HOR"
        Me.PictureBox_HOR.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_HOR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_HOR.TabIndex = 28
        Me.PictureBox_HOR.TabStop = False
        Me.PictureBox_HOR.Visible = False
        '
        'PictureBox_KRUG
        '
        Me.PictureBox_KRUG.Image = My.Resources.Resources.bcimg_St_Circ_Empty_Blue
        Me.PictureBox_KRUG.Location = New System.Drawing.Point(353, 87)
        Me.PictureBox_KRUG.Name = "PictureBox_KRUG"
        Me.PictureBox_KRUG.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_KRUG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_KRUG.TabIndex = 27
        Me.PictureBox_KRUG.TabStop = False
        Me.PictureBox_KRUG.Visible = False
        '
        'UltraButton_AutoUnos
        '
        Me.UltraButton_AutoUnos.AcceptsFocus = False
        Me.UltraButton_AutoUnos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_AutoUnos.Appearance = Appearance22
        Me.UltraButton_AutoUnos.Location = New System.Drawing.Point(7, 576)
        Me.UltraButton_AutoUnos.Name = "UltraButton_AutoUnos"
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_AutoUnos.PressedAppearance = Appearance23
        Me.UltraButton_AutoUnos.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_AutoUnos.TabIndex = 9
        Me.UltraButton_AutoUnos.Text = "xAuto unos"
        Me.UltraButton_AutoUnos.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Osnovno_STOLOVI_List
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(540, 656)
        Me.Controls.Add(Me.UltraButton_AutoUnos)
        Me.Controls.Add(Me.PictureBox_KOCKA)
        Me.Controls.Add(Me.PictureBox_VER_ROUND)
        Me.Controls.Add(Me.PictureBox_VER)
        Me.Controls.Add(Me.PictureBox_HOR_ROUND)
        Me.Controls.Add(Me.PictureBox_HOR)
        Me.Controls.Add(Me.PictureBox_KRUG)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.lbl_opis_stola)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.lbl_broj_stola)
        Me.Controls.Add(Me.lbl_Description)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.PictureBox_TABLE)
        Me.Controls.Add(Me.UltraButton_Brisi)
        Me.Controls.Add(Me.UltraButton_Izmjena)
        Me.Controls.Add(Me.UltraButton_Upis)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Osnovno_STOLOVI_List"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Osnovno_STOLOVI_List"
        Me.PanelMain.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_TABLE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_KOCKA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_VER_ROUND, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_VER, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_HOR_ROUND, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_HOR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_KRUG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraButton_Brisi As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Izmjena As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Upis As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox_TABLE As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Description As System.Windows.Forms.Label
    Private WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_broj_stola As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_opis_stola As System.Windows.Forms.Label
    Friend WithEvents PictureBox_KOCKA As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_VER_ROUND As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_VER As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_HOR_ROUND As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_HOR As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_KRUG As System.Windows.Forms.PictureBox
    Friend WithEvents UltraButton_AutoUnos As Infragistics.Win.Misc.UltraButton
End Class
