<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_AutoZadaci_SISTEMSKI_POPUST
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
        Me.btn_POPUSTNE_CIJENE_1 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_POPUSTNE_CIJENE_2 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_POPUSTNE_CIJENE_3 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_POPUST_NA_CIJELI_RACUN = New Infragistics.Win.Misc.UltraButton()
        Me.btn_PONISTI_POPUST = New Infragistics.Win.Misc.UltraButton()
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
        Me.lbl_main.Text = "x SISTEMSKI POPUST"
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
        'btn_POPUSTNE_CIJENE_1
        '
        Me.btn_POPUSTNE_CIJENE_1.Location = New System.Drawing.Point(12, 106)
        Me.btn_POPUSTNE_CIJENE_1.Name = "btn_POPUSTNE_CIJENE_1"
        Me.btn_POPUSTNE_CIJENE_1.Size = New System.Drawing.Size(476, 50)
        Me.btn_POPUSTNE_CIJENE_1.TabIndex = 2
        Me.btn_POPUSTNE_CIJENE_1.Text = "x Nivo cijena 1 (F1)"
        '
        'btn_POPUSTNE_CIJENE_2
        '
        Me.btn_POPUSTNE_CIJENE_2.Location = New System.Drawing.Point(12, 162)
        Me.btn_POPUSTNE_CIJENE_2.Name = "btn_POPUSTNE_CIJENE_2"
        Me.btn_POPUSTNE_CIJENE_2.Size = New System.Drawing.Size(476, 50)
        Me.btn_POPUSTNE_CIJENE_2.TabIndex = 3
        Me.btn_POPUSTNE_CIJENE_2.Text = "x Nivo cijena 2 (F2)"
        '
        'btn_POPUSTNE_CIJENE_3
        '
        Me.btn_POPUSTNE_CIJENE_3.Location = New System.Drawing.Point(12, 218)
        Me.btn_POPUSTNE_CIJENE_3.Name = "btn_POPUSTNE_CIJENE_3"
        Me.btn_POPUSTNE_CIJENE_3.Size = New System.Drawing.Size(476, 50)
        Me.btn_POPUSTNE_CIJENE_3.TabIndex = 4
        Me.btn_POPUSTNE_CIJENE_3.Text = "x Nivo cijena 3 (F3)"
        '
        'btn_POPUST_NA_CIJELI_RACUN
        '
        Me.btn_POPUST_NA_CIJELI_RACUN.Location = New System.Drawing.Point(12, 274)
        Me.btn_POPUST_NA_CIJELI_RACUN.Name = "btn_POPUST_NA_CIJELI_RACUN"
        Me.btn_POPUST_NA_CIJELI_RACUN.Size = New System.Drawing.Size(476, 50)
        Me.btn_POPUST_NA_CIJELI_RACUN.TabIndex = 5
        Me.btn_POPUST_NA_CIJELI_RACUN.Text = "x Popust na cijeli račun (F4)"
        '
        'btn_PONISTI_POPUST
        '
        Me.btn_PONISTI_POPUST.Location = New System.Drawing.Point(12, 330)
        Me.btn_PONISTI_POPUST.Name = "btn_PONISTI_POPUST"
        Me.btn_PONISTI_POPUST.Size = New System.Drawing.Size(476, 50)
        Me.btn_PONISTI_POPUST.TabIndex = 6
        Me.btn_PONISTI_POPUST.Text = "x Poništi sistemski popust (F5)"
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(12, 392)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(476, 43)
        Me.UltraButton_Cancel.TabIndex = 7
        Me.UltraButton_Cancel.Text = "x Odustani (ESC)"
        '
        'frm_Service_AutoZadaci_SISTEMSKI_POPUST
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(500, 447)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.btn_POPUSTNE_CIJENE_1)
        Me.Controls.Add(Me.btn_POPUSTNE_CIJENE_2)
        Me.Controls.Add(Me.btn_POPUSTNE_CIJENE_3)
        Me.Controls.Add(Me.btn_POPUST_NA_CIJELI_RACUN)
        Me.Controls.Add(Me.btn_PONISTI_POPUST)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_AutoZadaci_SISTEMSKI_POPUST"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_AutoZadaci_SISTEMSKI_POPUST"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_main As Label
    Friend WithEvents lbl_description As Label
    Friend WithEvents btn_POPUSTNE_CIJENE_1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_POPUSTNE_CIJENE_2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_POPUSTNE_CIJENE_3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_POPUST_NA_CIJELI_RACUN As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_PONISTI_POPUST As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
End Class
