<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Osnovno_TERASE_STOLOVI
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
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Osnovno_TERASE_STOLOVI))
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_Description = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.UltraButton_BRISI_SVE_STOLOVE = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.UltraButton_BRISI_STOL = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_DODAJ_STOL = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.panel_MAIN = New System.Windows.Forms.Panel()
        Me.panel_SUB_STOLOVI = New System.Windows.Forms.Panel()
        Me.panel_SUB_TERASE = New System.Windows.Forms.Panel()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.panel_MAIN.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_Description
        '
        Me.lbl_Description.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Description.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Description.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_Description.Location = New System.Drawing.Point(10, 77)
        Me.lbl_Description.Name = "lbl_Description"
        Me.lbl_Description.Size = New System.Drawing.Size(980, 30)
        Me.lbl_Description.TabIndex = 1
        Me.lbl_Description.Text = "x Korisnik moze definirati raspored stolova prema vlastitim potrebama i stvarnom " & _
            "izgledu u ugostiteljskom objektu."
        Me.lbl_Description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(10, 8)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(980, 68)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x TERASE I GRAFICKI RASPORED STOLOVA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_BRISI_SVE_STOLOVE
        '
        Me.UltraButton_BRISI_SVE_STOLOVE.AcceptsFocus = False
        Me.UltraButton_BRISI_SVE_STOLOVE.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_BRISI_SVE_STOLOVE.Appearance = Appearance42
        Me.UltraButton_BRISI_SVE_STOLOVE.Location = New System.Drawing.Point(359, 3)
        Me.UltraButton_BRISI_SVE_STOLOVE.Name = "UltraButton_BRISI_SVE_STOLOVE"
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_BRISI_SVE_STOLOVE.PressedAppearance = Appearance43
        Me.UltraButton_BRISI_SVE_STOLOVE.Size = New System.Drawing.Size(170, 72)
        Me.UltraButton_BRISI_SVE_STOLOVE.TabIndex = 2
        Me.UltraButton_BRISI_SVE_STOLOVE.Text = "x Brisi sve stolove"
        Me.UltraButton_BRISI_SVE_STOLOVE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance44.FontData.BoldAsString = "True"
        Appearance44.ForeColor = System.Drawing.Color.White
        Appearance44.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance44.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance44.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance44
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(808, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance39
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(170, 72)
        Me.UltraButton_Cancel.TabIndex = 4
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        Me.lab_F_options_2.Text = "xF5 - Upis grupe    F6 - Izmjena grupe    F8 - Briši grupu"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'UltraButton_BRISI_STOL
        '
        Me.UltraButton_BRISI_STOL.AcceptsFocus = False
        Me.UltraButton_BRISI_STOL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_BRISI_STOL.Appearance = Appearance41
        Me.UltraButton_BRISI_STOL.Location = New System.Drawing.Point(183, 3)
        Me.UltraButton_BRISI_STOL.Name = "UltraButton_BRISI_STOL"
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_BRISI_STOL.PressedAppearance = Appearance40
        Me.UltraButton_BRISI_STOL.Size = New System.Drawing.Size(170, 72)
        Me.UltraButton_BRISI_STOL.TabIndex = 1
        Me.UltraButton_BRISI_STOL.Text = "x Brisi stol"
        Me.UltraButton_BRISI_STOL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_DODAJ_STOL
        '
        Me.UltraButton_DODAJ_STOL.AcceptsFocus = False
        Me.UltraButton_DODAJ_STOL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_DODAJ_STOL.Appearance = Appearance37
        Me.UltraButton_DODAJ_STOL.Location = New System.Drawing.Point(7, 3)
        Me.UltraButton_DODAJ_STOL.Name = "UltraButton_DODAJ_STOL"
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_DODAJ_STOL.PressedAppearance = Appearance38
        Me.UltraButton_DODAJ_STOL.Size = New System.Drawing.Size(170, 72)
        Me.UltraButton_DODAJ_STOL.TabIndex = 0
        Me.UltraButton_DODAJ_STOL.Text = "x Dodaj stol"
        Me.UltraButton_DODAJ_STOL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        Me.lab_F_options_1.TabIndex = 3
        Me.lab_F_options_1.Text = "xF5 - Upis grupe    F6 - Izmjena grupe    F8 - Briši grupu"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_DODAJ_STOL)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_BRISI_STOL)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_BRISI_SVE_STOLOVE)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(10, 636)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(980, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 5
        '
        'panel_MAIN
        '
        Me.panel_MAIN.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_MAIN.BackColor = System.Drawing.Color.LightGray
        Me.panel_MAIN.Controls.Add(Me.panel_SUB_STOLOVI)
        Me.panel_MAIN.Controls.Add(Me.panel_SUB_TERASE)
        Me.panel_MAIN.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.panel_MAIN.Location = New System.Drawing.Point(6, 122)
        Me.panel_MAIN.Name = "panel_MAIN"
        Me.panel_MAIN.Size = New System.Drawing.Size(986, 500)
        Me.panel_MAIN.TabIndex = 2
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
        'frm_Osnovno_TERASE_STOLOVI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.panel_MAIN)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.lbl_Description)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Osnovno_TERASE_STOLOVI"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Osnovno_TERASE_STOLOVI"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.panel_MAIN.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_Description As System.Windows.Forms.Label
    Private WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents UltraButton_BRISI_SVE_STOLOVE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_BRISI_STOL As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_DODAJ_STOL As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents panel_MAIN As System.Windows.Forms.Panel
    Friend WithEvents panel_SUB_STOLOVI As System.Windows.Forms.Panel
    Friend WithEvents panel_SUB_TERASE As System.Windows.Forms.Panel

End Class
