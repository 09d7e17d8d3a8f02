<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Pod_ExtKnj_KNJIG_IZVJESTAJI_WAIT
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Pod_ExtKnj_KNJIG_IZVJESTAJI_WAIT))
        Me.bw_main = New System.ComponentModel.BackgroundWorker()
        Me.lbl_email_primatelj = New System.Windows.Forms.Label()
        Me.lbl_stat_email_primatelj = New System.Windows.Forms.Label()
        Me.lbl_email_posiljatelj = New System.Windows.Forms.Label()
        Me.lbl_stat_email_posiljatelj = New System.Windows.Forms.Label()
        Me.lbl_broj_izvjestaja = New System.Windows.Forms.Label()
        Me.lbl_stat_broj_izvjestaja = New System.Windows.Forms.Label()
        Me.lbl_counter = New System.Windows.Forms.Label()
        Me.lbl_current_item = New System.Windows.Forms.Label()
        Me.lbl_period = New System.Windows.Forms.Label()
        Me.lbl_stat_period = New System.Windows.Forms.Label()
        Me.UltraProgressBarMain = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.lbl_kreiranje_izvjestaja = New System.Windows.Forms.Label()
        Me.lbl_dostupnost_datoteka = New System.Windows.Forms.Label()
        Me.lbl_email_send = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_stat_kreiranje_izvjestaja = New System.Windows.Forms.Label()
        Me.lbl_stat_dostupnost_datoteka = New System.Windows.Forms.Label()
        Me.lbl_stat_email_send = New System.Windows.Forms.Label()
        Me.PictureBoxMain = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bw_main
        '
        '
        'lbl_email_primatelj
        '
        Me.lbl_email_primatelj.AutoEllipsis = True
        Me.lbl_email_primatelj.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_email_primatelj.Location = New System.Drawing.Point(449, 145)
        Me.lbl_email_primatelj.Name = "lbl_email_primatelj"
        Me.lbl_email_primatelj.Size = New System.Drawing.Size(250, 24)
        Me.lbl_email_primatelj.TabIndex = 6
        Me.lbl_email_primatelj.Text = "x info@company.example"
        Me.lbl_email_primatelj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_email_primatelj
        '
        Me.lbl_stat_email_primatelj.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_email_primatelj.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_stat_email_primatelj.Location = New System.Drawing.Point(283, 145)
        Me.lbl_stat_email_primatelj.Name = "lbl_stat_email_primatelj"
        Me.lbl_stat_email_primatelj.Size = New System.Drawing.Size(165, 24)
        Me.lbl_stat_email_primatelj.TabIndex = 5
        Me.lbl_stat_email_primatelj.Text = "X Email primatelj:"
        Me.lbl_stat_email_primatelj.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_email_posiljatelj
        '
        Me.lbl_email_posiljatelj.AutoEllipsis = True
        Me.lbl_email_posiljatelj.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_email_posiljatelj.Location = New System.Drawing.Point(449, 120)
        Me.lbl_email_posiljatelj.Name = "lbl_email_posiljatelj"
        Me.lbl_email_posiljatelj.Size = New System.Drawing.Size(250, 24)
        Me.lbl_email_posiljatelj.TabIndex = 4
        Me.lbl_email_posiljatelj.Text = "x info@company.example"
        Me.lbl_email_posiljatelj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_email_posiljatelj
        '
        Me.lbl_stat_email_posiljatelj.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_email_posiljatelj.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_stat_email_posiljatelj.Location = New System.Drawing.Point(283, 120)
        Me.lbl_stat_email_posiljatelj.Name = "lbl_stat_email_posiljatelj"
        Me.lbl_stat_email_posiljatelj.Size = New System.Drawing.Size(165, 24)
        Me.lbl_stat_email_posiljatelj.TabIndex = 3
        Me.lbl_stat_email_posiljatelj.Text = "X Email posiljatelj:"
        Me.lbl_stat_email_posiljatelj.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_broj_izvjestaja
        '
        Me.lbl_broj_izvjestaja.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_broj_izvjestaja.Location = New System.Drawing.Point(17, 166)
        Me.lbl_broj_izvjestaja.Name = "lbl_broj_izvjestaja"
        Me.lbl_broj_izvjestaja.Size = New System.Drawing.Size(87, 20)
        Me.lbl_broj_izvjestaja.TabIndex = 8
        Me.lbl_broj_izvjestaja.Text = "x 34"
        Me.lbl_broj_izvjestaja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_broj_izvjestaja
        '
        Me.lbl_stat_broj_izvjestaja.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_broj_izvjestaja.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_stat_broj_izvjestaja.Location = New System.Drawing.Point(16, 145)
        Me.lbl_stat_broj_izvjestaja.Name = "lbl_stat_broj_izvjestaja"
        Me.lbl_stat_broj_izvjestaja.Size = New System.Drawing.Size(185, 20)
        Me.lbl_stat_broj_izvjestaja.TabIndex = 7
        Me.lbl_stat_broj_izvjestaja.Text = "X Broj izvjestaja za kreiraje:"
        Me.lbl_stat_broj_izvjestaja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_counter
        '
        Me.lbl_counter.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_counter.Location = New System.Drawing.Point(576, 312)
        Me.lbl_counter.Name = "lbl_counter"
        Me.lbl_counter.Size = New System.Drawing.Size(121, 26)
        Me.lbl_counter.TabIndex = 16
        Me.lbl_counter.Text = "X 423/334"
        Me.lbl_counter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_current_item
        '
        Me.lbl_current_item.AutoEllipsis = True
        Me.lbl_current_item.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_current_item.Location = New System.Drawing.Point(15, 312)
        Me.lbl_current_item.Name = "lbl_current_item"
        Me.lbl_current_item.Size = New System.Drawing.Size(555, 26)
        Me.lbl_current_item.TabIndex = 15
        Me.lbl_current_item.Text = "X PROCES U TIJEKU..."
        Me.lbl_current_item.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_period
        '
        Me.lbl_period.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_period.Location = New System.Drawing.Point(359, 86)
        Me.lbl_period.Name = "lbl_period"
        Me.lbl_period.Size = New System.Drawing.Size(340, 33)
        Me.lbl_period.TabIndex = 2
        Me.lbl_period.Text = "X 12.12.2014 - 23.12.2014"
        Me.lbl_period.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_period
        '
        Me.lbl_stat_period.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_stat_period.Location = New System.Drawing.Point(206, 86)
        Me.lbl_stat_period.Name = "lbl_stat_period"
        Me.lbl_stat_period.Size = New System.Drawing.Size(151, 33)
        Me.lbl_stat_period.TabIndex = 1
        Me.lbl_stat_period.Text = "X Period:"
        Me.lbl_stat_period.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraProgressBarMain
        '
        Appearance1.BackColor = System.Drawing.Color.Black
        Appearance1.FontData.SizeInPoints = 14.0!
        Appearance1.ForeColor = System.Drawing.Color.LightBlue
        Me.UltraProgressBarMain.Appearance = Appearance1
        Me.UltraProgressBarMain.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Appearance2.BackColor = System.Drawing.Color.LightBlue
        Appearance2.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.UltraProgressBarMain.FillAppearance = Appearance2
        Me.UltraProgressBarMain.Location = New System.Drawing.Point(13, 341)
        Me.UltraProgressBarMain.Name = "UltraProgressBarMain"
        Me.UltraProgressBarMain.Size = New System.Drawing.Size(684, 30)
        Me.UltraProgressBarMain.TabIndex = 17
        Me.UltraProgressBarMain.Text = "[Formatted]"
        Me.UltraProgressBarMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBarMain.Value = 49
        '
        'lbl_kreiranje_izvjestaja
        '
        Me.lbl_kreiranje_izvjestaja.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_kreiranje_izvjestaja.Location = New System.Drawing.Point(359, 242)
        Me.lbl_kreiranje_izvjestaja.Name = "lbl_kreiranje_izvjestaja"
        Me.lbl_kreiranje_izvjestaja.Size = New System.Drawing.Size(340, 33)
        Me.lbl_kreiranje_izvjestaja.TabIndex = 12
        Me.lbl_kreiranje_izvjestaja.Text = "X USPJEŠNO ZAVRŠENO"
        Me.lbl_kreiranje_izvjestaja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_dostupnost_datoteka
        '
        Me.lbl_dostupnost_datoteka.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_dostupnost_datoteka.Location = New System.Drawing.Point(359, 208)
        Me.lbl_dostupnost_datoteka.Name = "lbl_dostupnost_datoteka"
        Me.lbl_dostupnost_datoteka.Size = New System.Drawing.Size(340, 33)
        Me.lbl_dostupnost_datoteka.TabIndex = 10
        Me.lbl_dostupnost_datoteka.Text = "X USPJEŠNO ZAVRŠENO"
        Me.lbl_dostupnost_datoteka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_email_send
        '
        Me.lbl_email_send.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_email_send.Location = New System.Drawing.Point(359, 276)
        Me.lbl_email_send.Name = "lbl_email_send"
        Me.lbl_email_send.Size = New System.Drawing.Size(340, 33)
        Me.lbl_email_send.TabIndex = 14
        Me.lbl_email_send.Text = "X PROCES U TIJEKU..."
        Me.lbl_email_send.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(135, 5)
        Me.lbl_main.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(564, 77)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "X SLANJE PREDEFINIRANIH IZVJESTAJA NA EMAIL U TIJEKU, PRICEKAJTE..."
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_kreiranje_izvjestaja
        '
        Me.lbl_stat_kreiranje_izvjestaja.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_stat_kreiranje_izvjestaja.Location = New System.Drawing.Point(15, 242)
        Me.lbl_stat_kreiranje_izvjestaja.Name = "lbl_stat_kreiranje_izvjestaja"
        Me.lbl_stat_kreiranje_izvjestaja.Size = New System.Drawing.Size(342, 33)
        Me.lbl_stat_kreiranje_izvjestaja.TabIndex = 11
        Me.lbl_stat_kreiranje_izvjestaja.Text = "X Kreiranje izvjestaja:"
        Me.lbl_stat_kreiranje_izvjestaja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_dostupnost_datoteka
        '
        Me.lbl_stat_dostupnost_datoteka.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_stat_dostupnost_datoteka.Location = New System.Drawing.Point(15, 208)
        Me.lbl_stat_dostupnost_datoteka.Name = "lbl_stat_dostupnost_datoteka"
        Me.lbl_stat_dostupnost_datoteka.Size = New System.Drawing.Size(342, 33)
        Me.lbl_stat_dostupnost_datoteka.TabIndex = 9
        Me.lbl_stat_dostupnost_datoteka.Text = "X Dostupnosti dateoteka:"
        Me.lbl_stat_dostupnost_datoteka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_email_send
        '
        Me.lbl_stat_email_send.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_stat_email_send.Location = New System.Drawing.Point(15, 276)
        Me.lbl_stat_email_send.Name = "lbl_stat_email_send"
        Me.lbl_stat_email_send.Size = New System.Drawing.Size(342, 33)
        Me.lbl_stat_email_send.TabIndex = 13
        Me.lbl_stat_email_send.Text = "X Slanje Email poruke:"
        Me.lbl_stat_email_send.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxMain
        '
        Me.PictureBoxMain.Image = CType(resources.GetObject("PictureBoxMain.Image"), System.Drawing.Image)
        Me.PictureBoxMain.Location = New System.Drawing.Point(3, 3)
        Me.PictureBoxMain.Name = "PictureBoxMain"
        Me.PictureBoxMain.Size = New System.Drawing.Size(128, 128)
        Me.PictureBoxMain.TabIndex = 41
        Me.PictureBoxMain.TabStop = False
        '
        'frm_Service_Pod_ExtKnj_KNJIG_IZVJESTAJI_WAIT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(704, 377)
        Me.Controls.Add(Me.PictureBoxMain)
        Me.Controls.Add(Me.lbl_email_primatelj)
        Me.Controls.Add(Me.lbl_stat_email_primatelj)
        Me.Controls.Add(Me.lbl_email_posiljatelj)
        Me.Controls.Add(Me.lbl_stat_email_posiljatelj)
        Me.Controls.Add(Me.lbl_broj_izvjestaja)
        Me.Controls.Add(Me.lbl_stat_broj_izvjestaja)
        Me.Controls.Add(Me.lbl_counter)
        Me.Controls.Add(Me.lbl_current_item)
        Me.Controls.Add(Me.lbl_period)
        Me.Controls.Add(Me.lbl_stat_period)
        Me.Controls.Add(Me.UltraProgressBarMain)
        Me.Controls.Add(Me.lbl_kreiranje_izvjestaja)
        Me.Controls.Add(Me.lbl_dostupnost_datoteka)
        Me.Controls.Add(Me.lbl_email_send)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lbl_stat_kreiranje_izvjestaja)
        Me.Controls.Add(Me.lbl_stat_dostupnost_datoteka)
        Me.Controls.Add(Me.lbl_stat_email_send)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Pod_ExtKnj_KNJIG_IZVJESTAJI_WAIT"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Pod_ExtKnj_KNJIG_IZVJESTAJI_WAIT"
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bw_main As System.ComponentModel.BackgroundWorker
    Friend WithEvents lbl_email_primatelj As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_email_primatelj As System.Windows.Forms.Label
    Friend WithEvents lbl_email_posiljatelj As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_email_posiljatelj As System.Windows.Forms.Label
    Friend WithEvents lbl_broj_izvjestaja As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_broj_izvjestaja As System.Windows.Forms.Label
    Friend WithEvents lbl_counter As System.Windows.Forms.Label
    Friend WithEvents lbl_current_item As System.Windows.Forms.Label
    Friend WithEvents lbl_period As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_period As System.Windows.Forms.Label
    Friend WithEvents UltraProgressBarMain As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lbl_kreiranje_izvjestaja As System.Windows.Forms.Label
    Friend WithEvents lbl_dostupnost_datoteka As System.Windows.Forms.Label
    Friend WithEvents lbl_email_send As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_kreiranje_izvjestaja As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_dostupnost_datoteka As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_email_send As System.Windows.Forms.Label
    Friend WithEvents PictureBoxMain As System.Windows.Forms.PictureBox
End Class
