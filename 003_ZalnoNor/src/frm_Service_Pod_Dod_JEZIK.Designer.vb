<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Pod_Dod_JEZIK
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Pod_Dod_JEZIK))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.lbl_stat1 = New System.Windows.Forms.Label()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.UltraButton_IzmjenaJezika = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_language = New System.Windows.Forms.Label()
        Me.PictureBox_Main = New System.Windows.Forms.PictureBox()
        Me.pic_lang_cro = New System.Windows.Forms.PictureBox()
        Me.pic_lang_en = New System.Windows.Forms.PictureBox()
        Me.pic_lang_ita = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_lang_cro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_lang_en, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_lang_ita, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_description.Location = New System.Drawing.Point(8, 6)
        Me.lbl_description.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(403, 128)
        Me.lbl_description.TabIndex = 0
        Me.lbl_description.Text = "x Blue POS pruza mogucnost odabira specificnog jezika za rad sa blagajnom. Sve op" & _
    "cije u programu kao i ispis izvjestaja ce biti na odabranom jeziku."
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1.Location = New System.Drawing.Point(9, 159)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(177, 31)
        Me.lbl_stat1.TabIndex = 1
        Me.lbl_stat1.Text = "xTrenutni jezik:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(278, 265)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance2
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(256, 72)
        Me.UltraButton_Cancel.TabIndex = 5
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 318)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(544, 26)
        Me.lab_F_options.TabIndex = 3
        Me.lab_F_options.Text = "xF6 - Izmjena jezika    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_IzmjenaJezika
        '
        Me.UltraButton_IzmjenaJezika.AcceptsFocus = False
        Me.UltraButton_IzmjenaJezika.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_IzmjenaJezika.Appearance = Appearance3
        Me.UltraButton_IzmjenaJezika.Location = New System.Drawing.Point(12, 265)
        Me.UltraButton_IzmjenaJezika.Name = "UltraButton_IzmjenaJezika"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_IzmjenaJezika.PressedAppearance = Appearance4
        Me.UltraButton_IzmjenaJezika.Size = New System.Drawing.Size(256, 72)
        Me.UltraButton_IzmjenaJezika.TabIndex = 4
        Me.UltraButton_IzmjenaJezika.Text = "xIzmjena jezika"
        Me.UltraButton_IzmjenaJezika.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_language
        '
        Me.lbl_language.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_language.ForeColor = System.Drawing.Color.White
        Me.lbl_language.Location = New System.Drawing.Point(187, 159)
        Me.lbl_language.Name = "lbl_language"
        Me.lbl_language.Size = New System.Drawing.Size(137, 31)
        Me.lbl_language.TabIndex = 2
        Me.lbl_language.Text = "xHrvatski"
        Me.lbl_language.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox_Main
        '
        Me.PictureBox_Main.Image = CType(resources.GetObject("PictureBox_Main.Image"), System.Drawing.Image)
        Me.PictureBox_Main.Location = New System.Drawing.Point(413, 6)
        Me.PictureBox_Main.Name = "PictureBox_Main"
        Me.PictureBox_Main.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox_Main.TabIndex = 156
        Me.PictureBox_Main.TabStop = False
        '
        'pic_lang_cro
        '
        Me.pic_lang_cro.Image = CType(resources.GetObject("pic_lang_cro.Image"), System.Drawing.Image)
        Me.pic_lang_cro.Location = New System.Drawing.Point(348, 159)
        Me.pic_lang_cro.Name = "pic_lang_cro"
        Me.pic_lang_cro.Size = New System.Drawing.Size(100, 70)
        Me.pic_lang_cro.TabIndex = 157
        Me.pic_lang_cro.TabStop = False
        '
        'pic_lang_en
        '
        Me.pic_lang_en.Image = CType(resources.GetObject("pic_lang_en.Image"), System.Drawing.Image)
        Me.pic_lang_en.Location = New System.Drawing.Point(348, 159)
        Me.pic_lang_en.Name = "pic_lang_en"
        Me.pic_lang_en.Size = New System.Drawing.Size(100, 70)
        Me.pic_lang_en.TabIndex = 158
        Me.pic_lang_en.TabStop = False
        '
        'pic_lang_ita
        '
        Me.pic_lang_ita.Image = CType(resources.GetObject("pic_lang_ita.Image"), System.Drawing.Image)
        Me.pic_lang_ita.Location = New System.Drawing.Point(348, 159)
        Me.pic_lang_ita.Name = "pic_lang_ita"
        Me.pic_lang_ita.Size = New System.Drawing.Size(100, 70)
        Me.pic_lang_ita.TabIndex = 159
        Me.pic_lang_ita.TabStop = False
        '
        'frm_Service_Pod_Dod_JEZIK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(544, 345)
        Me.Controls.Add(Me.PictureBox_Main)
        Me.Controls.Add(Me.lbl_language)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_IzmjenaJezika)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.pic_lang_cro)
        Me.Controls.Add(Me.pic_lang_en)
        Me.Controls.Add(Me.pic_lang_ita)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Pod_Dod_JEZIK"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Pod_Dod_JEZIK"
        CType(Me.PictureBox_Main, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_lang_cro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_lang_en, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_lang_ita, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents UltraButton_IzmjenaJezika As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_language As System.Windows.Forms.Label
    Friend WithEvents PictureBox_Main As System.Windows.Forms.PictureBox
    Friend WithEvents pic_lang_cro As System.Windows.Forms.PictureBox
    Friend WithEvents pic_lang_en As System.Windows.Forms.PictureBox
    Friend WithEvents pic_lang_ita As System.Windows.Forms.PictureBox
End Class
