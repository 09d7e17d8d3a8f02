<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Konobar_OPCIJE_SKLADISTE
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
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Konobar_OPCIJE_SKLADISTE))
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.btn_Option_STANJE_SKLADISTA = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_UPIS_PRIMKE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_EXIT = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_LISTA_PRIMKI = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_LISTA_IZDATNICA = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_UPIS_IZDATNICE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_LISTA_OTPISA = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_UPIS_OTPISA = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_LISTA_INVENTURA = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_UPIS_INVENTURE = New Infragistics.Win.Misc.UltraButton()
        Me.SuspendLayout()
        '
        'btn_Option_STANJE_SKLADISTA
        '
        Me.btn_Option_STANJE_SKLADISTA.AcceptsFocus = False
        Me.btn_Option_STANJE_SKLADISTA.AccessibleDescription = ""
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance41.Image = CType(resources.GetObject("Appearance41.Image"), Object)
        Me.btn_Option_STANJE_SKLADISTA.Appearance = Appearance41
        Me.btn_Option_STANJE_SKLADISTA.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_STANJE_SKLADISTA.Location = New System.Drawing.Point(7, 10)
        Me.btn_Option_STANJE_SKLADISTA.Name = "btn_Option_STANJE_SKLADISTA"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_STANJE_SKLADISTA.PressedAppearance = Appearance4
        Me.btn_Option_STANJE_SKLADISTA.Size = New System.Drawing.Size(356, 56)
        Me.btn_Option_STANJE_SKLADISTA.TabIndex = 0
        Me.btn_Option_STANJE_SKLADISTA.Text = "X Stanje skladišta"
        Me.btn_Option_STANJE_SKLADISTA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_UPIS_PRIMKE
        '
        Me.btn_Option_UPIS_PRIMKE.AcceptsFocus = False
        Me.btn_Option_UPIS_PRIMKE.AccessibleDescription = ""
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Me.btn_Option_UPIS_PRIMKE.Appearance = Appearance3
        Me.btn_Option_UPIS_PRIMKE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_UPIS_PRIMKE.Location = New System.Drawing.Point(7, 70)
        Me.btn_Option_UPIS_PRIMKE.Name = "btn_Option_UPIS_PRIMKE"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_UPIS_PRIMKE.PressedAppearance = Appearance2
        Me.btn_Option_UPIS_PRIMKE.Size = New System.Drawing.Size(356, 56)
        Me.btn_Option_UPIS_PRIMKE.TabIndex = 1
        Me.btn_Option_UPIS_PRIMKE.Text = "X Upis primke"
        Me.btn_Option_UPIS_PRIMKE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN
        '
        Me.btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN.AcceptsFocus = False
        Me.btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN.AccessibleDescription = ""
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance53.Image = CType(resources.GetObject("Appearance53.Image"), Object)
        Me.btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN.Appearance = Appearance53
        Me.btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN.Location = New System.Drawing.Point(7, 550)
        Me.btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN.Name = "btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN"
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN.PressedAppearance = Appearance52
        Me.btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN.Size = New System.Drawing.Size(356, 56)
        Me.btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN.TabIndex = 9
        Me.btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN.Text = "X Dostupnost skladista za racun"
        Me.btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_EXIT
        '
        Me.btn_Option_EXIT.AcceptsFocus = False
        Me.btn_Option_EXIT.AccessibleDescription = ""
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance20.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance20.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_Option_EXIT.Appearance = Appearance20
        Me.btn_Option_EXIT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Option_EXIT.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_EXIT.Location = New System.Drawing.Point(7, 610)
        Me.btn_Option_EXIT.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_Option_EXIT.Name = "btn_Option_EXIT"
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_EXIT.PressedAppearance = Appearance19
        Me.btn_Option_EXIT.Size = New System.Drawing.Size(356, 56)
        Me.btn_Option_EXIT.TabIndex = 10
        Me.btn_Option_EXIT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_LISTA_PRIMKI
        '
        Me.btn_Option_LISTA_PRIMKI.AcceptsFocus = False
        Me.btn_Option_LISTA_PRIMKI.AccessibleDescription = ""
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Me.btn_Option_LISTA_PRIMKI.Appearance = Appearance5
        Me.btn_Option_LISTA_PRIMKI.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_LISTA_PRIMKI.Location = New System.Drawing.Point(7, 130)
        Me.btn_Option_LISTA_PRIMKI.Name = "btn_Option_LISTA_PRIMKI"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_LISTA_PRIMKI.PressedAppearance = Appearance6
        Me.btn_Option_LISTA_PRIMKI.Size = New System.Drawing.Size(356, 56)
        Me.btn_Option_LISTA_PRIMKI.TabIndex = 2
        Me.btn_Option_LISTA_PRIMKI.Text = "X Lista primki"
        Me.btn_Option_LISTA_PRIMKI.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_LISTA_IZDATNICA
        '
        Me.btn_Option_LISTA_IZDATNICA.AcceptsFocus = False
        Me.btn_Option_LISTA_IZDATNICA.AccessibleDescription = ""
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Me.btn_Option_LISTA_IZDATNICA.Appearance = Appearance7
        Me.btn_Option_LISTA_IZDATNICA.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_LISTA_IZDATNICA.Location = New System.Drawing.Point(7, 250)
        Me.btn_Option_LISTA_IZDATNICA.Name = "btn_Option_LISTA_IZDATNICA"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_LISTA_IZDATNICA.PressedAppearance = Appearance8
        Me.btn_Option_LISTA_IZDATNICA.Size = New System.Drawing.Size(356, 56)
        Me.btn_Option_LISTA_IZDATNICA.TabIndex = 4
        Me.btn_Option_LISTA_IZDATNICA.Text = "X Lista izdatnica"
        Me.btn_Option_LISTA_IZDATNICA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_UPIS_IZDATNICE
        '
        Me.btn_Option_UPIS_IZDATNICE.AcceptsFocus = False
        Me.btn_Option_UPIS_IZDATNICE.AccessibleDescription = ""
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Me.btn_Option_UPIS_IZDATNICE.Appearance = Appearance9
        Me.btn_Option_UPIS_IZDATNICE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_UPIS_IZDATNICE.Location = New System.Drawing.Point(7, 190)
        Me.btn_Option_UPIS_IZDATNICE.Name = "btn_Option_UPIS_IZDATNICE"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_UPIS_IZDATNICE.PressedAppearance = Appearance10
        Me.btn_Option_UPIS_IZDATNICE.Size = New System.Drawing.Size(356, 56)
        Me.btn_Option_UPIS_IZDATNICE.TabIndex = 3
        Me.btn_Option_UPIS_IZDATNICE.Text = "X Upis izdatnice"
        Me.btn_Option_UPIS_IZDATNICE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_LISTA_OTPISA
        '
        Me.btn_Option_LISTA_OTPISA.AcceptsFocus = False
        Me.btn_Option_LISTA_OTPISA.AccessibleDescription = ""
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Me.btn_Option_LISTA_OTPISA.Appearance = Appearance11
        Me.btn_Option_LISTA_OTPISA.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_LISTA_OTPISA.Location = New System.Drawing.Point(7, 370)
        Me.btn_Option_LISTA_OTPISA.Name = "btn_Option_LISTA_OTPISA"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_LISTA_OTPISA.PressedAppearance = Appearance12
        Me.btn_Option_LISTA_OTPISA.Size = New System.Drawing.Size(356, 56)
        Me.btn_Option_LISTA_OTPISA.TabIndex = 6
        Me.btn_Option_LISTA_OTPISA.Text = "X Lista otpisa"
        Me.btn_Option_LISTA_OTPISA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_UPIS_OTPISA
        '
        Me.btn_Option_UPIS_OTPISA.AcceptsFocus = False
        Me.btn_Option_UPIS_OTPISA.AccessibleDescription = ""
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Me.btn_Option_UPIS_OTPISA.Appearance = Appearance13
        Me.btn_Option_UPIS_OTPISA.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_UPIS_OTPISA.Location = New System.Drawing.Point(7, 310)
        Me.btn_Option_UPIS_OTPISA.Name = "btn_Option_UPIS_OTPISA"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_UPIS_OTPISA.PressedAppearance = Appearance14
        Me.btn_Option_UPIS_OTPISA.Size = New System.Drawing.Size(356, 56)
        Me.btn_Option_UPIS_OTPISA.TabIndex = 5
        Me.btn_Option_UPIS_OTPISA.Text = "X Upis otpisa"
        Me.btn_Option_UPIS_OTPISA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_LISTA_INVENTURA
        '
        Me.btn_Option_LISTA_INVENTURA.AcceptsFocus = False
        Me.btn_Option_LISTA_INVENTURA.AccessibleDescription = ""
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance51.Image = CType(resources.GetObject("Appearance51.Image"), Object)
        Me.btn_Option_LISTA_INVENTURA.Appearance = Appearance51
        Me.btn_Option_LISTA_INVENTURA.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_LISTA_INVENTURA.Location = New System.Drawing.Point(7, 490)
        Me.btn_Option_LISTA_INVENTURA.Name = "btn_Option_LISTA_INVENTURA"
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_LISTA_INVENTURA.PressedAppearance = Appearance50
        Me.btn_Option_LISTA_INVENTURA.Size = New System.Drawing.Size(356, 56)
        Me.btn_Option_LISTA_INVENTURA.TabIndex = 8
        Me.btn_Option_LISTA_INVENTURA.Text = "X Lista inventura"
        Me.btn_Option_LISTA_INVENTURA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_UPIS_INVENTURE
        '
        Me.btn_Option_UPIS_INVENTURE.AcceptsFocus = False
        Me.btn_Option_UPIS_INVENTURE.AccessibleDescription = ""
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Me.btn_Option_UPIS_INVENTURE.Appearance = Appearance1
        Me.btn_Option_UPIS_INVENTURE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_UPIS_INVENTURE.Location = New System.Drawing.Point(7, 430)
        Me.btn_Option_UPIS_INVENTURE.Name = "btn_Option_UPIS_INVENTURE"
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_UPIS_INVENTURE.PressedAppearance = Appearance15
        Me.btn_Option_UPIS_INVENTURE.Size = New System.Drawing.Size(356, 56)
        Me.btn_Option_UPIS_INVENTURE.TabIndex = 7
        Me.btn_Option_UPIS_INVENTURE.Text = "X Upis inventure"
        Me.btn_Option_UPIS_INVENTURE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Konobar_OPCIJE_SKLADISTE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(370, 674)
        Me.Controls.Add(Me.btn_Option_LISTA_INVENTURA)
        Me.Controls.Add(Me.btn_Option_UPIS_INVENTURE)
        Me.Controls.Add(Me.btn_Option_LISTA_OTPISA)
        Me.Controls.Add(Me.btn_Option_UPIS_OTPISA)
        Me.Controls.Add(Me.btn_Option_LISTA_IZDATNICA)
        Me.Controls.Add(Me.btn_Option_UPIS_IZDATNICE)
        Me.Controls.Add(Me.btn_Option_LISTA_PRIMKI)
        Me.Controls.Add(Me.btn_Option_EXIT)
        Me.Controls.Add(Me.btn_Option_STANJE_SKLADISTA)
        Me.Controls.Add(Me.btn_Option_UPIS_PRIMKE)
        Me.Controls.Add(Me.btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Konobar_OPCIJE_SKLADISTE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Konobar_OPCIJE_SKLADISTE"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_Option_STANJE_SKLADISTA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_UPIS_PRIMKE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_EXIT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_LISTA_PRIMKI As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_LISTA_IZDATNICA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_UPIS_IZDATNICE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_LISTA_OTPISA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_UPIS_OTPISA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_LISTA_INVENTURA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_UPIS_INVENTURE As Infragistics.Win.Misc.UltraButton
End Class
