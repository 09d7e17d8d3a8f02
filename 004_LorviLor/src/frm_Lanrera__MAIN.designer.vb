<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Lanrera__MAIN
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Lanrera__MAIN))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.picbox_main = New System.Windows.Forms.PictureBox()
        Me.btn_PARTNER_IOS = New Infragistics.Win.Misc.UltraButton()
        Me.btn_PARTNER_FAKTURE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_PARTNER_DOSTAVNA_MJESTA = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.btn_TEST_SERVER = New Infragistics.Win.Misc.UltraButton()
        CType(Me.picbox_main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picbox_main
        '
        Me.picbox_main.Image = CType(resources.GetObject("picbox_main.Image"), System.Drawing.Image)
        Me.picbox_main.Location = New System.Drawing.Point(1, 50)
        Me.picbox_main.Name = "picbox_main"
        Me.picbox_main.Size = New System.Drawing.Size(500, 504)
        Me.picbox_main.TabIndex = 13
        Me.picbox_main.TabStop = False
        '
        'btn_PARTNER_IOS
        '
        Me.btn_PARTNER_IOS.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ForeColor = System.Drawing.Color.White
        Me.btn_PARTNER_IOS.Appearance = Appearance1
        Me.btn_PARTNER_IOS.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_PARTNER_IOS.Location = New System.Drawing.Point(509, 261)
        Me.btn_PARTNER_IOS.Name = "btn_PARTNER_IOS"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_PARTNER_IOS.PressedAppearance = Appearance2
        Me.btn_PARTNER_IOS.Size = New System.Drawing.Size(210, 72)
        Me.btn_PARTNER_IOS.TabIndex = 3
        Me.btn_PARTNER_IOS.Text = "x PARTNER IOS"
        Me.btn_PARTNER_IOS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_PARTNER_FAKTURE
        '
        Me.btn_PARTNER_FAKTURE.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ForeColor = System.Drawing.Color.White
        Me.btn_PARTNER_FAKTURE.Appearance = Appearance3
        Me.btn_PARTNER_FAKTURE.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_PARTNER_FAKTURE.Location = New System.Drawing.Point(509, 183)
        Me.btn_PARTNER_FAKTURE.Name = "btn_PARTNER_FAKTURE"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_PARTNER_FAKTURE.PressedAppearance = Appearance4
        Me.btn_PARTNER_FAKTURE.Size = New System.Drawing.Size(210, 72)
        Me.btn_PARTNER_FAKTURE.TabIndex = 2
        Me.btn_PARTNER_FAKTURE.Text = "x PARTNER FAKTURE"
        Me.btn_PARTNER_FAKTURE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_PARTNER_DOSTAVNA_MJESTA
        '
        Me.btn_PARTNER_DOSTAVNA_MJESTA.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.ForeColor = System.Drawing.Color.White
        Me.btn_PARTNER_DOSTAVNA_MJESTA.Appearance = Appearance5
        Me.btn_PARTNER_DOSTAVNA_MJESTA.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_PARTNER_DOSTAVNA_MJESTA.Location = New System.Drawing.Point(509, 339)
        Me.btn_PARTNER_DOSTAVNA_MJESTA.Name = "btn_PARTNER_DOSTAVNA_MJESTA"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_PARTNER_DOSTAVNA_MJESTA.PressedAppearance = Appearance6
        Me.btn_PARTNER_DOSTAVNA_MJESTA.Size = New System.Drawing.Size(210, 72)
        Me.btn_PARTNER_DOSTAVNA_MJESTA.TabIndex = 4
        Me.btn_PARTNER_DOSTAVNA_MJESTA.Text = "x PARTNER DOSTAVNA MJESTA"
        Me.btn_PARTNER_DOSTAVNA_MJESTA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance7
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(509, 474)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance8
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(210, 72)
        Me.UltraButton_Cancel.TabIndex = 5
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_headline
        '
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_headline.Location = New System.Drawing.Point(2, 2)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(717, 47)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "x POVEZIVANJE NA EKSTERNI SUSTAV"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_TEST_SERVER
        '
        Me.btn_TEST_SERVER.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.ForeColor = System.Drawing.Color.White
        Me.btn_TEST_SERVER.Appearance = Appearance9
        Me.btn_TEST_SERVER.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_TEST_SERVER.Location = New System.Drawing.Point(509, 65)
        Me.btn_TEST_SERVER.Name = "btn_TEST_SERVER"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_TEST_SERVER.PressedAppearance = Appearance10
        Me.btn_TEST_SERVER.Size = New System.Drawing.Size(210, 72)
        Me.btn_TEST_SERVER.TabIndex = 1
        Me.btn_TEST_SERVER.Text = "x TEST SERVER"
        Me.btn_TEST_SERVER.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Lanrera__MAIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(728, 555)
        Me.Controls.Add(Me.btn_TEST_SERVER)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.btn_PARTNER_IOS)
        Me.Controls.Add(Me.btn_PARTNER_FAKTURE)
        Me.Controls.Add(Me.btn_PARTNER_DOSTAVNA_MJESTA)
        Me.Controls.Add(Me.picbox_main)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Lanrera__MAIN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZALNONOR SERVER LANRERA KLIJENT"
        CType(Me.picbox_main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents picbox_main As PictureBox
    Friend WithEvents btn_PARTNER_IOS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_PARTNER_FAKTURE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_PARTNER_DOSTAVNA_MJESTA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Private WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents btn_TEST_SERVER As Infragistics.Win.Misc.UltraButton
End Class
