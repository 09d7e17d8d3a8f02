<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Custom_Belnerio_ENSICO_LOYALITY_RF_ID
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
        Me.lbl_main_description = New System.Windows.Forms.Label()
        Me.lbl_Stat_Total = New System.Windows.Forms.Label()
        Me.lbl_TOTAL = New System.Windows.Forms.Label()
        Me.lbl_Stat_RfID = New System.Windows.Forms.Label()
        Me.txt_rfID_code = New System.Windows.Forms.TextBox()
        Me.lbl_Info = New System.Windows.Forms.Label()
        Me.UltraButton_Provjera = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_GOTOVINA = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_REPREZENTACIJA = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbl_main_description
        '
        Me.lbl_main_description.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main_description.Location = New System.Drawing.Point(12, 9)
        Me.lbl_main_description.Name = "lbl_main_description"
        Me.lbl_main_description.Size = New System.Drawing.Size(676, 36)
        Me.lbl_main_description.TabIndex = 0
        Me.lbl_main_description.Text = "LOYALITY KARTICA"
        Me.lbl_main_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Stat_Total
        '
        Me.lbl_Stat_Total.Location = New System.Drawing.Point(12, 60)
        Me.lbl_Stat_Total.Name = "lbl_Stat_Total"
        Me.lbl_Stat_Total.Size = New System.Drawing.Size(250, 30)
        Me.lbl_Stat_Total.TabIndex = 1
        Me.lbl_Stat_Total.Text = "Iznos računa:"
        Me.lbl_Stat_Total.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_TOTAL
        '
        Me.lbl_TOTAL.Location = New System.Drawing.Point(268, 60)
        Me.lbl_TOTAL.Name = "lbl_TOTAL"
        Me.lbl_TOTAL.Size = New System.Drawing.Size(420, 30)
        Me.lbl_TOTAL.TabIndex = 2
        Me.lbl_TOTAL.Text = "0.00"
        Me.lbl_TOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_RfID
        '
        Me.lbl_Stat_RfID.Location = New System.Drawing.Point(12, 100)
        Me.lbl_Stat_RfID.Name = "lbl_Stat_RfID"
        Me.lbl_Stat_RfID.Size = New System.Drawing.Size(250, 30)
        Me.lbl_Stat_RfID.TabIndex = 3
        Me.lbl_Stat_RfID.Text = "Kartica (RF ID):"
        Me.lbl_Stat_RfID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_rfID_code
        '
        Me.txt_rfID_code.Location = New System.Drawing.Point(268, 100)
        Me.txt_rfID_code.MaxLength = 50
        Me.txt_rfID_code.Name = "txt_rfID_code"
        Me.txt_rfID_code.Size = New System.Drawing.Size(420, 30)
        Me.txt_rfID_code.TabIndex = 4
        '
        'lbl_Info
        '
        Me.lbl_Info.Location = New System.Drawing.Point(12, 140)
        Me.lbl_Info.Name = "lbl_Info"
        Me.lbl_Info.Size = New System.Drawing.Size(676, 90)
        Me.lbl_Info.TabIndex = 5
        Me.lbl_Info.Text = ""
        Me.lbl_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Provjera
        '
        Me.UltraButton_Provjera.Location = New System.Drawing.Point(12, 240)
        Me.UltraButton_Provjera.Name = "UltraButton_Provjera"
        Me.UltraButton_Provjera.Size = New System.Drawing.Size(160, 70)
        Me.UltraButton_Provjera.TabIndex = 6
        Me.UltraButton_Provjera.Text = "Provjera kartice"
        '
        'UltraButton_GOTOVINA
        '
        Me.UltraButton_GOTOVINA.Location = New System.Drawing.Point(184, 240)
        Me.UltraButton_GOTOVINA.Name = "UltraButton_GOTOVINA"
        Me.UltraButton_GOTOVINA.Size = New System.Drawing.Size(160, 70)
        Me.UltraButton_GOTOVINA.TabIndex = 7
        Me.UltraButton_GOTOVINA.Text = "LOYALITY NOVC."
        '
        'UltraButton_REPREZENTACIJA
        '
        Me.UltraButton_REPREZENTACIJA.Location = New System.Drawing.Point(356, 240)
        Me.UltraButton_REPREZENTACIJA.Name = "UltraButton_REPREZENTACIJA"
        Me.UltraButton_REPREZENTACIJA.Size = New System.Drawing.Size(160, 70)
        Me.UltraButton_REPREZENTACIJA.TabIndex = 8
        Me.UltraButton_REPREZENTACIJA.Text = "LOYALITY REPR."
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(528, 240)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(160, 70)
        Me.UltraButton_Cancel.TabIndex = 9
        Me.UltraButton_Cancel.Text = "Odustani"
        '
        'lab_F_options
        '
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(12, 320)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(676, 26)
        Me.lab_F_options.TabIndex = 10
        Me.lab_F_options.Text = "ENTER - Provjera kartice    F1 - Loyality novc.    F2 - Loyality repr.    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_Custom_Belnerio_ENSICO_LOYALITY_RF_ID
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(700, 356)
        Me.Controls.Add(Me.lbl_main_description)
        Me.Controls.Add(Me.lbl_Stat_Total)
        Me.Controls.Add(Me.lbl_TOTAL)
        Me.Controls.Add(Me.lbl_Stat_RfID)
        Me.Controls.Add(Me.txt_rfID_code)
        Me.Controls.Add(Me.lbl_Info)
        Me.Controls.Add(Me.UltraButton_Provjera)
        Me.Controls.Add(Me.UltraButton_GOTOVINA)
        Me.Controls.Add(Me.UltraButton_REPREZENTACIJA)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lab_F_options)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Custom_Belnerio_ENSICO_LOYALITY_RF_ID"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LOYALITY KARTICA"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents lbl_main_description As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_Total As System.Windows.Forms.Label
    Friend WithEvents lbl_TOTAL As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_RfID As System.Windows.Forms.Label
    Friend WithEvents txt_rfID_code As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Info As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Provjera As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_GOTOVINA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_REPREZENTACIJA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
End Class
