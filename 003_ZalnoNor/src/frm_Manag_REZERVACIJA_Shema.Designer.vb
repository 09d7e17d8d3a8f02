<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Manag_REZERVACIJA_Shema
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Manag_REZERVACIJA_Shema))
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.UltraButton_Refresh_data = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_ReservationList_CHECKED = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_ReservationList_UNCHECKED = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_ReservationList_ALL = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_day = New System.Windows.Forms.Label()
        Me.lbl_nr_of = New System.Windows.Forms.Label()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.PanelLabelsMain = New System.Windows.Forms.Panel()
        Me.Panel_Labels = New System.Windows.Forms.Panel()
        Me.lbl_stat1 = New System.Windows.Forms.Label()
        Me.txt_table = New System.Windows.Forms.TextBox()
        Me.panel_MAIN = New System.Windows.Forms.Panel()
        Me.panel_SUB_STOLOVI = New System.Windows.Forms.Panel()
        Me.panel_SUB_TERASE = New System.Windows.Forms.Panel()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.PanelLabelsMain.SuspendLayout()
        Me.Panel_Labels.SuspendLayout()
        Me.panel_MAIN.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(4, 1)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(988, 36)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x GRAFICKI PRIKAZ STOLOVA I REZERVACIJA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.lab_F_options_2.TabIndex = 6
        Me.lab_F_options_2.Text = "xF5 - Upis grupe    F6 - Izmjena grupe    F8 - Briši grupu"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Refresh_data)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_ReservationList_CHECKED)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_ReservationList_UNCHECKED)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_ReservationList_ALL)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(6, 635)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(984, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 3
        '
        'UltraButton_Refresh_data
        '
        Me.UltraButton_Refresh_data.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.PercentVertical
        Me.UltraButton_Refresh_data.Appearance = Appearance1
        Me.UltraButton_Refresh_data.Location = New System.Drawing.Point(4, 3)
        Me.UltraButton_Refresh_data.Name = "UltraButton_Refresh_data"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.PercentVertical
        Me.UltraButton_Refresh_data.PressedAppearance = Appearance2
        Me.UltraButton_Refresh_data.Size = New System.Drawing.Size(180, 72)
        Me.UltraButton_Refresh_data.TabIndex = 4
        Me.UltraButton_Refresh_data.Text = "x Osvjezi podatke"
        Me.UltraButton_Refresh_data.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.PercentVertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.White
        Appearance3.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance3
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(750, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.PercentVertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance4
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(180, 72)
        Me.UltraButton_Cancel.TabIndex = 3
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_ReservationList_CHECKED
        '
        Me.UltraButton_ReservationList_CHECKED.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.PercentVertical
        Me.UltraButton_ReservationList_CHECKED.Appearance = Appearance5
        Me.UltraButton_ReservationList_CHECKED.Location = New System.Drawing.Point(376, 3)
        Me.UltraButton_ReservationList_CHECKED.Name = "UltraButton_ReservationList_CHECKED"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.PercentVertical
        Me.UltraButton_ReservationList_CHECKED.PressedAppearance = Appearance6
        Me.UltraButton_ReservationList_CHECKED.Size = New System.Drawing.Size(180, 72)
        Me.UltraButton_ReservationList_CHECKED.TabIndex = 1
        Me.UltraButton_ReservationList_CHECKED.Text = "x Lista primljenih rezervacija"
        Me.UltraButton_ReservationList_CHECKED.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_ReservationList_UNCHECKED
        '
        Me.UltraButton_ReservationList_UNCHECKED.AcceptsFocus = False
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.PercentVertical
        Me.UltraButton_ReservationList_UNCHECKED.Appearance = Appearance7
        Me.UltraButton_ReservationList_UNCHECKED.Location = New System.Drawing.Point(562, 3)
        Me.UltraButton_ReservationList_UNCHECKED.Name = "UltraButton_ReservationList_UNCHECKED"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.PercentVertical
        Me.UltraButton_ReservationList_UNCHECKED.PressedAppearance = Appearance8
        Me.UltraButton_ReservationList_UNCHECKED.Size = New System.Drawing.Size(180, 72)
        Me.UltraButton_ReservationList_UNCHECKED.TabIndex = 2
        Me.UltraButton_ReservationList_UNCHECKED.Text = "x Lista otvorenih rezervacija"
        Me.UltraButton_ReservationList_UNCHECKED.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_ReservationList_ALL
        '
        Me.UltraButton_ReservationList_ALL.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.PercentVertical
        Me.UltraButton_ReservationList_ALL.Appearance = Appearance9
        Me.UltraButton_ReservationList_ALL.Location = New System.Drawing.Point(190, 3)
        Me.UltraButton_ReservationList_ALL.Name = "UltraButton_ReservationList_ALL"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.PercentVertical
        Me.UltraButton_ReservationList_ALL.PressedAppearance = Appearance20
        Me.UltraButton_ReservationList_ALL.Size = New System.Drawing.Size(180, 72)
        Me.UltraButton_ReservationList_ALL.TabIndex = 0
        Me.UltraButton_ReservationList_ALL.Text = "x Lista svih rezervacija"
        Me.UltraButton_ReservationList_ALL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_day
        '
        Me.lbl_day.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_day.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_day.Location = New System.Drawing.Point(4, 38)
        Me.lbl_day.Name = "lbl_day"
        Me.lbl_day.Size = New System.Drawing.Size(988, 30)
        Me.lbl_day.TabIndex = 1
        Me.lbl_day.Text = "x za dan: 12.12.2013"
        Me.lbl_day.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_nr_of
        '
        Me.lbl_nr_of.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_nr_of.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nr_of.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_nr_of.Location = New System.Drawing.Point(4, 69)
        Me.lbl_nr_of.Name = "lbl_nr_of"
        Me.lbl_nr_of.Size = New System.Drawing.Size(988, 19)
        Me.lbl_nr_of.TabIndex = 2
        Me.lbl_nr_of.Text = "x Ukupan broj rezervacija: 45    Broj primljenih rezervacija: 23    Broj otvorenih" & _
            " rezervacija: 23"
        Me.lbl_nr_of.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.lab_F_options_1.Text = "xF5 - Upis grupe    F6 - Izmjena grupe    F8 - Briši grupu"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PanelLabelsMain
        '
        Me.PanelLabelsMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelLabelsMain.Controls.Add(Me.Panel_Labels)
        Me.PanelLabelsMain.Location = New System.Drawing.Point(6, 628)
        Me.PanelLabelsMain.Name = "PanelLabelsMain"
        Me.PanelLabelsMain.Size = New System.Drawing.Size(986, 38)
        Me.PanelLabelsMain.TabIndex = 4
        '
        'Panel_Labels
        '
        Me.Panel_Labels.Controls.Add(Me.lbl_stat1)
        Me.Panel_Labels.Controls.Add(Me.txt_table)
        Me.Panel_Labels.Location = New System.Drawing.Point(319, 1)
        Me.Panel_Labels.Name = "Panel_Labels"
        Me.Panel_Labels.Size = New System.Drawing.Size(352, 36)
        Me.Panel_Labels.TabIndex = 0
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1.Location = New System.Drawing.Point(3, 3)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(155, 29)
        Me.lbl_stat1.TabIndex = 0
        Me.lbl_stat1.Text = "x Oznaka stola:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_table
        '
        Me.txt_table.BackColor = System.Drawing.Color.White
        Me.txt_table.ForeColor = System.Drawing.Color.Black
        Me.txt_table.Location = New System.Drawing.Point(160, 2)
        Me.txt_table.MaxLength = 20
        Me.txt_table.Name = "txt_table"
        Me.txt_table.Size = New System.Drawing.Size(185, 30)
        Me.txt_table.TabIndex = 1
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
        Me.panel_MAIN.Location = New System.Drawing.Point(6, 90)
        Me.panel_MAIN.Name = "panel_MAIN"
        Me.panel_MAIN.Size = New System.Drawing.Size(987, 535)
        Me.panel_MAIN.TabIndex = 3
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
        'frm_Manag_REZERVACIJA_Shema
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.panel_MAIN)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.PanelLabelsMain)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Controls.Add(Me.lbl_nr_of)
        Me.Controls.Add(Me.lbl_day)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Controls.Add(Me.lbl_main)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Manag_REZERVACIJA_Shema"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Manag_REZERVACIJA_Shema"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.PanelLabelsMain.ResumeLayout(False)
        Me.Panel_Labels.ResumeLayout(False)
        Me.Panel_Labels.PerformLayout()
        Me.panel_MAIN.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_ReservationList_CHECKED As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_ReservationList_UNCHECKED As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_ReservationList_ALL As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_day As System.Windows.Forms.Label
    Friend WithEvents lbl_nr_of As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Refresh_data As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents PanelLabelsMain As System.Windows.Forms.Panel
    Friend WithEvents Panel_Labels As System.Windows.Forms.Panel
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Friend WithEvents txt_table As System.Windows.Forms.TextBox
    Friend WithEvents panel_MAIN As System.Windows.Forms.Panel
    Friend WithEvents panel_SUB_STOLOVI As System.Windows.Forms.Panel
    Friend WithEvents panel_SUB_TERASE As System.Windows.Forms.Panel
End Class
