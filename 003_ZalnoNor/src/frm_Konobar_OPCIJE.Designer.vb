<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Konobar_OPCIJE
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
        Dim UltraButton12_Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Konobar_OPCIJE))
        Dim UltraButton12_Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraButton12_Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraButton12_Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.btn_Option_EXIT = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_KALKULATOR = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_PONUDE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_KONZUMACIJE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_IZVJESTAJI = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_UREDIVANJE_RACUNA = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_SKLADISTE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_OPCIJE_DODATNE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_NAPOJNICE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_KARTICNO_PLACANJE = New Infragistics.Win.Misc.UltraButton()
        Me.SuspendLayout()
        '
        'btn_Option_EXIT
        '
        Me.btn_Option_EXIT.AcceptsFocus = False
        Me.btn_Option_EXIT.AccessibleDescription = ""
        UltraButton12_Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        UltraButton12_Appearance7.FontData.BoldAsString = "True"
        UltraButton12_Appearance7.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        UltraButton12_Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        UltraButton12_Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_Option_EXIT.Appearance = UltraButton12_Appearance7
        Me.btn_Option_EXIT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Option_EXIT.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_EXIT.Location = New System.Drawing.Point(8, 530)
        Me.btn_Option_EXIT.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_Option_EXIT.Name = "btn_Option_EXIT"
        UltraButton12_Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.btn_Option_EXIT.PressedAppearance = UltraButton12_Appearance8
        Me.btn_Option_EXIT.Size = New System.Drawing.Size(348, 54)
        Me.btn_Option_EXIT.TabIndex = 9
        Me.btn_Option_EXIT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_KALKULATOR
        '
        Me.btn_Option_KALKULATOR.AcceptsFocus = False
        Me.btn_Option_KALKULATOR.AccessibleDescription = ""
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance1.Image = CType(resources.GetObject("Appearance67.Image"), Object)
        Me.btn_Option_KALKULATOR.Appearance = Appearance1
        Me.btn_Option_KALKULATOR.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Option_KALKULATOR.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_KALKULATOR.Location = New System.Drawing.Point(8, 472)
        Me.btn_Option_KALKULATOR.Name = "btn_Option_KALKULATOR"
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.btn_Option_KALKULATOR.PressedAppearance = Appearance5
        Me.btn_Option_KALKULATOR.Size = New System.Drawing.Size(348, 54)
        Me.btn_Option_KALKULATOR.TabIndex = 8
        Me.btn_Option_KALKULATOR.Text = "X Kalkulator"
        Me.btn_Option_KALKULATOR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_PONUDE
        '
        Me.btn_Option_PONUDE.AcceptsFocus = False
        Me.btn_Option_PONUDE.AccessibleDescription = ""
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Me.btn_Option_PONUDE.Appearance = Appearance6
        Me.btn_Option_PONUDE.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Option_PONUDE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_PONUDE.Location = New System.Drawing.Point(8, 182)
        Me.btn_Option_PONUDE.Name = "btn_Option_PONUDE"
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.btn_Option_PONUDE.PressedAppearance = Appearance7
        Me.btn_Option_PONUDE.Size = New System.Drawing.Size(348, 54)
        Me.btn_Option_PONUDE.TabIndex = 3
        Me.btn_Option_PONUDE.Text = "X Ponude"
        Me.btn_Option_PONUDE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_KONZUMACIJE
        '
        Me.btn_Option_KONZUMACIJE.AcceptsFocus = False
        Me.btn_Option_KONZUMACIJE.AccessibleDescription = ""
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance8.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Me.btn_Option_KONZUMACIJE.Appearance = Appearance8
        Me.btn_Option_KONZUMACIJE.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Option_KONZUMACIJE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_KONZUMACIJE.Location = New System.Drawing.Point(8, 298)
        Me.btn_Option_KONZUMACIJE.Name = "btn_Option_KONZUMACIJE"
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.btn_Option_KONZUMACIJE.PressedAppearance = Appearance9
        Me.btn_Option_KONZUMACIJE.Size = New System.Drawing.Size(348, 54)
        Me.btn_Option_KONZUMACIJE.TabIndex = 5
        Me.btn_Option_KONZUMACIJE.Text = "X Konzumacije"
        Me.btn_Option_KONZUMACIJE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_IZVJESTAJI
        '
        Me.btn_Option_IZVJESTAJI.AcceptsFocus = False
        Me.btn_Option_IZVJESTAJI.AccessibleDescription = ""
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Me.btn_Option_IZVJESTAJI.Appearance = Appearance10
        Me.btn_Option_IZVJESTAJI.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Option_IZVJESTAJI.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_IZVJESTAJI.Location = New System.Drawing.Point(8, 8)
        Me.btn_Option_IZVJESTAJI.Name = "btn_Option_IZVJESTAJI"
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.btn_Option_IZVJESTAJI.PressedAppearance = Appearance11
        Me.btn_Option_IZVJESTAJI.Size = New System.Drawing.Size(348, 54)
        Me.btn_Option_IZVJESTAJI.TabIndex = 0
        Me.btn_Option_IZVJESTAJI.Text = "X Izvjestaji"
        Me.btn_Option_IZVJESTAJI.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_UREDIVANJE_RACUNA
        '
        Me.btn_Option_UREDIVANJE_RACUNA.AcceptsFocus = False
        Me.btn_Option_UREDIVANJE_RACUNA.AccessibleDescription = ""
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance12.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        Me.btn_Option_UREDIVANJE_RACUNA.Appearance = Appearance12
        Me.btn_Option_UREDIVANJE_RACUNA.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Option_UREDIVANJE_RACUNA.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_UREDIVANJE_RACUNA.Location = New System.Drawing.Point(8, 66)
        Me.btn_Option_UREDIVANJE_RACUNA.Name = "btn_Option_UREDIVANJE_RACUNA"
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.btn_Option_UREDIVANJE_RACUNA.PressedAppearance = Appearance13
        Me.btn_Option_UREDIVANJE_RACUNA.Size = New System.Drawing.Size(348, 54)
        Me.btn_Option_UREDIVANJE_RACUNA.TabIndex = 1
        Me.btn_Option_UREDIVANJE_RACUNA.Text = "X Uredivanje racuna"
        Me.btn_Option_UREDIVANJE_RACUNA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_SKLADISTE
        '
        Me.btn_Option_SKLADISTE.AcceptsFocus = False
        Me.btn_Option_SKLADISTE.AccessibleDescription = ""
        UltraButton12_Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        UltraButton12_Appearance11.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Me.btn_Option_SKLADISTE.Appearance = UltraButton12_Appearance11
        Me.btn_Option_SKLADISTE.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Option_SKLADISTE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_SKLADISTE.Location = New System.Drawing.Point(8, 124)
        Me.btn_Option_SKLADISTE.Name = "btn_Option_SKLADISTE"
        UltraButton12_Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.btn_Option_SKLADISTE.PressedAppearance = UltraButton12_Appearance12
        Me.btn_Option_SKLADISTE.Size = New System.Drawing.Size(348, 54)
        Me.btn_Option_SKLADISTE.TabIndex = 2
        Me.btn_Option_SKLADISTE.Text = "X Skladiste"
        Me.btn_Option_SKLADISTE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_OPCIJE_DODATNE
        '
        Me.btn_Option_OPCIJE_DODATNE.AcceptsFocus = False
        Me.btn_Option_OPCIJE_DODATNE.AccessibleDescription = ""
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance14.Image = CType(resources.GetObject("Appearance65.Image"), Object)
        Me.btn_Option_OPCIJE_DODATNE.Appearance = Appearance14
        Me.btn_Option_OPCIJE_DODATNE.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Option_OPCIJE_DODATNE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_OPCIJE_DODATNE.Location = New System.Drawing.Point(8, 356)
        Me.btn_Option_OPCIJE_DODATNE.Name = "btn_Option_OPCIJE_DODATNE"
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.btn_Option_OPCIJE_DODATNE.PressedAppearance = Appearance15
        Me.btn_Option_OPCIJE_DODATNE.Size = New System.Drawing.Size(348, 54)
        Me.btn_Option_OPCIJE_DODATNE.TabIndex = 6
        Me.btn_Option_OPCIJE_DODATNE.Text = "X Dodatne opcije"
        Me.btn_Option_OPCIJE_DODATNE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_NAPOJNICE
        '
        Me.btn_Option_NAPOJNICE.AcceptsFocus = False
        Me.btn_Option_NAPOJNICE.AccessibleDescription = ""
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        Me.btn_Option_NAPOJNICE.Appearance = Appearance16
        Me.btn_Option_NAPOJNICE.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Option_NAPOJNICE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_NAPOJNICE.Location = New System.Drawing.Point(8, 240)
        Me.btn_Option_NAPOJNICE.Name = "btn_Option_NAPOJNICE"
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.btn_Option_NAPOJNICE.PressedAppearance = Appearance17
        Me.btn_Option_NAPOJNICE.Size = New System.Drawing.Size(348, 54)
        Me.btn_Option_NAPOJNICE.TabIndex = 4
        Me.btn_Option_NAPOJNICE.Text = "X Napojnice"
        Me.btn_Option_NAPOJNICE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_KARTICNO_PLACANJE
        '
        Me.btn_Option_KARTICNO_PLACANJE.AcceptsFocus = False
        Me.btn_Option_KARTICNO_PLACANJE.AccessibleDescription = ""
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Me.btn_Option_KARTICNO_PLACANJE.Appearance = Appearance3
        Me.btn_Option_KARTICNO_PLACANJE.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Option_KARTICNO_PLACANJE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_KARTICNO_PLACANJE.Location = New System.Drawing.Point(8, 414)
        Me.btn_Option_KARTICNO_PLACANJE.Name = "btn_Option_KARTICNO_PLACANJE"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.btn_Option_KARTICNO_PLACANJE.PressedAppearance = Appearance2
        Me.btn_Option_KARTICNO_PLACANJE.Size = New System.Drawing.Size(348, 54)
        Me.btn_Option_KARTICNO_PLACANJE.TabIndex = 7
        Me.btn_Option_KARTICNO_PLACANJE.Text = "X Karticno placanje"
        Me.btn_Option_KARTICNO_PLACANJE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Konobar_OPCIJE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(363, 592)
        Me.Controls.Add(Me.btn_Option_KARTICNO_PLACANJE)
        Me.Controls.Add(Me.btn_Option_NAPOJNICE)
        Me.Controls.Add(Me.btn_Option_OPCIJE_DODATNE)
        Me.Controls.Add(Me.btn_Option_SKLADISTE)
        Me.Controls.Add(Me.btn_Option_EXIT)
        Me.Controls.Add(Me.btn_Option_KONZUMACIJE)
        Me.Controls.Add(Me.btn_Option_UREDIVANJE_RACUNA)
        Me.Controls.Add(Me.btn_Option_PONUDE)
        Me.Controls.Add(Me.btn_Option_KALKULATOR)
        Me.Controls.Add(Me.btn_Option_IZVJESTAJI)
        Me.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Konobar_OPCIJE"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Konobar_OPCIJE"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_Option_EXIT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_KALKULATOR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_PONUDE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_KONZUMACIJE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_UREDIVANJE_RACUNA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_IZVJESTAJI As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_SKLADISTE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_OPCIJE_DODATNE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_NAPOJNICE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_KARTICNO_PLACANJE As Infragistics.Win.Misc.UltraButton
End Class
