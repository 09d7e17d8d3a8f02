Partial Class frm_TestPodaci_SKLADISTE
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_TestPodaci_SKLADISTE))
        Me.ckbox_izdatnica = New System.Windows.Forms.CheckBox
        Me.ckbox_inventure = New System.Windows.Forms.CheckBox
        Me.ckbox_otpis = New System.Windows.Forms.CheckBox
        Me.ckbox_primke = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.num_izdatnica = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.num_otpis = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.num_inventure = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.DateTimePicker_START = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker_STOP = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lbl_progress_current = New System.Windows.Forms.Label
        Me.lbl_progress_percent = New System.Windows.Forms.Label
        Me.ProgressBar_Main = New System.Windows.Forms.ProgressBar
        Me.lbl_main = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lbl_nr_otpis = New System.Windows.Forms.Label
        Me.lbl_nr_primke = New System.Windows.Forms.Label
        Me.lbl_nr_inventure = New System.Windows.Forms.Label
        Me.lbl_nr_izdatnica = New System.Windows.Forms.Label
        Me.btn_CANCEL = New System.Windows.Forms.Button
        Me.btn_OK = New System.Windows.Forms.Button
        Me.bw_main = New System.ComponentModel.BackgroundWorker
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbl_sub_description = New System.Windows.Forms.Label
        CType(Me.num_izdatnica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_otpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_inventure, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ckbox_izdatnica
        '
        Me.ckbox_izdatnica.AutoSize = True
        Me.ckbox_izdatnica.Checked = True
        Me.ckbox_izdatnica.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbox_izdatnica.Location = New System.Drawing.Point(13, 300)
        Me.ckbox_izdatnica.Name = "ckbox_izdatnica"
        Me.ckbox_izdatnica.Size = New System.Drawing.Size(159, 18)
        Me.ckbox_izdatnica.TabIndex = 7
        Me.ckbox_izdatnica.Text = "Kreiranje izdatnica"
        Me.ckbox_izdatnica.UseVisualStyleBackColor = False
        '
        'ckbox_inventure
        '
        Me.ckbox_inventure.AutoSize = True
        Me.ckbox_inventure.Checked = True
        Me.ckbox_inventure.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbox_inventure.Location = New System.Drawing.Point(13, 346)
        Me.ckbox_inventure.Name = "ckbox_inventure"
        Me.ckbox_inventure.Size = New System.Drawing.Size(159, 18)
        Me.ckbox_inventure.TabIndex = 18
        Me.ckbox_inventure.Text = "Kreiranje inventura"
        Me.ckbox_inventure.UseVisualStyleBackColor = False
        '
        'ckbox_otpis
        '
        Me.ckbox_otpis.AutoSize = True
        Me.ckbox_otpis.Checked = True
        Me.ckbox_otpis.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbox_otpis.Location = New System.Drawing.Point(13, 322)
        Me.ckbox_otpis.Name = "ckbox_otpis"
        Me.ckbox_otpis.Size = New System.Drawing.Size(138, 18)
        Me.ckbox_otpis.TabIndex = 10
        Me.ckbox_otpis.Text = "Kreiranje otpisa"
        Me.ckbox_otpis.UseVisualStyleBackColor = False
        '
        'ckbox_primke
        '
        Me.ckbox_primke.AutoSize = True
        Me.ckbox_primke.Checked = True
        Me.ckbox_primke.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbox_primke.Location = New System.Drawing.Point(13, 250)
        Me.ckbox_primke.Name = "ckbox_primke"
        Me.ckbox_primke.Size = New System.Drawing.Size(138, 18)
        Me.ckbox_primke.TabIndex = 14
        Me.ckbox_primke.Text = "Kreiranje primki"
        Me.ckbox_primke.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(5, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(584, 62)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = resources.GetString("Label4.Text")
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'num_izdatnica
        '
        Me.num_izdatnica.BackColor = System.Drawing.Color.White
        Me.num_izdatnica.ForeColor = System.Drawing.Color.Black
        Me.num_izdatnica.Location = New System.Drawing.Point(375, 300)
        Me.num_izdatnica.Name = "num_izdatnica"
        Me.num_izdatnica.Size = New System.Drawing.Size(80, 20)
        Me.num_izdatnica.TabIndex = 9
        Me.num_izdatnica.Value = New Decimal(New Integer() {24, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(178, 300)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(191, 18)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Broj kreiranih izdatnica:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'num_otpis
        '
        Me.num_otpis.BackColor = System.Drawing.Color.White
        Me.num_otpis.ForeColor = System.Drawing.Color.Black
        Me.num_otpis.Location = New System.Drawing.Point(375, 323)
        Me.num_otpis.Name = "num_otpis"
        Me.num_otpis.Size = New System.Drawing.Size(80, 20)
        Me.num_otpis.TabIndex = 12
        Me.num_otpis.Value = New Decimal(New Integer() {24, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(178, 323)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(191, 18)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Broj kreiranih otpisa:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'num_inventure
        '
        Me.num_inventure.BackColor = System.Drawing.Color.White
        Me.num_inventure.ForeColor = System.Drawing.Color.Black
        Me.num_inventure.Location = New System.Drawing.Point(375, 346)
        Me.num_inventure.Name = "num_inventure"
        Me.num_inventure.Size = New System.Drawing.Size(80, 20)
        Me.num_inventure.TabIndex = 20
        Me.num_inventure.Value = New Decimal(New Integer() {24, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(178, 346)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(191, 18)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Broj kreiranih inventura:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(347, 133)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(28, 16)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Do:"
        '
        'DateTimePicker_START
        '
        Me.DateTimePicker_START.Location = New System.Drawing.Point(176, 130)
        Me.DateTimePicker_START.Name = "DateTimePicker_START"
        Me.DateTimePicker_START.Size = New System.Drawing.Size(165, 20)
        Me.DateTimePicker_START.TabIndex = 2
        '
        'DateTimePicker_STOP
        '
        Me.DateTimePicker_STOP.Location = New System.Drawing.Point(377, 130)
        Me.DateTimePicker_STOP.Name = "DateTimePicker_STOP"
        Me.DateTimePicker_STOP.Size = New System.Drawing.Size(165, 20)
        Me.DateTimePicker_STOP.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(146, 133)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 16)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Od:"
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(5, 273)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(581, 25)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Izdatnice, otpisi i inventure se kreiraju nasumično, po zadanom kriteriju."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(5, 168)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(581, 81)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = resources.GetString("Label9.Text")
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(49, 133)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(81, 19)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Razdoblje:"
        '
        'lbl_progress_current
        '
        Me.lbl_progress_current.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_progress_current.Location = New System.Drawing.Point(12, 496)
        Me.lbl_progress_current.Name = "lbl_progress_current"
        Me.lbl_progress_current.Size = New System.Drawing.Size(328, 25)
        Me.lbl_progress_current.TabIndex = 31
        Me.lbl_progress_current.Text = "21.12.2011"
        Me.lbl_progress_current.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_progress_percent
        '
        Me.lbl_progress_percent.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_progress_percent.Location = New System.Drawing.Point(346, 496)
        Me.lbl_progress_percent.Name = "lbl_progress_percent"
        Me.lbl_progress_percent.Size = New System.Drawing.Size(240, 25)
        Me.lbl_progress_percent.TabIndex = 32
        Me.lbl_progress_percent.Text = "1234/3434"
        Me.lbl_progress_percent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ProgressBar_Main
        '
        Me.ProgressBar_Main.ForeColor = System.Drawing.Color.Red
        Me.ProgressBar_Main.Location = New System.Drawing.Point(11, 528)
        Me.ProgressBar_Main.Name = "ProgressBar_Main"
        Me.ProgressBar_Main.Size = New System.Drawing.Size(575, 22)
        Me.ProgressBar_Main.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar_Main.TabIndex = 33
        Me.ProgressBar_Main.Value = 54
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Courier New", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_main.Location = New System.Drawing.Point(12, 381)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(328, 84)
        Me.lbl_main.TabIndex = 21
        Me.lbl_main.Text = "KREIRANJE SKLADIŠTA U TIJEKU, PRIČEKAJTE TRENUTAK..."
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(346, 419)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(191, 18)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Broj kreiranih inventura:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(346, 381)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(191, 18)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Broj kreiranih otpisa:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(346, 438)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(191, 18)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Broj kreiranih izdatnica:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(346, 400)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(191, 18)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "Broj kreiranih primki:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_nr_otpis
        '
        Me.lbl_nr_otpis.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nr_otpis.Location = New System.Drawing.Point(538, 381)
        Me.lbl_nr_otpis.Name = "lbl_nr_otpis"
        Me.lbl_nr_otpis.Size = New System.Drawing.Size(48, 18)
        Me.lbl_nr_otpis.TabIndex = 27
        Me.lbl_nr_otpis.Text = "x34"
        Me.lbl_nr_otpis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nr_primke
        '
        Me.lbl_nr_primke.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nr_primke.Location = New System.Drawing.Point(538, 400)
        Me.lbl_nr_primke.Name = "lbl_nr_primke"
        Me.lbl_nr_primke.Size = New System.Drawing.Size(48, 18)
        Me.lbl_nr_primke.TabIndex = 28
        Me.lbl_nr_primke.Text = "x34"
        Me.lbl_nr_primke.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nr_inventure
        '
        Me.lbl_nr_inventure.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nr_inventure.Location = New System.Drawing.Point(538, 419)
        Me.lbl_nr_inventure.Name = "lbl_nr_inventure"
        Me.lbl_nr_inventure.Size = New System.Drawing.Size(48, 18)
        Me.lbl_nr_inventure.TabIndex = 29
        Me.lbl_nr_inventure.Text = "x34"
        Me.lbl_nr_inventure.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nr_izdatnica
        '
        Me.lbl_nr_izdatnica.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nr_izdatnica.Location = New System.Drawing.Point(538, 438)
        Me.lbl_nr_izdatnica.Name = "lbl_nr_izdatnica"
        Me.lbl_nr_izdatnica.Size = New System.Drawing.Size(48, 18)
        Me.lbl_nr_izdatnica.TabIndex = 30
        Me.lbl_nr_izdatnica.Text = "x34"
        Me.lbl_nr_izdatnica.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_CANCEL
        '
        Me.btn_CANCEL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_CANCEL.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_CANCEL.Location = New System.Drawing.Point(498, 558)
        Me.btn_CANCEL.Name = "btn_CANCEL"
        Me.btn_CANCEL.Size = New System.Drawing.Size(88, 23)
        Me.btn_CANCEL.TabIndex = 35
        Me.btn_CANCEL.Text = "Odustani"
        Me.btn_CANCEL.UseVisualStyleBackColor = False
        '
        'btn_OK
        '
        Me.btn_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_OK.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_OK.Location = New System.Drawing.Point(384, 558)
        Me.btn_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(88, 23)
        Me.btn_OK.TabIndex = 34
        Me.btn_OK.Text = "Aktivacija"
        Me.btn_OK.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(5, 67)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(584, 47)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "NAPOMENA! Prije kreiranja skladišta, poželjno je da izdani računi već postoje u B" & _
            "luePOS bazi podataka."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_sub_description
        '
        Me.lbl_sub_description.AutoEllipsis = True
        Me.lbl_sub_description.BackColor = System.Drawing.Color.Black
        Me.lbl_sub_description.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_sub_description.ForeColor = System.Drawing.Color.PaleGoldenrod
        Me.lbl_sub_description.Location = New System.Drawing.Point(5, 469)
        Me.lbl_sub_description.Name = "lbl_sub_description"
        Me.lbl_sub_description.Size = New System.Drawing.Size(583, 24)
        Me.lbl_sub_description.TabIndex = 37
        Me.lbl_sub_description.Text = "KREIRANJE SKLADIŠTA U TIJEKU, PRIČEKAJTE TRENUTAK..."
        Me.lbl_sub_description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_TestPodaci_SKLADISTE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(595, 587)
        Me.Controls.Add(Me.lbl_sub_description)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btn_CANCEL)
        Me.Controls.Add(Me.btn_OK)
        Me.Controls.Add(Me.lbl_nr_izdatnica)
        Me.Controls.Add(Me.lbl_nr_inventure)
        Me.Controls.Add(Me.lbl_nr_primke)
        Me.Controls.Add(Me.lbl_nr_otpis)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.lbl_progress_current)
        Me.Controls.Add(Me.lbl_progress_percent)
        Me.Controls.Add(Me.ProgressBar_Main)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.DateTimePicker_START)
        Me.Controls.Add(Me.DateTimePicker_STOP)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.num_inventure)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.num_otpis)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.num_izdatnica)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ckbox_primke)
        Me.Controls.Add(Me.ckbox_otpis)
        Me.Controls.Add(Me.ckbox_inventure)
        Me.Controls.Add(Me.ckbox_izdatnica)
        Me.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_TestPodaci_SKLADISTE"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kreiranje testnog skladišta"
        CType(Me.num_izdatnica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_otpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_inventure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ckbox_izdatnica As System.Windows.Forms.CheckBox
    Friend WithEvents ckbox_inventure As System.Windows.Forms.CheckBox
    Friend WithEvents ckbox_otpis As System.Windows.Forms.CheckBox
    Friend WithEvents ckbox_primke As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents num_izdatnica As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents num_otpis As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents num_inventure As System.Windows.Forms.NumericUpDown
End Class
