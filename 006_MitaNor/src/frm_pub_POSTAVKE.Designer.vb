<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pub_POSTAVKE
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_pub_POSTAVKE))
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.lbl_CONN_STRING_BLUE_POS = New System.Windows.Forms.Label()
        Me.txt_CONN_STRING_BLUE_POS = New System.Windows.Forms.TextBox()
        Me.lbl_CONN_STRING_EXTERNAL = New System.Windows.Forms.Label()
        Me.txt_CONN_STRING_EXTERNAL = New System.Windows.Forms.TextBox()
        Me.lbl_BLUE_POS_TYPE = New System.Windows.Forms.Label()
        Me.txt_BLUE_POS_TYPE = New System.Windows.Forms.TextBox()
        Me.lbl_WorkHour_IS_USED = New System.Windows.Forms.Label()
        Me.txt_WorkHour_IS_USED = New System.Windows.Forms.TextBox()
        Me.lbl_WorkHour_PERIOD_1_HOUR_START = New System.Windows.Forms.Label()
        Me.txt_WorkHour_PERIOD_1_HOUR_START = New System.Windows.Forms.TextBox()
        Me.lbl_WorkHour_PERIOD_1_HOUR_END = New System.Windows.Forms.Label()
        Me.txt_WorkHour_PERIOD_1_HOUR_END = New System.Windows.Forms.TextBox()
        Me.lbl_WorkHour_PERIOD_2_HOUR_START = New System.Windows.Forms.Label()
        Me.txt_WorkHour_PERIOD_2_HOUR_START = New System.Windows.Forms.TextBox()
        Me.lbl_WorkHour_PERIOD_2_HOUR_END = New System.Windows.Forms.Label()
        Me.txt_WorkHour_PERIOD_2_HOUR_END = New System.Windows.Forms.TextBox()
        Me.btn_OK = New System.Windows.Forms.Button()
        Me.btn_CANCEL = New System.Windows.Forms.Button()
        Me.chk_IS_DEMO = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'lbl_headline
        '
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 24.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_headline.Location = New System.Drawing.Point(2, 9)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(800, 42)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "POSTAVKE"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CONN_STRING_BLUE_POS
        '
        Me.lbl_CONN_STRING_BLUE_POS.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_CONN_STRING_BLUE_POS.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_CONN_STRING_BLUE_POS.Location = New System.Drawing.Point(14, 70)
        Me.lbl_CONN_STRING_BLUE_POS.Name = "lbl_CONN_STRING_BLUE_POS"
        Me.lbl_CONN_STRING_BLUE_POS.Size = New System.Drawing.Size(780, 24)
        Me.lbl_CONN_STRING_BLUE_POS.TabIndex = 1
        Me.lbl_CONN_STRING_BLUE_POS.Text = "Blue POS baza podataka (connection string):"
        Me.lbl_CONN_STRING_BLUE_POS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_CONN_STRING_BLUE_POS
        '
        Me.txt_CONN_STRING_BLUE_POS.BackColor = System.Drawing.Color.Black
        Me.txt_CONN_STRING_BLUE_POS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_CONN_STRING_BLUE_POS.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_CONN_STRING_BLUE_POS.ForeColor = System.Drawing.Color.White
        Me.txt_CONN_STRING_BLUE_POS.Location = New System.Drawing.Point(14, 96)
        Me.txt_CONN_STRING_BLUE_POS.Name = "txt_CONN_STRING_BLUE_POS"
        Me.txt_CONN_STRING_BLUE_POS.Size = New System.Drawing.Size(780, 26)
        Me.txt_CONN_STRING_BLUE_POS.TabIndex = 2
        '
        'lbl_CONN_STRING_EXTERNAL
        '
        Me.lbl_CONN_STRING_EXTERNAL.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_CONN_STRING_EXTERNAL.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_CONN_STRING_EXTERNAL.Location = New System.Drawing.Point(14, 136)
        Me.lbl_CONN_STRING_EXTERNAL.Name = "lbl_CONN_STRING_EXTERNAL"
        Me.lbl_CONN_STRING_EXTERNAL.Size = New System.Drawing.Size(780, 24)
        Me.lbl_CONN_STRING_EXTERNAL.TabIndex = 3
        Me.lbl_CONN_STRING_EXTERNAL.Text = "Centralni server (connection string):"
        Me.lbl_CONN_STRING_EXTERNAL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_CONN_STRING_EXTERNAL
        '
        Me.txt_CONN_STRING_EXTERNAL.BackColor = System.Drawing.Color.Black
        Me.txt_CONN_STRING_EXTERNAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_CONN_STRING_EXTERNAL.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_CONN_STRING_EXTERNAL.ForeColor = System.Drawing.Color.White
        Me.txt_CONN_STRING_EXTERNAL.Location = New System.Drawing.Point(14, 162)
        Me.txt_CONN_STRING_EXTERNAL.Name = "txt_CONN_STRING_EXTERNAL"
        Me.txt_CONN_STRING_EXTERNAL.Size = New System.Drawing.Size(780, 26)
        Me.txt_CONN_STRING_EXTERNAL.TabIndex = 4
        '
        'lbl_BLUE_POS_TYPE
        '
        Me.lbl_BLUE_POS_TYPE.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_BLUE_POS_TYPE.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_BLUE_POS_TYPE.Location = New System.Drawing.Point(14, 202)
        Me.lbl_BLUE_POS_TYPE.Name = "lbl_BLUE_POS_TYPE"
        Me.lbl_BLUE_POS_TYPE.Size = New System.Drawing.Size(640, 24)
        Me.lbl_BLUE_POS_TYPE.TabIndex = 5
        Me.lbl_BLUE_POS_TYPE.Text = "Vrsta blagajne (0 = ugostiteljska, 1 = maloprodajna):"
        Me.lbl_BLUE_POS_TYPE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_BLUE_POS_TYPE
        '
        Me.txt_BLUE_POS_TYPE.BackColor = System.Drawing.Color.Black
        Me.txt_BLUE_POS_TYPE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_BLUE_POS_TYPE.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_BLUE_POS_TYPE.ForeColor = System.Drawing.Color.White
        Me.txt_BLUE_POS_TYPE.Location = New System.Drawing.Point(660, 200)
        Me.txt_BLUE_POS_TYPE.Name = "txt_BLUE_POS_TYPE"
        Me.txt_BLUE_POS_TYPE.Size = New System.Drawing.Size(134, 26)
        Me.txt_BLUE_POS_TYPE.TabIndex = 6
        '
        'lbl_WorkHour_IS_USED
        '
        Me.lbl_WorkHour_IS_USED.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_WorkHour_IS_USED.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_WorkHour_IS_USED.Location = New System.Drawing.Point(14, 238)
        Me.lbl_WorkHour_IS_USED.Name = "lbl_WorkHour_IS_USED"
        Me.lbl_WorkHour_IS_USED.Size = New System.Drawing.Size(640, 24)
        Me.lbl_WorkHour_IS_USED.TabIndex = 7
        Me.lbl_WorkHour_IS_USED.Text = "Provjera radnog vremena za slanje izvještaja (0 = ne, 1 = da):"
        Me.lbl_WorkHour_IS_USED.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_WorkHour_IS_USED
        '
        Me.txt_WorkHour_IS_USED.BackColor = System.Drawing.Color.Black
        Me.txt_WorkHour_IS_USED.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_WorkHour_IS_USED.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_WorkHour_IS_USED.ForeColor = System.Drawing.Color.White
        Me.txt_WorkHour_IS_USED.Location = New System.Drawing.Point(660, 236)
        Me.txt_WorkHour_IS_USED.Name = "txt_WorkHour_IS_USED"
        Me.txt_WorkHour_IS_USED.Size = New System.Drawing.Size(134, 26)
        Me.txt_WorkHour_IS_USED.TabIndex = 8
        '
        'lbl_WorkHour_PERIOD_1_HOUR_START
        '
        Me.lbl_WorkHour_PERIOD_1_HOUR_START.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_WorkHour_PERIOD_1_HOUR_START.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_WorkHour_PERIOD_1_HOUR_START.Location = New System.Drawing.Point(14, 274)
        Me.lbl_WorkHour_PERIOD_1_HOUR_START.Name = "lbl_WorkHour_PERIOD_1_HOUR_START"
        Me.lbl_WorkHour_PERIOD_1_HOUR_START.Size = New System.Drawing.Size(640, 24)
        Me.lbl_WorkHour_PERIOD_1_HOUR_START.TabIndex = 9
        Me.lbl_WorkHour_PERIOD_1_HOUR_START.Text = "Radno vrijeme 1 - od sata (-1 = nema periode):"
        Me.lbl_WorkHour_PERIOD_1_HOUR_START.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_WorkHour_PERIOD_1_HOUR_START
        '
        Me.txt_WorkHour_PERIOD_1_HOUR_START.BackColor = System.Drawing.Color.Black
        Me.txt_WorkHour_PERIOD_1_HOUR_START.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_WorkHour_PERIOD_1_HOUR_START.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_WorkHour_PERIOD_1_HOUR_START.ForeColor = System.Drawing.Color.White
        Me.txt_WorkHour_PERIOD_1_HOUR_START.Location = New System.Drawing.Point(660, 272)
        Me.txt_WorkHour_PERIOD_1_HOUR_START.Name = "txt_WorkHour_PERIOD_1_HOUR_START"
        Me.txt_WorkHour_PERIOD_1_HOUR_START.Size = New System.Drawing.Size(134, 26)
        Me.txt_WorkHour_PERIOD_1_HOUR_START.TabIndex = 10
        '
        'lbl_WorkHour_PERIOD_1_HOUR_END
        '
        Me.lbl_WorkHour_PERIOD_1_HOUR_END.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_WorkHour_PERIOD_1_HOUR_END.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_WorkHour_PERIOD_1_HOUR_END.Location = New System.Drawing.Point(14, 310)
        Me.lbl_WorkHour_PERIOD_1_HOUR_END.Name = "lbl_WorkHour_PERIOD_1_HOUR_END"
        Me.lbl_WorkHour_PERIOD_1_HOUR_END.Size = New System.Drawing.Size(640, 24)
        Me.lbl_WorkHour_PERIOD_1_HOUR_END.TabIndex = 11
        Me.lbl_WorkHour_PERIOD_1_HOUR_END.Text = "Radno vrijeme 1 - do sata:"
        Me.lbl_WorkHour_PERIOD_1_HOUR_END.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_WorkHour_PERIOD_1_HOUR_END
        '
        Me.txt_WorkHour_PERIOD_1_HOUR_END.BackColor = System.Drawing.Color.Black
        Me.txt_WorkHour_PERIOD_1_HOUR_END.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_WorkHour_PERIOD_1_HOUR_END.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_WorkHour_PERIOD_1_HOUR_END.ForeColor = System.Drawing.Color.White
        Me.txt_WorkHour_PERIOD_1_HOUR_END.Location = New System.Drawing.Point(660, 308)
        Me.txt_WorkHour_PERIOD_1_HOUR_END.Name = "txt_WorkHour_PERIOD_1_HOUR_END"
        Me.txt_WorkHour_PERIOD_1_HOUR_END.Size = New System.Drawing.Size(134, 26)
        Me.txt_WorkHour_PERIOD_1_HOUR_END.TabIndex = 12
        '
        'lbl_WorkHour_PERIOD_2_HOUR_START
        '
        Me.lbl_WorkHour_PERIOD_2_HOUR_START.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_WorkHour_PERIOD_2_HOUR_START.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_WorkHour_PERIOD_2_HOUR_START.Location = New System.Drawing.Point(14, 346)
        Me.lbl_WorkHour_PERIOD_2_HOUR_START.Name = "lbl_WorkHour_PERIOD_2_HOUR_START"
        Me.lbl_WorkHour_PERIOD_2_HOUR_START.Size = New System.Drawing.Size(640, 24)
        Me.lbl_WorkHour_PERIOD_2_HOUR_START.TabIndex = 13
        Me.lbl_WorkHour_PERIOD_2_HOUR_START.Text = "Radno vrijeme 2 - od sata (-1 = nema periode):"
        Me.lbl_WorkHour_PERIOD_2_HOUR_START.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_WorkHour_PERIOD_2_HOUR_START
        '
        Me.txt_WorkHour_PERIOD_2_HOUR_START.BackColor = System.Drawing.Color.Black
        Me.txt_WorkHour_PERIOD_2_HOUR_START.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_WorkHour_PERIOD_2_HOUR_START.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_WorkHour_PERIOD_2_HOUR_START.ForeColor = System.Drawing.Color.White
        Me.txt_WorkHour_PERIOD_2_HOUR_START.Location = New System.Drawing.Point(660, 344)
        Me.txt_WorkHour_PERIOD_2_HOUR_START.Name = "txt_WorkHour_PERIOD_2_HOUR_START"
        Me.txt_WorkHour_PERIOD_2_HOUR_START.Size = New System.Drawing.Size(134, 26)
        Me.txt_WorkHour_PERIOD_2_HOUR_START.TabIndex = 14
        '
        'lbl_WorkHour_PERIOD_2_HOUR_END
        '
        Me.lbl_WorkHour_PERIOD_2_HOUR_END.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_WorkHour_PERIOD_2_HOUR_END.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_WorkHour_PERIOD_2_HOUR_END.Location = New System.Drawing.Point(14, 382)
        Me.lbl_WorkHour_PERIOD_2_HOUR_END.Name = "lbl_WorkHour_PERIOD_2_HOUR_END"
        Me.lbl_WorkHour_PERIOD_2_HOUR_END.Size = New System.Drawing.Size(640, 24)
        Me.lbl_WorkHour_PERIOD_2_HOUR_END.TabIndex = 15
        Me.lbl_WorkHour_PERIOD_2_HOUR_END.Text = "Radno vrijeme 2 - do sata:"
        Me.lbl_WorkHour_PERIOD_2_HOUR_END.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_WorkHour_PERIOD_2_HOUR_END
        '
        Me.txt_WorkHour_PERIOD_2_HOUR_END.BackColor = System.Drawing.Color.Black
        Me.txt_WorkHour_PERIOD_2_HOUR_END.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_WorkHour_PERIOD_2_HOUR_END.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_WorkHour_PERIOD_2_HOUR_END.ForeColor = System.Drawing.Color.White
        Me.txt_WorkHour_PERIOD_2_HOUR_END.Location = New System.Drawing.Point(660, 380)
        Me.txt_WorkHour_PERIOD_2_HOUR_END.Name = "txt_WorkHour_PERIOD_2_HOUR_END"
        Me.txt_WorkHour_PERIOD_2_HOUR_END.Size = New System.Drawing.Size(134, 26)
        Me.txt_WorkHour_PERIOD_2_HOUR_END.TabIndex = 16
        '
        'chk_IS_DEMO
        '
        Me.chk_IS_DEMO.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chk_IS_DEMO.ForeColor = System.Drawing.Color.SteelBlue
        Me.chk_IS_DEMO.Location = New System.Drawing.Point(14, 418)
        Me.chk_IS_DEMO.Name = "chk_IS_DEMO"
        Me.chk_IS_DEMO.Size = New System.Drawing.Size(780, 24)
        Me.chk_IS_DEMO.TabIndex = 17
        Me.chk_IS_DEMO.Text = "Demo (centralni server se ne poziva)"
        '
        'btn_OK
        '
        Me.btn_OK.BackColor = System.Drawing.Color.LightSeaGreen
        Me.btn_OK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_OK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_OK.ForeColor = System.Drawing.Color.Black
        Me.btn_OK.Location = New System.Drawing.Point(180, 456)
        Me.btn_OK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(180, 67)
        Me.btn_OK.TabIndex = 18
        Me.btn_OK.Text = "POTVRDI (ENTER)"
        Me.btn_OK.UseVisualStyleBackColor = False
        '
        'btn_CANCEL
        '
        Me.btn_CANCEL.BackColor = System.Drawing.Color.Red
        Me.btn_CANCEL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_CANCEL.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_CANCEL.ForeColor = System.Drawing.Color.Black
        Me.btn_CANCEL.Location = New System.Drawing.Point(450, 456)
        Me.btn_CANCEL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_CANCEL.Name = "btn_CANCEL"
        Me.btn_CANCEL.Size = New System.Drawing.Size(180, 67)
        Me.btn_CANCEL.TabIndex = 19
        Me.btn_CANCEL.Text = "ODUSTANI (ESC)"
        Me.btn_CANCEL.UseVisualStyleBackColor = False
        '
        'frm_pub_POSTAVKE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(808, 536)
        Me.Controls.Add(Me.btn_CANCEL)
        Me.Controls.Add(Me.chk_IS_DEMO)
        Me.Controls.Add(Me.btn_OK)
        Me.Controls.Add(Me.txt_WorkHour_PERIOD_2_HOUR_END)
        Me.Controls.Add(Me.lbl_WorkHour_PERIOD_2_HOUR_END)
        Me.Controls.Add(Me.txt_WorkHour_PERIOD_2_HOUR_START)
        Me.Controls.Add(Me.lbl_WorkHour_PERIOD_2_HOUR_START)
        Me.Controls.Add(Me.txt_WorkHour_PERIOD_1_HOUR_END)
        Me.Controls.Add(Me.lbl_WorkHour_PERIOD_1_HOUR_END)
        Me.Controls.Add(Me.txt_WorkHour_PERIOD_1_HOUR_START)
        Me.Controls.Add(Me.lbl_WorkHour_PERIOD_1_HOUR_START)
        Me.Controls.Add(Me.txt_WorkHour_IS_USED)
        Me.Controls.Add(Me.lbl_WorkHour_IS_USED)
        Me.Controls.Add(Me.txt_BLUE_POS_TYPE)
        Me.Controls.Add(Me.lbl_BLUE_POS_TYPE)
        Me.Controls.Add(Me.txt_CONN_STRING_EXTERNAL)
        Me.Controls.Add(Me.lbl_CONN_STRING_EXTERNAL)
        Me.Controls.Add(Me.txt_CONN_STRING_BLUE_POS)
        Me.Controls.Add(Me.lbl_CONN_STRING_BLUE_POS)
        Me.Controls.Add(Me.lbl_headline)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_pub_POSTAVKE"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Postavke"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents lbl_CONN_STRING_BLUE_POS As System.Windows.Forms.Label
    Friend WithEvents txt_CONN_STRING_BLUE_POS As System.Windows.Forms.TextBox
    Friend WithEvents lbl_CONN_STRING_EXTERNAL As System.Windows.Forms.Label
    Friend WithEvents txt_CONN_STRING_EXTERNAL As System.Windows.Forms.TextBox
    Friend WithEvents lbl_BLUE_POS_TYPE As System.Windows.Forms.Label
    Friend WithEvents txt_BLUE_POS_TYPE As System.Windows.Forms.TextBox
    Friend WithEvents lbl_WorkHour_IS_USED As System.Windows.Forms.Label
    Friend WithEvents txt_WorkHour_IS_USED As System.Windows.Forms.TextBox
    Friend WithEvents lbl_WorkHour_PERIOD_1_HOUR_START As System.Windows.Forms.Label
    Friend WithEvents txt_WorkHour_PERIOD_1_HOUR_START As System.Windows.Forms.TextBox
    Friend WithEvents lbl_WorkHour_PERIOD_1_HOUR_END As System.Windows.Forms.Label
    Friend WithEvents txt_WorkHour_PERIOD_1_HOUR_END As System.Windows.Forms.TextBox
    Friend WithEvents lbl_WorkHour_PERIOD_2_HOUR_START As System.Windows.Forms.Label
    Friend WithEvents txt_WorkHour_PERIOD_2_HOUR_START As System.Windows.Forms.TextBox
    Friend WithEvents lbl_WorkHour_PERIOD_2_HOUR_END As System.Windows.Forms.Label
    Friend WithEvents txt_WorkHour_PERIOD_2_HOUR_END As System.Windows.Forms.TextBox
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents btn_CANCEL As System.Windows.Forms.Button
    Friend WithEvents chk_IS_DEMO As System.Windows.Forms.CheckBox
End Class
