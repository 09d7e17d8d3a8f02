<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Dbase_CONNECTION_ERROR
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Dbase_CONNECTION_ERROR))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.txt_db_user = New System.Windows.Forms.TextBox
        Me.lbl_stat1 = New System.Windows.Forms.Label
        Me.lbl_stat2 = New System.Windows.Forms.Label
        Me.txt_db_address = New System.Windows.Forms.TextBox
        Me.lab_F_options = New System.Windows.Forms.Label
        Me.lbl_description = New System.Windows.Forms.Label
        Me.lbl_action_info = New System.Windows.Forms.Label
        Me.txt_db_password = New System.Windows.Forms.TextBox
        Me.lbl_stat3 = New System.Windows.Forms.Label
        Me.lbl_stat5 = New System.Windows.Forms.Label
        Me.lbl_stat7 = New System.Windows.Forms.Label
        Me.lbl_stat6 = New System.Windows.Forms.Label
        Me.lbl_stat4 = New System.Windows.Forms.Label
        Me.lbl_db_cur_password = New System.Windows.Forms.Label
        Me.lbl_db_cur_user = New System.Windows.Forms.Label
        Me.lbl_db_cur_address = New System.Windows.Forms.Label
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton
        Me.PictureBoxMain = New System.Windows.Forms.PictureBox
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txt_db_user
        '
        Me.txt_db_user.BackColor = System.Drawing.Color.White
        Me.txt_db_user.ForeColor = System.Drawing.Color.Black
        Me.txt_db_user.Location = New System.Drawing.Point(171, 295)
        Me.txt_db_user.MaxLength = 30
        Me.txt_db_user.Name = "txt_db_user"
        Me.txt_db_user.Size = New System.Drawing.Size(349, 30)
        Me.txt_db_user.TabIndex = 11
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat1.Location = New System.Drawing.Point(12, 226)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(218, 31)
        Me.lbl_stat1.TabIndex = 8
        Me.lbl_stat1.Text = "x Adresa baze podataka:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat2
        '
        Me.lbl_stat2.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat2.Location = New System.Drawing.Point(12, 294)
        Me.lbl_stat2.Name = "lbl_stat2"
        Me.lbl_stat2.Size = New System.Drawing.Size(153, 31)
        Me.lbl_stat2.TabIndex = 10
        Me.lbl_stat2.Text = "x Korisnicko ime:"
        Me.lbl_stat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_db_address
        '
        Me.txt_db_address.BackColor = System.Drawing.Color.White
        Me.txt_db_address.ForeColor = System.Drawing.Color.Black
        Me.txt_db_address.Location = New System.Drawing.Point(29, 260)
        Me.txt_db_address.MaxLength = 50
        Me.txt_db_address.Name = "txt_db_address"
        Me.txt_db_address.Size = New System.Drawing.Size(491, 30)
        Me.txt_db_address.TabIndex = 9
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 525)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(542, 26)
        Me.lab_F_options.TabIndex = 20
        Me.lab_F_options.Text = "x  ENTER - Nastavak    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.Red
        Me.lbl_description.Location = New System.Drawing.Point(12, 7)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(390, 128)
        Me.lbl_description.TabIndex = 0
        Me.lbl_description.Text = "x Podaci o bazi podataka koju koristi Blue POS program nisu valjani. Upišite ispr" & _
            "avne vrijednosti."
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_action_info
        '
        Me.lbl_action_info.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_action_info.ForeColor = System.Drawing.Color.Red
        Me.lbl_action_info.Location = New System.Drawing.Point(12, 368)
        Me.lbl_action_info.Name = "lbl_action_info"
        Me.lbl_action_info.Size = New System.Drawing.Size(518, 104)
        Me.lbl_action_info.TabIndex = 14
        Me.lbl_action_info.Text = "x VEZA NA BAZU PODATAKA NIJE USPJEŠNA. POKUŠAJTE PONOVNO."
        Me.lbl_action_info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_db_password
        '
        Me.txt_db_password.BackColor = System.Drawing.Color.White
        Me.txt_db_password.ForeColor = System.Drawing.Color.Black
        Me.txt_db_password.Location = New System.Drawing.Point(171, 330)
        Me.txt_db_password.MaxLength = 30
        Me.txt_db_password.Name = "txt_db_password"
        Me.txt_db_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_db_password.Size = New System.Drawing.Size(349, 30)
        Me.txt_db_password.TabIndex = 13
        '
        'lbl_stat3
        '
        Me.lbl_stat3.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat3.Location = New System.Drawing.Point(12, 329)
        Me.lbl_stat3.Name = "lbl_stat3"
        Me.lbl_stat3.Size = New System.Drawing.Size(153, 31)
        Me.lbl_stat3.TabIndex = 12
        Me.lbl_stat3.Text = "x Lozinka:"
        Me.lbl_stat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat5
        '
        Me.lbl_stat5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat5.Location = New System.Drawing.Point(12, 162)
        Me.lbl_stat5.Name = "lbl_stat5"
        Me.lbl_stat5.Size = New System.Drawing.Size(150, 18)
        Me.lbl_stat5.TabIndex = 2
        Me.lbl_stat5.Text = "x Adresa baze podataka:"
        Me.lbl_stat5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat7
        '
        Me.lbl_stat7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat7.Location = New System.Drawing.Point(12, 200)
        Me.lbl_stat7.Name = "lbl_stat7"
        Me.lbl_stat7.Size = New System.Drawing.Size(150, 18)
        Me.lbl_stat7.TabIndex = 4
        Me.lbl_stat7.Text = "x Lozinka:"
        Me.lbl_stat7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat6
        '
        Me.lbl_stat6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat6.Location = New System.Drawing.Point(12, 181)
        Me.lbl_stat6.Name = "lbl_stat6"
        Me.lbl_stat6.Size = New System.Drawing.Size(150, 18)
        Me.lbl_stat6.TabIndex = 3
        Me.lbl_stat6.Text = "x Korisnicko ime:"
        Me.lbl_stat6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat4
        '
        Me.lbl_stat4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat4.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat4.Location = New System.Drawing.Point(12, 143)
        Me.lbl_stat4.Name = "lbl_stat4"
        Me.lbl_stat4.Size = New System.Drawing.Size(518, 18)
        Me.lbl_stat4.TabIndex = 1
        Me.lbl_stat4.Text = "x Trenutne postavke:"
        Me.lbl_stat4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_db_cur_password
        '
        Me.lbl_db_cur_password.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_db_cur_password.ForeColor = System.Drawing.Color.White
        Me.lbl_db_cur_password.Location = New System.Drawing.Point(163, 200)
        Me.lbl_db_cur_password.Name = "lbl_db_cur_password"
        Me.lbl_db_cur_password.Size = New System.Drawing.Size(367, 18)
        Me.lbl_db_cur_password.TabIndex = 7
        Me.lbl_db_cur_password.Text = "x Lozinka:"
        Me.lbl_db_cur_password.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_db_cur_user
        '
        Me.lbl_db_cur_user.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_db_cur_user.ForeColor = System.Drawing.Color.White
        Me.lbl_db_cur_user.Location = New System.Drawing.Point(163, 181)
        Me.lbl_db_cur_user.Name = "lbl_db_cur_user"
        Me.lbl_db_cur_user.Size = New System.Drawing.Size(367, 18)
        Me.lbl_db_cur_user.TabIndex = 6
        Me.lbl_db_cur_user.Text = "x Korisnicko ime:"
        Me.lbl_db_cur_user.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_db_cur_address
        '
        Me.lbl_db_cur_address.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_db_cur_address.ForeColor = System.Drawing.Color.White
        Me.lbl_db_cur_address.Location = New System.Drawing.Point(163, 162)
        Me.lbl_db_cur_address.Name = "lbl_db_cur_address"
        Me.lbl_db_cur_address.Size = New System.Drawing.Size(367, 18)
        Me.lbl_db_cur_address.TabIndex = 5
        Me.lbl_db_cur_address.Text = "x Adresa baze podataka:"
        Me.lbl_db_cur_address.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ForeColor = System.Drawing.Color.Gray
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance1
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(83, 474)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance2
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(70, 72)
        Me.UltraButton_up.TabIndex = 16
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance3
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(8, 474)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance4
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(70, 72)
        Me.UltraButton_down.TabIndex = 15
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.ForeColor = System.Drawing.Color.White
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance5
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(385, 474)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance6
        Me.UltraButton_OK.Size = New System.Drawing.Size(148, 72)
        Me.UltraButton_OK.TabIndex = 19
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance7
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(232, 474)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance8
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(148, 72)
        Me.UltraButton_Cancel.TabIndex = 18
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.ForeColor = System.Drawing.Color.Gray
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance9
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(157, 474)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance10
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(70, 72)
        Me.UltraButton_Keyboard.TabIndex = 17
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PictureBoxMain
        '
        Me.PictureBoxMain.Image = CType(resources.GetObject("PictureBoxMain.Image"), System.Drawing.Image)
        Me.PictureBoxMain.Location = New System.Drawing.Point(408, 7)
        Me.PictureBoxMain.Name = "PictureBoxMain"
        Me.PictureBoxMain.Size = New System.Drawing.Size(128, 128)
        Me.PictureBoxMain.TabIndex = 50
        Me.PictureBoxMain.TabStop = False
        '
        'frm_Dbase_CONNECTION_ERROR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(539, 551)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.lbl_db_cur_password)
        Me.Controls.Add(Me.lbl_db_cur_user)
        Me.Controls.Add(Me.lbl_db_cur_address)
        Me.Controls.Add(Me.lbl_stat4)
        Me.Controls.Add(Me.lbl_stat7)
        Me.Controls.Add(Me.lbl_stat6)
        Me.Controls.Add(Me.lbl_stat5)
        Me.Controls.Add(Me.lbl_stat3)
        Me.Controls.Add(Me.PictureBoxMain)
        Me.Controls.Add(Me.lbl_action_info)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.txt_db_user)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Controls.Add(Me.lbl_stat2)
        Me.Controls.Add(Me.txt_db_address)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.txt_db_password)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Dbase_CONNECTION_ERROR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Dbase_CONNECTION_ERROR"
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_db_user As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat2 As System.Windows.Forms.Label
    Friend WithEvents txt_db_address As System.Windows.Forms.TextBox
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents lbl_action_info As System.Windows.Forms.Label
    Friend WithEvents PictureBoxMain As System.Windows.Forms.PictureBox
    Friend WithEvents txt_db_password As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat3 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat5 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat7 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat6 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat4 As System.Windows.Forms.Label
    Friend WithEvents lbl_db_cur_password As System.Windows.Forms.Label
    Friend WithEvents lbl_db_cur_user As System.Windows.Forms.Label
    Friend WithEvents lbl_db_cur_address As System.Windows.Forms.Label
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
End Class
