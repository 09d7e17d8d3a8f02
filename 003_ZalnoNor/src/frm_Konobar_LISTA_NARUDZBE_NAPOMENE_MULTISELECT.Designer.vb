<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Konobar_LISTA_NARUDZBE_NAPOMENE_MULTISELECT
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
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Konobar_LISTA_NARUDZBE_NAPOMENE_MULTISELECT))
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_stat1 = New System.Windows.Forms.Label()
        Me.lbl_artikal_name = New System.Windows.Forms.Label()
        Me.UltraButton_PONISTI_NAPOMENU = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_RUCNI_UNOS = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_stat1
        '
        Me.lbl_stat1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1.Location = New System.Drawing.Point(4, 47)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(187, 31)
        Me.lbl_stat1.TabIndex = 1
        Me.lbl_stat1.Text = "x Naziv artikla:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_artikal_name
        '
        Me.lbl_artikal_name.AutoEllipsis = True
        Me.lbl_artikal_name.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_artikal_name.Location = New System.Drawing.Point(192, 47)
        Me.lbl_artikal_name.Name = "lbl_artikal_name"
        Me.lbl_artikal_name.Size = New System.Drawing.Size(270, 31)
        Me.lbl_artikal_name.TabIndex = 2
        Me.lbl_artikal_name.Text = "x Amaro"
        Me.lbl_artikal_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_PONISTI_NAPOMENU
        '
        Me.UltraButton_PONISTI_NAPOMENU.AcceptsFocus = False
        Me.UltraButton_PONISTI_NAPOMENU.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_PONISTI_NAPOMENU.Appearance = Appearance1
        Me.UltraButton_PONISTI_NAPOMENU.Location = New System.Drawing.Point(120, 463)
        Me.UltraButton_PONISTI_NAPOMENU.Name = "UltraButton_PONISTI_NAPOMENU"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_PONISTI_NAPOMENU.PressedAppearance = Appearance2
        Me.UltraButton_PONISTI_NAPOMENU.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_PONISTI_NAPOMENU.TabIndex = 7
        Me.UltraButton_PONISTI_NAPOMENU.Text = "x Poništi napomenu"
        Me.UltraButton_PONISTI_NAPOMENU.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(4, 4)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(458, 42)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x LISTA NAPOMENA ZA ARTIKAL"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance5
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance6
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance3
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance4
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance8.BackColor = System.Drawing.Color.Black
        ScrollBarLook1.Appearance = Appearance8
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 84)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(468, 373)
        Me.UltraGrid_Main.TabIndex = 3
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Me.UltraButton_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.ForeColor = System.Drawing.Color.White
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance10
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(236, 463)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance7
        Me.UltraButton_OK.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_OK.TabIndex = 8
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_RUCNI_UNOS
        '
        Me.UltraButton_RUCNI_UNOS.AcceptsFocus = False
        Me.UltraButton_RUCNI_UNOS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_RUCNI_UNOS.Appearance = Appearance14
        Me.UltraButton_RUCNI_UNOS.Location = New System.Drawing.Point(4, 463)
        Me.UltraButton_RUCNI_UNOS.Name = "UltraButton_RUCNI_UNOS"
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_RUCNI_UNOS.PressedAppearance = Appearance11
        Me.UltraButton_RUCNI_UNOS.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_RUCNI_UNOS.TabIndex = 6
        Me.UltraButton_RUCNI_UNOS.Text = "x Rucni unos"
        Me.UltraButton_RUCNI_UNOS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.ForeColor = System.Drawing.Color.White
        Appearance13.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance13
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(352, 463)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance9
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Cancel.TabIndex = 9
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(0, 489)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(468, 26)
        Me.lab_F_options_1.TabIndex = 5
        Me.lab_F_options_1.Text = "xF5 - Upis grupe    F6 - Izmjena grupe"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(0, 515)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(468, 26)
        Me.lab_F_options_2.TabIndex = 4
        Me.lab_F_options_2.Text = "xxx ENTER - Pregled podataka"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frm_Konobar_LISTA_NARUDZBE_NAPOMENE_MULTISELECT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(468, 544)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Controls.Add(Me.lbl_artikal_name)
        Me.Controls.Add(Me.UltraButton_PONISTI_NAPOMENU)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.UltraGrid_Main)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.UltraButton_RUCNI_UNOS)
        Me.Controls.Add(Me.UltraButton_Cancel)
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
        Me.Name = "frm_Konobar_LISTA_NARUDZBE_NAPOMENE_MULTISELECT"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Konobar_LISTA_NARUDZBE_NAPOMENE_MULTISELECT"
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Friend WithEvents lbl_artikal_name As System.Windows.Forms.Label
    Friend WithEvents UltraButton_PONISTI_NAPOMENU As Infragistics.Win.Misc.UltraButton
    Private WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_RUCNI_UNOS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
End Class
