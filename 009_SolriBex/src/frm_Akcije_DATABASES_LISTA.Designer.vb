<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Akcije_DATABASES_LISTA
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Akcije_DATABASES_LISTA))
        Me.CheckedListBox_Main = New System.Windows.Forms.CheckedListBox()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_select_all = New System.Windows.Forms.Button()
        Me.btn_unselect_all = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_password = New System.Windows.Forms.Label()
        Me.lbl_user = New System.Windows.Forms.Label()
        Me.lbl_server = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CheckedListBox_Main
        '
        Me.CheckedListBox_Main.BackColor = System.Drawing.Color.White
        Me.CheckedListBox_Main.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckedListBox_Main.ForeColor = System.Drawing.Color.Black
        Me.CheckedListBox_Main.FormattingEnabled = True
        Me.CheckedListBox_Main.Location = New System.Drawing.Point(8, 148)
        Me.CheckedListBox_Main.Name = "CheckedListBox_Main"
        Me.CheckedListBox_Main.Size = New System.Drawing.Size(468, 361)
        Me.CheckedListBox_Main.TabIndex = 10
        '
        'btn_cancel
        '
        Me.btn_cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_cancel.ForeColor = System.Drawing.Color.White
        Me.btn_cancel.Location = New System.Drawing.Point(386, 513)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 30)
        Me.btn_cancel.TabIndex = 12
        Me.btn_cancel.Text = "Odustani"
        Me.btn_cancel.UseVisualStyleBackColor = False
        '
        'btn_ok
        '
        Me.btn_ok.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_ok.ForeColor = System.Drawing.Color.White
        Me.btn_ok.Location = New System.Drawing.Point(224, 513)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(156, 30)
        Me.btn_ok.TabIndex = 11
        Me.btn_ok.Text = "Pokreni ažuriranje"
        Me.btn_ok.UseVisualStyleBackColor = False
        '
        'btn_select_all
        '
        Me.btn_select_all.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_select_all.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_select_all.Font = New System.Drawing.Font("Courier New", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_select_all.ForeColor = System.Drawing.Color.White
        Me.btn_select_all.Location = New System.Drawing.Point(318, 124)
        Me.btn_select_all.Name = "btn_select_all"
        Me.btn_select_all.Size = New System.Drawing.Size(78, 20)
        Me.btn_select_all.TabIndex = 8
        Me.btn_select_all.Text = "Označi sve"
        Me.btn_select_all.UseVisualStyleBackColor = False
        '
        'btn_unselect_all
        '
        Me.btn_unselect_all.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_unselect_all.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_unselect_all.Font = New System.Drawing.Font("Courier New", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_unselect_all.ForeColor = System.Drawing.Color.White
        Me.btn_unselect_all.Location = New System.Drawing.Point(398, 124)
        Me.btn_unselect_all.Name = "btn_unselect_all"
        Me.btn_unselect_all.Size = New System.Drawing.Size(78, 20)
        Me.btn_unselect_all.TabIndex = 9
        Me.btn_unselect_all.Text = "Poništi sve"
        Me.btn_unselect_all.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.AutoEllipsis = True
        Me.Label16.Font = New System.Drawing.Font("Courier New", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(6, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(470, 33)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "LISTA SVIH BAZA PODATAKA"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(6, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Server:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(6, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 20)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Korisnik:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(6, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 20)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Lozinka:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_password
        '
        Me.lbl_password.AutoEllipsis = True
        Me.lbl_password.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_password.ForeColor = System.Drawing.Color.White
        Me.lbl_password.Location = New System.Drawing.Point(96, 102)
        Me.lbl_password.Name = "lbl_password"
        Me.lbl_password.Size = New System.Drawing.Size(380, 20)
        Me.lbl_password.TabIndex = 7
        Me.lbl_password.Text = "Lozinka:"
        Me.lbl_password.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_user
        '
        Me.lbl_user.AutoEllipsis = True
        Me.lbl_user.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_user.ForeColor = System.Drawing.Color.White
        Me.lbl_user.Location = New System.Drawing.Point(96, 81)
        Me.lbl_user.Name = "lbl_user"
        Me.lbl_user.Size = New System.Drawing.Size(380, 20)
        Me.lbl_user.TabIndex = 5
        Me.lbl_user.Text = "Korisnik:"
        Me.lbl_user.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_server
        '
        Me.lbl_server.AutoEllipsis = True
        Me.lbl_server.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_server.ForeColor = System.Drawing.Color.White
        Me.lbl_server.Location = New System.Drawing.Point(96, 60)
        Me.lbl_server.Name = "lbl_server"
        Me.lbl_server.Size = New System.Drawing.Size(380, 20)
        Me.lbl_server.TabIndex = 3
        Me.lbl_server.Text = "Server:"
        Me.lbl_server.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(6, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(470, 22)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Odaberite jednu ili više baza podataka za postupak ažuriranja."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Akcije_DATABASES_LISTA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(482, 549)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lbl_password)
        Me.Controls.Add(Me.lbl_user)
        Me.Controls.Add(Me.lbl_server)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.btn_unselect_all)
        Me.Controls.Add(Me.btn_select_all)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.CheckedListBox_Main)
        Me.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Akcije_DATABASES_LISTA"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LISTA SVIH BAZA PODATAKA"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CheckedListBox_Main As System.Windows.Forms.CheckedListBox
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_select_all As System.Windows.Forms.Button
    Friend WithEvents btn_unselect_all As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_password As System.Windows.Forms.Label
    Friend WithEvents lbl_user As System.Windows.Forms.Label
    Friend WithEvents lbl_server As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
