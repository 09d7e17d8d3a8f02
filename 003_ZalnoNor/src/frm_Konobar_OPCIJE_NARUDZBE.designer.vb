<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Konobar_OPCIJE_NARUDZBE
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Konobar_OPCIJE_NARUDZBE))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.btn_Option_PONOVNO_IZDAVANJE_NARUDZBE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_PONISTAVANJE_NARUDZBE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_PORUKA_ZA_NARUDZBU = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_EXIT = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_SLIJEDOVI = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_NARUDZBA_UKUPNA = New Infragistics.Win.Misc.UltraButton()
        Me.SuspendLayout()
        '
        'btn_Option_PONOVNO_IZDAVANJE_NARUDZBE
        '
        Me.btn_Option_PONOVNO_IZDAVANJE_NARUDZBE.AcceptsFocus = False
        Me.btn_Option_PONOVNO_IZDAVANJE_NARUDZBE.AccessibleDescription = ""
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Me.btn_Option_PONOVNO_IZDAVANJE_NARUDZBE.Appearance = Appearance1
        Me.btn_Option_PONOVNO_IZDAVANJE_NARUDZBE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_PONOVNO_IZDAVANJE_NARUDZBE.Location = New System.Drawing.Point(10, 10)
        Me.btn_Option_PONOVNO_IZDAVANJE_NARUDZBE.Name = "btn_Option_PONOVNO_IZDAVANJE_NARUDZBE"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_PONOVNO_IZDAVANJE_NARUDZBE.PressedAppearance = Appearance2
        Me.btn_Option_PONOVNO_IZDAVANJE_NARUDZBE.Size = New System.Drawing.Size(356, 74)
        Me.btn_Option_PONOVNO_IZDAVANJE_NARUDZBE.TabIndex = 0
        Me.btn_Option_PONOVNO_IZDAVANJE_NARUDZBE.Text = "X Ponovno izdavanje narudžbe"
        Me.btn_Option_PONOVNO_IZDAVANJE_NARUDZBE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_PONISTAVANJE_NARUDZBE
        '
        Me.btn_Option_PONISTAVANJE_NARUDZBE.AcceptsFocus = False
        Me.btn_Option_PONISTAVANJE_NARUDZBE.AccessibleDescription = ""
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.Image = CType(resources.GetObject("Appearance35.Image"), Object)
        Me.btn_Option_PONISTAVANJE_NARUDZBE.Appearance = Appearance35
        Me.btn_Option_PONISTAVANJE_NARUDZBE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_PONISTAVANJE_NARUDZBE.Location = New System.Drawing.Point(10, 90)
        Me.btn_Option_PONISTAVANJE_NARUDZBE.Name = "btn_Option_PONISTAVANJE_NARUDZBE"
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_PONISTAVANJE_NARUDZBE.PressedAppearance = Appearance3
        Me.btn_Option_PONISTAVANJE_NARUDZBE.Size = New System.Drawing.Size(356, 74)
        Me.btn_Option_PONISTAVANJE_NARUDZBE.TabIndex = 1
        Me.btn_Option_PONISTAVANJE_NARUDZBE.Text = "X Ponistavanje narudžbe"
        Me.btn_Option_PONISTAVANJE_NARUDZBE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_PORUKA_ZA_NARUDZBU
        '
        Me.btn_Option_PORUKA_ZA_NARUDZBU.AcceptsFocus = False
        Me.btn_Option_PORUKA_ZA_NARUDZBU.AccessibleDescription = ""
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Me.btn_Option_PORUKA_ZA_NARUDZBU.Appearance = Appearance4
        Me.btn_Option_PORUKA_ZA_NARUDZBU.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_PORUKA_ZA_NARUDZBU.Location = New System.Drawing.Point(10, 170)
        Me.btn_Option_PORUKA_ZA_NARUDZBU.Name = "btn_Option_PORUKA_ZA_NARUDZBU"
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_PORUKA_ZA_NARUDZBU.PressedAppearance = Appearance21
        Me.btn_Option_PORUKA_ZA_NARUDZBU.Size = New System.Drawing.Size(356, 74)
        Me.btn_Option_PORUKA_ZA_NARUDZBU.TabIndex = 2
        Me.btn_Option_PORUKA_ZA_NARUDZBU.Text = "X Poruka za narudžbu"
        Me.btn_Option_PORUKA_ZA_NARUDZBU.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_EXIT
        '
        Me.btn_Option_EXIT.AcceptsFocus = False
        Me.btn_Option_EXIT.AccessibleDescription = ""
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_Option_EXIT.Appearance = Appearance11
        Me.btn_Option_EXIT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Option_EXIT.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_EXIT.Location = New System.Drawing.Point(10, 410)
        Me.btn_Option_EXIT.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_Option_EXIT.Name = "btn_Option_EXIT"
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_EXIT.PressedAppearance = Appearance9
        Me.btn_Option_EXIT.Size = New System.Drawing.Size(356, 74)
        Me.btn_Option_EXIT.TabIndex = 5
        Me.btn_Option_EXIT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_SLIJEDOVI
        '
        Me.btn_Option_SLIJEDOVI.AcceptsFocus = False
        Me.btn_Option_SLIJEDOVI.AccessibleDescription = ""
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Me.btn_Option_SLIJEDOVI.Appearance = Appearance27
        Me.btn_Option_SLIJEDOVI.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_SLIJEDOVI.Location = New System.Drawing.Point(10, 330)
        Me.btn_Option_SLIJEDOVI.Name = "btn_Option_SLIJEDOVI"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_SLIJEDOVI.PressedAppearance = Appearance10
        Me.btn_Option_SLIJEDOVI.Size = New System.Drawing.Size(356, 74)
        Me.btn_Option_SLIJEDOVI.TabIndex = 4
        Me.btn_Option_SLIJEDOVI.Text = "X Slijedovi"
        Me.btn_Option_SLIJEDOVI.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_NARUDZBA_UKUPNA
        '
        Me.btn_Option_NARUDZBA_UKUPNA.AcceptsFocus = False
        Me.btn_Option_NARUDZBA_UKUPNA.AccessibleDescription = ""
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance28.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        Me.btn_Option_NARUDZBA_UKUPNA.Appearance = Appearance28
        Me.btn_Option_NARUDZBA_UKUPNA.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_NARUDZBA_UKUPNA.Location = New System.Drawing.Point(10, 250)
        Me.btn_Option_NARUDZBA_UKUPNA.Name = "btn_Option_NARUDZBA_UKUPNA"
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_NARUDZBA_UKUPNA.PressedAppearance = Appearance55
        Me.btn_Option_NARUDZBA_UKUPNA.Size = New System.Drawing.Size(356, 74)
        Me.btn_Option_NARUDZBA_UKUPNA.TabIndex = 3
        Me.btn_Option_NARUDZBA_UKUPNA.Text = "X Ispis ukupne narudzbe"
        Me.btn_Option_NARUDZBA_UKUPNA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Konobar_OPCIJE_NARUDZBE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(375, 493)
        Me.Controls.Add(Me.btn_Option_NARUDZBA_UKUPNA)
        Me.Controls.Add(Me.btn_Option_PONOVNO_IZDAVANJE_NARUDZBE)
        Me.Controls.Add(Me.btn_Option_PONISTAVANJE_NARUDZBE)
        Me.Controls.Add(Me.btn_Option_SLIJEDOVI)
        Me.Controls.Add(Me.btn_Option_EXIT)
        Me.Controls.Add(Me.btn_Option_PORUKA_ZA_NARUDZBU)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Konobar_OPCIJE_NARUDZBE"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Konobar_OPCIJE_NARUDZBE"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btn_Option_PONOVNO_IZDAVANJE_NARUDZBE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_PONISTAVANJE_NARUDZBE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_PORUKA_ZA_NARUDZBU As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_EXIT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_SLIJEDOVI As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_NARUDZBA_UKUPNA As Infragistics.Win.Misc.UltraButton
End Class
