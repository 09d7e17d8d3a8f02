<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pub_DB_CONNECT_SECOND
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_pub_DB_CONNECT_SECOND))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btn_default = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_orig_host = New System.Windows.Forms.TextBox()
        Me.txt_orig_database_name = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_orig_pswd = New System.Windows.Forms.TextBox()
        Me.txt_orig_user = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btn_connect = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(442, 148)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'btn_default
        '
        Me.btn_default.BackColor = System.Drawing.Color.PaleGreen
        Me.btn_default.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_default.ForeColor = System.Drawing.Color.Black
        Me.btn_default.Location = New System.Drawing.Point(7, 317)
        Me.btn_default.Name = "btn_default"
        Me.btn_default.Size = New System.Drawing.Size(90, 30)
        Me.btn_default.TabIndex = 2
        Me.btn_default.Text = "Default"
        Me.btn_default.UseVisualStyleBackColor = False
        '
        'btn_cancel
        '
        Me.btn_cancel.BackColor = System.Drawing.Color.PaleGreen
        Me.btn_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_cancel.ForeColor = System.Drawing.Color.Black
        Me.btn_cancel.Location = New System.Drawing.Point(345, 317)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 30)
        Me.btn_cancel.TabIndex = 4
        Me.btn_cancel.Text = "Odustani"
        Me.btn_cancel.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txt_orig_host)
        Me.GroupBox1.Controls.Add(Me.txt_orig_database_name)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txt_orig_pswd)
        Me.GroupBox1.Controls.Add(Me.txt_orig_user)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 152)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(426, 157)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(7, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Poslužitelj:"
        '
        'txt_orig_host
        '
        Me.txt_orig_host.BackColor = System.Drawing.Color.PaleGreen
        Me.txt_orig_host.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_orig_host.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.txt_orig_host.ForeColor = System.Drawing.Color.Black
        Me.txt_orig_host.Location = New System.Drawing.Point(132, 21)
        Me.txt_orig_host.Name = "txt_orig_host"
        Me.txt_orig_host.Size = New System.Drawing.Size(280, 26)
        Me.txt_orig_host.TabIndex = 4
        Me.txt_orig_host.Text = "TEST GOES HERE"
        '
        'txt_orig_database_name
        '
        Me.txt_orig_database_name.BackColor = System.Drawing.Color.PaleGreen
        Me.txt_orig_database_name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_orig_database_name.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.txt_orig_database_name.ForeColor = System.Drawing.Color.Black
        Me.txt_orig_database_name.Location = New System.Drawing.Point(132, 53)
        Me.txt_orig_database_name.Name = "txt_orig_database_name"
        Me.txt_orig_database_name.Size = New System.Drawing.Size(280, 26)
        Me.txt_orig_database_name.TabIndex = 5
        Me.txt_orig_database_name.Text = "TEST GOES HERE"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(7, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Lozinka:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(7, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Baza podataka:"
        '
        'txt_orig_pswd
        '
        Me.txt_orig_pswd.BackColor = System.Drawing.Color.PaleGreen
        Me.txt_orig_pswd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_orig_pswd.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.txt_orig_pswd.ForeColor = System.Drawing.Color.Black
        Me.txt_orig_pswd.Location = New System.Drawing.Point(132, 116)
        Me.txt_orig_pswd.Name = "txt_orig_pswd"
        Me.txt_orig_pswd.Size = New System.Drawing.Size(280, 26)
        Me.txt_orig_pswd.TabIndex = 7
        Me.txt_orig_pswd.Text = "TEST GOES HERE"
        '
        'txt_orig_user
        '
        Me.txt_orig_user.BackColor = System.Drawing.Color.PaleGreen
        Me.txt_orig_user.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_orig_user.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.txt_orig_user.ForeColor = System.Drawing.Color.Black
        Me.txt_orig_user.Location = New System.Drawing.Point(132, 84)
        Me.txt_orig_user.Name = "txt_orig_user"
        Me.txt_orig_user.Size = New System.Drawing.Size(280, 26)
        Me.txt_orig_user.TabIndex = 6
        Me.txt_orig_user.Text = "TEST GOES HERE"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(7, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Korisnik:"
        '
        'btn_connect
        '
        Me.btn_connect.BackColor = System.Drawing.Color.PaleGreen
        Me.btn_connect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_connect.ForeColor = System.Drawing.Color.Black
        Me.btn_connect.Location = New System.Drawing.Point(249, 317)
        Me.btn_connect.Name = "btn_connect"
        Me.btn_connect.Size = New System.Drawing.Size(90, 30)
        Me.btn_connect.TabIndex = 3
        Me.btn_connect.Text = "Spoji"
        Me.btn_connect.UseVisualStyleBackColor = False
        '
        'frm_pub_DB_CONNECT_SECOND
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkCyan
        Me.ClientSize = New System.Drawing.Size(441, 355)
        Me.Controls.Add(Me.btn_default)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_connect)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Courier New", 9.0!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_pub_DB_CONNECT_SECOND"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Spajanje na drugu bazu podataka"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_default As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_orig_host As System.Windows.Forms.TextBox
    Friend WithEvents txt_orig_database_name As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_orig_pswd As System.Windows.Forms.TextBox
    Friend WithEvents txt_orig_user As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btn_connect As System.Windows.Forms.Button
End Class
