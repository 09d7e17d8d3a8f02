<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_mal_PRIMKE_MAIN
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_mal_PRIMKE_MAIN))
        Me.lbl_stat_blagajna_info = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.btn_EXIT = New System.Windows.Forms.Button()
        Me.btn_Prebacivanje_Izvjestaja = New System.Windows.Forms.Button()
        Me.txt_debug = New System.Windows.Forms.TextBox()
        Me.DataGridView_Main = New System.Windows.Forms.DataGridView()
        CType(Me.DataGridView_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_stat_blagajna_info
        '
        Me.lbl_stat_blagajna_info.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_blagajna_info.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_blagajna_info.ForeColor = System.Drawing.Color.LimeGreen
        Me.lbl_stat_blagajna_info.Location = New System.Drawing.Point(10, 49)
        Me.lbl_stat_blagajna_info.Name = "lbl_stat_blagajna_info"
        Me.lbl_stat_blagajna_info.Size = New System.Drawing.Size(965, 28)
        Me.lbl_stat_blagajna_info.TabIndex = 1
        Me.lbl_stat_blagajna_info.Text = "(MALOPRODAJNA BLAGAJNA)"
        Me.lbl_stat_blagajna_info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 24.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.PaleGreen
        Me.lbl_main.Location = New System.Drawing.Point(10, 6)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(965, 42)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "LISTA PRIMKI"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_EXIT
        '
        Me.btn_EXIT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_EXIT.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_EXIT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_EXIT.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_EXIT.Location = New System.Drawing.Point(730, 591)
        Me.btn_EXIT.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_EXIT.Name = "btn_EXIT"
        Me.btn_EXIT.Size = New System.Drawing.Size(240, 83)
        Me.btn_EXIT.TabIndex = 5
        Me.btn_EXIT.Text = "IZLAZ (ESC)"
        Me.btn_EXIT.UseVisualStyleBackColor = False
        '
        'btn_Prebacivanje_Izvjestaja
        '
        Me.btn_Prebacivanje_Izvjestaja.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Prebacivanje_Izvjestaja.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.btn_Prebacivanje_Izvjestaja.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Prebacivanje_Izvjestaja.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Prebacivanje_Izvjestaja.ForeColor = System.Drawing.Color.Black
        Me.btn_Prebacivanje_Izvjestaja.Location = New System.Drawing.Point(480, 591)
        Me.btn_Prebacivanje_Izvjestaja.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_Prebacivanje_Izvjestaja.Name = "btn_Prebacivanje_Izvjestaja"
        Me.btn_Prebacivanje_Izvjestaja.Size = New System.Drawing.Size(240, 83)
        Me.btn_Prebacivanje_Izvjestaja.TabIndex = 4
        Me.btn_Prebacivanje_Izvjestaja.Text = "PREBACIVANJE PRIMKI (F5)"
        Me.btn_Prebacivanje_Izvjestaja.UseVisualStyleBackColor = False
        '
        'txt_debug
        '
        Me.txt_debug.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_debug.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.txt_debug.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_debug.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_debug.ForeColor = System.Drawing.Color.Lime
        Me.txt_debug.Location = New System.Drawing.Point(769, 80)
        Me.txt_debug.Multiline = True
        Me.txt_debug.Name = "txt_debug"
        Me.txt_debug.ReadOnly = True
        Me.txt_debug.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txt_debug.Size = New System.Drawing.Size(207, 499)
        Me.txt_debug.TabIndex = 3
        Me.txt_debug.Text = "Text is here"
        Me.txt_debug.WordWrap = False
        '
        'DataGridView_Main
        '
        Me.DataGridView_Main.AllowUserToAddRows = False
        Me.DataGridView_Main.AllowUserToResizeRows = False
        Me.DataGridView_Main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView_Main.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_Main.Location = New System.Drawing.Point(3, 80)
        Me.DataGridView_Main.Margin = New System.Windows.Forms.Padding(5)
        Me.DataGridView_Main.Name = "DataGridView_Main"
        Me.DataGridView_Main.RowHeadersVisible = False
        Me.DataGridView_Main.Size = New System.Drawing.Size(761, 499)
        Me.DataGridView_Main.TabIndex = 2
        '
        'frm_mal_PRIMKE_MAIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(980, 680)
        Me.Controls.Add(Me.lbl_stat_blagajna_info)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.btn_EXIT)
        Me.Controls.Add(Me.btn_Prebacivanje_Izvjestaja)
        Me.Controls.Add(Me.txt_debug)
        Me.Controls.Add(Me.DataGridView_Main)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MinimumSize = New System.Drawing.Size(980, 680)
        Me.Name = "frm_mal_PRIMKE_MAIN"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lista primki - Maloprodajna blagajna"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_stat_blagajna_info As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents btn_EXIT As System.Windows.Forms.Button
    Friend WithEvents btn_Prebacivanje_Izvjestaja As System.Windows.Forms.Button
    Friend WithEvents txt_debug As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView_Main As System.Windows.Forms.DataGridView
End Class
