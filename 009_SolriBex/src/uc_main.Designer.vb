<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_main
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.TextBox_Output = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btn_minus = New System.Windows.Forms.Button
        Me.btn_plus = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox_Output
        '
        Me.TextBox_Output.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TextBox_Output.BackColor = System.Drawing.Color.Black
        Me.TextBox_Output.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_Output.ForeColor = System.Drawing.Color.Gold
        Me.TextBox_Output.Location = New System.Drawing.Point(10, 43)
        Me.TextBox_Output.MaxLength = 3432767
        Me.TextBox_Output.Multiline = True
        Me.TextBox_Output.Name = "TextBox_Output"
        Me.TextBox_Output.ReadOnly = True
        Me.TextBox_Output.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox_Output.Size = New System.Drawing.Size(759, 539)
        Me.TextBox_Output.TabIndex = 0
        Me.TextBox_Output.WordWrap = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.btn_minus)
        Me.GroupBox2.Controls.Add(Me.btn_plus)
        Me.GroupBox2.Controls.Add(Me.TextBox_Output)
        Me.GroupBox2.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(10, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(778, 590)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Izlazne poruke"
        '
        'btn_minus
        '
        Me.btn_minus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_minus.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_minus.Location = New System.Drawing.Point(749, 14)
        Me.btn_minus.Name = "btn_minus"
        Me.btn_minus.Size = New System.Drawing.Size(22, 23)
        Me.btn_minus.TabIndex = 4
        Me.btn_minus.Text = "-"
        Me.btn_minus.UseVisualStyleBackColor = False
        '
        'btn_plus
        '
        Me.btn_plus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_plus.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_plus.Location = New System.Drawing.Point(723, 14)
        Me.btn_plus.Name = "btn_plus"
        Me.btn_plus.Size = New System.Drawing.Size(22, 23)
        Me.btn_plus.TabIndex = 3
        Me.btn_plus.Text = "+"
        Me.btn_plus.UseVisualStyleBackColor = False
        '
        'uc_main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "uc_main"
        Me.Size = New System.Drawing.Size(800, 600)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TextBox_Output As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_minus As System.Windows.Forms.Button
    Friend WithEvents btn_plus As System.Windows.Forms.Button

End Class
