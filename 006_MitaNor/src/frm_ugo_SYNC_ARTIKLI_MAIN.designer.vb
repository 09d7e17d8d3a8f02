<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ugo_SYNC_ARTIKLI_MAIN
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ugo_SYNC_ARTIKLI_MAIN))
        Me.DataGridView_ARTIKLI = New System.Windows.Forms.DataGridView()
        Me.txt_debug = New System.Windows.Forms.TextBox()
        Me.btn_EXIT = New System.Windows.Forms.Button()
        Me.btn_Sync_Artikala = New System.Windows.Forms.Button()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_stat_blagajna_info = New System.Windows.Forms.Label()
        Me.tab_main = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.DataGridView_SIROVINE = New System.Windows.Forms.DataGridView()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.DataGridView_NORMATIVI = New System.Windows.Forms.DataGridView()
        CType(Me.DataGridView_ARTIKLI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_main.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGridView_SIROVINE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.DataGridView_NORMATIVI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView_ARTIKLI
        '
        Me.DataGridView_ARTIKLI.AllowUserToAddRows = False
        Me.DataGridView_ARTIKLI.AllowUserToResizeRows = False
        Me.DataGridView_ARTIKLI.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView_ARTIKLI.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_ARTIKLI.Location = New System.Drawing.Point(6, 5)
        Me.DataGridView_ARTIKLI.Margin = New System.Windows.Forms.Padding(5)
        Me.DataGridView_ARTIKLI.Name = "DataGridView_ARTIKLI"
        Me.DataGridView_ARTIKLI.RowHeadersVisible = False
        Me.DataGridView_ARTIKLI.Size = New System.Drawing.Size(434, 258)
        Me.DataGridView_ARTIKLI.TabIndex = 0
        '
        'txt_debug
        '
        Me.txt_debug.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_debug.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.txt_debug.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_debug.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_debug.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.txt_debug.Location = New System.Drawing.Point(768, 88)
        Me.txt_debug.Multiline = True
        Me.txt_debug.Name = "txt_debug"
        Me.txt_debug.ReadOnly = True
        Me.txt_debug.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txt_debug.Size = New System.Drawing.Size(207, 483)
        Me.txt_debug.TabIndex = 3
        Me.txt_debug.Text = "Text is here"
        Me.txt_debug.WordWrap = False
        '
        'btn_EXIT
        '
        Me.btn_EXIT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_EXIT.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_EXIT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_EXIT.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_EXIT.Location = New System.Drawing.Point(729, 583)
        Me.btn_EXIT.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_EXIT.Name = "btn_EXIT"
        Me.btn_EXIT.Size = New System.Drawing.Size(240, 83)
        Me.btn_EXIT.TabIndex = 5
        Me.btn_EXIT.Text = "IZLAZ (ESC)"
        Me.btn_EXIT.UseVisualStyleBackColor = False
        '
        'btn_Sync_Artikala
        '
        Me.btn_Sync_Artikala.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Sync_Artikala.BackColor = System.Drawing.Color.DodgerBlue
        Me.btn_Sync_Artikala.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Sync_Artikala.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Sync_Artikala.ForeColor = System.Drawing.Color.Black
        Me.btn_Sync_Artikala.Location = New System.Drawing.Point(479, 583)
        Me.btn_Sync_Artikala.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_Sync_Artikala.Name = "btn_Sync_Artikala"
        Me.btn_Sync_Artikala.Size = New System.Drawing.Size(240, 83)
        Me.btn_Sync_Artikala.TabIndex = 4
        Me.btn_Sync_Artikala.Text = "SINHRONIZACIJA ARTIKALA (F5)"
        Me.btn_Sync_Artikala.UseVisualStyleBackColor = False
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 24.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.lbl_main.Location = New System.Drawing.Point(9, 2)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(965, 44)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "AŽURIRANJE CJENIKA IZ EKSTERNOG SUSTAVA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_blagajna_info
        '
        Me.lbl_stat_blagajna_info.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_blagajna_info.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_blagajna_info.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbl_stat_blagajna_info.Location = New System.Drawing.Point(9, 47)
        Me.lbl_stat_blagajna_info.Name = "lbl_stat_blagajna_info"
        Me.lbl_stat_blagajna_info.Size = New System.Drawing.Size(965, 28)
        Me.lbl_stat_blagajna_info.TabIndex = 1
        Me.lbl_stat_blagajna_info.Text = "(UGOSTITELJSKA BLAGAJNA)"
        Me.lbl_stat_blagajna_info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tab_main
        '
        Me.tab_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tab_main.Controls.Add(Me.TabPage1)
        Me.tab_main.Controls.Add(Me.TabPage2)
        Me.tab_main.Controls.Add(Me.TabPage3)
        Me.tab_main.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tab_main.Location = New System.Drawing.Point(2, 88)
        Me.tab_main.Margin = New System.Windows.Forms.Padding(0)
        Me.tab_main.Name = "tab_main"
        Me.tab_main.Padding = New System.Drawing.Point(0, 0)
        Me.tab_main.SelectedIndex = 0
        Me.tab_main.Size = New System.Drawing.Size(761, 483)
        Me.tab_main.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage1.Controls.Add(Me.DataGridView_ARTIKLI)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(753, 454)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ARTIKLI"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.DataGridView_SIROVINE)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(753, 454)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "SIROVINE"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'DataGridView_SIROVINE
        '
        Me.DataGridView_SIROVINE.AllowUserToAddRows = False
        Me.DataGridView_SIROVINE.AllowUserToResizeRows = False
        Me.DataGridView_SIROVINE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView_SIROVINE.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_SIROVINE.Location = New System.Drawing.Point(5, 5)
        Me.DataGridView_SIROVINE.Margin = New System.Windows.Forms.Padding(5)
        Me.DataGridView_SIROVINE.Name = "DataGridView_SIROVINE"
        Me.DataGridView_SIROVINE.RowHeadersVisible = False
        Me.DataGridView_SIROVINE.Size = New System.Drawing.Size(434, 258)
        Me.DataGridView_SIROVINE.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.DataGridView_NORMATIVI)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(753, 454)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "NORMATIVI"
        '
        'DataGridView_NORMATIVI
        '
        Me.DataGridView_NORMATIVI.AllowUserToAddRows = False
        Me.DataGridView_NORMATIVI.AllowUserToResizeRows = False
        Me.DataGridView_NORMATIVI.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView_NORMATIVI.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_NORMATIVI.Location = New System.Drawing.Point(7, 5)
        Me.DataGridView_NORMATIVI.Margin = New System.Windows.Forms.Padding(5)
        Me.DataGridView_NORMATIVI.Name = "DataGridView_NORMATIVI"
        Me.DataGridView_NORMATIVI.RowHeadersVisible = False
        Me.DataGridView_NORMATIVI.Size = New System.Drawing.Size(434, 258)
        Me.DataGridView_NORMATIVI.TabIndex = 0
        '
        'frm_ugo_SYNC_ARTIKLI_MAIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(980, 680)
        Me.Controls.Add(Me.lbl_stat_blagajna_info)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.btn_EXIT)
        Me.Controls.Add(Me.btn_Sync_Artikala)
        Me.Controls.Add(Me.txt_debug)
        Me.Controls.Add(Me.tab_main)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MinimumSize = New System.Drawing.Size(980, 680)
        Me.Name = "frm_ugo_SYNC_ARTIKLI_MAIN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sinhronizacija artikala - Ugostiteljska blagajna"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView_ARTIKLI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_main.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DataGridView_SIROVINE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.DataGridView_NORMATIVI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView_ARTIKLI As System.Windows.Forms.DataGridView
    Friend WithEvents txt_debug As System.Windows.Forms.TextBox
    Friend WithEvents btn_EXIT As System.Windows.Forms.Button
    Friend WithEvents btn_Sync_Artikala As System.Windows.Forms.Button
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_blagajna_info As System.Windows.Forms.Label
    Friend WithEvents tab_main As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView_SIROVINE As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView_NORMATIVI As System.Windows.Forms.DataGridView
End Class
