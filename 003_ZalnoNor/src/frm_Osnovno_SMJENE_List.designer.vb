<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Osnovno_SMJENE_List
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Osnovno_SMJENE_List))
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
    Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Me.PanelMain = New System.Windows.Forms.Panel()
    Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
    Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
    Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
    Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
    Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
    Me.lbl_Description = New System.Windows.Forms.Label()
    Me.lbl_main = New System.Windows.Forms.Label()
    Me.UltraButton_IZMJENA = New Infragistics.Win.Misc.UltraButton()
    Me.UltraButton_BRISI = New Infragistics.Win.Misc.UltraButton()
    Me.UltraButton_UPIS = New Infragistics.Win.Misc.UltraButton()
    Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
    Me.lab_F_options = New System.Windows.Forms.Label()
    Me.PanelMain.SuspendLayout()
    CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'PanelMain
    '
    Me.PanelMain.Controls.Add(Me.UltraButton_page_up)
    Me.PanelMain.Controls.Add(Me.UltraButton_up)
    Me.PanelMain.Controls.Add(Me.UltraButton_down)
    Me.PanelMain.Controls.Add(Me.UltraButton_page_down)
    Me.PanelMain.Controls.Add(Me.UltraGrid_Main)
    Me.PanelMain.Location = New System.Drawing.Point(0, 132)
    Me.PanelMain.Name = "PanelMain"
    Me.PanelMain.Size = New System.Drawing.Size(706, 453)
    Me.PanelMain.TabIndex = 2
    '
    'UltraButton_page_up
    '
    Me.UltraButton_page_up.AcceptsFocus = False
    Me.UltraButton_page_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance1.ForeColor = System.Drawing.Color.Gray
    Appearance1.Image = CType(resources.GetObject("Appearance6.Image"), Object)
    Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.UltraButton_page_up.Appearance = Appearance1
    Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
    Me.UltraButton_page_up.Location = New System.Drawing.Point(615, 2)
    Me.UltraButton_page_up.Name = "UltraButton_page_up"
    Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_page_up.PressedAppearance = Appearance2
    Me.UltraButton_page_up.ShowOutline = False
    Me.UltraButton_page_up.Size = New System.Drawing.Size(84, 92)
    Me.UltraButton_page_up.TabIndex = 1
    Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
    '
    'UltraButton_up
    '
    Me.UltraButton_up.AcceptsFocus = False
    Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance3.ForeColor = System.Drawing.Color.Gray
    Appearance3.Image = CType(resources.GetObject("Appearance8.Image"), Object)
    Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.UltraButton_up.Appearance = Appearance3
    Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
    Me.UltraButton_up.Location = New System.Drawing.Point(615, 100)
    Me.UltraButton_up.Name = "UltraButton_up"
    Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_up.PressedAppearance = Appearance4
    Me.UltraButton_up.ShowOutline = False
    Me.UltraButton_up.Size = New System.Drawing.Size(84, 92)
    Me.UltraButton_up.TabIndex = 2
    Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
    '
    'UltraButton_down
    '
    Me.UltraButton_down.AcceptsFocus = False
    Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance5.ForeColor = System.Drawing.Color.Gray
    Appearance5.Image = CType(resources.GetObject("Appearance10.Image"), Object)
    Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.UltraButton_down.Appearance = Appearance5
    Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
    Me.UltraButton_down.Location = New System.Drawing.Point(615, 198)
    Me.UltraButton_down.Name = "UltraButton_down"
    Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_down.PressedAppearance = Appearance6
    Me.UltraButton_down.ShowOutline = False
    Me.UltraButton_down.Size = New System.Drawing.Size(84, 92)
    Me.UltraButton_down.TabIndex = 3
    Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
    '
    'UltraButton_page_down
    '
    Me.UltraButton_page_down.AcceptsFocus = False
    Me.UltraButton_page_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance7.ForeColor = System.Drawing.Color.Gray
    Appearance7.Image = CType(resources.GetObject("Appearance12.Image"), Object)
    Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.UltraButton_page_down.Appearance = Appearance7
    Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
    Me.UltraButton_page_down.Location = New System.Drawing.Point(615, 296)
    Me.UltraButton_page_down.Name = "UltraButton_page_down"
    Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_page_down.PressedAppearance = Appearance8
    Me.UltraButton_page_down.ShowOutline = False
    Me.UltraButton_page_down.Size = New System.Drawing.Size(84, 92)
    Me.UltraButton_page_down.TabIndex = 4
    Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
    '
    'UltraGrid_Main
    '
    Appearance9.BackColor = System.Drawing.Color.Black
    Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance9
    Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
    Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
    Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
    Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
    Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
    Appearance10.BackColor = System.Drawing.Color.Transparent
    Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance10
    Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance11.FontData.BoldAsString = "True"
    Appearance11.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
    Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance11
    Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
    Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
    Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
    Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance12
    Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
    Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
    Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
    Appearance13.BackColor = System.Drawing.Color.Black
    ScrollBarLook1.Appearance = Appearance13
    Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook1
    Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
    Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
    Me.UltraGrid_Main.Name = "UltraGrid_Main"
    Me.UltraGrid_Main.Size = New System.Drawing.Size(609, 388)
    Me.UltraGrid_Main.TabIndex = 0
    Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'lbl_Description
    '
    Me.lbl_Description.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lbl_Description.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_Description.ForeColor = System.Drawing.Color.LightSteelBlue
    Me.lbl_Description.Location = New System.Drawing.Point(10, 82)
    Me.lbl_Description.Name = "lbl_Description"
    Me.lbl_Description.Size = New System.Drawing.Size(689, 45)
    Me.lbl_Description.TabIndex = 1
    Me.lbl_Description.Text = "x Blue POS pruza mogucnost definiranja vise radnih smjena za jedan radni dan te p" & _
        "ruza razlicite izvjestaje po smjenama."
    Me.lbl_Description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lbl_main
    '
    Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 32.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
    Me.lbl_main.Location = New System.Drawing.Point(10, 10)
    Me.lbl_main.Name = "lbl_main"
    Me.lbl_main.Size = New System.Drawing.Size(689, 71)
    Me.lbl_main.TabIndex = 0
    Me.lbl_main.Text = "x LISTA RADNIH SMJENA"
    Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'UltraButton_IZMJENA
    '
    Me.UltraButton_IZMJENA.AcceptsFocus = False
    Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_IZMJENA.Appearance = Appearance14
    Me.UltraButton_IZMJENA.Location = New System.Drawing.Point(183, 535)
    Me.UltraButton_IZMJENA.Name = "UltraButton_IZMJENA"
    Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_IZMJENA.PressedAppearance = Appearance15
    Me.UltraButton_IZMJENA.Size = New System.Drawing.Size(168, 72)
    Me.UltraButton_IZMJENA.TabIndex = 5
    Me.UltraButton_IZMJENA.Text = "x Izmjena"
    Me.UltraButton_IZMJENA.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
    '
    'UltraButton_BRISI
    '
    Me.UltraButton_BRISI.AcceptsFocus = False
    Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_BRISI.Appearance = Appearance16
    Me.UltraButton_BRISI.Location = New System.Drawing.Point(357, 535)
    Me.UltraButton_BRISI.Name = "UltraButton_BRISI"
    Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_BRISI.PressedAppearance = Appearance17
    Me.UltraButton_BRISI.Size = New System.Drawing.Size(168, 72)
    Me.UltraButton_BRISI.TabIndex = 6
    Me.UltraButton_BRISI.Text = "x Brisi"
    Me.UltraButton_BRISI.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
    '
    'UltraButton_UPIS
    '
    Me.UltraButton_UPIS.AcceptsFocus = False
    Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_UPIS.Appearance = Appearance18
    Me.UltraButton_UPIS.Location = New System.Drawing.Point(9, 535)
    Me.UltraButton_UPIS.Name = "UltraButton_UPIS"
    Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_UPIS.PressedAppearance = Appearance19
    Me.UltraButton_UPIS.Size = New System.Drawing.Size(168, 72)
    Me.UltraButton_UPIS.TabIndex = 4
    Me.UltraButton_UPIS.Text = "x Upis"
    Me.UltraButton_UPIS.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
    '
    'UltraButton_Cancel
    '
    Me.UltraButton_Cancel.AcceptsFocus = False
    Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance20.FontData.BoldAsString = "True"
    Appearance20.ForeColor = System.Drawing.Color.White
    Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
    Appearance20.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance20.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.UltraButton_Cancel.Appearance = Appearance20
    Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
    Me.UltraButton_Cancel.Location = New System.Drawing.Point(531, 535)
    Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
    Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
    Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraButton_Cancel.PressedAppearance = Appearance21
    Me.UltraButton_Cancel.Size = New System.Drawing.Size(168, 72)
    Me.UltraButton_Cancel.TabIndex = 7
    Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
    '
    'lab_F_options
    '
    Me.lab_F_options.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
    Me.lab_F_options.Location = New System.Drawing.Point(0, 588)
    Me.lab_F_options.Name = "lab_F_options"
    Me.lab_F_options.Size = New System.Drawing.Size(707, 26)
    Me.lab_F_options.TabIndex = 3
    Me.lab_F_options.Text = "xxx F8 - Brisi   ENTER - Pregled podataka"
    Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'frm_Osnovno_SMJENE_List
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.Black
    Me.ClientSize = New System.Drawing.Size(706, 615)
    Me.Controls.Add(Me.UltraButton_IZMJENA)
    Me.Controls.Add(Me.UltraButton_BRISI)
    Me.Controls.Add(Me.UltraButton_UPIS)
    Me.Controls.Add(Me.UltraButton_Cancel)
    Me.Controls.Add(Me.lab_F_options)
    Me.Controls.Add(Me.PanelMain)
    Me.Controls.Add(Me.lbl_Description)
    Me.Controls.Add(Me.lbl_main)
    Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.ForeColor = System.Drawing.Color.White
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.KeyPreview = True
    Me.Margin = New System.Windows.Forms.Padding(5)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frm_Osnovno_SMJENE_List"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "frm_Osnovno_SMJENE_List"
    Me.PanelMain.ResumeLayout(False)
    CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents PanelMain As System.Windows.Forms.Panel
  Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
  Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
  Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
  Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
  Friend WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
  Friend WithEvents lbl_Description As System.Windows.Forms.Label
  WithEvents lbl_main As System.Windows.Forms.Label
  Friend WithEvents UltraButton_IZMJENA As Infragistics.Win.Misc.UltraButton
  Friend WithEvents UltraButton_BRISI As Infragistics.Win.Misc.UltraButton
  Friend WithEvents UltraButton_UPIS As Infragistics.Win.Misc.UltraButton
  Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
  Friend WithEvents lab_F_options As System.Windows.Forms.Label
End Class
