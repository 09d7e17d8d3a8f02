<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Osnovno_ARTIKLI_KPD_List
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
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Osnovno_ARTIKLI_KPD_List))
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridScrollBarLook2 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lbl_sortBy = New System.Windows.Forms.Label
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel
        Me.UltraButton_UnosKPD_GrupaArtikala = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Ponisti_KPD = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Definiraj_KPD = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Tisak = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Redoslijed = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_UnosKPD_ViseArtikala = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton
        Me.PanelMain = New System.Windows.Forms.Panel
        Me.PanelMain2 = New System.Windows.Forms.Panel
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.lbl_main = New System.Windows.Forms.Label
        Me.lbl_F_opt_1 = New System.Windows.Forms.Label
        Me.lbl_F_opt_2 = New System.Windows.Forms.Label
        Me.lbl_count_sa_KPD_Sifrom = New System.Windows.Forms.Label
        Me.lbl_count_bez_KPD_Sifre = New System.Windows.Forms.Label
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.PanelMain.SuspendLayout()
        Me.PanelMain2.SuspendLayout()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_sortBy
        '
        Me.lbl_sortBy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_sortBy.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sortBy.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_sortBy.Location = New System.Drawing.Point(17, 100)
        Me.lbl_sortBy.Name = "lbl_sortBy"
        Me.lbl_sortBy.Size = New System.Drawing.Size(948, 18)
        Me.lbl_sortBy.TabIndex = 1
        Me.lbl_sortBy.Text = "x Redoslijed"
        Me.lbl_sortBy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_UnosKPD_GrupaArtikala)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Ponisti_KPD)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Definiraj_KPD)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Tisak)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Redoslijed)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_UnosKPD_ViseArtikala)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(9, 637)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(979, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 5
        '
        'UltraButton_UnosKPD_GrupaArtikala
        '
        Me.UltraButton_UnosKPD_GrupaArtikala.AcceptsFocus = False
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_UnosKPD_GrupaArtikala.Appearance = Appearance26
        Me.UltraButton_UnosKPD_GrupaArtikala.Location = New System.Drawing.Point(145, 3)
        Me.UltraButton_UnosKPD_GrupaArtikala.Name = "UltraButton_UnosKPD_GrupaArtikala"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_UnosKPD_GrupaArtikala.PressedAppearance = Appearance4
        Me.UltraButton_UnosKPD_GrupaArtikala.Size = New System.Drawing.Size(130, 72)
        Me.UltraButton_UnosKPD_GrupaArtikala.TabIndex = 1
        Me.UltraButton_UnosKPD_GrupaArtikala.Text = "xUnos KPD sifre za grupu artikala"
        Me.UltraButton_UnosKPD_GrupaArtikala.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Ponisti_KPD
        '
        Me.UltraButton_Ponisti_KPD.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Ponisti_KPD.Appearance = Appearance3
        Me.UltraButton_Ponisti_KPD.Location = New System.Drawing.Point(564, 3)
        Me.UltraButton_Ponisti_KPD.Name = "UltraButton_Ponisti_KPD"
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Ponisti_KPD.PressedAppearance = Appearance1
        Me.UltraButton_Ponisti_KPD.Size = New System.Drawing.Size(130, 72)
        Me.UltraButton_Ponisti_KPD.TabIndex = 4
        Me.UltraButton_Ponisti_KPD.Text = "x Poništi KPD sifru"
        Me.UltraButton_Ponisti_KPD.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Definiraj_KPD
        '
        Me.UltraButton_Definiraj_KPD.AcceptsFocus = False
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Definiraj_KPD.Appearance = Appearance2
        Me.UltraButton_Definiraj_KPD.Location = New System.Drawing.Point(425, 3)
        Me.UltraButton_Definiraj_KPD.Name = "UltraButton_Definiraj_KPD"
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Definiraj_KPD.PressedAppearance = Appearance5
        Me.UltraButton_Definiraj_KPD.Size = New System.Drawing.Size(130, 72)
        Me.UltraButton_Definiraj_KPD.TabIndex = 3
        Me.UltraButton_Definiraj_KPD.Text = "x Definiraj KPD sifru"
        Me.UltraButton_Definiraj_KPD.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Tisak
        '
        Me.UltraButton_Tisak.AcceptsFocus = False
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.Appearance = Appearance6
        Me.UltraButton_Tisak.Location = New System.Drawing.Point(703, 3)
        Me.UltraButton_Tisak.Name = "UltraButton_Tisak"
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.PressedAppearance = Appearance29
        Me.UltraButton_Tisak.Size = New System.Drawing.Size(130, 72)
        Me.UltraButton_Tisak.TabIndex = 5
        Me.UltraButton_Tisak.Text = "x Tisak"
        Me.UltraButton_Tisak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Redoslijed
        '
        Me.UltraButton_Redoslijed.AcceptsFocus = False
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.Appearance = Appearance30
        Me.UltraButton_Redoslijed.Location = New System.Drawing.Point(0, 3)
        Me.UltraButton_Redoslijed.Name = "UltraButton_Redoslijed"
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.PressedAppearance = Appearance7
        Me.UltraButton_Redoslijed.Size = New System.Drawing.Size(130, 72)
        Me.UltraButton_Redoslijed.TabIndex = 0
        Me.UltraButton_Redoslijed.Text = "x Redoslijed"
        Me.UltraButton_Redoslijed.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_UnosKPD_ViseArtikala
        '
        Me.UltraButton_UnosKPD_ViseArtikala.AcceptsFocus = False
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_UnosKPD_ViseArtikala.Appearance = Appearance8
        Me.UltraButton_UnosKPD_ViseArtikala.Location = New System.Drawing.Point(287, 3)
        Me.UltraButton_UnosKPD_ViseArtikala.Name = "UltraButton_UnosKPD_ViseArtikala"
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_UnosKPD_ViseArtikala.PressedAppearance = Appearance11
        Me.UltraButton_UnosKPD_ViseArtikala.Size = New System.Drawing.Size(130, 72)
        Me.UltraButton_UnosKPD_ViseArtikala.TabIndex = 2
        Me.UltraButton_UnosKPD_ViseArtikala.Text = "xUnos KPD sifre za više artikala"
        Me.UltraButton_UnosKPD_ViseArtikala.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.ForeColor = System.Drawing.Color.White
        Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance19
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(841, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance12
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(130, 72)
        Me.UltraButton_Cancel.TabIndex = 8
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanelMain
        '
        Me.PanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain.Controls.Add(Me.PanelMain2)
        Me.PanelMain.Location = New System.Drawing.Point(0, 121)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(1000, 543)
        Me.PanelMain.TabIndex = 2
        '
        'PanelMain2
        '
        Me.PanelMain2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain2.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.PanelMain2.Controls.Add(Me.UltraGrid_Main)
        Me.PanelMain2.Location = New System.Drawing.Point(0, 0)
        Me.PanelMain2.Name = "PanelMain2"
        Me.PanelMain2.Size = New System.Drawing.Size(1000, 513)
        Me.PanelMain2.TabIndex = 0
        '
        'Panel_Buttons_UpDown
        '
        Me.Panel_Buttons_UpDown.AccessibleDescription = " "
        Me.Panel_Buttons_UpDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_down)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_down)
        Me.Panel_Buttons_UpDown.Location = New System.Drawing.Point(923, 0)
        Me.Panel_Buttons_UpDown.Name = "Panel_Buttons_UpDown"
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(76, 510)
        Me.Panel_Buttons_UpDown.TabIndex = 1
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance28.ForeColor = System.Drawing.Color.Gray
        Appearance28.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        Appearance28.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance28.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance28
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(1, 3)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance31
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(68, 119)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.ForeColor = System.Drawing.Color.Gray
        Appearance35.Image = CType(resources.GetObject("Appearance35.Image"), Object)
        Appearance35.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance35.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance35
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(1, 128)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance10
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(68, 119)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.ForeColor = System.Drawing.Color.Gray
        Appearance37.Image = CType(resources.GetObject("Appearance37.Image"), Object)
        Appearance37.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance37.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance37
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(1, 372)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance14
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(68, 119)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance39.ForeColor = System.Drawing.Color.Gray
        Appearance39.Image = CType(resources.GetObject("Appearance39.Image"), Object)
        Appearance39.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance39.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance39
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(1, 253)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance16
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(68, 119)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance17
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance18
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance20
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance21
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance22.BackColor = System.Drawing.Color.Black
        UltraGridScrollBarLook2.Appearance = Appearance22
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = UltraGridScrollBarLook2
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(918, 510)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 33.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(17, 2)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(948, 58)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x KPD ŠIFRARNIK ARTIKALA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F_opt_1
        '
        Me.lbl_F_opt_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_opt_1.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_opt_1.Location = New System.Drawing.Point(0, 667)
        Me.lbl_F_opt_1.Name = "lbl_F_opt_1"
        Me.lbl_F_opt_1.Size = New System.Drawing.Size(998, 26)
        Me.lbl_F_opt_1.TabIndex = 4
        Me.lbl_F_opt_1.Text = "x F5 - Upis inventure    F6 - Izmjena inventure    F8 - Briši inventuru"
        Me.lbl_F_opt_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F_opt_2
        '
        Me.lbl_F_opt_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_opt_2.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_opt_2.Location = New System.Drawing.Point(0, 693)
        Me.lbl_F_opt_2.Name = "lbl_F_opt_2"
        Me.lbl_F_opt_2.Size = New System.Drawing.Size(998, 26)
        Me.lbl_F_opt_2.TabIndex = 3
        Me.lbl_F_opt_2.Text = "F7 - Ispis    ENTER - Detalji inventure    ESC - Izlaz"
        Me.lbl_F_opt_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_count_sa_KPD_Sifrom
        '
        Me.lbl_count_sa_KPD_Sifrom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_count_sa_KPD_Sifrom.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count_sa_KPD_Sifrom.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_count_sa_KPD_Sifrom.Location = New System.Drawing.Point(17, 60)
        Me.lbl_count_sa_KPD_Sifrom.Name = "lbl_count_sa_KPD_Sifrom"
        Me.lbl_count_sa_KPD_Sifrom.Size = New System.Drawing.Size(948, 20)
        Me.lbl_count_sa_KPD_Sifrom.TabIndex = 6
        Me.lbl_count_sa_KPD_Sifrom.Text = "x Broj artikala sa definiranom KPD sifrom:"
        Me.lbl_count_sa_KPD_Sifrom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_count_bez_KPD_Sifre
        '
        Me.lbl_count_bez_KPD_Sifre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_count_bez_KPD_Sifre.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count_bez_KPD_Sifre.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_count_bez_KPD_Sifre.Location = New System.Drawing.Point(17, 80)
        Me.lbl_count_bez_KPD_Sifre.Name = "lbl_count_bez_KPD_Sifre"
        Me.lbl_count_bez_KPD_Sifre.Size = New System.Drawing.Size(948, 20)
        Me.lbl_count_bez_KPD_Sifre.TabIndex = 7
        Me.lbl_count_bez_KPD_Sifre.Text = "x Broj artikala bez definirane KPD sifre:"
        Me.lbl_count_bez_KPD_Sifre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Osnovno_ARTIKLI_KPD_List
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.lbl_count_bez_KPD_Sifre)
        Me.Controls.Add(Me.lbl_count_sa_KPD_Sifrom)
        Me.Controls.Add(Me.lbl_sortBy)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lbl_F_opt_1)
        Me.Controls.Add(Me.lbl_F_opt_2)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Osnovno_ARTIKLI_KPD_List"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_KPD_Sifrarnik_Artikli"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.PanelMain.ResumeLayout(False)
        Me.PanelMain2.ResumeLayout(False)
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_sortBy As System.Windows.Forms.Label
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_Ponisti_KPD As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Definiraj_KPD As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Tisak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Redoslijed As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_UnosKPD_ViseArtikala As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents PanelMain2 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_F_opt_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_F_opt_2 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_UnosKPD_GrupaArtikala As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_count_sa_KPD_Sifrom As System.Windows.Forms.Label
    Friend WithEvents lbl_count_bez_KPD_Sifre As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
End Class
