<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Pub_WAIT_EMAIL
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Pub_WAIT_EMAIL))
        Me.PictureBoxMain = New System.Windows.Forms.PictureBox()
        Me.bw_main = New System.ComponentModel.BackgroundWorker()
        Me.lbl_email_recipient = New System.Windows.Forms.Label()
        Me.lbl_nr_ok = New System.Windows.Forms.Label()
        Me.lbl_nr_error = New System.Windows.Forms.Label()
        Me.lbl_nr_total = New System.Windows.Forms.Label()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_counter = New System.Windows.Forms.Label()
        Me.lbl_stat_4 = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_stat_5 = New System.Windows.Forms.Label()
        Me.lbl_email_sender = New System.Windows.Forms.Label()
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBoxMain
        '
        Me.PictureBoxMain.Image = CType(resources.GetObject("PictureBoxMain.Image"), System.Drawing.Image)
        Me.PictureBoxMain.Location = New System.Drawing.Point(10, 10)
        Me.PictureBoxMain.Name = "PictureBoxMain"
        Me.PictureBoxMain.Size = New System.Drawing.Size(128, 128)
        Me.PictureBoxMain.TabIndex = 2
        Me.PictureBoxMain.TabStop = False
        '
        'bw_main
        '
        '
        'lbl_email_recipient
        '
        Me.lbl_email_recipient.AutoEllipsis = True
        Me.lbl_email_recipient.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_email_recipient.Location = New System.Drawing.Point(90, 208)
        Me.lbl_email_recipient.Name = "lbl_email_recipient"
        Me.lbl_email_recipient.Size = New System.Drawing.Size(419, 36)
        Me.lbl_email_recipient.TabIndex = 11
        Me.lbl_email_recipient.Text = "Current object:"
        Me.lbl_email_recipient.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nr_ok
        '
        Me.lbl_nr_ok.AutoEllipsis = True
        Me.lbl_nr_ok.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_nr_ok.Location = New System.Drawing.Point(302, 119)
        Me.lbl_nr_ok.Name = "lbl_nr_ok"
        Me.lbl_nr_ok.Size = New System.Drawing.Size(52, 20)
        Me.lbl_nr_ok.TabIndex = 4
        Me.lbl_nr_ok.Text = "x 456"
        Me.lbl_nr_ok.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_nr_error
        '
        Me.lbl_nr_error.AutoEllipsis = True
        Me.lbl_nr_error.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_nr_error.ForeColor = System.Drawing.Color.Red
        Me.lbl_nr_error.Location = New System.Drawing.Point(302, 140)
        Me.lbl_nr_error.Name = "lbl_nr_error"
        Me.lbl_nr_error.Size = New System.Drawing.Size(52, 20)
        Me.lbl_nr_error.TabIndex = 6
        Me.lbl_nr_error.Text = "x 456"
        Me.lbl_nr_error.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_nr_total
        '
        Me.lbl_nr_total.AutoEllipsis = True
        Me.lbl_nr_total.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_nr_total.Location = New System.Drawing.Point(302, 98)
        Me.lbl_nr_total.Name = "lbl_nr_total"
        Me.lbl_nr_total.Size = New System.Drawing.Size(52, 20)
        Me.lbl_nr_total.TabIndex = 2
        Me.lbl_nr_total.Text = "x 456"
        Me.lbl_nr_total.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.AutoEllipsis = True
        Me.lbl_stat_3.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.Red
        Me.lbl_stat_3.Location = New System.Drawing.Point(142, 140)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(159, 20)
        Me.lbl_stat_3.TabIndex = 5
        Me.lbl_stat_3.Text = "x Broj gresaka:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.AutoEllipsis = True
        Me.lbl_stat_2.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_stat_2.Location = New System.Drawing.Point(142, 119)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(159, 20)
        Me.lbl_stat_2.TabIndex = 3
        Me.lbl_stat_2.Text = "x Broj uspjesnih slanja:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.AutoEllipsis = True
        Me.lbl_stat_1.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_stat_1.Location = New System.Drawing.Point(142, 98)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(159, 20)
        Me.lbl_stat_1.TabIndex = 1
        Me.lbl_stat_1.Text = "x Ukupan broj primatelja:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_counter
        '
        Me.lbl_counter.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.lbl_counter.Location = New System.Drawing.Point(425, 124)
        Me.lbl_counter.Name = "lbl_counter"
        Me.lbl_counter.Size = New System.Drawing.Size(84, 36)
        Me.lbl_counter.TabIndex = 7
        Me.lbl_counter.Text = "x 34/234"
        Me.lbl_counter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.AutoEllipsis = True
        Me.lbl_stat_4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_4.Location = New System.Drawing.Point(10, 208)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(79, 36)
        Me.lbl_stat_4.TabIndex = 10
        Me.lbl_stat_4.Text = "x Primatelj:"
        Me.lbl_stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_main.Location = New System.Drawing.Point(141, 5)
        Me.lbl_main.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(368, 92)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x KREIRANJE IZVJEŠTAJA U TIJEKU, PRIČEKAJTE TRENUTAK..."
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_5
        '
        Me.lbl_stat_5.AutoEllipsis = True
        Me.lbl_stat_5.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_stat_5.Location = New System.Drawing.Point(10, 171)
        Me.lbl_stat_5.Name = "lbl_stat_5"
        Me.lbl_stat_5.Size = New System.Drawing.Size(79, 36)
        Me.lbl_stat_5.TabIndex = 8
        Me.lbl_stat_5.Text = "x Salje:"
        Me.lbl_stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_email_sender
        '
        Me.lbl_email_sender.AutoEllipsis = True
        Me.lbl_email_sender.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_email_sender.Location = New System.Drawing.Point(90, 171)
        Me.lbl_email_sender.Name = "lbl_email_sender"
        Me.lbl_email_sender.Size = New System.Drawing.Size(419, 36)
        Me.lbl_email_sender.TabIndex = 9
        Me.lbl_email_sender.Text = "Current object:"
        Me.lbl_email_sender.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Pub_WAIT_EMAIL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(518, 258)
        Me.Controls.Add(Me.lbl_stat_5)
        Me.Controls.Add(Me.lbl_email_sender)
        Me.Controls.Add(Me.lbl_email_recipient)
        Me.Controls.Add(Me.lbl_nr_ok)
        Me.Controls.Add(Me.lbl_nr_error)
        Me.Controls.Add(Me.lbl_nr_total)
        Me.Controls.Add(Me.lbl_stat_3)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.lbl_counter)
        Me.Controls.Add(Me.lbl_stat_4)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.PictureBoxMain)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Pub_WAIT_EMAIL"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Pub_WAIT_EMAIL"
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBoxMain As System.Windows.Forms.PictureBox
    Friend WithEvents bw_main As System.ComponentModel.BackgroundWorker
    Friend WithEvents lbl_email_recipient As System.Windows.Forms.Label
    Friend WithEvents lbl_nr_ok As System.Windows.Forms.Label
    Friend WithEvents lbl_nr_error As System.Windows.Forms.Label
    Friend WithEvents lbl_nr_total As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_counter As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_email_sender As System.Windows.Forms.Label
End Class
