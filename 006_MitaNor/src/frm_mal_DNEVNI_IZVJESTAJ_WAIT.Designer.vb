<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_mal_DNEVNI_IZVJESTAJ_WAIT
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_mal_DNEVNI_IZVJESTAJ_WAIT))
        Me.lbl_Current_Item_MAIN = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_Current_Item = New System.Windows.Forms.Label()
        Me.lbl_Counter = New System.Windows.Forms.Label()
        Me.ProgressBar_Main = New System.Windows.Forms.ProgressBar()
        Me.bw_main = New System.ComponentModel.BackgroundWorker()
        Me.SuspendLayout()
        '
        'lbl_Current_Item_MAIN
        '
        Me.lbl_Current_Item_MAIN.Font = New System.Drawing.Font("Courier New", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Current_Item_MAIN.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_Current_Item_MAIN.Location = New System.Drawing.Point(1, 97)
        Me.lbl_Current_Item_MAIN.Name = "lbl_Current_Item_MAIN"
        Me.lbl_Current_Item_MAIN.Size = New System.Drawing.Size(586, 24)
        Me.lbl_Current_Item_MAIN.TabIndex = 1
        Me.lbl_Current_Item_MAIN.Text = "12.12.2012"
        Me.lbl_Current_Item_MAIN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Courier New", 22.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_main.ForeColor = System.Drawing.Color.Gold
        Me.lbl_main.Location = New System.Drawing.Point(0, 4)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(587, 92)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "PREBACIVANJE DNEVNOG IZVJEŠTAJA U TIJEKU, PRIČEKAJTE..."
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Current_Item
        '
        Me.lbl_Current_Item.AutoEllipsis = True
        Me.lbl_Current_Item.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Current_Item.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_Current_Item.Location = New System.Drawing.Point(1, 130)
        Me.lbl_Current_Item.Name = "lbl_Current_Item"
        Me.lbl_Current_Item.Size = New System.Drawing.Size(461, 25)
        Me.lbl_Current_Item.TabIndex = 2
        Me.lbl_Current_Item.Text = "2109201000012"
        Me.lbl_Current_Item.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Counter
        '
        Me.lbl_Counter.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Counter.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_Counter.Location = New System.Drawing.Point(467, 130)
        Me.lbl_Counter.Name = "lbl_Counter"
        Me.lbl_Counter.Size = New System.Drawing.Size(120, 25)
        Me.lbl_Counter.TabIndex = 3
        Me.lbl_Counter.Text = "1234/3434"
        Me.lbl_Counter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ProgressBar_Main
        '
        Me.ProgressBar_Main.ForeColor = System.Drawing.Color.Gold
        Me.ProgressBar_Main.Location = New System.Drawing.Point(4, 160)
        Me.ProgressBar_Main.Name = "ProgressBar_Main"
        Me.ProgressBar_Main.Size = New System.Drawing.Size(583, 23)
        Me.ProgressBar_Main.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar_Main.TabIndex = 4
        Me.ProgressBar_Main.Value = 54
        '
        'bw_main
        '
        '
        'frm_mal_DNEVNI_IZVJESTAJ_WAIT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(591, 191)
        Me.Controls.Add(Me.lbl_Current_Item_MAIN)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lbl_Current_Item)
        Me.Controls.Add(Me.lbl_Counter)
        Me.Controls.Add(Me.ProgressBar_Main)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_mal_DNEVNI_IZVJESTAJ_WAIT"
        Me.Opacity = 0.75R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dnevni izvještaj prodanih artikala - Blue POS Maloprodaja"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_Current_Item_MAIN As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_Current_Item As System.Windows.Forms.Label
    Friend WithEvents lbl_Counter As System.Windows.Forms.Label
    Friend WithEvents bw_main As System.ComponentModel.BackgroundWorker
    Friend WithEvents ProgressBar_Main As System.Windows.Forms.ProgressBar
End Class
