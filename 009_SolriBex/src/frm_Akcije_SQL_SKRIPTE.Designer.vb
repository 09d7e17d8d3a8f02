<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Akcije_SQL_SKRIPTE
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Akcije_SQL_SKRIPTE))
        Me.btn_exit = New System.Windows.Forms.Button()
        Me.txt_SQL = New System.Windows.Forms.TextBox()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.btn_start_script = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn_SQL_update_porezi_ID = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_exit
        '
        Me.btn_exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_exit.BackColor = System.Drawing.Color.Silver
        Me.btn_exit.ForeColor = System.Drawing.Color.Black
        Me.btn_exit.Location = New System.Drawing.Point(627, 348)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(75, 23)
        Me.btn_exit.TabIndex = 4
        Me.btn_exit.Text = "Izlaz"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'txt_SQL
        '
        Me.txt_SQL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_SQL.BackColor = System.Drawing.Color.White
        Me.txt_SQL.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_SQL.ForeColor = System.Drawing.Color.Maroon
        Me.txt_SQL.Location = New System.Drawing.Point(184, 47)
        Me.txt_SQL.Multiline = True
        Me.txt_SQL.Name = "txt_SQL"
        Me.txt_SQL.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_SQL.Size = New System.Drawing.Size(520, 294)
        Me.txt_SQL.TabIndex = 2
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Courier New", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Linen
        Me.lbl_main.Location = New System.Drawing.Point(8, 9)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(694, 32)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "IZVRŠAVANJE SQL SKRIPTI NA BAZI PODATAKA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_start_script
        '
        Me.btn_start_script.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_start_script.BackColor = System.Drawing.Color.Silver
        Me.btn_start_script.ForeColor = System.Drawing.Color.Black
        Me.btn_start_script.Location = New System.Drawing.Point(450, 348)
        Me.btn_start_script.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_start_script.Name = "btn_start_script"
        Me.btn_start_script.Size = New System.Drawing.Size(169, 23)
        Me.btn_start_script.TabIndex = 3
        Me.btn_start_script.Text = "Pokretanje skripte"
        Me.btn_start_script.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btn_SQL_update_porezi_ID)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Linen
        Me.GroupBox1.Location = New System.Drawing.Point(12, 44)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(164, 297)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "SQL generator"
        '
        'btn_SQL_update_porezi_ID
        '
        Me.btn_SQL_update_porezi_ID.BackColor = System.Drawing.Color.Silver
        Me.btn_SQL_update_porezi_ID.ForeColor = System.Drawing.Color.Black
        Me.btn_SQL_update_porezi_ID.Location = New System.Drawing.Point(7, 22)
        Me.btn_SQL_update_porezi_ID.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_SQL_update_porezi_ID.Name = "btn_SQL_update_porezi_ID"
        Me.btn_SQL_update_porezi_ID.Size = New System.Drawing.Size(148, 61)
        Me.btn_SQL_update_porezi_ID.TabIndex = 2
        Me.btn_SQL_update_porezi_ID.Text = "Update PDV/PNP ID iz tablice ARTIKLI"
        Me.btn_SQL_update_porezi_ID.UseVisualStyleBackColor = False
        '
        'frm_Akcije_SQL_SKRIPTE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SaddleBrown
        Me.ClientSize = New System.Drawing.Size(712, 381)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_start_script)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.txt_SQL)
        Me.Controls.Add(Me.btn_exit)
        Me.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(612, 406)
        Me.Name = "frm_Akcije_SQL_SKRIPTE"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Izvršavanje SQL procedura"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_exit As System.Windows.Forms.Button
    Friend WithEvents txt_SQL As System.Windows.Forms.TextBox
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents btn_start_script As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_SQL_update_porezi_ID As System.Windows.Forms.Button
End Class
