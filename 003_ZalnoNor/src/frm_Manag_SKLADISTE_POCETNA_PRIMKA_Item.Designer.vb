<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Manag_SKLADISTE_POCETNA_PRIMKA_Item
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Manag_SKLADISTE_POCETNA_PRIMKA_Item))
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.lbl_stat_07 = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.UltraButton_Redoslijed = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_KreiranjePocetnePrimke = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_sirovine_nula_count = New System.Windows.Forms.Label()
        Me.lbl_stat_03 = New System.Windows.Forms.Label()
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.lbl_stat_08 = New System.Windows.Forms.Label()
        Me.lbl_db_source = New System.Windows.Forms.Label()
        Me.lbl_db_destination = New System.Windows.Forms.Label()
        Me.lbl_sirovine_primka_count = New System.Windows.Forms.Label()
        Me.lbl_stat_04 = New System.Windows.Forms.Label()
        Me.lbl_broj_gresaka_sirovina = New System.Windows.Forms.Label()
        Me.lbl_stat_01 = New System.Windows.Forms.Label()
        Me.lbl_broj_gresaka_kol_fin = New System.Windows.Forms.Label()
        Me.lbl_stat_02 = New System.Windows.Forms.Label()
        Me.lbl_stat_05 = New System.Windows.Forms.Label()
        Me.lbl_stat_06 = New System.Windows.Forms.Label()
        Me.lbl_count_fin_vrij_skladiste_source = New System.Windows.Forms.Label()
        Me.lbl_count_fin_vrij_skladiste_primka = New System.Windows.Forms.Label()
        Me.Panel_Back = New System.Windows.Forms.Panel()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Back.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_description
        '
        Me.lbl_description.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_description.Location = New System.Drawing.Point(0, 45)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(1000, 22)
        Me.lbl_description.TabIndex = 1
        Me.lbl_description.Text = "x Blue POS nudi opciju kreiranja početne primke (tj. početnog stanja) iz odabrane a" & _
            "rhivirane poslovne godine."
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_07
        '
        Me.lbl_stat_07.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_07.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_07.Location = New System.Drawing.Point(2, 68)
        Me.lbl_stat_07.Name = "lbl_stat_07"
        Me.lbl_stat_07.Size = New System.Drawing.Size(315, 18)
        Me.lbl_stat_07.TabIndex = 2
        Me.lbl_stat_07.Tag = ""
        Me.lbl_stat_07.Text = "x Baza podataka sa koje je učitano stanje skladišta:"
        Me.lbl_stat_07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(11, 2)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(971, 42)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x PREBACIVANJE POČETNOG STANJA IZ ARHIVIRANE POSLOVNE GODINE"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Redoslijed)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_KreiranjePocetnePrimke)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(6, 637)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(986, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 21
        '
        'UltraButton_Redoslijed
        '
        Me.UltraButton_Redoslijed.AcceptsFocus = False
        Me.UltraButton_Redoslijed.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.Appearance = Appearance1
        Me.UltraButton_Redoslijed.Location = New System.Drawing.Point(432, 3)
        Me.UltraButton_Redoslijed.Name = "UltraButton_Redoslijed"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.PressedAppearance = Appearance2
        Me.UltraButton_Redoslijed.Size = New System.Drawing.Size(180, 72)
        Me.UltraButton_Redoslijed.TabIndex = 0
        Me.UltraButton_Redoslijed.Text = "x Redoslijed"
        Me.UltraButton_Redoslijed.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance3
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(804, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance4
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(180, 72)
        Me.UltraButton_Cancel.TabIndex = 2
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_KreiranjePocetnePrimke
        '
        Me.UltraButton_KreiranjePocetnePrimke.AcceptsFocus = False
        Me.UltraButton_KreiranjePocetnePrimke.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_KreiranjePocetnePrimke.Appearance = Appearance5
        Me.UltraButton_KreiranjePocetnePrimke.Location = New System.Drawing.Point(618, 3)
        Me.UltraButton_KreiranjePocetnePrimke.Name = "UltraButton_KreiranjePocetnePrimke"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_KreiranjePocetnePrimke.PressedAppearance = Appearance6
        Me.UltraButton_KreiranjePocetnePrimke.Size = New System.Drawing.Size(180, 72)
        Me.UltraButton_KreiranjePocetnePrimke.TabIndex = 1
        Me.UltraButton_KreiranjePocetnePrimke.Text = "x Kreiranje pocetne primke"
        Me.UltraButton_KreiranjePocetnePrimke.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_sirovine_nula_count
        '
        Me.lbl_sirovine_nula_count.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_sirovine_nula_count.AutoEllipsis = True
        Me.lbl_sirovine_nula_count.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sirovine_nula_count.ForeColor = System.Drawing.Color.White
        Me.lbl_sirovine_nula_count.Location = New System.Drawing.Point(709, 520)
        Me.lbl_sirovine_nula_count.Name = "lbl_sirovine_nula_count"
        Me.lbl_sirovine_nula_count.Size = New System.Drawing.Size(152, 22)
        Me.lbl_sirovine_nula_count.TabIndex = 13
        Me.lbl_sirovine_nula_count.Text = "x123456"
        Me.lbl_sirovine_nula_count.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_03
        '
        Me.lbl_stat_03.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_03.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_03.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_03.Location = New System.Drawing.Point(480, 520)
        Me.lbl_stat_03.Name = "lbl_stat_03"
        Me.lbl_stat_03.Size = New System.Drawing.Size(228, 22)
        Me.lbl_stat_03.TabIndex = 12
        Me.lbl_stat_03.Text = "x Broj sirovina sa nulom:"
        Me.lbl_stat_03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Buttons_UpDown
        '
        Me.Panel_Buttons_UpDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_down)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_down)
        Me.Panel_Buttons_UpDown.Location = New System.Drawing.Point(920, 0)
        Me.Panel_Buttons_UpDown.Name = "Panel_Buttons_UpDown"
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(80, 424)
        Me.Panel_Buttons_UpDown.TabIndex = 7
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.ForeColor = System.Drawing.Color.Gray
        Appearance7.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance7
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(3, 3)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance8
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(70, 88)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.ForeColor = System.Drawing.Color.Gray
        Appearance9.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance9
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(3, 98)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance10
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(70, 88)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance11
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(3, 288)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance12
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(70, 88)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance13
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(3, 192)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance14
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(70, 88)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance15
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance16
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance17
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance18
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid_Main.DisplayLayout.RowConnectorColor = System.Drawing.Color.Black
        Appearance19.BackColor = System.Drawing.Color.Black
        ScrollBarLook1.Appearance = Appearance19
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(916, 424)
        Me.UltraGrid_Main.TabIndex = 6
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        Me.lab_F_options.TabIndex = 20
        Me.lab_F_options.Text = "xxx F8 - Brisi   (slovo) - Trazi    ENTER - Pregled podataka    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_08
        '
        Me.lbl_stat_08.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_08.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_08.Location = New System.Drawing.Point(473, 68)
        Me.lbl_stat_08.Name = "lbl_stat_08"
        Me.lbl_stat_08.Size = New System.Drawing.Size(315, 18)
        Me.lbl_stat_08.TabIndex = 4
        Me.lbl_stat_08.Tag = ""
        Me.lbl_stat_08.Text = "x Baza podataka na kojoj se kreira početna primka:"
        Me.lbl_stat_08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_db_source
        '
        Me.lbl_db_source.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_db_source.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_db_source.Location = New System.Drawing.Point(318, 68)
        Me.lbl_db_source.Name = "lbl_db_source"
        Me.lbl_db_source.Size = New System.Drawing.Size(154, 18)
        Me.lbl_db_source.TabIndex = 3
        Me.lbl_db_source.Tag = ""
        Me.lbl_db_source.Text = "x BluePOS_2021"
        Me.lbl_db_source.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_db_destination
        '
        Me.lbl_db_destination.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_db_destination.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_db_destination.Location = New System.Drawing.Point(789, 68)
        Me.lbl_db_destination.Name = "lbl_db_destination"
        Me.lbl_db_destination.Size = New System.Drawing.Size(154, 18)
        Me.lbl_db_destination.TabIndex = 5
        Me.lbl_db_destination.Tag = ""
        Me.lbl_db_destination.Text = "x BluePOS_2021"
        Me.lbl_db_destination.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_sirovine_primka_count
        '
        Me.lbl_sirovine_primka_count.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_sirovine_primka_count.AutoEllipsis = True
        Me.lbl_sirovine_primka_count.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sirovine_primka_count.ForeColor = System.Drawing.Color.White
        Me.lbl_sirovine_primka_count.Location = New System.Drawing.Point(709, 543)
        Me.lbl_sirovine_primka_count.Name = "lbl_sirovine_primka_count"
        Me.lbl_sirovine_primka_count.Size = New System.Drawing.Size(152, 22)
        Me.lbl_sirovine_primka_count.TabIndex = 15
        Me.lbl_sirovine_primka_count.Text = "x123456"
        Me.lbl_sirovine_primka_count.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_04
        '
        Me.lbl_stat_04.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_04.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_04.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_04.Location = New System.Drawing.Point(480, 543)
        Me.lbl_stat_04.Name = "lbl_stat_04"
        Me.lbl_stat_04.Size = New System.Drawing.Size(228, 22)
        Me.lbl_stat_04.TabIndex = 14
        Me.lbl_stat_04.Text = "x Broj sirovina za pocetnu primku:"
        Me.lbl_stat_04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_broj_gresaka_sirovina
        '
        Me.lbl_broj_gresaka_sirovina.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_broj_gresaka_sirovina.AutoEllipsis = True
        Me.lbl_broj_gresaka_sirovina.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_broj_gresaka_sirovina.ForeColor = System.Drawing.Color.White
        Me.lbl_broj_gresaka_sirovina.Location = New System.Drawing.Point(311, 520)
        Me.lbl_broj_gresaka_sirovina.Name = "lbl_broj_gresaka_sirovina"
        Me.lbl_broj_gresaka_sirovina.Size = New System.Drawing.Size(168, 22)
        Me.lbl_broj_gresaka_sirovina.TabIndex = 9
        Me.lbl_broj_gresaka_sirovina.Text = "x34.456.845,65"
        Me.lbl_broj_gresaka_sirovina.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_01
        '
        Me.lbl_stat_01.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_01.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_01.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_01.Location = New System.Drawing.Point(71, 520)
        Me.lbl_stat_01.Name = "lbl_stat_01"
        Me.lbl_stat_01.Size = New System.Drawing.Size(239, 22)
        Me.lbl_stat_01.TabIndex = 8
        Me.lbl_stat_01.Text = "x Broj grešaka sirovina:"
        Me.lbl_stat_01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_broj_gresaka_kol_fin
        '
        Me.lbl_broj_gresaka_kol_fin.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_broj_gresaka_kol_fin.AutoEllipsis = True
        Me.lbl_broj_gresaka_kol_fin.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_broj_gresaka_kol_fin.ForeColor = System.Drawing.Color.White
        Me.lbl_broj_gresaka_kol_fin.Location = New System.Drawing.Point(311, 543)
        Me.lbl_broj_gresaka_kol_fin.Name = "lbl_broj_gresaka_kol_fin"
        Me.lbl_broj_gresaka_kol_fin.Size = New System.Drawing.Size(168, 22)
        Me.lbl_broj_gresaka_kol_fin.TabIndex = 11
        Me.lbl_broj_gresaka_kol_fin.Text = "x34.456.845,65"
        Me.lbl_broj_gresaka_kol_fin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_02
        '
        Me.lbl_stat_02.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_02.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_02.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_02.Location = New System.Drawing.Point(71, 543)
        Me.lbl_stat_02.Name = "lbl_stat_02"
        Me.lbl_stat_02.Size = New System.Drawing.Size(239, 22)
        Me.lbl_stat_02.TabIndex = 10
        Me.lbl_stat_02.Text = "x Broj grešaka Kol. ili Fin. vrijednost:"
        Me.lbl_stat_02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_05
        '
        Me.lbl_stat_05.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_05.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_05.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_05.Location = New System.Drawing.Point(97, 570)
        Me.lbl_stat_05.Name = "lbl_stat_05"
        Me.lbl_stat_05.Size = New System.Drawing.Size(611, 24)
        Me.lbl_stat_05.TabIndex = 16
        Me.lbl_stat_05.Text = "x Finakcijska vrijednost stanja skladišta arhivirane poslovne godine sa koje je uč" & _
            "itano stanje skladišta:"
        Me.lbl_stat_05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_06
        '
        Me.lbl_stat_06.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_06.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_06.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_06.Location = New System.Drawing.Point(97, 607)
        Me.lbl_stat_06.Name = "lbl_stat_06"
        Me.lbl_stat_06.Size = New System.Drawing.Size(611, 20)
        Me.lbl_stat_06.TabIndex = 18
        Me.lbl_stat_06.Text = "x Finakcijska vrijednost koja se prebacuje u početnu primku:"
        Me.lbl_stat_06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_count_fin_vrij_skladiste_source
        '
        Me.lbl_count_fin_vrij_skladiste_source.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_count_fin_vrij_skladiste_source.AutoEllipsis = True
        Me.lbl_count_fin_vrij_skladiste_source.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count_fin_vrij_skladiste_source.ForeColor = System.Drawing.Color.White
        Me.lbl_count_fin_vrij_skladiste_source.Location = New System.Drawing.Point(709, 570)
        Me.lbl_count_fin_vrij_skladiste_source.Name = "lbl_count_fin_vrij_skladiste_source"
        Me.lbl_count_fin_vrij_skladiste_source.Size = New System.Drawing.Size(279, 24)
        Me.lbl_count_fin_vrij_skladiste_source.TabIndex = 17
        Me.lbl_count_fin_vrij_skladiste_source.Text = "x34.456.845,65"
        Me.lbl_count_fin_vrij_skladiste_source.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_count_fin_vrij_skladiste_primka
        '
        Me.lbl_count_fin_vrij_skladiste_primka.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_count_fin_vrij_skladiste_primka.AutoEllipsis = True
        Me.lbl_count_fin_vrij_skladiste_primka.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count_fin_vrij_skladiste_primka.ForeColor = System.Drawing.Color.White
        Me.lbl_count_fin_vrij_skladiste_primka.Location = New System.Drawing.Point(709, 598)
        Me.lbl_count_fin_vrij_skladiste_primka.Name = "lbl_count_fin_vrij_skladiste_primka"
        Me.lbl_count_fin_vrij_skladiste_primka.Size = New System.Drawing.Size(279, 32)
        Me.lbl_count_fin_vrij_skladiste_primka.TabIndex = 19
        Me.lbl_count_fin_vrij_skladiste_primka.Text = "x34.456.845,65"
        Me.lbl_count_fin_vrij_skladiste_primka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Back
        '
        Me.Panel_Back.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Back.Controls.Add(Me.UltraGrid_Main)
        Me.Panel_Back.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.Panel_Back.Location = New System.Drawing.Point(0, 88)
        Me.Panel_Back.Name = "Panel_Back"
        Me.Panel_Back.Size = New System.Drawing.Size(1000, 430)
        Me.Panel_Back.TabIndex = 22
        '
        'frm_Manag_SKLADISTE_POCETNA_PRIMKA_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.Panel_Back)
        Me.Controls.Add(Me.lbl_count_fin_vrij_skladiste_primka)
        Me.Controls.Add(Me.lbl_count_fin_vrij_skladiste_source)
        Me.Controls.Add(Me.lbl_stat_06)
        Me.Controls.Add(Me.lbl_stat_05)
        Me.Controls.Add(Me.lbl_broj_gresaka_kol_fin)
        Me.Controls.Add(Me.lbl_stat_02)
        Me.Controls.Add(Me.lbl_broj_gresaka_sirovina)
        Me.Controls.Add(Me.lbl_stat_01)
        Me.Controls.Add(Me.lbl_sirovine_primka_count)
        Me.Controls.Add(Me.lbl_stat_04)
        Me.Controls.Add(Me.lbl_db_destination)
        Me.Controls.Add(Me.lbl_db_source)
        Me.Controls.Add(Me.lbl_stat_08)
        Me.Controls.Add(Me.lbl_sirovine_nula_count)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lbl_stat_03)
        Me.Controls.Add(Me.lbl_stat_07)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.lab_F_options)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Manag_SKLADISTE_POCETNA_PRIMKA_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Manag_SKLADISTE_POCETNA_PRIMKA_Item"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Back.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_07 As System.Windows.Forms.Label
    Private WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_KreiranjePocetnePrimke As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_sirovine_nula_count As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_03 As System.Windows.Forms.Label
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_08 As System.Windows.Forms.Label
    Friend WithEvents lbl_db_source As System.Windows.Forms.Label
    Friend WithEvents lbl_db_destination As System.Windows.Forms.Label
    Friend WithEvents lbl_sirovine_primka_count As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_04 As System.Windows.Forms.Label
    Friend WithEvents lbl_broj_gresaka_sirovina As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_01 As System.Windows.Forms.Label
    Friend WithEvents lbl_broj_gresaka_kol_fin As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_02 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_05 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_06 As System.Windows.Forms.Label
    Friend WithEvents lbl_count_fin_vrij_skladiste_source As System.Windows.Forms.Label
    Friend WithEvents lbl_count_fin_vrij_skladiste_primka As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Redoslijed As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel_Back As System.Windows.Forms.Panel
End Class
