<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Eracun_Eposlovanje_MAIN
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Eracun_Eposlovanje_MAIN))
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_Racuni_Lista_Izlazni = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Racuni_Lista_Ulazni = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_TEST = New Infragistics.Win.Misc.UltraButton()
        Me.panel_main = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.picbox_logo = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.panel_main.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraButton_Racuni_Lista_Izlazni
        '
        Me.UltraButton_Racuni_Lista_Izlazni.AcceptsFocus = False
        Appearance1.BackColor = System.Drawing.Color.DodgerBlue
        Appearance1.BackColor2 = System.Drawing.Color.Black
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Racuni_Lista_Izlazni.Appearance = Appearance1
        Me.UltraButton_Racuni_Lista_Izlazni.Location = New System.Drawing.Point(459, 120)
        Me.UltraButton_Racuni_Lista_Izlazni.Name = "UltraButton_Racuni_Lista_Izlazni"
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_Racuni_Lista_Izlazni.PressedAppearance = Appearance2
        Me.UltraButton_Racuni_Lista_Izlazni.Size = New System.Drawing.Size(280, 72)
        Me.UltraButton_Racuni_Lista_Izlazni.TabIndex = 5
        Me.UltraButton_Racuni_Lista_Izlazni.Text = "LISTA IZLAZNIH RAČUNA"
        Me.UltraButton_Racuni_Lista_Izlazni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.BackColor = System.Drawing.Color.DodgerBlue
        Appearance11.BackColor2 = System.Drawing.Color.Black
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance11
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(459, 329)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance12.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_Cancel.PressedAppearance = Appearance12
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(280, 72)
        Me.UltraButton_Cancel.TabIndex = 7
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Racuni_Lista_Ulazni
        '
        Me.UltraButton_Racuni_Lista_Ulazni.AcceptsFocus = False
        Appearance3.BackColor = System.Drawing.Color.DodgerBlue
        Appearance3.BackColor2 = System.Drawing.Color.Black
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Racuni_Lista_Ulazni.Appearance = Appearance3
        Me.UltraButton_Racuni_Lista_Ulazni.Location = New System.Drawing.Point(459, 210)
        Me.UltraButton_Racuni_Lista_Ulazni.Name = "UltraButton_Racuni_Lista_Ulazni"
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_Racuni_Lista_Ulazni.PressedAppearance = Appearance4
        Me.UltraButton_Racuni_Lista_Ulazni.Size = New System.Drawing.Size(280, 72)
        Me.UltraButton_Racuni_Lista_Ulazni.TabIndex = 8
        Me.UltraButton_Racuni_Lista_Ulazni.Text = "LISTA ULAZNIH RAČUNA"
        Me.UltraButton_Racuni_Lista_Ulazni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_TEST
        '
        Me.UltraButton_TEST.AcceptsFocus = False
        Appearance5.BackColor = System.Drawing.Color.DodgerBlue
        Appearance5.BackColor2 = System.Drawing.Color.Black
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_TEST.Appearance = Appearance5
        Me.UltraButton_TEST.Location = New System.Drawing.Point(459, 30)
        Me.UltraButton_TEST.Name = "UltraButton_TEST"
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.ForeColor = System.Drawing.Color.Black
        Me.UltraButton_TEST.PressedAppearance = Appearance6
        Me.UltraButton_TEST.Size = New System.Drawing.Size(280, 72)
        Me.UltraButton_TEST.TabIndex = 9
        Me.UltraButton_TEST.Text = "TEST POSLUŽITELJA"
        Me.UltraButton_TEST.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'panel_main
        '
        Me.panel_main.Controls.Add(Me.Label4)
        Me.panel_main.Controls.Add(Me.Label3)
        Me.panel_main.Controls.Add(Me.Label2)
        Me.panel_main.Controls.Add(Me.UltraButton_TEST)
        Me.panel_main.Controls.Add(Me.UltraButton_Racuni_Lista_Izlazni)
        Me.panel_main.Controls.Add(Me.UltraButton_Cancel)
        Me.panel_main.Controls.Add(Me.UltraButton_Racuni_Lista_Ulazni)
        Me.panel_main.Location = New System.Drawing.Point(128, 139)
        Me.panel_main.Name = "panel_main"
        Me.panel_main.Size = New System.Drawing.Size(755, 422)
        Me.panel_main.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.LightCyan
        Me.Label4.Location = New System.Drawing.Point(11, 210)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(431, 72)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Dohvaćanje liste ulaznih E-Računa za odabrani period."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.LightCyan
        Me.Label3.Location = New System.Drawing.Point(11, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(431, 72)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Dohvaćanje liste izlaznih E-Računa za odabrani period."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.LightCyan
        Me.Label2.Location = New System.Drawing.Point(11, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(431, 72)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Testiranje veze i korisničkih podataka sa serverom E Poslovanje."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picbox_logo
        '
        Me.picbox_logo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picbox_logo.BackColor = System.Drawing.Color.Transparent
        Me.picbox_logo.BorderShadowColor = System.Drawing.Color.Empty
        Me.picbox_logo.Image = CType(resources.GetObject("picbox_logo.Image"), Object)
        Me.picbox_logo.Location = New System.Drawing.Point(12, 578)
        Me.picbox_logo.Name = "picbox_logo"
        Me.picbox_logo.Size = New System.Drawing.Size(350, 100)
        Me.picbox_logo.TabIndex = 11
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.White
        Me.lbl_main.Location = New System.Drawing.Point(12, 6)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(959, 62)
        Me.lbl_main.TabIndex = 12
        Me.lbl_main.Text = "E - POSLOVANJE"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(959, 42)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Informacijski posrednik za slanje i primanje E-Računa"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_Eracun_Eposlovanje_MAIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1000, 690)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.picbox_logo)
        Me.Controls.Add(Me.panel_main)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Eracun_Eposlovanje_MAIN"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_Eracun_Eposlovanje_MAIN"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panel_main.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraButton_Racuni_Lista_Izlazni As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Racuni_Lista_Ulazni As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_TEST As Infragistics.Win.Misc.UltraButton
    Friend WithEvents panel_main As System.Windows.Forms.Panel
    Friend WithEvents picbox_logo As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Private WithEvents lbl_main As System.Windows.Forms.Label
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label

End Class
