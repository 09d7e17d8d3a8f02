<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Konobar_OPCIJE_IZVJESTAJI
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
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Konobar_OPCIJE_IZVJESTAJI))
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR = New Infragistics.Win.Misc.UltraButton
        Me.btn_Option_DNEVNI_FIN_IZVJESTAJ = New Infragistics.Win.Misc.UltraButton
        Me.btn_Option_KNJIGA_DNEVNIH_PROMETA = New Infragistics.Win.Misc.UltraButton
        Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA = New Infragistics.Win.Misc.UltraButton
        Me.btn_Option_EXIT = New Infragistics.Win.Misc.UltraButton
        Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR = New Infragistics.Win.Misc.UltraButton
        Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR = New Infragistics.Win.Misc.UltraButton
        Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE = New Infragistics.Win.Misc.UltraButton
        Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR = New Infragistics.Win.Misc.UltraButton
        Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE = New Infragistics.Win.Misc.UltraButton
        Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR = New Infragistics.Win.Misc.UltraButton
        Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE = New Infragistics.Win.Misc.UltraButton
        Me.SuspendLayout()
        '
        'btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR
        '
        Me.btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR.AcceptsFocus = False
        Me.btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR.AccessibleDescription = ""
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Me.btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR.Appearance = Appearance25
        Me.btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR.Location = New System.Drawing.Point(6, 4)
        Me.btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR.Name = "btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR"
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR.PressedAppearance = Appearance26
        Me.btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR.Size = New System.Drawing.Size(384, 52)
        Me.btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR.TabIndex = 0
        Me.btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR.Text = "X Dnevni izvještaj konobara"
        Me.btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_DNEVNI_FIN_IZVJESTAJ
        '
        Me.btn_Option_DNEVNI_FIN_IZVJESTAJ.AcceptsFocus = False
        Me.btn_Option_DNEVNI_FIN_IZVJESTAJ.AccessibleDescription = ""
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Me.btn_Option_DNEVNI_FIN_IZVJESTAJ.Appearance = Appearance27
        Me.btn_Option_DNEVNI_FIN_IZVJESTAJ.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_DNEVNI_FIN_IZVJESTAJ.Location = New System.Drawing.Point(6, 58)
        Me.btn_Option_DNEVNI_FIN_IZVJESTAJ.Name = "btn_Option_DNEVNI_FIN_IZVJESTAJ"
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_DNEVNI_FIN_IZVJESTAJ.PressedAppearance = Appearance28
        Me.btn_Option_DNEVNI_FIN_IZVJESTAJ.Size = New System.Drawing.Size(384, 52)
        Me.btn_Option_DNEVNI_FIN_IZVJESTAJ.TabIndex = 1
        Me.btn_Option_DNEVNI_FIN_IZVJESTAJ.Text = "X Dnevni financijski izvještaj"
        Me.btn_Option_DNEVNI_FIN_IZVJESTAJ.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_KNJIGA_DNEVNIH_PROMETA
        '
        Me.btn_Option_KNJIGA_DNEVNIH_PROMETA.AcceptsFocus = False
        Me.btn_Option_KNJIGA_DNEVNIH_PROMETA.AccessibleDescription = ""
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.Image = CType(resources.GetObject("Appearance91.Image"), Object)
        Me.btn_Option_KNJIGA_DNEVNIH_PROMETA.Appearance = Appearance29
        Me.btn_Option_KNJIGA_DNEVNIH_PROMETA.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_KNJIGA_DNEVNIH_PROMETA.Location = New System.Drawing.Point(6, 436)
        Me.btn_Option_KNJIGA_DNEVNIH_PROMETA.Name = "btn_Option_KNJIGA_DNEVNIH_PROMETA"
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_KNJIGA_DNEVNIH_PROMETA.PressedAppearance = Appearance30
        Me.btn_Option_KNJIGA_DNEVNIH_PROMETA.Size = New System.Drawing.Size(384, 52)
        Me.btn_Option_KNJIGA_DNEVNIH_PROMETA.TabIndex = 8
        Me.btn_Option_KNJIGA_DNEVNIH_PROMETA.Text = "X Knjiga dnevnih prometa"
        Me.btn_Option_KNJIGA_DNEVNIH_PROMETA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_DNEVNA_PRODAJA_ARTIKALA
        '
        Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA.AcceptsFocus = False
        Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA.AccessibleDescription = ""
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA.Appearance = Appearance31
        Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA.Location = New System.Drawing.Point(6, 490)
        Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA.Name = "btn_Option_DNEVNA_PRODAJA_ARTIKALA"
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA.PressedAppearance = Appearance32
        Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA.Size = New System.Drawing.Size(384, 52)
        Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA.TabIndex = 9
        Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA.Text = "X Dnevna prodaja artikala"
        Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_EXIT
        '
        Me.btn_Option_EXIT.AcceptsFocus = False
        Me.btn_Option_EXIT.AccessibleDescription = ""
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance33.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance33.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_Option_EXIT.Appearance = Appearance33
        Me.btn_Option_EXIT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Option_EXIT.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_EXIT.Location = New System.Drawing.Point(6, 598)
        Me.btn_Option_EXIT.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_Option_EXIT.Name = "btn_Option_EXIT"
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_EXIT.PressedAppearance = Appearance58
        Me.btn_Option_EXIT.Size = New System.Drawing.Size(384, 52)
        Me.btn_Option_EXIT.TabIndex = 11
        Me.btn_Option_EXIT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR
        '
        Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR.AcceptsFocus = False
        Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR.AccessibleDescription = ""
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance59.Image = CType(resources.GetObject("Appearance93.Image"), Object)
        Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR.Appearance = Appearance59
        Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR.Location = New System.Drawing.Point(6, 544)
        Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR.Name = "btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR"
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR.PressedAppearance = Appearance34
        Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR.Size = New System.Drawing.Size(384, 52)
        Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR.TabIndex = 10
        Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR.Text = "X Dnevna prodaja artikala konobar"
        Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR
        '
        Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR.AcceptsFocus = False
        Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR.AccessibleDescription = ""
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR.Appearance = Appearance35
        Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR.Location = New System.Drawing.Point(6, 328)
        Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR.Name = "btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR"
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR.PressedAppearance = Appearance36
        Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR.Size = New System.Drawing.Size(384, 52)
        Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR.TabIndex = 6
        Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR.Text = "X Dnevni izvještaj narudzbi za konobara"
        Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE
        '
        Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE.AcceptsFocus = False
        Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE.AccessibleDescription = ""
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE.Appearance = Appearance37
        Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE.Location = New System.Drawing.Point(6, 382)
        Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE.Name = "btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE"
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE.PressedAppearance = Appearance38
        Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE.Size = New System.Drawing.Size(384, 52)
        Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE.TabIndex = 7
        Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE.Text = "X Dnevni izvještaj narudzbi"
        Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR
        '
        Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR.AcceptsFocus = False
        Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR.AccessibleDescription = ""
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance39.Image = CType(resources.GetObject("Appearance87.Image"), Object)
        Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR.Appearance = Appearance39
        Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR.Location = New System.Drawing.Point(6, 112)
        Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR.Name = "btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR"
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR.PressedAppearance = Appearance40
        Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR.Size = New System.Drawing.Size(384, 52)
        Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR.TabIndex = 2
        Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR.Text = "X Dnevni izvještaj napojnica za konobara"
        Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE
        '
        Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE.AcceptsFocus = False
        Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE.AccessibleDescription = ""
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance41.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE.Appearance = Appearance41
        Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE.Location = New System.Drawing.Point(6, 166)
        Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE.Name = "btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE"
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE.PressedAppearance = Appearance42
        Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE.Size = New System.Drawing.Size(384, 52)
        Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE.TabIndex = 3
        Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE.Text = "X Dnevni izvještaj napojnica"
        Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR
        '
        Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR.AcceptsFocus = False
        Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR.AccessibleDescription = ""
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance43.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR.Appearance = Appearance43
        Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR.Location = New System.Drawing.Point(6, 220)
        Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR.Name = "btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR"
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR.PressedAppearance = Appearance44
        Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR.Size = New System.Drawing.Size(384, 52)
        Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR.TabIndex = 4
        Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR.Text = "X Dnevni izvještaj prometa i napojnica zbirno za konobara"
        Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE
        '
        Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE.AcceptsFocus = False
        Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE.AccessibleDescription = ""
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance45.Image = CType(resources.GetObject("Appearance89.Image"), Object)
        Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE.Appearance = Appearance45
        Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE.Location = New System.Drawing.Point(6, 274)
        Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE.Name = "btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE"
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE.PressedAppearance = Appearance46
        Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE.Size = New System.Drawing.Size(384, 52)
        Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE.TabIndex = 5
        Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE.Text = "X Dnevni izvještaj prometa i napojnica zbirno"
        Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Konobar_OPCIJE_IZVJESTAJI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(396, 654)
        Me.Controls.Add(Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE)
        Me.Controls.Add(Me.btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR)
        Me.Controls.Add(Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR)
        Me.Controls.Add(Me.btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE)
        Me.Controls.Add(Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR)
        Me.Controls.Add(Me.btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE)
        Me.Controls.Add(Me.btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR)
        Me.Controls.Add(Me.btn_Option_DNEVNI_FIN_IZVJESTAJ)
        Me.Controls.Add(Me.btn_Option_KNJIGA_DNEVNIH_PROMETA)
        Me.Controls.Add(Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA)
        Me.Controls.Add(Me.btn_Option_EXIT)
        Me.Controls.Add(Me.btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Konobar_OPCIJE_IZVJESTAJI"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Konobar_OPCIJE_IZVJESTAJI"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_DNEVNI_FIN_IZVJESTAJ As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_KNJIGA_DNEVNIH_PROMETA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_DNEVNA_PRODAJA_ARTIKALA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_EXIT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE As Infragistics.Win.Misc.UltraButton
End Class
