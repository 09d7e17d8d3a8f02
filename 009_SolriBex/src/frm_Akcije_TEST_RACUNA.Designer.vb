<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Akcije_TEST_RACUNA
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Akcije_TEST_RACUNA))
        Me.btn_CANCEL = New System.Windows.Forms.Button()
        Me.btn_OK = New System.Windows.Forms.Button()
        Me.lbl_progress_current = New System.Windows.Forms.Label()
        Me.lbl_progress_percent = New System.Windows.Forms.Label()
        Me.ProgressBar_Main = New System.Windows.Forms.ProgressBar()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_nr = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.bw_main = New System.ComponentModel.BackgroundWorker()
        Me.lbl_error_nr_ostalo = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btn_CANCEL
        '
        Me.btn_CANCEL.BackColor = System.Drawing.Color.Silver
        Me.btn_CANCEL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_CANCEL.Location = New System.Drawing.Point(472, 400)
        Me.btn_CANCEL.Name = "btn_CANCEL"
        Me.btn_CANCEL.Size = New System.Drawing.Size(88, 23)
        Me.btn_CANCEL.TabIndex = 20
        Me.btn_CANCEL.Text = "Odustani"
        Me.btn_CANCEL.UseVisualStyleBackColor = False
        '
        'btn_OK
        '
        Me.btn_OK.BackColor = System.Drawing.Color.Silver
        Me.btn_OK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_OK.Location = New System.Drawing.Point(358, 400)
        Me.btn_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(88, 23)
        Me.btn_OK.TabIndex = 19
        Me.btn_OK.Text = "Aktivacija"
        Me.btn_OK.UseVisualStyleBackColor = False
        '
        'lbl_progress_current
        '
        Me.lbl_progress_current.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_progress_current.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_progress_current.Location = New System.Drawing.Point(10, 337)
        Me.lbl_progress_current.Name = "lbl_progress_current"
        Me.lbl_progress_current.Size = New System.Drawing.Size(275, 25)
        Me.lbl_progress_current.TabIndex = 16
        Me.lbl_progress_current.Text = "2109201000012"
        Me.lbl_progress_current.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_progress_percent
        '
        Me.lbl_progress_percent.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_progress_percent.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_progress_percent.Location = New System.Drawing.Point(288, 337)
        Me.lbl_progress_percent.Name = "lbl_progress_percent"
        Me.lbl_progress_percent.Size = New System.Drawing.Size(272, 25)
        Me.lbl_progress_percent.TabIndex = 17
        Me.lbl_progress_percent.Text = "1234/3434"
        Me.lbl_progress_percent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ProgressBar_Main
        '
        Me.ProgressBar_Main.ForeColor = System.Drawing.Color.Khaki
        Me.ProgressBar_Main.Location = New System.Drawing.Point(10, 365)
        Me.ProgressBar_Main.Name = "ProgressBar_Main"
        Me.ProgressBar_Main.Size = New System.Drawing.Size(550, 22)
        Me.ProgressBar_Main.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar_Main.TabIndex = 18
        Me.ProgressBar_Main.Value = 54
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Courier New", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Gold
        Me.lbl_main.Location = New System.Drawing.Point(10, 300)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(550, 32)
        Me.lbl_main.TabIndex = 15
        Me.lbl_main.Text = "TEST RAČUNA U TIJEKU, PRIČEKAJTE..."
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_nr
        '
        Me.lbl_nr.Font = New System.Drawing.Font("Courier New", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nr.ForeColor = System.Drawing.Color.White
        Me.lbl_nr.Location = New System.Drawing.Point(40, 80)
        Me.lbl_nr.Name = "lbl_nr"
        Me.lbl_nr.Size = New System.Drawing.Size(484, 36)
        Me.lbl_nr.TabIndex = 5
        Me.lbl_nr.Text = "34534567"
        Me.lbl_nr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.ForeColor = System.Drawing.Color.DarkKhaki
        Me.Label31.Location = New System.Drawing.Point(40, 59)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(484, 15)
        Me.Label31.TabIndex = 4
        Me.Label31.Text = "Ukupan broj računa:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bw_main
        '
        '
        'lbl_error_nr_ostalo
        '
        Me.lbl_error_nr_ostalo.Font = New System.Drawing.Font("Courier New", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_error_nr_ostalo.ForeColor = System.Drawing.Color.Red
        Me.lbl_error_nr_ostalo.Location = New System.Drawing.Point(203, 230)
        Me.lbl_error_nr_ostalo.Name = "lbl_error_nr_ostalo"
        Me.lbl_error_nr_ostalo.Size = New System.Drawing.Size(353, 43)
        Me.lbl_error_nr_ostalo.TabIndex = 14
        Me.lbl_error_nr_ostalo.Text = "x 345"
        Me.lbl_error_nr_ostalo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.Label7.Location = New System.Drawing.Point(10, 230)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(192, 43)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Broj neispravnih računa:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Silver
        Me.Label9.Location = New System.Drawing.Point(10, 131)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(550, 75)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = resources.GetString("Label9.Text")
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Courier New", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gold
        Me.Label2.Location = New System.Drawing.Point(4, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(556, 54)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "TEST ISPRAVNOSTI RAČUNA"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Akcije_TEST_RACUNA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(568, 433)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lbl_error_nr_ostalo)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btn_CANCEL)
        Me.Controls.Add(Me.btn_OK)
        Me.Controls.Add(Me.lbl_progress_current)
        Me.Controls.Add(Me.lbl_progress_percent)
        Me.Controls.Add(Me.ProgressBar_Main)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lbl_nr)
        Me.Controls.Add(Me.Label31)
        Me.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Akcije_TEST_RACUNA"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Test svih računa"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_CANCEL As System.Windows.Forms.Button
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents lbl_progress_current As System.Windows.Forms.Label
    Friend WithEvents lbl_progress_percent As System.Windows.Forms.Label
    Friend WithEvents ProgressBar_Main As System.Windows.Forms.ProgressBar
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_nr As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents bw_main As System.ComponentModel.BackgroundWorker
    Friend WithEvents lbl_error_nr_ostalo As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
