<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Dbase_SQL_SERVER_SERVICE_Item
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
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Dbase_SQL_SERVER_SERVICE_Item))
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_Odabir_Servisa = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Ukljuci_Iskljuci = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_servis = New System.Windows.Forms.Label()
        Me.lbl_stat2 = New System.Windows.Forms.Label()
        Me.lbl_DA_NE = New System.Windows.Forms.Label()
        Me.lbl_stat1 = New System.Windows.Forms.Label()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.PictureBoxMain = New System.Windows.Forms.PictureBox()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraButton_Odabir_Servisa
        '
        Me.UltraButton_Odabir_Servisa.AcceptsFocus = False
        Me.UltraButton_Odabir_Servisa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Odabir_Servisa.Appearance = Appearance4
        Me.UltraButton_Odabir_Servisa.Location = New System.Drawing.Point(8, 338)
        Me.UltraButton_Odabir_Servisa.Name = "UltraButton_Odabir_Servisa"
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Odabir_Servisa.PressedAppearance = Appearance9
        Me.UltraButton_Odabir_Servisa.Size = New System.Drawing.Size(178, 72)
        Me.UltraButton_Odabir_Servisa.TabIndex = 7
        Me.UltraButton_Odabir_Servisa.Text = "x Odabir servisa"
        Me.UltraButton_Odabir_Servisa.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Ukljuci_Iskljuci
        '
        Me.UltraButton_Ukljuci_Iskljuci.AcceptsFocus = False
        Me.UltraButton_Ukljuci_Iskljuci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Ukljuci_Iskljuci.Appearance = Appearance15
        Me.UltraButton_Ukljuci_Iskljuci.Location = New System.Drawing.Point(192, 338)
        Me.UltraButton_Ukljuci_Iskljuci.Name = "UltraButton_Ukljuci_Iskljuci"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Ukljuci_Iskljuci.PressedAppearance = Appearance16
        Me.UltraButton_Ukljuci_Iskljuci.Size = New System.Drawing.Size(178, 72)
        Me.UltraButton_Ukljuci_Iskljuci.TabIndex = 8
        Me.UltraButton_Ukljuci_Iskljuci.Text = "x Ukljuci / Iskljuci"
        Me.UltraButton_Ukljuci_Iskljuci.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_servis
        '
        Me.lbl_servis.AutoEllipsis = True
        Me.lbl_servis.Location = New System.Drawing.Point(265, 275)
        Me.lbl_servis.Name = "lbl_servis"
        Me.lbl_servis.Size = New System.Drawing.Size(288, 28)
        Me.lbl_servis.TabIndex = 5
        Me.lbl_servis.Text = "x MSSQL$MSSQLSERVER2012"
        '
        'lbl_stat2
        '
        Me.lbl_stat2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat2.Location = New System.Drawing.Point(8, 275)
        Me.lbl_stat2.Name = "lbl_stat2"
        Me.lbl_stat2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_stat2.Size = New System.Drawing.Size(256, 28)
        Me.lbl_stat2.TabIndex = 4
        Me.lbl_stat2.Text = "x Naziv SQL Server Servisa:"
        '
        'lbl_DA_NE
        '
        Me.lbl_DA_NE.AutoEllipsis = True
        Me.lbl_DA_NE.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_DA_NE.Location = New System.Drawing.Point(383, 226)
        Me.lbl_DA_NE.Name = "lbl_DA_NE"
        Me.lbl_DA_NE.Size = New System.Drawing.Size(170, 48)
        Me.lbl_DA_NE.TabIndex = 3
        Me.lbl_DA_NE.Text = "x DA"
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1.Location = New System.Drawing.Point(8, 226)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_stat1.Size = New System.Drawing.Size(374, 48)
        Me.lbl_stat1.TabIndex = 2
        Me.lbl_stat1.Text = "x Manualno pokretanja SQL server servisa:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_description.Location = New System.Drawing.Point(8, 134)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_description.Size = New System.Drawing.Size(545, 91)
        Me.lbl_description.TabIndex = 1
        Me.lbl_description.Text = resources.GetString("lbl_description.Text")
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxMain
        '
        Me.PictureBoxMain.Image = CType(resources.GetObject("PictureBoxMain.Image"), System.Drawing.Image)
        Me.PictureBoxMain.Location = New System.Drawing.Point(420, 5)
        Me.PictureBoxMain.Name = "PictureBoxMain"
        Me.PictureBoxMain.Size = New System.Drawing.Size(128, 128)
        Me.PictureBoxMain.TabIndex = 36
        Me.PictureBoxMain.TabStop = False
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(8, 5)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(410, 128)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x MANUALNO POKRETANJE SQL SERVER SERVISA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 391)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(560, 26)
        Me.lab_F_options.TabIndex = 6
        Me.lab_F_options.Text = "x F2 - Odabir servisa    F7 - Ukljuci/Iskljuci    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        Appearance25.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance25.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance25
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(376, 338)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance17
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(178, 72)
        Me.UltraButton_Cancel.TabIndex = 9
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Dbase_SQL_SERVER_SERVICE_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(560, 417)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_Odabir_Servisa)
        Me.Controls.Add(Me.UltraButton_Ukljuci_Iskljuci)
        Me.Controls.Add(Me.lbl_servis)
        Me.Controls.Add(Me.lbl_stat2)
        Me.Controls.Add(Me.lbl_DA_NE)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.PictureBoxMain)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lab_F_options)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Dbase_SQL_SERVER_SERVICE_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Dbase_SQL_SERVER_SERVICE_Item"
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraButton_Odabir_Servisa As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Ukljuci_Iskljuci As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_servis As System.Windows.Forms.Label
    Friend WithEvents lbl_stat2 As System.Windows.Forms.Label
    Friend WithEvents lbl_DA_NE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents PictureBoxMain As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
End Class
