<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Konobar_VAGA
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

        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Konobar_VAGA))
        Me.lbl_artikal = New System.Windows.Forms.Label()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_kolicina = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.MySerialPort = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer_Read = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Send = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_artikal
        '
        Me.lbl_artikal.AutoEllipsis = True
        Me.lbl_artikal.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_artikal.ForeColor = System.Drawing.Color.White
        Me.lbl_artikal.Location = New System.Drawing.Point(4, 32)
        Me.lbl_artikal.Name = "lbl_artikal"
        Me.lbl_artikal.Size = New System.Drawing.Size(549, 52)
        Me.lbl_artikal.TabIndex = 14
        Me.lbl_artikal.Text = "xNaziv artikla ide ovdje"
        Me.lbl_artikal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.lbl_stat_1.Location = New System.Drawing.Point(4, 1)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(549, 30)
        Me.lbl_stat_1.TabIndex = 13
        Me.lbl_stat_1.Text = "x Artikal:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_kolicina
        '
        Me.lbl_kolicina.AutoEllipsis = True
        Me.lbl_kolicina.Font = New System.Drawing.Font("Tahoma", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_kolicina.ForeColor = System.Drawing.Color.White
        Me.lbl_kolicina.Location = New System.Drawing.Point(196, 117)
        Me.lbl_kolicina.Name = "lbl_kolicina"
        Me.lbl_kolicina.Size = New System.Drawing.Size(357, 98)
        Me.lbl_kolicina.TabIndex = 17
        Me.lbl_kolicina.Text = "x 345,456"
        Me.lbl_kolicina.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Gold
        Me.lbl_main.Location = New System.Drawing.Point(4, 85)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(549, 30)
        Me.lbl_main.TabIndex = 15
        Me.lbl_main.Text = "x OČITAVANJE KOLIČINE SA VAGE..."
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.lbl_stat_2.Location = New System.Drawing.Point(17, 147)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(175, 66)
        Me.lbl_stat_2.TabIndex = 16
        Me.lbl_stat_2.Text = "xKoličina:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 218)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(560, 120)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 18
        Me.PictureBox2.TabStop = False
        '
        'Timer_Read
        '
        Me.Timer_Read.Interval = 1500
        '
        'Timer_Send
        '
        Me.Timer_Send.Interval = 500
        '
        'frm_Konobar_VAGA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(560, 338)
        Me.Controls.Add(Me.lbl_artikal)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.lbl_kolicina)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.PictureBox2)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Konobar_VAGA"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Konobar_VAGA"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_artikal As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_kolicina As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents MySerialPort As System.IO.Ports.SerialPort
    Friend WithEvents Timer_Read As System.Windows.Forms.Timer
    Friend WithEvents Timer_Send As System.Windows.Forms.Timer

End Class
