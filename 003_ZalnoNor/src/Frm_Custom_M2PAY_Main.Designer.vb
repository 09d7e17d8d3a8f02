<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Custom_M2PAY_Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Custom_M2PAY_Main))
        Me.lbl_MAIN = New System.Windows.Forms.Label()
        Me.bw_sale = New System.ComponentModel.BackgroundWorker()
        Me.lbl_counter = New System.Windows.Forms.Label()
        Me.lbl_progressbar = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lbl_ACTION = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_MAIN
        '
        Me.lbl_MAIN.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_MAIN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_MAIN.Location = New System.Drawing.Point(2, 37)
        Me.lbl_MAIN.Name = "lbl_MAIN"
        Me.lbl_MAIN.Size = New System.Drawing.Size(682, 74)
        Me.lbl_MAIN.TabIndex = 0
        Me.lbl_MAIN.Text = "X POVEZIVANJE USPJEŠNO. UMETNITE, PROVUCITE ILI PRISLONITE KARTICU NA POS UREĐAJ."
        Me.lbl_MAIN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bw_sale
        '
        '
        'lbl_counter
        '
        Me.lbl_counter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_counter.BackColor = System.Drawing.Color.Black
        Me.lbl_counter.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_counter.Location = New System.Drawing.Point(636, 345)
        Me.lbl_counter.Name = "lbl_counter"
        Me.lbl_counter.Size = New System.Drawing.Size(36, 38)
        Me.lbl_counter.TabIndex = 2
        Me.lbl_counter.Text = "X1"
        Me.lbl_counter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_counter.Visible = False
        '
        'lbl_progressbar
        '
        Me.lbl_progressbar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_progressbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_progressbar.ForeColor = System.Drawing.Color.Black
        Me.lbl_progressbar.Location = New System.Drawing.Point(0, 345)
        Me.lbl_progressbar.Name = "lbl_progressbar"
        Me.lbl_progressbar.Size = New System.Drawing.Size(684, 37)
        Me.lbl_progressbar.TabIndex = 1
        Me.lbl_progressbar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(1, 113)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(680, 230)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'lbl_ACTION
        '
        Me.lbl_ACTION.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ACTION.ForeColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_ACTION.Location = New System.Drawing.Point(2, 1)
        Me.lbl_ACTION.Name = "lbl_ACTION"
        Me.lbl_ACTION.Size = New System.Drawing.Size(682, 35)
        Me.lbl_ACTION.TabIndex = 7
        Me.lbl_ACTION.Text = "X STORNO PRODAJE"
        Me.lbl_ACTION.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_Custom_M2PAY_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(684, 382)
        Me.Controls.Add(Me.lbl_ACTION)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lbl_counter)
        Me.Controls.Add(Me.lbl_MAIN)
        Me.Controls.Add(Me.lbl_progressbar)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Custom_M2PAY_Main"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "M2PAY"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_MAIN As System.Windows.Forms.Label
    Friend WithEvents bw_sale As System.ComponentModel.BackgroundWorker
    Friend WithEvents lbl_counter As System.Windows.Forms.Label
    Friend WithEvents lbl_progressbar As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_ACTION As Windows.Forms.Label
End Class
