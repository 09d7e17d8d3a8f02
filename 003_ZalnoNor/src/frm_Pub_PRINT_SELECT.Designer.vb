<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Pub_PRINT_SELECT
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
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.btn_print_pos = New Infragistics.Win.Misc.UltraButton()
        Me.btn_print_a4 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_print_pdf = New Infragistics.Win.Misc.UltraButton()
        Me.btn_print_excel = New Infragistics.Win.Misc.UltraButton()
        Me.btn_print_email = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.SuspendLayout()
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.Location = New System.Drawing.Point(8, 3)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(484, 50)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x ODABIR ISPISA"
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.Location = New System.Drawing.Point(12, 56)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(476, 44)
        Me.lbl_description.TabIndex = 1
        Me.lbl_description.Text = "x Opis"
        '
        'btn_print_pos
        '
        Me.btn_print_pos.Location = New System.Drawing.Point(12, 106)
        Me.btn_print_pos.Name = "btn_print_pos"
        Me.btn_print_pos.Size = New System.Drawing.Size(476, 50)
        Me.btn_print_pos.TabIndex = 2
        Me.btn_print_pos.Text = "x POS (F1)"
        '
        'btn_print_a4
        '
        Me.btn_print_a4.Location = New System.Drawing.Point(12, 162)
        Me.btn_print_a4.Name = "btn_print_a4"
        Me.btn_print_a4.Size = New System.Drawing.Size(476, 50)
        Me.btn_print_a4.TabIndex = 3
        Me.btn_print_a4.Text = "x A4 (F2)"
        '
        'btn_print_pdf
        '
        Me.btn_print_pdf.Location = New System.Drawing.Point(12, 218)
        Me.btn_print_pdf.Name = "btn_print_pdf"
        Me.btn_print_pdf.Size = New System.Drawing.Size(476, 50)
        Me.btn_print_pdf.TabIndex = 4
        Me.btn_print_pdf.Text = "x PDF (F3)"
        '
        'btn_print_excel
        '
        Me.btn_print_excel.Location = New System.Drawing.Point(12, 274)
        Me.btn_print_excel.Name = "btn_print_excel"
        Me.btn_print_excel.Size = New System.Drawing.Size(476, 50)
        Me.btn_print_excel.TabIndex = 5
        Me.btn_print_excel.Text = "x Excel (F4)"
        '
        'btn_print_email
        '
        Me.btn_print_email.Location = New System.Drawing.Point(12, 330)
        Me.btn_print_email.Name = "btn_print_email"
        Me.btn_print_email.Size = New System.Drawing.Size(476, 50)
        Me.btn_print_email.TabIndex = 6
        Me.btn_print_email.Text = "x E-mail (F5)"
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(12, 392)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(476, 43)
        Me.UltraButton_Cancel.TabIndex = 7
        Me.UltraButton_Cancel.Text = "x Odustani (ESC)"
        '
        'frm_Pub_PRINT_SELECT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(500, 447)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.btn_print_pos)
        Me.Controls.Add(Me.btn_print_a4)
        Me.Controls.Add(Me.btn_print_pdf)
        Me.Controls.Add(Me.btn_print_excel)
        Me.Controls.Add(Me.btn_print_email)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Pub_PRINT_SELECT"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Pub_PRINT_SELECT"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_main As Label
    Friend WithEvents lbl_description As Label
    Friend WithEvents btn_print_pos As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_print_a4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_print_pdf As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_print_excel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_print_email As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
End Class
