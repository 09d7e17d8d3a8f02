<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Main_LICENCE_DEMO_OPTION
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
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Main_LICENCE_DEMO_OPTION))
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_DEMO = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_SERIAL = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.lbl_HW_ID = New System.Windows.Forms.Label()
        Me.lbl_stat_HW_ID = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance11
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(7, 419)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance12
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(418, 72)
        Me.UltraButton_Cancel.TabIndex = 6
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_DEMO
        '
        Me.UltraButton_DEMO.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_DEMO.Appearance = Appearance1
        Me.UltraButton_DEMO.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_DEMO.Location = New System.Drawing.Point(7, 255)
        Me.UltraButton_DEMO.Name = "UltraButton_DEMO"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_DEMO.PressedAppearance = Appearance4
        Me.UltraButton_DEMO.Size = New System.Drawing.Size(418, 72)
        Me.UltraButton_DEMO.TabIndex = 4
        Me.UltraButton_DEMO.Text = "x NASTAVAK U DEMO MODU"
        Me.UltraButton_DEMO.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_SERIAL
        '
        Me.UltraButton_SERIAL.AcceptsFocus = False
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_SERIAL.Appearance = Appearance8
        Me.UltraButton_SERIAL.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_SERIAL.Location = New System.Drawing.Point(7, 337)
        Me.UltraButton_SERIAL.Name = "UltraButton_SERIAL"
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_SERIAL.PressedAppearance = Appearance15
        Me.UltraButton_SERIAL.Size = New System.Drawing.Size(418, 72)
        Me.UltraButton_SERIAL.TabIndex = 5
        Me.UltraButton_SERIAL.Text = "x UNOS SERIJSKOG BROJA"
        Me.UltraButton_SERIAL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(4, 4)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(422, 90)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x NEREGISTRIRANA VERZIJA BLUE CHEF PROGRAMA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_description.Location = New System.Drawing.Point(4, 95)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(422, 110)
        Me.lbl_description.TabIndex = 1
        Me.lbl_description.Text = "x Trenutna verzija Blue Chaf programa nije registrirana. Za registraciju program" & _
            "a odaberite odgovarajuću opciju. U svrhu prezentacije, odaberite Demo mod progra" & _
            "ma"
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_HW_ID
        '
        Me.lbl_HW_ID.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_HW_ID.ForeColor = System.Drawing.Color.White
        Me.lbl_HW_ID.Location = New System.Drawing.Point(181, 206)
        Me.lbl_HW_ID.Name = "lbl_HW_ID"
        Me.lbl_HW_ID.Size = New System.Drawing.Size(245, 39)
        Me.lbl_HW_ID.TabIndex = 3
        Me.lbl_HW_ID.Text = "x 12345678"
        Me.lbl_HW_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_HW_ID
        '
        Me.lbl_stat_HW_ID.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_HW_ID.Location = New System.Drawing.Point(26, 206)
        Me.lbl_stat_HW_ID.Name = "lbl_stat_HW_ID"
        Me.lbl_stat_HW_ID.Size = New System.Drawing.Size(151, 39)
        Me.lbl_stat_HW_ID.TabIndex = 2
        Me.lbl_stat_HW_ID.Text = "x HW ID:"
        Me.lbl_stat_HW_ID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_Main_LICENCE_DEMO_OPTION
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(432, 500)
        Me.Controls.Add(Me.lbl_HW_ID)
        Me.Controls.Add(Me.lbl_stat_HW_ID)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.UltraButton_SERIAL)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_DEMO)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Main_LICENCE_DEMO_OPTION"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Main_LICENCE_DEMO_OPTION"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_DEMO As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_SERIAL As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents lbl_HW_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_HW_ID As System.Windows.Forms.Label
End Class
