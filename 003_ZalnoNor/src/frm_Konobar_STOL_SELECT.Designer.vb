<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Konobar_STOL_SELECT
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Konobar_STOL_SELECT))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_REFRESH = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.lbl_stat2 = New System.Windows.Forms.Label()
        Me.lbl_CurrentTable_Nr = New System.Windows.Forms.Label()
        Me.lbl_stat1 = New System.Windows.Forms.Label()
        Me.txt_NewTable_Nr = New System.Windows.Forms.TextBox()
        Me.Panel_Labels = New System.Windows.Forms.Panel()
        Me.PanelLabelsMain = New System.Windows.Forms.Panel()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.panel_MAIN = New System.Windows.Forms.Panel()
        Me.panel_SUB_STOLOVI = New System.Windows.Forms.Panel()
        Me.panel_SUB_TERASE = New System.Windows.Forms.Panel()
        Me.Panel_Labels.SuspendLayout()
        Me.PanelLabelsMain.SuspendLayout()
        Me.panel_MAIN.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraButton_REFRESH
        '
        Me.UltraButton_REFRESH.AcceptsFocus = False
        Me.UltraButton_REFRESH.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_REFRESH.Appearance = Appearance1
        Me.UltraButton_REFRESH.Location = New System.Drawing.Point(17, 629)
        Me.UltraButton_REFRESH.Name = "UltraButton_REFRESH"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_REFRESH.PressedAppearance = Appearance2
        Me.UltraButton_REFRESH.Size = New System.Drawing.Size(235, 72)
        Me.UltraButton_REFRESH.TabIndex = 4
        Me.UltraButton_REFRESH.Text = "x Osvjezi prikaz"
        Me.UltraButton_REFRESH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.ForeColor = System.Drawing.Color.White
        Appearance4.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance4
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(750, 629)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance3
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(235, 72)
        Me.UltraButton_Cancel.TabIndex = 5
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        Me.lab_F_options.TabIndex = 2
        Me.lab_F_options.Text = "xF5 - Upis grupe    F6 - Izmjena grupe    F8 - Briši grupu"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_stat2
        '
        Me.lbl_stat2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat2.Location = New System.Drawing.Point(2, 33)
        Me.lbl_stat2.Name = "lbl_stat2"
        Me.lbl_stat2.Size = New System.Drawing.Size(226, 29)
        Me.lbl_stat2.TabIndex = 2
        Me.lbl_stat2.Text = "x Oznaka novog stola:"
        Me.lbl_stat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_CurrentTable_Nr
        '
        Me.lbl_CurrentTable_Nr.AutoEllipsis = True
        Me.lbl_CurrentTable_Nr.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_CurrentTable_Nr.Location = New System.Drawing.Point(233, 2)
        Me.lbl_CurrentTable_Nr.Name = "lbl_CurrentTable_Nr"
        Me.lbl_CurrentTable_Nr.Size = New System.Drawing.Size(181, 29)
        Me.lbl_CurrentTable_Nr.TabIndex = 1
        Me.lbl_CurrentTable_Nr.Text = "Card number"
        Me.lbl_CurrentTable_Nr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1.Location = New System.Drawing.Point(2, 2)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(226, 29)
        Me.lbl_stat1.TabIndex = 0
        Me.lbl_stat1.Text = "x Oznaka trenutnog stola:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_NewTable_Nr
        '
        Me.txt_NewTable_Nr.BackColor = System.Drawing.Color.White
        Me.txt_NewTable_Nr.ForeColor = System.Drawing.Color.Black
        Me.txt_NewTable_Nr.Location = New System.Drawing.Point(229, 32)
        Me.txt_NewTable_Nr.MaxLength = 20
        Me.txt_NewTable_Nr.Name = "txt_NewTable_Nr"
        Me.txt_NewTable_Nr.Size = New System.Drawing.Size(185, 30)
        Me.txt_NewTable_Nr.TabIndex = 3
        '
        'Panel_Labels
        '
        Me.Panel_Labels.Controls.Add(Me.lbl_CurrentTable_Nr)
        Me.Panel_Labels.Controls.Add(Me.lbl_stat2)
        Me.Panel_Labels.Controls.Add(Me.txt_NewTable_Nr)
        Me.Panel_Labels.Controls.Add(Me.lbl_stat1)
        Me.Panel_Labels.Location = New System.Drawing.Point(273, 0)
        Me.Panel_Labels.Name = "Panel_Labels"
        Me.Panel_Labels.Size = New System.Drawing.Size(420, 67)
        Me.Panel_Labels.TabIndex = 0
        '
        'PanelLabelsMain
        '
        Me.PanelLabelsMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelLabelsMain.Controls.Add(Me.Panel_Labels)
        Me.PanelLabelsMain.Location = New System.Drawing.Point(18, 614)
        Me.PanelLabelsMain.Name = "PanelLabelsMain"
        Me.PanelLabelsMain.Size = New System.Drawing.Size(965, 69)
        Me.PanelLabelsMain.TabIndex = 3
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(6, 5)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(982, 83)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x IZMJENA STOLA ZA TRENUTNI RACUN"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panel_MAIN
        '
        Me.panel_MAIN.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_MAIN.BackColor = System.Drawing.Color.Silver
        Me.panel_MAIN.Controls.Add(Me.panel_SUB_STOLOVI)
        Me.panel_MAIN.Controls.Add(Me.panel_SUB_TERASE)
        Me.panel_MAIN.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.panel_MAIN.Location = New System.Drawing.Point(8, 100)
        Me.panel_MAIN.Name = "panel_MAIN"
        Me.panel_MAIN.Size = New System.Drawing.Size(986, 500)
        Me.panel_MAIN.TabIndex = 1
        '
        'panel_SUB_STOLOVI
        '
        Me.panel_SUB_STOLOVI.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.panel_SUB_STOLOVI.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.panel_SUB_STOLOVI.Location = New System.Drawing.Point(22, 20)
        Me.panel_SUB_STOLOVI.Name = "panel_SUB_STOLOVI"
        Me.panel_SUB_STOLOVI.Size = New System.Drawing.Size(469, 176)
        Me.panel_SUB_STOLOVI.TabIndex = 0
        '
        'panel_SUB_TERASE
        '
        Me.panel_SUB_TERASE.BackColor = System.Drawing.Color.Gray
        Me.panel_SUB_TERASE.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.panel_SUB_TERASE.Location = New System.Drawing.Point(22, 227)
        Me.panel_SUB_TERASE.Name = "panel_SUB_TERASE"
        Me.panel_SUB_TERASE.Size = New System.Drawing.Size(469, 22)
        Me.panel_SUB_TERASE.TabIndex = 1
        '
        'frm_Konobar_STOL_SELECT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.panel_MAIN)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_REFRESH)
        Me.Controls.Add(Me.PanelLabelsMain)
        Me.Controls.Add(Me.lab_F_options)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Konobar_STOL_SELECT"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Konobar_STOL_SELECT"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel_Labels.ResumeLayout(False)
        Me.Panel_Labels.PerformLayout()
        Me.PanelLabelsMain.ResumeLayout(False)
        Me.panel_MAIN.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraButton_REFRESH As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents lbl_stat2 As System.Windows.Forms.Label
    Friend WithEvents lbl_CurrentTable_Nr As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Friend WithEvents txt_NewTable_Nr As System.Windows.Forms.TextBox
    Friend WithEvents Panel_Labels As System.Windows.Forms.Panel
    Friend WithEvents PanelLabelsMain As System.Windows.Forms.Panel
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents panel_MAIN As System.Windows.Forms.Panel
    Friend WithEvents panel_SUB_STOLOVI As System.Windows.Forms.Panel
    Friend WithEvents panel_SUB_TERASE As System.Windows.Forms.Panel
End Class
