<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Custom_Jallero_MAIN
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
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Custom_Jallero_MAIN))
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.panel_buttons = New System.Windows.Forms.Panel()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.btn_KARTICA_SIROVINE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_DNEVNI_PROMETI_PLACANJA_POREZI = New Infragistics.Win.Misc.UltraButton()
        Me.btn_NABAVA_UTROSAK_SIROVINE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_UTROSAK_SIROVINE = New Infragistics.Win.Misc.UltraButton()
        Me.picbox_main = New System.Windows.Forms.PictureBox()
        Me.lbl_nap_uredaj = New System.Windows.Forms.Label()
        Me.lbl_Stat_2 = New System.Windows.Forms.Label()
        Me.lbl_backup_bat = New System.Windows.Forms.Label()
        Me.lbl_def_folder = New System.Windows.Forms.Label()
        Me.lbl_profitni_centar = New System.Windows.Forms.Label()
        Me.lbl_Stat_4 = New System.Windows.Forms.Label()
        Me.lbl_Stat_3 = New System.Windows.Forms.Label()
        Me.lbl_Stat_1 = New System.Windows.Forms.Label()
        Me.btn_PRODANI_ARTIKLI_RUC = New Infragistics.Win.Misc.UltraButton()
        Me.panel_buttons.SuspendLayout()
        CType(Me.picbox_main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panel_buttons
        '
        Me.panel_buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_buttons.Controls.Add(Me.btn_PRODANI_ARTIKLI_RUC)
        Me.panel_buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.panel_buttons.Controls.Add(Me.btn_KARTICA_SIROVINE)
        Me.panel_buttons.Controls.Add(Me.btn_DNEVNI_PROMETI_PLACANJA_POREZI)
        Me.panel_buttons.Controls.Add(Me.btn_NABAVA_UTROSAK_SIROVINE)
        Me.panel_buttons.Controls.Add(Me.btn_UTROSAK_SIROVINE)
        Me.panel_buttons.Location = New System.Drawing.Point(757, 136)
        Me.panel_buttons.Name = "panel_buttons"
        Me.panel_buttons.Size = New System.Drawing.Size(243, 552)
        Me.panel_buttons.TabIndex = 15
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Appearance16.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance16.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance16
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(12, 494)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance15
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(220, 48)
        Me.UltraButton_Cancel.TabIndex = 17
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_KARTICA_SIROVINE
        '
        Me.btn_KARTICA_SIROVINE.AcceptsFocus = False
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_KARTICA_SIROVINE.Appearance = Appearance14
        Me.btn_KARTICA_SIROVINE.Location = New System.Drawing.Point(12, 150)
        Me.btn_KARTICA_SIROVINE.Name = "btn_KARTICA_SIROVINE"
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_KARTICA_SIROVINE.PressedAppearance = Appearance13
        Me.btn_KARTICA_SIROVINE.Size = New System.Drawing.Size(220, 48)
        Me.btn_KARTICA_SIROVINE.TabIndex = 3
        Me.btn_KARTICA_SIROVINE.Text = "KARTICA SIROVINE"
        Me.btn_KARTICA_SIROVINE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_DNEVNI_PROMETI_PLACANJA_POREZI
        '
        Me.btn_DNEVNI_PROMETI_PLACANJA_POREZI.AcceptsFocus = False
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_DNEVNI_PROMETI_PLACANJA_POREZI.Appearance = Appearance12
        Me.btn_DNEVNI_PROMETI_PLACANJA_POREZI.Location = New System.Drawing.Point(12, 6)
        Me.btn_DNEVNI_PROMETI_PLACANJA_POREZI.Name = "btn_DNEVNI_PROMETI_PLACANJA_POREZI"
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_DNEVNI_PROMETI_PLACANJA_POREZI.PressedAppearance = Appearance11
        Me.btn_DNEVNI_PROMETI_PLACANJA_POREZI.Size = New System.Drawing.Size(220, 48)
        Me.btn_DNEVNI_PROMETI_PLACANJA_POREZI.TabIndex = 0
        Me.btn_DNEVNI_PROMETI_PLACANJA_POREZI.Text = "DNEVNI PROMETI PLACANJA POREZI"
        Me.btn_DNEVNI_PROMETI_PLACANJA_POREZI.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_NABAVA_UTROSAK_SIROVINE
        '
        Me.btn_NABAVA_UTROSAK_SIROVINE.AcceptsFocus = False
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_NABAVA_UTROSAK_SIROVINE.Appearance = Appearance10
        Me.btn_NABAVA_UTROSAK_SIROVINE.Location = New System.Drawing.Point(12, 54)
        Me.btn_NABAVA_UTROSAK_SIROVINE.Name = "btn_NABAVA_UTROSAK_SIROVINE"
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_NABAVA_UTROSAK_SIROVINE.PressedAppearance = Appearance9
        Me.btn_NABAVA_UTROSAK_SIROVINE.Size = New System.Drawing.Size(220, 48)
        Me.btn_NABAVA_UTROSAK_SIROVINE.TabIndex = 1
        Me.btn_NABAVA_UTROSAK_SIROVINE.Text = "NABAVA I UTROŠAK SIROVINE"
        Me.btn_NABAVA_UTROSAK_SIROVINE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_UTROSAK_SIROVINE
        '
        Me.btn_UTROSAK_SIROVINE.AcceptsFocus = False
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_UTROSAK_SIROVINE.Appearance = Appearance8
        Me.btn_UTROSAK_SIROVINE.Location = New System.Drawing.Point(12, 102)
        Me.btn_UTROSAK_SIROVINE.Name = "btn_UTROSAK_SIROVINE"
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_UTROSAK_SIROVINE.PressedAppearance = Appearance7
        Me.btn_UTROSAK_SIROVINE.Size = New System.Drawing.Size(220, 48)
        Me.btn_UTROSAK_SIROVINE.TabIndex = 2
        Me.btn_UTROSAK_SIROVINE.Text = "UTROŠAK SIROVINE"
        Me.btn_UTROSAK_SIROVINE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'picbox_main
        '
        Me.picbox_main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picbox_main.Image = CType(resources.GetObject("picbox_main.Image"), System.Drawing.Image)
        Me.picbox_main.Location = New System.Drawing.Point(1, 0)
        Me.picbox_main.Name = "picbox_main"
        Me.picbox_main.Size = New System.Drawing.Size(750, 700)
        Me.picbox_main.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picbox_main.TabIndex = 16
        Me.picbox_main.TabStop = False
        '
        'lbl_nap_uredaj
        '
        Me.lbl_nap_uredaj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_nap_uredaj.AutoEllipsis = True
        Me.lbl_nap_uredaj.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nap_uredaj.Location = New System.Drawing.Point(754, 48)
        Me.lbl_nap_uredaj.Name = "lbl_nap_uredaj"
        Me.lbl_nap_uredaj.Size = New System.Drawing.Size(235, 16)
        Me.lbl_nap_uredaj.TabIndex = 60
        Me.lbl_nap_uredaj.Text = "xText goes here if few lines"
        Me.lbl_nap_uredaj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_2
        '
        Me.lbl_Stat_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_2.Location = New System.Drawing.Point(754, 33)
        Me.lbl_Stat_2.Name = "lbl_Stat_2"
        Me.lbl_Stat_2.Size = New System.Drawing.Size(148, 14)
        Me.lbl_Stat_2.TabIndex = 59
        Me.lbl_Stat_2.Text = "Naplatni uređaj:"
        Me.lbl_Stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_backup_bat
        '
        Me.lbl_backup_bat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_backup_bat.AutoEllipsis = True
        Me.lbl_backup_bat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_backup_bat.Location = New System.Drawing.Point(755, 112)
        Me.lbl_backup_bat.Name = "lbl_backup_bat"
        Me.lbl_backup_bat.Size = New System.Drawing.Size(235, 16)
        Me.lbl_backup_bat.TabIndex = 58
        Me.lbl_backup_bat.Text = "xText goes here if few lines"
        Me.lbl_backup_bat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_def_folder
        '
        Me.lbl_def_folder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_def_folder.AutoEllipsis = True
        Me.lbl_def_folder.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_def_folder.Location = New System.Drawing.Point(755, 80)
        Me.lbl_def_folder.Name = "lbl_def_folder"
        Me.lbl_def_folder.Size = New System.Drawing.Size(235, 16)
        Me.lbl_def_folder.TabIndex = 57
        Me.lbl_def_folder.Text = "xText goes here if few lines"
        Me.lbl_def_folder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_profitni_centar
        '
        Me.lbl_profitni_centar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_profitni_centar.AutoEllipsis = True
        Me.lbl_profitni_centar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_profitni_centar.Location = New System.Drawing.Point(754, 15)
        Me.lbl_profitni_centar.Name = "lbl_profitni_centar"
        Me.lbl_profitni_centar.Size = New System.Drawing.Size(235, 16)
        Me.lbl_profitni_centar.TabIndex = 56
        Me.lbl_profitni_centar.Text = "xText goes here if few lines"
        Me.lbl_profitni_centar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_4
        '
        Me.lbl_Stat_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_4.Location = New System.Drawing.Point(755, 97)
        Me.lbl_Stat_4.Name = "lbl_Stat_4"
        Me.lbl_Stat_4.Size = New System.Drawing.Size(148, 14)
        Me.lbl_Stat_4.TabIndex = 55
        Me.lbl_Stat_4.Text = "Backup BAT:"
        Me.lbl_Stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_3
        '
        Me.lbl_Stat_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_3.Location = New System.Drawing.Point(755, 65)
        Me.lbl_Stat_3.Name = "lbl_Stat_3"
        Me.lbl_Stat_3.Size = New System.Drawing.Size(148, 14)
        Me.lbl_Stat_3.TabIndex = 54
        Me.lbl_Stat_3.Text = "Def.folder:"
        Me.lbl_Stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_1
        '
        Me.lbl_Stat_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_1.Location = New System.Drawing.Point(754, 0)
        Me.lbl_Stat_1.Name = "lbl_Stat_1"
        Me.lbl_Stat_1.Size = New System.Drawing.Size(148, 14)
        Me.lbl_Stat_1.TabIndex = 53
        Me.lbl_Stat_1.Text = "Profitni centar:"
        Me.lbl_Stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_PRODANI_ARTIKLI_RUC
        '
        Me.btn_PRODANI_ARTIKLI_RUC.AcceptsFocus = False
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_PRODANI_ARTIKLI_RUC.Appearance = Appearance6
        Me.btn_PRODANI_ARTIKLI_RUC.Location = New System.Drawing.Point(12, 204)
        Me.btn_PRODANI_ARTIKLI_RUC.Name = "btn_PRODANI_ARTIKLI_RUC"
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_PRODANI_ARTIKLI_RUC.PressedAppearance = Appearance5
        Me.btn_PRODANI_ARTIKLI_RUC.Size = New System.Drawing.Size(220, 48)
        Me.btn_PRODANI_ARTIKLI_RUC.TabIndex = 18
        Me.btn_PRODANI_ARTIKLI_RUC.Text = "PRODANI ARTIKLI RUC"
        Me.btn_PRODANI_ARTIKLI_RUC.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Frm_Custom_Jallero_MAIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.lbl_nap_uredaj)
        Me.Controls.Add(Me.lbl_Stat_2)
        Me.Controls.Add(Me.lbl_backup_bat)
        Me.Controls.Add(Me.lbl_def_folder)
        Me.Controls.Add(Me.lbl_profitni_centar)
        Me.Controls.Add(Me.lbl_Stat_4)
        Me.Controls.Add(Me.lbl_Stat_3)
        Me.Controls.Add(Me.lbl_Stat_1)
        Me.Controls.Add(Me.panel_buttons)
        Me.Controls.Add(Me.picbox_main)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Custom_Jallero_MAIN"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_Custom_Jallero_MAIN"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panel_buttons.ResumeLayout(False)
        CType(Me.picbox_main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panel_buttons As System.Windows.Forms.Panel
    Friend WithEvents btn_KARTICA_SIROVINE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_DNEVNI_PROMETI_PLACANJA_POREZI As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_NABAVA_UTROSAK_SIROVINE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_UTROSAK_SIROVINE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents picbox_main As System.Windows.Forms.PictureBox
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_nap_uredaj As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_backup_bat As System.Windows.Forms.Label
    Friend WithEvents lbl_def_folder As System.Windows.Forms.Label
    Friend WithEvents lbl_profitni_centar As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_1 As System.Windows.Forms.Label
    Friend WithEvents btn_PRODANI_ARTIKLI_RUC As Infragistics.Win.Misc.UltraButton
End Class
