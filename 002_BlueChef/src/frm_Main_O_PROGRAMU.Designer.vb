<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_Main_O_PROGRAMU
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Main_O_PROGRAMU))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.picbox_PLAVO_logo = New System.Windows.Forms.PictureBox()
        Me.lab_static1 = New System.Windows.Forms.Label()
        Me.lab_static4 = New System.Windows.Forms.Label()
        Me.lab_info_web = New System.Windows.Forms.Label()
        Me.lab_static10 = New System.Windows.Forms.Label()
        Me.lab_static9 = New System.Windows.Forms.Label()
        Me.lab_static8 = New System.Windows.Forms.Label()
        Me.lab_static7 = New System.Windows.Forms.Label()
        Me.lab_info_email = New System.Windows.Forms.Label()
        Me.lab_info_mob_2 = New System.Windows.Forms.Label()
        Me.lab_info_mob_1 = New System.Windows.Forms.Label()
        Me.lab_info_address = New System.Windows.Forms.Label()
        Me.lab_prog_version = New System.Windows.Forms.Label()
        Me.lab_prog_name = New System.Windows.Forms.Label()
        Me.lab_static11 = New System.Windows.Forms.Label()
        Me.lab_static3 = New System.Windows.Forms.Label()
        Me.lab_static6 = New System.Windows.Forms.Label()
        Me.lab_static2 = New System.Windows.Forms.Label()
        Me.lab_static5 = New System.Windows.Forms.Label()
        Me.lab_info_company = New System.Windows.Forms.Label()
        Me.lbl_warning = New System.Windows.Forms.Label()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.picbox_PLAVO_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picbox_PLAVO_logo
        '
        Me.picbox_PLAVO_logo.Image = CType(resources.GetObject("picbox_PLAVO_logo.Image"), System.Drawing.Image)
        Me.picbox_PLAVO_logo.Location = New System.Drawing.Point(414, 8)
        Me.picbox_PLAVO_logo.Name = "picbox_PLAVO_logo"
        Me.picbox_PLAVO_logo.Size = New System.Drawing.Size(199, 73)
        Me.picbox_PLAVO_logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picbox_PLAVO_logo.TabIndex = 237
        Me.picbox_PLAVO_logo.TabStop = False
        '
        'lab_static1
        '
        Me.lab_static1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_static1.ForeColor = System.Drawing.Color.Khaki
        Me.lab_static1.Location = New System.Drawing.Point(8, 100)
        Me.lab_static1.Name = "lab_static1"
        Me.lab_static1.Size = New System.Drawing.Size(431, 25)
        Me.lab_static1.TabIndex = 0
        Me.lab_static1.Text = "Program info:"
        '
        'lab_static4
        '
        Me.lab_static4.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_static4.ForeColor = System.Drawing.Color.Khaki
        Me.lab_static4.Location = New System.Drawing.Point(8, 188)
        Me.lab_static4.Name = "lab_static4"
        Me.lab_static4.Size = New System.Drawing.Size(614, 25)
        Me.lab_static4.TabIndex = 5
        Me.lab_static4.Text = "Company info:"
        '
        'lab_info_web
        '
        Me.lab_info_web.AutoEllipsis = True
        Me.lab_info_web.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_info_web.ForeColor = System.Drawing.Color.White
        Me.lab_info_web.Location = New System.Drawing.Point(137, 345)
        Me.lab_info_web.Name = "lab_info_web"
        Me.lab_info_web.Size = New System.Drawing.Size(485, 25)
        Me.lab_info_web.TabIndex = 17
        Me.lab_info_web.Text = "text goes here"
        '
        'lab_static10
        '
        Me.lab_static10.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_static10.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lab_static10.Location = New System.Drawing.Point(10, 345)
        Me.lab_static10.Name = "lab_static10"
        Me.lab_static10.Size = New System.Drawing.Size(126, 25)
        Me.lab_static10.TabIndex = 16
        Me.lab_static10.Text = "Web:"
        '
        'lab_static9
        '
        Me.lab_static9.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_static9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lab_static9.Location = New System.Drawing.Point(10, 319)
        Me.lab_static9.Name = "lab_static9"
        Me.lab_static9.Size = New System.Drawing.Size(126, 25)
        Me.lab_static9.TabIndex = 14
        Me.lab_static9.Text = "E-mail:"
        '
        'lab_static8
        '
        Me.lab_static8.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_static8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lab_static8.Location = New System.Drawing.Point(10, 293)
        Me.lab_static8.Name = "lab_static8"
        Me.lab_static8.Size = New System.Drawing.Size(126, 25)
        Me.lab_static8.TabIndex = 12
        Me.lab_static8.Text = "Mobitel 2:"
        '
        'lab_static7
        '
        Me.lab_static7.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_static7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lab_static7.Location = New System.Drawing.Point(10, 267)
        Me.lab_static7.Name = "lab_static7"
        Me.lab_static7.Size = New System.Drawing.Size(126, 25)
        Me.lab_static7.TabIndex = 10
        Me.lab_static7.Text = "Mobitel 1:"
        '
        'lab_info_email
        '
        Me.lab_info_email.AutoEllipsis = True
        Me.lab_info_email.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_info_email.ForeColor = System.Drawing.Color.White
        Me.lab_info_email.Location = New System.Drawing.Point(137, 319)
        Me.lab_info_email.Name = "lab_info_email"
        Me.lab_info_email.Size = New System.Drawing.Size(485, 25)
        Me.lab_info_email.TabIndex = 15
        Me.lab_info_email.Text = "text goes here"
        '
        'lab_info_mob_2
        '
        Me.lab_info_mob_2.AutoEllipsis = True
        Me.lab_info_mob_2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_info_mob_2.ForeColor = System.Drawing.Color.White
        Me.lab_info_mob_2.Location = New System.Drawing.Point(137, 293)
        Me.lab_info_mob_2.Name = "lab_info_mob_2"
        Me.lab_info_mob_2.Size = New System.Drawing.Size(485, 25)
        Me.lab_info_mob_2.TabIndex = 13
        Me.lab_info_mob_2.Text = "text goes here"
        '
        'lab_info_mob_1
        '
        Me.lab_info_mob_1.AutoEllipsis = True
        Me.lab_info_mob_1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_info_mob_1.ForeColor = System.Drawing.Color.White
        Me.lab_info_mob_1.Location = New System.Drawing.Point(137, 267)
        Me.lab_info_mob_1.Name = "lab_info_mob_1"
        Me.lab_info_mob_1.Size = New System.Drawing.Size(485, 25)
        Me.lab_info_mob_1.TabIndex = 11
        Me.lab_info_mob_1.Text = "text goes here"
        '
        'lab_info_address
        '
        Me.lab_info_address.AutoEllipsis = True
        Me.lab_info_address.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_info_address.ForeColor = System.Drawing.Color.White
        Me.lab_info_address.Location = New System.Drawing.Point(137, 241)
        Me.lab_info_address.Name = "lab_info_address"
        Me.lab_info_address.Size = New System.Drawing.Size(485, 25)
        Me.lab_info_address.TabIndex = 9
        Me.lab_info_address.Text = "text goes here"
        '
        'lab_prog_version
        '
        Me.lab_prog_version.AutoEllipsis = True
        Me.lab_prog_version.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_prog_version.ForeColor = System.Drawing.Color.White
        Me.lab_prog_version.Location = New System.Drawing.Point(243, 154)
        Me.lab_prog_version.Name = "lab_prog_version"
        Me.lab_prog_version.Size = New System.Drawing.Size(196, 25)
        Me.lab_prog_version.TabIndex = 4
        Me.lab_prog_version.Text = "x 12.12.12"
        '
        'lab_prog_name
        '
        Me.lab_prog_name.AutoEllipsis = True
        Me.lab_prog_name.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_prog_name.ForeColor = System.Drawing.Color.White
        Me.lab_prog_name.Location = New System.Drawing.Point(243, 128)
        Me.lab_prog_name.Name = "lab_prog_name"
        Me.lab_prog_name.Size = New System.Drawing.Size(196, 25)
        Me.lab_prog_name.TabIndex = 2
        Me.lab_prog_name.Text = "x Blue Chef"
        '
        'lab_static11
        '
        Me.lab_static11.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_static11.ForeColor = System.Drawing.Color.Khaki
        Me.lab_static11.Location = New System.Drawing.Point(8, 371)
        Me.lab_static11.Name = "lab_static11"
        Me.lab_static11.Size = New System.Drawing.Size(614, 25)
        Me.lab_static11.TabIndex = 18
        Me.lab_static11.Text = "WARNING"
        '
        'lab_static3
        '
        Me.lab_static3.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_static3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lab_static3.Location = New System.Drawing.Point(15, 154)
        Me.lab_static3.Name = "lab_static3"
        Me.lab_static3.Size = New System.Drawing.Size(226, 25)
        Me.lab_static3.TabIndex = 3
        Me.lab_static3.Text = "Program version:"
        '
        'lab_static6
        '
        Me.lab_static6.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_static6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lab_static6.Location = New System.Drawing.Point(10, 241)
        Me.lab_static6.Name = "lab_static6"
        Me.lab_static6.Size = New System.Drawing.Size(126, 25)
        Me.lab_static6.TabIndex = 8
        Me.lab_static6.Text = "Address:"
        '
        'lab_static2
        '
        Me.lab_static2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_static2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lab_static2.Location = New System.Drawing.Point(15, 128)
        Me.lab_static2.Name = "lab_static2"
        Me.lab_static2.Size = New System.Drawing.Size(226, 25)
        Me.lab_static2.TabIndex = 1
        Me.lab_static2.Text = "Program name:"
        '
        'lab_static5
        '
        Me.lab_static5.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_static5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lab_static5.Location = New System.Drawing.Point(10, 215)
        Me.lab_static5.Name = "lab_static5"
        Me.lab_static5.Size = New System.Drawing.Size(126, 25)
        Me.lab_static5.TabIndex = 6
        Me.lab_static5.Text = "Company:"
        '
        'lab_info_company
        '
        Me.lab_info_company.AutoEllipsis = True
        Me.lab_info_company.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_info_company.ForeColor = System.Drawing.Color.White
        Me.lab_info_company.Location = New System.Drawing.Point(137, 215)
        Me.lab_info_company.Name = "lab_info_company"
        Me.lab_info_company.Size = New System.Drawing.Size(485, 25)
        Me.lab_info_company.TabIndex = 7
        Me.lab_info_company.Text = "text goes here"
        '
        'lbl_warning
        '
        Me.lbl_warning.AutoEllipsis = True
        Me.lbl_warning.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_warning.ForeColor = System.Drawing.Color.White
        Me.lbl_warning.Location = New System.Drawing.Point(15, 397)
        Me.lbl_warning.Name = "lbl_warning"
        Me.lbl_warning.Size = New System.Drawing.Size(607, 110)
        Me.lbl_warning.TabIndex = 19
        Me.lbl_warning.Text = "text goes here"
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance1
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(352, 513)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance2
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(263, 72)
        Me.UltraButton_Cancel.TabIndex = 20
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(319, 88)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 238
        Me.PictureBox1.TabStop = False
        '
        'frm_Main_O_PROGRAMU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(623, 592)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lbl_warning)
        Me.Controls.Add(Me.picbox_PLAVO_logo)
        Me.Controls.Add(Me.lab_static1)
        Me.Controls.Add(Me.lab_static4)
        Me.Controls.Add(Me.lab_info_web)
        Me.Controls.Add(Me.lab_static10)
        Me.Controls.Add(Me.lab_static9)
        Me.Controls.Add(Me.lab_static8)
        Me.Controls.Add(Me.lab_static7)
        Me.Controls.Add(Me.lab_info_email)
        Me.Controls.Add(Me.lab_info_mob_2)
        Me.Controls.Add(Me.lab_info_mob_1)
        Me.Controls.Add(Me.lab_info_address)
        Me.Controls.Add(Me.lab_prog_version)
        Me.Controls.Add(Me.lab_prog_name)
        Me.Controls.Add(Me.lab_static11)
        Me.Controls.Add(Me.lab_static3)
        Me.Controls.Add(Me.lab_static6)
        Me.Controls.Add(Me.lab_static2)
        Me.Controls.Add(Me.lab_static5)
        Me.Controls.Add(Me.lab_info_company)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Main_O_PROGRAMU"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Main_O_PROGRAMU"
        CType(Me.picbox_PLAVO_logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picbox_PLAVO_logo As PictureBox
    Friend WithEvents lab_static1 As Label
    Friend WithEvents lab_static4 As Label
    Friend WithEvents lab_info_web As Label
    Friend WithEvents lab_static10 As Label
    Friend WithEvents lab_static9 As Label
    Friend WithEvents lab_static8 As Label
    Friend WithEvents lab_static7 As Label
    Friend WithEvents lab_info_email As Label
    Friend WithEvents lab_info_mob_2 As Label
    Friend WithEvents lab_info_mob_1 As Label
    Friend WithEvents lab_info_address As Label
    Friend WithEvents lab_prog_version As Label
    Friend WithEvents lab_prog_name As Label
    Friend WithEvents lab_static11 As Label
    Friend WithEvents lab_static3 As Label
    Friend WithEvents lab_static6 As Label
    Friend WithEvents lab_static2 As Label
    Friend WithEvents lab_static5 As Label
    Friend WithEvents lab_info_company As Label
    Friend WithEvents lbl_warning As Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PictureBox1 As PictureBox
End Class
