<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Update_INFO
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Update_INFO))
        Me.lbl_stat_04 = New System.Windows.Forms.Label()
        Me.lbl_stat_03 = New System.Windows.Forms.Label()
        Me.lbl_stat_02 = New System.Windows.Forms.Label()
        Me.picbox_2 = New System.Windows.Forms.PictureBox()
        Me.picbox_1 = New System.Windows.Forms.PictureBox()
        Me.lbl_stat_01 = New System.Windows.Forms.Label()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.Button_Azuriraj = New System.Windows.Forms.Button()
        CType(Me.picbox_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picbox_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_stat_04
        '
        Me.lbl_stat_04.ForeColor = System.Drawing.Color.Gold
        Me.lbl_stat_04.Location = New System.Drawing.Point(6, 313)
        Me.lbl_stat_04.Name = "lbl_stat_04"
        Me.lbl_stat_04.Size = New System.Drawing.Size(726, 28)
        Me.lbl_stat_04.TabIndex = 4
        Me.lbl_stat_04.Text = "Potvrdite postupak ažuriranja."
        Me.lbl_stat_04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_03
        '
        Me.lbl_stat_03.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_03.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_03.Location = New System.Drawing.Point(6, 288)
        Me.lbl_stat_03.Name = "lbl_stat_03"
        Me.lbl_stat_03.Size = New System.Drawing.Size(726, 24)
        Me.lbl_stat_03.TabIndex = 3
        Me.lbl_stat_03.Text = "Nakon pokretanja programa, ažurirati će se i verzija baze podataka."
        Me.lbl_stat_03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_02
        '
        Me.lbl_stat_02.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_02.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_02.Location = New System.Drawing.Point(6, 263)
        Me.lbl_stat_02.Name = "lbl_stat_02"
        Me.lbl_stat_02.Size = New System.Drawing.Size(726, 24)
        Me.lbl_stat_02.TabIndex = 2
        Me.lbl_stat_02.Text = "Postupak ažuriranja će automatski deinstalirati staru, te instalirati novu verzij" & _
    "u Blue POS programa."
        Me.lbl_stat_02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picbox_2
        '
        Me.picbox_2.Image = CType(resources.GetObject("picbox_2.Image"), System.Drawing.Image)
        Me.picbox_2.Location = New System.Drawing.Point(64, 87)
        Me.picbox_2.Name = "picbox_2"
        Me.picbox_2.Size = New System.Drawing.Size(358, 91)
        Me.picbox_2.TabIndex = 41
        Me.picbox_2.TabStop = False
        '
        'picbox_1
        '
        Me.picbox_1.Image = CType(resources.GetObject("picbox_1.Image"), System.Drawing.Image)
        Me.picbox_1.Location = New System.Drawing.Point(476, 4)
        Me.picbox_1.Name = "picbox_1"
        Me.picbox_1.Size = New System.Drawing.Size(256, 256)
        Me.picbox_1.TabIndex = 40
        Me.picbox_1.TabStop = False
        '
        'lbl_stat_01
        '
        Me.lbl_stat_01.ForeColor = System.Drawing.Color.Gold
        Me.lbl_stat_01.Location = New System.Drawing.Point(4, 199)
        Me.lbl_stat_01.Name = "lbl_stat_01"
        Me.lbl_stat_01.Size = New System.Drawing.Size(471, 61)
        Me.lbl_stat_01.TabIndex = 1
        Me.lbl_stat_01.Text = "Blue POS je detektirao da je preuzeta nova verzija programa."
        Me.lbl_stat_01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_headline
        '
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_headline.Location = New System.Drawing.Point(4, 4)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(471, 54)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "BLUE POS NOVA VERZIJA"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Azuriraj
        '
        Me.Button_Azuriraj.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button_Azuriraj.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Azuriraj.ForeColor = System.Drawing.Color.Black
        Me.Button_Azuriraj.Location = New System.Drawing.Point(499, 362)
        Me.Button_Azuriraj.Name = "Button_Azuriraj"
        Me.Button_Azuriraj.Size = New System.Drawing.Size(230, 72)
        Me.Button_Azuriraj.TabIndex = 5
        Me.Button_Azuriraj.Text = "Prihvati (ENTER)"
        Me.Button_Azuriraj.UseVisualStyleBackColor = False
        '
        'frm_Update_INFO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(737, 443)
        Me.Controls.Add(Me.Button_Azuriraj)
        Me.Controls.Add(Me.lbl_stat_04)
        Me.Controls.Add(Me.lbl_stat_03)
        Me.Controls.Add(Me.lbl_stat_02)
        Me.Controls.Add(Me.picbox_2)
        Me.Controls.Add(Me.picbox_1)
        Me.Controls.Add(Me.lbl_stat_01)
        Me.Controls.Add(Me.lbl_headline)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Update_INFO"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BLUE POS NOVA VERZIJA"
        CType(Me.picbox_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picbox_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_stat_04 As Label
    Friend WithEvents lbl_stat_03 As Label
    Friend WithEvents lbl_stat_02 As Label
    Friend WithEvents picbox_2 As PictureBox
    Friend WithEvents picbox_1 As PictureBox
    Friend WithEvents lbl_stat_01 As Label
    Private WithEvents lbl_headline As Label
    Friend WithEvents Button_Azuriraj As Button
End Class
