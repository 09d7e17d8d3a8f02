<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Pod_ExtUre_BARKOD_SKENER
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
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Pod_ExtUre_BARKOD_SKENER))
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_barcode_use = New System.Windows.Forms.Label()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_IzmjenaStavke = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_F_options_2 = New System.Windows.Forms.Label()
        Me.lbl_F_options_1 = New System.Windows.Forms.Label()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraButton_Ukljucivanje = New Infragistics.Win.Misc.UltraButton()
        Me.PanelGrid = New System.Windows.Forms.Panel()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_barcode_type = New System.Windows.Forms.Label()
        Me.UltraButton_TipSkenera = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Test = New Infragistics.Win.Misc.UltraButton()
        Me.PictureBox_Print = New System.Windows.Forms.PictureBox()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGrid.SuspendLayout()
        CType(Me.PictureBox_Print, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(10, 159)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(350, 49)
        Me.lbl_stat_1.TabIndex = 1
        Me.lbl_stat_1.Text = "x Koristenje bar kod citaca:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 16.0!)
        Me.lbl_description.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_description.Location = New System.Drawing.Point(10, 3)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(536, 128)
        Me.lbl_description.TabIndex = 0
        Me.lbl_description.Text = "x Blue POS pruza mogucnost unosa artikala u racun koristenjem skenera. Da bi sust" &
    "av mogao čitati barkodove, potrebno je uključiti donju opciju te odabrati odgova" &
    "rajuce sucelje citaca."
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance11
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(589, 128)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance12
        Me.UltraButton_down.Size = New System.Drawing.Size(90, 122)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance13
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(589, 0)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance14
        Me.UltraButton_up.Size = New System.Drawing.Size(90, 122)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_barcode_use
        '
        Me.lbl_barcode_use.AutoEllipsis = True
        Me.lbl_barcode_use.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_barcode_use.ForeColor = System.Drawing.Color.White
        Me.lbl_barcode_use.Location = New System.Drawing.Point(362, 160)
        Me.lbl_barcode_use.Name = "lbl_barcode_use"
        Me.lbl_barcode_use.Size = New System.Drawing.Size(314, 48)
        Me.lbl_barcode_use.TabIndex = 2
        Me.lbl_barcode_use.Text = "xDANE"
        Me.lbl_barcode_use.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.ForeColor = System.Drawing.Color.White
        Appearance15.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance15
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(549, 531)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance16
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(130, 72)
        Me.UltraButton_Cancel.TabIndex = 12
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_IzmjenaStavke
        '
        Me.UltraButton_IzmjenaStavke.AcceptsFocus = False
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_IzmjenaStavke.Appearance = Appearance17
        Me.UltraButton_IzmjenaStavke.Location = New System.Drawing.Point(277, 531)
        Me.UltraButton_IzmjenaStavke.Name = "UltraButton_IzmjenaStavke"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_IzmjenaStavke.PressedAppearance = Appearance18
        Me.UltraButton_IzmjenaStavke.Size = New System.Drawing.Size(130, 72)
        Me.UltraButton_IzmjenaStavke.TabIndex = 10
        Me.UltraButton_IzmjenaStavke.Text = "xIzmjena stavke"
        Me.UltraButton_IzmjenaStavke.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_F_options_2
        '
        Me.lbl_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_2.Location = New System.Drawing.Point(0, 582)
        Me.lbl_F_options_2.Name = "lbl_F_options_2"
        Me.lbl_F_options_2.Size = New System.Drawing.Size(689, 26)
        Me.lbl_F_options_2.TabIndex = 6
        Me.lbl_F_options_2.Text = "ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F_options_1
        '
        Me.lbl_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_1.Location = New System.Drawing.Point(0, 556)
        Me.lbl_F_options_1.Name = "lbl_F_options_1"
        Me.lbl_F_options_1.Size = New System.Drawing.Size(689, 26)
        Me.lbl_F_options_1.TabIndex = 7
        Me.lbl_F_options_1.Text = "ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid_Main.Cursor = System.Windows.Forms.Cursors.Default
        Appearance19.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance19
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance1
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance2
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance3.FontData.BoldAsString = "True"
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectorAppearance = Appearance3
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance4
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance5.BackColor = System.Drawing.Color.Black
        ScrollBarLook1.Appearance = Appearance5
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(580, 250)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Ukljucivanje
        '
        Me.UltraButton_Ukljucivanje.AcceptsFocus = False
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Ukljucivanje.Appearance = Appearance6
        Me.UltraButton_Ukljucivanje.Location = New System.Drawing.Point(5, 531)
        Me.UltraButton_Ukljucivanje.Name = "UltraButton_Ukljucivanje"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Ukljucivanje.PressedAppearance = Appearance8
        Me.UltraButton_Ukljucivanje.Size = New System.Drawing.Size(130, 72)
        Me.UltraButton_Ukljucivanje.TabIndex = 8
        Me.UltraButton_Ukljucivanje.Text = "xUklj./ isklj. skenera"
        Me.UltraButton_Ukljucivanje.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanelGrid
        '
        Me.PanelGrid.Controls.Add(Me.UltraGrid_Main)
        Me.PanelGrid.Controls.Add(Me.UltraButton_down)
        Me.PanelGrid.Controls.Add(Me.UltraButton_up)
        Me.PanelGrid.Location = New System.Drawing.Point(0, 272)
        Me.PanelGrid.Name = "PanelGrid"
        Me.PanelGrid.Size = New System.Drawing.Size(686, 280)
        Me.PanelGrid.TabIndex = 5
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(44, 215)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(315, 31)
        Me.lbl_stat_2.TabIndex = 3
        Me.lbl_stat_2.Text = "x Tip bar kode citaca:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_barcode_type
        '
        Me.lbl_barcode_type.AutoEllipsis = True
        Me.lbl_barcode_type.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_barcode_type.ForeColor = System.Drawing.Color.White
        Me.lbl_barcode_type.Location = New System.Drawing.Point(363, 210)
        Me.lbl_barcode_type.Name = "lbl_barcode_type"
        Me.lbl_barcode_type.Size = New System.Drawing.Size(313, 40)
        Me.lbl_barcode_type.TabIndex = 4
        Me.lbl_barcode_type.Text = "xBARKOD KOLICINA 1"
        Me.lbl_barcode_type.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_TipSkenera
        '
        Me.UltraButton_TipSkenera.AcceptsFocus = False
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_TipSkenera.Appearance = Appearance7
        Me.UltraButton_TipSkenera.Location = New System.Drawing.Point(141, 531)
        Me.UltraButton_TipSkenera.Name = "UltraButton_TipSkenera"
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_TipSkenera.PressedAppearance = Appearance9
        Me.UltraButton_TipSkenera.Size = New System.Drawing.Size(130, 72)
        Me.UltraButton_TipSkenera.TabIndex = 9
        Me.UltraButton_TipSkenera.Text = "xTip skenera"
        Me.UltraButton_TipSkenera.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Test
        '
        Me.UltraButton_Test.AcceptsFocus = False
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Test.Appearance = Appearance10
        Me.UltraButton_Test.Location = New System.Drawing.Point(413, 531)
        Me.UltraButton_Test.Name = "UltraButton_Test"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Test.PressedAppearance = Appearance20
        Me.UltraButton_Test.Size = New System.Drawing.Size(130, 72)
        Me.UltraButton_Test.TabIndex = 11
        Me.UltraButton_Test.Text = "xTest"
        Me.UltraButton_Test.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PictureBox_Print
        '
        Me.PictureBox_Print.Image = CType(resources.GetObject("PictureBox_Print.Image"), System.Drawing.Image)
        Me.PictureBox_Print.Location = New System.Drawing.Point(552, 3)
        Me.PictureBox_Print.Name = "PictureBox_Print"
        Me.PictureBox_Print.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox_Print.TabIndex = 52
        Me.PictureBox_Print.TabStop = False
        '
        'frm_Service_Pod_ExtUre_BARKOD_SKENER
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(687, 609)
        Me.Controls.Add(Me.UltraButton_TipSkenera)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.UltraButton_Test)
        Me.Controls.Add(Me.lbl_barcode_type)
        Me.Controls.Add(Me.UltraButton_Ukljucivanje)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.PictureBox_Print)
        Me.Controls.Add(Me.lbl_barcode_use)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_IzmjenaStavke)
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
        Me.Name = "frm_Service_Pod_ExtUre_BARKOD_SKENER"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Pod_ExtUre_BARKOD_SKENER"
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelGrid.ResumeLayout(False)
        CType(Me.PictureBox_Print, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents PictureBox_Print As System.Windows.Forms.PictureBox
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_barcode_use As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_IzmjenaStavke As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraButton_Ukljucivanje As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PanelGrid As System.Windows.Forms.Panel
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_barcode_type As System.Windows.Forms.Label
    Friend WithEvents UltraButton_TipSkenera As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Test As Infragistics.Win.Misc.UltraButton
End Class
