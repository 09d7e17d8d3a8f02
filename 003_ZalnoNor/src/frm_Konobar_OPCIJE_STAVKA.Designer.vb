<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Konobar_OPCIJE_STAVKA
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
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Konobar_OPCIJE_STAVKA))
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.btn_Option_POPUST_NA_STAVKU = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_EXIT = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_NAPOMENA_ZA_STAVKU = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_CIJENA_STAVKE = New Infragistics.Win.Misc.UltraButton()
        Me.SuspendLayout()
        '
        'btn_Option_POPUST_NA_STAVKU
        '
        Me.btn_Option_POPUST_NA_STAVKU.AcceptsFocus = False
        Me.btn_Option_POPUST_NA_STAVKU.AccessibleDescription = ""
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance39.Image = CType(resources.GetObject("Appearance39.Image"), Object)
        Me.btn_Option_POPUST_NA_STAVKU.Appearance = Appearance39
        Me.btn_Option_POPUST_NA_STAVKU.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_POPUST_NA_STAVKU.Location = New System.Drawing.Point(10, 90)
        Me.btn_Option_POPUST_NA_STAVKU.Name = "btn_Option_POPUST_NA_STAVKU"
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_POPUST_NA_STAVKU.PressedAppearance = Appearance40
        Me.btn_Option_POPUST_NA_STAVKU.Size = New System.Drawing.Size(356, 74)
        Me.btn_Option_POPUST_NA_STAVKU.TabIndex = 1
        Me.btn_Option_POPUST_NA_STAVKU.Text = "X Popust na stavku"
        Me.btn_Option_POPUST_NA_STAVKU.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_EXIT
        '
        Me.btn_Option_EXIT.AcceptsFocus = False
        Me.btn_Option_EXIT.AccessibleDescription = ""
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance32.FontData.BoldAsString = "True"
        Appearance32.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance32.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance32.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.btn_Option_EXIT.Appearance = Appearance32
        Me.btn_Option_EXIT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Option_EXIT.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_EXIT.Location = New System.Drawing.Point(10, 250)
        Me.btn_Option_EXIT.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_Option_EXIT.Name = "btn_Option_EXIT"
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_EXIT.PressedAppearance = Appearance33
        Me.btn_Option_EXIT.Size = New System.Drawing.Size(356, 74)
        Me.btn_Option_EXIT.TabIndex = 3
        Me.btn_Option_EXIT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_NAPOMENA_ZA_STAVKU
        '
        Me.btn_Option_NAPOMENA_ZA_STAVKU.AcceptsFocus = False
        Me.btn_Option_NAPOMENA_ZA_STAVKU.AccessibleDescription = ""
        Appearance107.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance107.Image = CType(resources.GetObject("Appearance107.Image"), Object)
        Me.btn_Option_NAPOMENA_ZA_STAVKU.Appearance = Appearance107
        Me.btn_Option_NAPOMENA_ZA_STAVKU.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_NAPOMENA_ZA_STAVKU.Location = New System.Drawing.Point(10, 10)
        Me.btn_Option_NAPOMENA_ZA_STAVKU.Name = "btn_Option_NAPOMENA_ZA_STAVKU"
        Appearance108.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_NAPOMENA_ZA_STAVKU.PressedAppearance = Appearance108
        Me.btn_Option_NAPOMENA_ZA_STAVKU.Size = New System.Drawing.Size(356, 74)
        Me.btn_Option_NAPOMENA_ZA_STAVKU.TabIndex = 0
        Me.btn_Option_NAPOMENA_ZA_STAVKU.Text = "X Napomena za stavku"
        Me.btn_Option_NAPOMENA_ZA_STAVKU.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_CIJENA_STAVKE
        '
        Me.btn_Option_CIJENA_STAVKE.AcceptsFocus = False
        Me.btn_Option_CIJENA_STAVKE.AccessibleDescription = ""
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Me.btn_Option_CIJENA_STAVKE.Appearance = Appearance1
        Me.btn_Option_CIJENA_STAVKE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_CIJENA_STAVKE.Location = New System.Drawing.Point(10, 170)
        Me.btn_Option_CIJENA_STAVKE.Name = "btn_Option_CIJENA_STAVKE"
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_CIJENA_STAVKE.PressedAppearance = Appearance34
        Me.btn_Option_CIJENA_STAVKE.Size = New System.Drawing.Size(356, 74)
        Me.btn_Option_CIJENA_STAVKE.TabIndex = 2
        Me.btn_Option_CIJENA_STAVKE.Text = "X Cijena stavke"
        Me.btn_Option_CIJENA_STAVKE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Konobar_OPCIJE_STAVKA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(375, 335)
        Me.Controls.Add(Me.btn_Option_POPUST_NA_STAVKU)
        Me.Controls.Add(Me.btn_Option_NAPOMENA_ZA_STAVKU)
        Me.Controls.Add(Me.btn_Option_CIJENA_STAVKE)
        Me.Controls.Add(Me.btn_Option_EXIT)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Konobar_OPCIJE_STAVKA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Konobar_OPCIJE_STAVKA"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_Option_POPUST_NA_STAVKU As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_EXIT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_NAPOMENA_ZA_STAVKU As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_CIJENA_STAVKE As Infragistics.Win.Misc.UltraButton
End Class
