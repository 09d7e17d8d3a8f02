<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Izvj_Mat_PRODANI_ARTIKLI_Auto_Print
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Izvj_Mat_PRODANI_ARTIKLI_Auto_Print))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton
        Me.lbl_currentItem = New System.Windows.Forms.Label
        Me.lab_F_options = New System.Windows.Forms.Label
        Me.lbl_stat_3 = New System.Windows.Forms.Label
        Me.lbl_BR_TISKANIH_IZVJESTAJA = New System.Windows.Forms.Label
        Me.lbl_stat_2 = New System.Windows.Forms.Label
        Me.lbl_UK_BROJ_IZVJESTAJA = New System.Windows.Forms.Label
        Me.lbl_main = New System.Windows.Forms.Label
        Me.UltraProgressBarMain = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.lbl_stat_1 = New System.Windows.Forms.Label
        Me.lbl_INTERVAL = New System.Windows.Forms.Label
        Me.UltraButton_Start = New Infragistics.Win.Misc.UltraButton
        Me.PictureBoxMain = New System.Windows.Forms.PictureBox
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance1
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(487, 320)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance2
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(149, 72)
        Me.UltraButton_Cancel.TabIndex = 11
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_currentItem
        '
        Me.lbl_currentItem.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_currentItem.ForeColor = System.Drawing.Color.White
        Me.lbl_currentItem.Location = New System.Drawing.Point(8, 249)
        Me.lbl_currentItem.Name = "lbl_currentItem"
        Me.lbl_currentItem.Size = New System.Drawing.Size(628, 28)
        Me.lbl_currentItem.TabIndex = 7
        Me.lbl_currentItem.Text = "xBroj tiskanih racuna:"
        Me.lbl_currentItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 374)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(642, 26)
        Me.lab_F_options.TabIndex = 9
        Me.lab_F_options.Text = "x  ESC - Odustani"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_3.Location = New System.Drawing.Point(8, 211)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(222, 28)
        Me.lbl_stat_3.TabIndex = 5
        Me.lbl_stat_3.Text = "xBroj ispisanih izvještaja:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_BR_TISKANIH_IZVJESTAJA
        '
        Me.lbl_BR_TISKANIH_IZVJESTAJA.AutoEllipsis = True
        Me.lbl_BR_TISKANIH_IZVJESTAJA.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_BR_TISKANIH_IZVJESTAJA.Location = New System.Drawing.Point(231, 211)
        Me.lbl_BR_TISKANIH_IZVJESTAJA.Name = "lbl_BR_TISKANIH_IZVJESTAJA"
        Me.lbl_BR_TISKANIH_IZVJESTAJA.Size = New System.Drawing.Size(400, 28)
        Me.lbl_BR_TISKANIH_IZVJESTAJA.TabIndex = 6
        Me.lbl_BR_TISKANIH_IZVJESTAJA.Text = "x56"
        Me.lbl_BR_TISKANIH_IZVJESTAJA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(8, 182)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(222, 28)
        Me.lbl_stat_2.TabIndex = 3
        Me.lbl_stat_2.Text = "xUkupan broj izvjestaja:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_UK_BROJ_IZVJESTAJA
        '
        Me.lbl_UK_BROJ_IZVJESTAJA.AutoEllipsis = True
        Me.lbl_UK_BROJ_IZVJESTAJA.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_UK_BROJ_IZVJESTAJA.Location = New System.Drawing.Point(231, 182)
        Me.lbl_UK_BROJ_IZVJESTAJA.Name = "lbl_UK_BROJ_IZVJESTAJA"
        Me.lbl_UK_BROJ_IZVJESTAJA.Size = New System.Drawing.Size(400, 28)
        Me.lbl_UK_BROJ_IZVJESTAJA.TabIndex = 4
        Me.lbl_UK_BROJ_IZVJESTAJA.Text = "x134"
        Me.lbl_UK_BROJ_IZVJESTAJA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(7, 4)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(503, 148)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x TISKANJE ROBNOG IZVJEŠĆA PRODAJE ARTIKALA ZA SVAKI DAN POSEBNO U TIJEKU, PRIČEKA" & _
            "JTE TRENUTAK..."
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraProgressBarMain
        '
        Appearance3.BackColor = System.Drawing.Color.Black
        Appearance3.FontData.SizeInPoints = 14.0!
        Appearance3.ForeColor = System.Drawing.Color.LightBlue
        Me.UltraProgressBarMain.Appearance = Appearance3
        Me.UltraProgressBarMain.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Appearance4.BackColor = System.Drawing.Color.LightBlue
        Appearance4.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.ForeColor = System.Drawing.Color.Black
        Me.UltraProgressBarMain.FillAppearance = Appearance4
        Me.UltraProgressBarMain.Location = New System.Drawing.Point(8, 280)
        Me.UltraProgressBarMain.Name = "UltraProgressBarMain"
        Me.UltraProgressBarMain.Size = New System.Drawing.Size(628, 30)
        Me.UltraProgressBarMain.TabIndex = 8
        Me.UltraProgressBarMain.Text = "[Formatted]"
        Me.UltraProgressBarMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBarMain.Value = 49
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(8, 153)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(222, 28)
        Me.lbl_stat_1.TabIndex = 1
        Me.lbl_stat_1.Text = "xInterval izvjestaja:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_INTERVAL
        '
        Me.lbl_INTERVAL.AutoEllipsis = True
        Me.lbl_INTERVAL.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_INTERVAL.Location = New System.Drawing.Point(231, 153)
        Me.lbl_INTERVAL.Name = "lbl_INTERVAL"
        Me.lbl_INTERVAL.Size = New System.Drawing.Size(400, 28)
        Me.lbl_INTERVAL.TabIndex = 2
        Me.lbl_INTERVAL.Text = "x12.04.2011 - 29.04.2011"
        Me.lbl_INTERVAL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Start
        '
        Me.UltraButton_Start.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Start.Appearance = Appearance5
        Me.UltraButton_Start.Location = New System.Drawing.Point(329, 320)
        Me.UltraButton_Start.Name = "UltraButton_Start"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Start.PressedAppearance = Appearance6
        Me.UltraButton_Start.Size = New System.Drawing.Size(152, 72)
        Me.UltraButton_Start.TabIndex = 10
        Me.UltraButton_Start.Text = "x Start"
        Me.UltraButton_Start.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PictureBoxMain
        '
        Me.PictureBoxMain.Image = CType(resources.GetObject("PictureBoxMain.Image"), System.Drawing.Image)
        Me.PictureBoxMain.Location = New System.Drawing.Point(512, 4)
        Me.PictureBoxMain.Name = "PictureBoxMain"
        Me.PictureBoxMain.Size = New System.Drawing.Size(128, 128)
        Me.PictureBoxMain.TabIndex = 104
        Me.PictureBoxMain.TabStop = False
        '
        'frm_Izvj_Mat_PRODANI_ARTIKLI_Auto_Print
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(643, 401)
        Me.Controls.Add(Me.UltraButton_Start)
        Me.Controls.Add(Me.lbl_INTERVAL)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lbl_currentItem)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.lbl_stat_3)
        Me.Controls.Add(Me.lbl_BR_TISKANIH_IZVJESTAJA)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.lbl_UK_BROJ_IZVJESTAJA)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.PictureBoxMain)
        Me.Controls.Add(Me.UltraProgressBarMain)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Izvj_Mat_PRODANI_ARTIKLI_Auto_Print"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Izvj_Mat_PRODANI_ARTIKLI_Auto_Print"
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_currentItem As System.Windows.Forms.Label
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_BR_TISKANIH_IZVJESTAJA As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_UK_BROJ_IZVJESTAJA As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents PictureBoxMain As System.Windows.Forms.PictureBox
    Friend WithEvents UltraProgressBarMain As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_INTERVAL As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Start As Infragistics.Win.Misc.UltraButton
End Class
