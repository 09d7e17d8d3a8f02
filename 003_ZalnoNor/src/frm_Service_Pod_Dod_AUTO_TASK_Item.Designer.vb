<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_Service_Pod_Dod_AUTO_TASK_Item
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Pod_Dod_AUTO_TASK_Item))
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.txt_script = New System.Windows.Forms.TextBox()
        Me.lbl_opis_greske = New System.Windows.Forms.Label()
        Me.lbl_tip = New System.Windows.Forms.Label()
        Me.lbl_naziv = New System.Windows.Forms.Label()
        Me.lbl_planirano_vrijeme = New System.Windows.Forms.Label()
        Me.lbl_vrijeme_izvrsetka = New System.Windows.Forms.Label()
        Me.lbl_zadatak_izvrsen = New System.Windows.Forms.Label()
        Me.lbl_zadatak_ispravan = New System.Windows.Forms.Label()
        Me.lbl_datoteka = New System.Windows.Forms.Label()
        Me.lbl_stat_8 = New System.Windows.Forms.Label()
        Me.lbl_stat_5 = New System.Windows.Forms.Label()
        Me.lbl_stat_4 = New System.Windows.Forms.Label()
        Me.lbl_stat_7 = New System.Windows.Forms.Label()
        Me.lbl_stat_6 = New System.Windows.Forms.Label()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance43.FontData.BoldAsString = "True"
        Appearance43.ForeColor = System.Drawing.Color.White
        Appearance43.Image = CType(resources.GetObject("Appearance43.Image"), Object)
        Appearance43.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance43.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance43
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(476, 491)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance45
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(210, 72)
        Me.UltraButton_Cancel.TabIndex = 19
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_script
        '
        Me.txt_script.BackColor = System.Drawing.Color.Black
        Me.txt_script.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_script.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_script.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.txt_script.Location = New System.Drawing.Point(0, 196)
        Me.txt_script.Multiline = True
        Me.txt_script.Name = "txt_script"
        Me.txt_script.ReadOnly = True
        Me.txt_script.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txt_script.Size = New System.Drawing.Size(694, 285)
        Me.txt_script.TabIndex = 17
        Me.txt_script.Text = "Text goes here"
        '
        'lbl_opis_greske
        '
        Me.lbl_opis_greske.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_opis_greske.ForeColor = System.Drawing.Color.Red
        Me.lbl_opis_greske.Location = New System.Drawing.Point(312, 167)
        Me.lbl_opis_greske.Name = "lbl_opis_greske"
        Me.lbl_opis_greske.Size = New System.Drawing.Size(381, 26)
        Me.lbl_opis_greske.TabIndex = 16
        Me.lbl_opis_greske.Text = "x Opis greske:"
        '
        'lbl_tip
        '
        Me.lbl_tip.ForeColor = System.Drawing.Color.White
        Me.lbl_tip.Location = New System.Drawing.Point(121, 113)
        Me.lbl_tip.Name = "lbl_tip"
        Me.lbl_tip.Size = New System.Drawing.Size(188, 26)
        Me.lbl_tip.TabIndex = 6
        Me.lbl_tip.Text = "x Datoteka:"
        Me.lbl_tip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_naziv
        '
        Me.lbl_naziv.ForeColor = System.Drawing.Color.White
        Me.lbl_naziv.Location = New System.Drawing.Point(121, 59)
        Me.lbl_naziv.Name = "lbl_naziv"
        Me.lbl_naziv.Size = New System.Drawing.Size(572, 26)
        Me.lbl_naziv.TabIndex = 2
        Me.lbl_naziv.Text = "x Datoteka:"
        Me.lbl_naziv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_planirano_vrijeme
        '
        Me.lbl_planirano_vrijeme.ForeColor = System.Drawing.Color.White
        Me.lbl_planirano_vrijeme.Location = New System.Drawing.Point(492, 86)
        Me.lbl_planirano_vrijeme.Name = "lbl_planirano_vrijeme"
        Me.lbl_planirano_vrijeme.Size = New System.Drawing.Size(201, 26)
        Me.lbl_planirano_vrijeme.TabIndex = 12
        Me.lbl_planirano_vrijeme.Text = "x 12.12.2020"
        Me.lbl_planirano_vrijeme.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_vrijeme_izvrsetka
        '
        Me.lbl_vrijeme_izvrsetka.ForeColor = System.Drawing.Color.White
        Me.lbl_vrijeme_izvrsetka.Location = New System.Drawing.Point(492, 113)
        Me.lbl_vrijeme_izvrsetka.Name = "lbl_vrijeme_izvrsetka"
        Me.lbl_vrijeme_izvrsetka.Size = New System.Drawing.Size(201, 26)
        Me.lbl_vrijeme_izvrsetka.TabIndex = 14
        Me.lbl_vrijeme_izvrsetka.Text = "x 12.12.2020 12:34"
        Me.lbl_vrijeme_izvrsetka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_zadatak_izvrsen
        '
        Me.lbl_zadatak_izvrsen.ForeColor = System.Drawing.Color.White
        Me.lbl_zadatak_izvrsen.Location = New System.Drawing.Point(188, 167)
        Me.lbl_zadatak_izvrsen.Name = "lbl_zadatak_izvrsen"
        Me.lbl_zadatak_izvrsen.Size = New System.Drawing.Size(121, 26)
        Me.lbl_zadatak_izvrsen.TabIndex = 10
        Me.lbl_zadatak_izvrsen.Text = "x DA"
        Me.lbl_zadatak_izvrsen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_zadatak_ispravan
        '
        Me.lbl_zadatak_ispravan.ForeColor = System.Drawing.Color.White
        Me.lbl_zadatak_ispravan.Location = New System.Drawing.Point(188, 140)
        Me.lbl_zadatak_ispravan.Name = "lbl_zadatak_ispravan"
        Me.lbl_zadatak_ispravan.Size = New System.Drawing.Size(121, 26)
        Me.lbl_zadatak_ispravan.TabIndex = 8
        Me.lbl_zadatak_ispravan.Text = "x DA"
        Me.lbl_zadatak_ispravan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_datoteka
        '
        Me.lbl_datoteka.ForeColor = System.Drawing.Color.White
        Me.lbl_datoteka.Location = New System.Drawing.Point(121, 86)
        Me.lbl_datoteka.Name = "lbl_datoteka"
        Me.lbl_datoteka.Size = New System.Drawing.Size(188, 26)
        Me.lbl_datoteka.TabIndex = 4
        Me.lbl_datoteka.Text = "x Datoteka:"
        Me.lbl_datoteka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_8
        '
        Me.lbl_stat_8.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_8.Location = New System.Drawing.Point(310, 140)
        Me.lbl_stat_8.Name = "lbl_stat_8"
        Me.lbl_stat_8.Size = New System.Drawing.Size(181, 26)
        Me.lbl_stat_8.TabIndex = 15
        Me.lbl_stat_8.Text = "x Opis greske:"
        Me.lbl_stat_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_5
        '
        Me.lbl_stat_5.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_5.Location = New System.Drawing.Point(8, 167)
        Me.lbl_stat_5.Name = "lbl_stat_5"
        Me.lbl_stat_5.Size = New System.Drawing.Size(179, 26)
        Me.lbl_stat_5.TabIndex = 9
        Me.lbl_stat_5.Text = "x Zadatak izvršen:"
        Me.lbl_stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_4.Location = New System.Drawing.Point(8, 140)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(179, 26)
        Me.lbl_stat_4.TabIndex = 7
        Me.lbl_stat_4.Text = "x Zadatak ispravan:"
        Me.lbl_stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_7
        '
        Me.lbl_stat_7.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_7.Location = New System.Drawing.Point(310, 113)
        Me.lbl_stat_7.Name = "lbl_stat_7"
        Me.lbl_stat_7.Size = New System.Drawing.Size(181, 26)
        Me.lbl_stat_7.TabIndex = 13
        Me.lbl_stat_7.Text = "x Vrijeme izvršetka:"
        Me.lbl_stat_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_6
        '
        Me.lbl_stat_6.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_6.Location = New System.Drawing.Point(310, 86)
        Me.lbl_stat_6.Name = "lbl_stat_6"
        Me.lbl_stat_6.Size = New System.Drawing.Size(181, 26)
        Me.lbl_stat_6.TabIndex = 11
        Me.lbl_stat_6.Text = "x Planirano vrijeme:"
        Me.lbl_stat_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_3.Location = New System.Drawing.Point(8, 113)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(112, 26)
        Me.lbl_stat_3.TabIndex = 5
        Me.lbl_stat_3.Text = "x Tip:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(8, 59)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(112, 26)
        Me.lbl_stat_1.TabIndex = 1
        Me.lbl_stat_1.Text = "x Naziv:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(8, 86)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(112, 26)
        Me.lbl_stat_2.TabIndex = 3
        Me.lbl_stat_2.Text = "x Datoteka:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lab_F_options
        '
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 545)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(693, 26)
        Me.lab_F_options.TabIndex = 18
        Me.lab_F_options.Text = "X F9 - Identifikacija kase    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_headline
        '
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_headline.Location = New System.Drawing.Point(0, 0)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(682, 56)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "X DETALJI ZADATKA"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Service_Pod_Dod_AUTO_TASK_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(694, 571)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.txt_script)
        Me.Controls.Add(Me.lbl_opis_greske)
        Me.Controls.Add(Me.lbl_tip)
        Me.Controls.Add(Me.lbl_naziv)
        Me.Controls.Add(Me.lbl_planirano_vrijeme)
        Me.Controls.Add(Me.lbl_vrijeme_izvrsetka)
        Me.Controls.Add(Me.lbl_zadatak_izvrsen)
        Me.Controls.Add(Me.lbl_zadatak_ispravan)
        Me.Controls.Add(Me.lbl_datoteka)
        Me.Controls.Add(Me.lbl_stat_8)
        Me.Controls.Add(Me.lbl_stat_5)
        Me.Controls.Add(Me.lbl_stat_4)
        Me.Controls.Add(Me.lbl_stat_7)
        Me.Controls.Add(Me.lbl_stat_6)
        Me.Controls.Add(Me.lbl_stat_3)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.lbl_headline)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Pod_Dod_AUTO_TASK_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Pod_Dod_AUTO_TASK_Item"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_script As TextBox
    Friend WithEvents lbl_opis_greske As Label
    Friend WithEvents lbl_tip As Label
    Friend WithEvents lbl_naziv As Label
    Friend WithEvents lbl_planirano_vrijeme As Label
    Friend WithEvents lbl_vrijeme_izvrsetka As Label
    Friend WithEvents lbl_zadatak_izvrsen As Label
    Friend WithEvents lbl_zadatak_ispravan As Label
    Friend WithEvents lbl_datoteka As Label
    Friend WithEvents lbl_stat_8 As Label
    Friend WithEvents lbl_stat_5 As Label
    Friend WithEvents lbl_stat_4 As Label
    Friend WithEvents lbl_stat_7 As Label
    Friend WithEvents lbl_stat_6 As Label
    Friend WithEvents lbl_stat_3 As Label
    Friend WithEvents lbl_stat_1 As Label
    Friend WithEvents lbl_stat_2 As Label
    Friend WithEvents lab_F_options As Label
    Friend WithEvents lbl_headline As Label
End Class
