<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Pod_ExtUre_VAGA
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
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Pod_ExtUre_VAGA))
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_Test = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_ZvucniSignal = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat_4 = New System.Windows.Forms.Label()
        Me.lbl_audio = New System.Windows.Forms.Label()
        Me.UltraButton_VagaType = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_COM_nr = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_turn_on_off = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_F_options_2 = New System.Windows.Forms.Label()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_vaga_type_name = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_com_nr = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_use_vaga = New System.Windows.Forms.Label()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.PictureBoxMain = New System.Windows.Forms.PictureBox()
        Me.lbl_F_options_1 = New System.Windows.Forms.Label()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraButton_Test
        '
        Me.UltraButton_Test.AcceptsFocus = False
        Me.UltraButton_Test.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Test.Appearance = Appearance1
        Me.UltraButton_Test.Location = New System.Drawing.Point(522, 501)
        Me.UltraButton_Test.Name = "UltraButton_Test"
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Test.PressedAppearance = Appearance9
        Me.UltraButton_Test.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Test.TabIndex = 57
        Me.UltraButton_Test.Text = "xTest vage"
        Me.UltraButton_Test.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_ZvucniSignal
        '
        Me.UltraButton_ZvucniSignal.AcceptsFocus = False
        Me.UltraButton_ZvucniSignal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_ZvucniSignal.Appearance = Appearance10
        Me.UltraButton_ZvucniSignal.Location = New System.Drawing.Point(406, 501)
        Me.UltraButton_ZvucniSignal.Name = "UltraButton_ZvucniSignal"
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_ZvucniSignal.PressedAppearance = Appearance11
        Me.UltraButton_ZvucniSignal.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_ZvucniSignal.TabIndex = 56
        Me.UltraButton_ZvucniSignal.Text = "xZvucni signal"
        Me.UltraButton_ZvucniSignal.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_4.Location = New System.Drawing.Point(16, 434)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(400, 40)
        Me.lbl_stat_4.TabIndex = 49
        Me.lbl_stat_4.Text = "x Zvucni signal nakon kolicine:"
        Me.lbl_stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_audio
        '
        Me.lbl_audio.AutoEllipsis = True
        Me.lbl_audio.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_audio.ForeColor = System.Drawing.Color.White
        Me.lbl_audio.Location = New System.Drawing.Point(417, 434)
        Me.lbl_audio.Name = "lbl_audio"
        Me.lbl_audio.Size = New System.Drawing.Size(306, 40)
        Me.lbl_audio.TabIndex = 50
        Me.lbl_audio.Text = "xDA"
        Me.lbl_audio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_VagaType
        '
        Me.UltraButton_VagaType.AcceptsFocus = False
        Me.UltraButton_VagaType.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_VagaType.Appearance = Appearance12
        Me.UltraButton_VagaType.Location = New System.Drawing.Point(174, 501)
        Me.UltraButton_VagaType.Name = "UltraButton_VagaType"
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_VagaType.PressedAppearance = Appearance13
        Me.UltraButton_VagaType.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_VagaType.TabIndex = 54
        Me.UltraButton_VagaType.Text = "xTip vage"
        Me.UltraButton_VagaType.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_COM_nr
        '
        Me.UltraButton_COM_nr.AcceptsFocus = False
        Me.UltraButton_COM_nr.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_COM_nr.Appearance = Appearance6
        Me.UltraButton_COM_nr.Location = New System.Drawing.Point(290, 501)
        Me.UltraButton_COM_nr.Name = "UltraButton_COM_nr"
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_COM_nr.PressedAppearance = Appearance7
        Me.UltraButton_COM_nr.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_COM_nr.TabIndex = 55
        Me.UltraButton_COM_nr.Text = "xBroj COM porta"
        Me.UltraButton_COM_nr.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_turn_on_off
        '
        Me.UltraButton_turn_on_off.AcceptsFocus = False
        Me.UltraButton_turn_on_off.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_turn_on_off.Appearance = Appearance8
        Me.UltraButton_turn_on_off.Location = New System.Drawing.Point(8, 501)
        Me.UltraButton_turn_on_off.Name = "UltraButton_turn_on_off"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_turn_on_off.PressedAppearance = Appearance4
        Me.UltraButton_turn_on_off.Size = New System.Drawing.Size(160, 72)
        Me.UltraButton_turn_on_off.TabIndex = 53
        Me.UltraButton_turn_on_off.Text = "xUkljuci / Iskljuci koristenje vage"
        Me.UltraButton_turn_on_off.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_F_options_2
        '
        Me.lbl_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_2.Location = New System.Drawing.Point(0, 554)
        Me.lbl_F_options_2.Name = "lbl_F_options_2"
        Me.lbl_F_options_2.Size = New System.Drawing.Size(784, 26)
        Me.lbl_F_options_2.TabIndex = 51
        Me.lbl_F_options_2.Text = "ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_3.Location = New System.Drawing.Point(16, 352)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(400, 40)
        Me.lbl_stat_3.TabIndex = 45
        Me.lbl_stat_3.Text = "x Tip vage:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_vaga_type_name
        '
        Me.lbl_vaga_type_name.AutoEllipsis = True
        Me.lbl_vaga_type_name.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_vaga_type_name.ForeColor = System.Drawing.Color.White
        Me.lbl_vaga_type_name.Location = New System.Drawing.Point(417, 352)
        Me.lbl_vaga_type_name.Name = "lbl_vaga_type_name"
        Me.lbl_vaga_type_name.Size = New System.Drawing.Size(361, 40)
        Me.lbl_vaga_type_name.TabIndex = 46
        Me.lbl_vaga_type_name.Text = "x DIGITRON VAGA"
        Me.lbl_vaga_type_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(16, 393)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(400, 40)
        Me.lbl_stat_2.TabIndex = 47
        Me.lbl_stat_2.Text = "x Broj COM porta:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_com_nr
        '
        Me.lbl_com_nr.AutoEllipsis = True
        Me.lbl_com_nr.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_com_nr.ForeColor = System.Drawing.Color.White
        Me.lbl_com_nr.Location = New System.Drawing.Point(417, 393)
        Me.lbl_com_nr.Name = "lbl_com_nr"
        Me.lbl_com_nr.Size = New System.Drawing.Size(306, 40)
        Me.lbl_com_nr.TabIndex = 48
        Me.lbl_com_nr.Text = "x3"
        Me.lbl_com_nr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(6, 7)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(766, 73)
        Me.lbl_main.TabIndex = 41
        Me.lbl_main.Text = "x DIGITALNA VAGA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(16, 311)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(400, 40)
        Me.lbl_stat_1.TabIndex = 43
        Me.lbl_stat_1.Text = "x Koristenje vage:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_use_vaga
        '
        Me.lbl_use_vaga.AutoEllipsis = True
        Me.lbl_use_vaga.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_use_vaga.ForeColor = System.Drawing.Color.White
        Me.lbl_use_vaga.Location = New System.Drawing.Point(417, 311)
        Me.lbl_use_vaga.Name = "lbl_use_vaga"
        Me.lbl_use_vaga.Size = New System.Drawing.Size(306, 40)
        Me.lbl_use_vaga.TabIndex = 44
        Me.lbl_use_vaga.Text = "xDA"
        Me.lbl_use_vaga.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_description.Location = New System.Drawing.Point(206, 81)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(566, 196)
        Me.lbl_description.TabIndex = 42
        Me.lbl_description.Text = "x Blue POS pruža opciju korištenja digitalne vage koja omogućuje mjerenje količin" & _
            "e i automatsko prebacivanje u program pretvarajući izmjerenu vrijednost u količinu" & _
            " artikla."
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxMain
        '
        Me.PictureBoxMain.Image = CType(resources.GetObject("PictureBoxMain.Image"), System.Drawing.Image)
        Me.PictureBoxMain.Location = New System.Drawing.Point(6, 81)
        Me.PictureBoxMain.Name = "PictureBoxMain"
        Me.PictureBoxMain.Size = New System.Drawing.Size(199, 196)
        Me.PictureBoxMain.TabIndex = 59
        Me.PictureBoxMain.TabStop = False
        '
        'lbl_F_options_1
        '
        Me.lbl_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_1.Location = New System.Drawing.Point(0, 529)
        Me.lbl_F_options_1.Name = "lbl_F_options_1"
        Me.lbl_F_options_1.Size = New System.Drawing.Size(784, 26)
        Me.lbl_F_options_1.TabIndex = 52
        Me.lbl_F_options_1.Text = "ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.ForeColor = System.Drawing.Color.White
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance15
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(638, 501)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance16
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(140, 72)
        Me.UltraButton_Cancel.TabIndex = 60
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Service_Pod_ExtUre_VAGA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(784, 581)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_Test)
        Me.Controls.Add(Me.UltraButton_ZvucniSignal)
        Me.Controls.Add(Me.lbl_stat_4)
        Me.Controls.Add(Me.lbl_audio)
        Me.Controls.Add(Me.UltraButton_VagaType)
        Me.Controls.Add(Me.UltraButton_COM_nr)
        Me.Controls.Add(Me.UltraButton_turn_on_off)
        Me.Controls.Add(Me.lbl_F_options_2)
        Me.Controls.Add(Me.lbl_stat_3)
        Me.Controls.Add(Me.lbl_vaga_type_name)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.lbl_com_nr)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.lbl_use_vaga)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.PictureBoxMain)
        Me.Controls.Add(Me.lbl_F_options_1)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Pod_ExtUre_VAGA"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Pod_ExtUre_VAGA"
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraButton_Test As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_ZvucniSignal As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_audio As System.Windows.Forms.Label
    Friend WithEvents UltraButton_VagaType As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_COM_nr As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_turn_on_off As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_vaga_type_name As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_com_nr As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_use_vaga As System.Windows.Forms.Label
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents PictureBoxMain As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
End Class
