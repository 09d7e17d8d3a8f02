<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Konobar_OPCIJE_UREDIVANJE_RACUNA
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
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Konobar_OPCIJE_UREDIVANJE_RACUNA))
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.btn_Option_IZMJENA_PLACANJA = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_EXIT = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_STORNIRANJE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_UCITAVANJE_STORNO_RACUNA = New Infragistics.Win.Misc.UltraButton()
        Me.SuspendLayout()
        '
        'btn_Option_IZMJENA_PLACANJA
        '
        Me.btn_Option_IZMJENA_PLACANJA.AcceptsFocus = False
        Me.btn_Option_IZMJENA_PLACANJA.AccessibleDescription = ""
        Appearance9.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Me.btn_Option_IZMJENA_PLACANJA.Appearance = Appearance9
        Me.btn_Option_IZMJENA_PLACANJA.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_IZMJENA_PLACANJA.Location = New System.Drawing.Point(10, 80)
        Me.btn_Option_IZMJENA_PLACANJA.Name = "btn_Option_IZMJENA_PLACANJA"
        Appearance12.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.btn_Option_IZMJENA_PLACANJA.PressedAppearance = Appearance12
        Me.btn_Option_IZMJENA_PLACANJA.Size = New System.Drawing.Size(356, 64)
        Me.btn_Option_IZMJENA_PLACANJA.TabIndex = 1
        Me.btn_Option_IZMJENA_PLACANJA.Text = "X Izmjena vrste plaćanja"
        Me.btn_Option_IZMJENA_PLACANJA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_EXIT
        '
        Me.btn_Option_EXIT.AcceptsFocus = False
        Me.btn_Option_EXIT.AccessibleDescription = ""
        Appearance20.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance20.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance20.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_Option_EXIT.Appearance = Appearance20
        Me.btn_Option_EXIT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Option_EXIT.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_EXIT.Location = New System.Drawing.Point(10, 220)
        Me.btn_Option_EXIT.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_Option_EXIT.Name = "btn_Option_EXIT"
        Appearance21.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.btn_Option_EXIT.PressedAppearance = Appearance21
        Me.btn_Option_EXIT.Size = New System.Drawing.Size(356, 64)
        Me.btn_Option_EXIT.TabIndex = 3
        Me.btn_Option_EXIT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_STORNIRANJE
        '
        Me.btn_Option_STORNIRANJE.AcceptsFocus = False
        Me.btn_Option_STORNIRANJE.AccessibleDescription = ""
        Appearance3.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Me.btn_Option_STORNIRANJE.Appearance = Appearance3
        Me.btn_Option_STORNIRANJE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_STORNIRANJE.Location = New System.Drawing.Point(10, 10)
        Me.btn_Option_STORNIRANJE.Name = "btn_Option_STORNIRANJE"
        Appearance4.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.btn_Option_STORNIRANJE.PressedAppearance = Appearance4
        Me.btn_Option_STORNIRANJE.Size = New System.Drawing.Size(356, 64)
        Me.btn_Option_STORNIRANJE.TabIndex = 0
        Me.btn_Option_STORNIRANJE.Text = "X Storniranje računa"
        Me.btn_Option_STORNIRANJE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_UCITAVANJE_STORNO_RACUNA
        '
        Me.btn_Option_UCITAVANJE_STORNO_RACUNA.AcceptsFocus = False
        Me.btn_Option_UCITAVANJE_STORNO_RACUNA.AccessibleDescription = ""
        Appearance7.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Me.btn_Option_UCITAVANJE_STORNO_RACUNA.Appearance = Appearance7
        Me.btn_Option_UCITAVANJE_STORNO_RACUNA.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_UCITAVANJE_STORNO_RACUNA.Location = New System.Drawing.Point(10, 150)
        Me.btn_Option_UCITAVANJE_STORNO_RACUNA.Name = "btn_Option_UCITAVANJE_STORNO_RACUNA"
        Appearance8.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.btn_Option_UCITAVANJE_STORNO_RACUNA.PressedAppearance = Appearance8
        Me.btn_Option_UCITAVANJE_STORNO_RACUNA.Size = New System.Drawing.Size(356, 64)
        Me.btn_Option_UCITAVANJE_STORNO_RACUNA.TabIndex = 2
        Me.btn_Option_UCITAVANJE_STORNO_RACUNA.Text = "X Ucitavanje storno racuna"
        Me.btn_Option_UCITAVANJE_STORNO_RACUNA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Konobar_OPCIJE_UREDIVANJE_RACUNA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(375, 294)
        Me.Controls.Add(Me.btn_Option_IZMJENA_PLACANJA)
        Me.Controls.Add(Me.btn_Option_EXIT)
        Me.Controls.Add(Me.btn_Option_STORNIRANJE)
        Me.Controls.Add(Me.btn_Option_UCITAVANJE_STORNO_RACUNA)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Konobar_OPCIJE_UREDIVANJE_RACUNA"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Konobar_OPCIJE_UREDIVANJE_RACUNA"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btn_Option_IZMJENA_PLACANJA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_EXIT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_STORNIRANJE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_UCITAVANJE_STORNO_RACUNA As Infragistics.Win.Misc.UltraButton
End Class
