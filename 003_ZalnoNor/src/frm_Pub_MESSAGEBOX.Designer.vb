<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Pub_MESSAGEBOX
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
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Pub_MESSAGEBOX))
        Me.lbl_message = New System.Windows.Forms.Label
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton
        Me.picbox_ERROR = New System.Windows.Forms.PictureBox
        Me.picbox_INFO = New System.Windows.Forms.PictureBox
        Me.picbox_QUESTION = New System.Windows.Forms.PictureBox
        CType(Me.picbox_ERROR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picbox_INFO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picbox_QUESTION, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_message
        '
        Me.lbl_message.AutoEllipsis = True
        Me.lbl_message.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_message.Location = New System.Drawing.Point(110, 8)
        Me.lbl_message.Name = "lbl_message"
        Me.lbl_message.Size = New System.Drawing.Size(416, 96)
        Me.lbl_message.TabIndex = 0
        Me.lbl_message.Text = "Info text goes here"
        Me.lbl_message.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_OK
        '
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.Appearance = Appearance9
        Me.UltraButton_OK.Location = New System.Drawing.Point(42, 130)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance10
        Me.UltraButton_OK.Size = New System.Drawing.Size(200, 72)
        Me.UltraButton_OK.TabIndex = 1
        Me.UltraButton_OK.Text = "x OK"
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.Appearance = Appearance11
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(292, 130)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance12
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(200, 72)
        Me.UltraButton_Cancel.TabIndex = 2
        Me.UltraButton_Cancel.Text = "x CANCEL"
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'picbox_ERROR
        '
        Me.picbox_ERROR.Image = CType(resources.GetObject("picbox_ERROR.Image"), System.Drawing.Image)
        Me.picbox_ERROR.Location = New System.Drawing.Point(8, 8)
        Me.picbox_ERROR.Name = "picbox_ERROR"
        Me.picbox_ERROR.Size = New System.Drawing.Size(96, 96)
        Me.picbox_ERROR.TabIndex = 3
        Me.picbox_ERROR.TabStop = False
        Me.picbox_ERROR.Visible = False
        '
        'picbox_INFO
        '
        Me.picbox_INFO.Image = CType(resources.GetObject("picbox_INFO.Image"), System.Drawing.Image)
        Me.picbox_INFO.Location = New System.Drawing.Point(8, 8)
        Me.picbox_INFO.Name = "picbox_INFO"
        Me.picbox_INFO.Size = New System.Drawing.Size(96, 96)
        Me.picbox_INFO.TabIndex = 4
        Me.picbox_INFO.TabStop = False
        Me.picbox_INFO.Visible = False
        '
        'picbox_QUESTION
        '
        Me.picbox_QUESTION.Image = CType(resources.GetObject("picbox_QUESTION.Image"), System.Drawing.Image)
        Me.picbox_QUESTION.Location = New System.Drawing.Point(8, 8)
        Me.picbox_QUESTION.Name = "picbox_QUESTION"
        Me.picbox_QUESTION.Size = New System.Drawing.Size(96, 96)
        Me.picbox_QUESTION.TabIndex = 5
        Me.picbox_QUESTION.TabStop = False
        Me.picbox_QUESTION.Visible = False
        '
        'frm_Pub_MESSAGEBOX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(533, 222)
        Me.Controls.Add(Me.picbox_ERROR)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lbl_message)
        Me.Controls.Add(Me.picbox_QUESTION)
        Me.Controls.Add(Me.picbox_INFO)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Pub_MESSAGEBOX"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Pub_MESSAGEBOX"
        CType(Me.picbox_ERROR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picbox_INFO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picbox_QUESTION, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_message As System.Windows.Forms.Label
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents picbox_ERROR As System.Windows.Forms.PictureBox
    Friend WithEvents picbox_INFO As System.Windows.Forms.PictureBox
    Friend WithEvents picbox_QUESTION As System.Windows.Forms.PictureBox
End Class
