<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Konobar_OPCIJE_NACINI_PLACANJA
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook2 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Konobar_OPCIJE_NACINI_PLACANJA))
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.lab_F_options_1 = New System.Windows.Forms.Label
        Me.lab_F_options_2 = New System.Windows.Forms.Label
        Me.lab_F_options_4 = New System.Windows.Forms.Label
        Me.UltraButton_Odaberi = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Odaberi_R1_TVRTKA = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton
        Me.PanelMain = New System.Windows.Forms.Panel
        Me.UltraButton_Odaberi_R1_OSOBA = New Infragistics.Win.Misc.UltraButton
        Me.lab_F_options_3 = New System.Windows.Forms.Label
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance1
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance2
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance3
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangle
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance4
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance5.BackColor = System.Drawing.Color.Black
        ScrollBarLook2.Appearance = Appearance5
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook2
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(399, 267)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(0, 391)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(400, 26)
        Me.lab_F_options_1.TabIndex = 2
        Me.lab_F_options_1.Text = "x ENTER - Odaberi"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(0, 417)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(400, 26)
        Me.lab_F_options_2.TabIndex = 3
        Me.lab_F_options_2.Text = "x ENTER - Odaberi (R1)"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_4
        '
        Me.lab_F_options_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_4.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_4.Location = New System.Drawing.Point(0, 469)
        Me.lab_F_options_4.Name = "lab_F_options_4"
        Me.lab_F_options_4.Size = New System.Drawing.Size(400, 26)
        Me.lab_F_options_4.TabIndex = 4
        Me.lab_F_options_4.Text = "x ESC - Odustani"
        Me.lab_F_options_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Odaberi
        '
        Me.UltraButton_Odaberi.AcceptsFocus = False
        Me.UltraButton_Odaberi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.FontData.BoldAsString = "False"
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Odaberi.Appearance = Appearance6
        Me.UltraButton_Odaberi.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Odaberi.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_Odaberi.Location = New System.Drawing.Point(0, 275)
        Me.UltraButton_Odaberi.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Odaberi.Name = "UltraButton_Odaberi"
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Odaberi.PressedAppearance = Appearance7
        Me.UltraButton_Odaberi.Size = New System.Drawing.Size(400, 56)
        Me.UltraButton_Odaberi.TabIndex = 0
        Me.UltraButton_Odaberi.Text = "x Odaberi"
        Me.UltraButton_Odaberi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Odaberi_R1_TVRTKA
        '
        Me.UltraButton_Odaberi_R1_TVRTKA.AcceptsFocus = False
        Me.UltraButton_Odaberi_R1_TVRTKA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.FontData.BoldAsString = "False"
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Odaberi_R1_TVRTKA.Appearance = Appearance8
        Me.UltraButton_Odaberi_R1_TVRTKA.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Odaberi_R1_TVRTKA.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_Odaberi_R1_TVRTKA.Location = New System.Drawing.Point(0, 330)
        Me.UltraButton_Odaberi_R1_TVRTKA.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Odaberi_R1_TVRTKA.Name = "UltraButton_Odaberi_R1_TVRTKA"
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Odaberi_R1_TVRTKA.PressedAppearance = Appearance9
        Me.UltraButton_Odaberi_R1_TVRTKA.Size = New System.Drawing.Size(400, 56)
        Me.UltraButton_Odaberi_R1_TVRTKA.TabIndex = 1
        Me.UltraButton_Odaberi_R1_TVRTKA.Text = "x Odaberi (R1 TVRTKA)"
        Me.UltraButton_Odaberi_R1_TVRTKA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance10
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(0, 439)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance11
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(400, 56)
        Me.UltraButton_Cancel.TabIndex = 4
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanelMain
        '
        Me.PanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain.Controls.Add(Me.UltraGrid_Main)
        Me.PanelMain.Location = New System.Drawing.Point(0, 0)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(401, 388)
        Me.PanelMain.TabIndex = 8
        '
        'UltraButton_Odaberi_R1_OSOBA
        '
        Me.UltraButton_Odaberi_R1_OSOBA.AcceptsFocus = False
        Me.UltraButton_Odaberi_R1_OSOBA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.FontData.BoldAsString = "False"
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Odaberi_R1_OSOBA.Appearance = Appearance12
        Me.UltraButton_Odaberi_R1_OSOBA.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Odaberi_R1_OSOBA.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_Odaberi_R1_OSOBA.Location = New System.Drawing.Point(0, 384)
        Me.UltraButton_Odaberi_R1_OSOBA.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Odaberi_R1_OSOBA.Name = "UltraButton_Odaberi_R1_OSOBA"
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Odaberi_R1_OSOBA.PressedAppearance = Appearance13
        Me.UltraButton_Odaberi_R1_OSOBA.Size = New System.Drawing.Size(400, 56)
        Me.UltraButton_Odaberi_R1_OSOBA.TabIndex = 3
        Me.UltraButton_Odaberi_R1_OSOBA.Text = "x Odaberi (R1 OSOBA)"
        Me.UltraButton_Odaberi_R1_OSOBA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options_3
        '
        Me.lab_F_options_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_3.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_3.Location = New System.Drawing.Point(0, 443)
        Me.lab_F_options_3.Name = "lab_F_options_3"
        Me.lab_F_options_3.Size = New System.Drawing.Size(400, 26)
        Me.lab_F_options_3.TabIndex = 10
        Me.lab_F_options_3.Text = "x ENTER - Odaberi (R1)"
        Me.lab_F_options_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Konobar_OPCIJE_NACINI_PLACANJA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(400, 496)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lab_F_options_3)
        Me.Controls.Add(Me.UltraButton_Odaberi_R1_OSOBA)
        Me.Controls.Add(Me.UltraButton_Odaberi_R1_TVRTKA)
        Me.Controls.Add(Me.UltraButton_Odaberi)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Controls.Add(Me.lab_F_options_4)
        Me.Controls.Add(Me.PanelMain)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Konobar_OPCIJE_NACINI_PLACANJA"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Konobar_OPCIJE_NACINI_PLACANJA"
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_4 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Odaberi As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Odaberi_R1_TVRTKA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraButton_Odaberi_R1_OSOBA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_3 As System.Windows.Forms.Label
End Class
