<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pub_SELECT_PERIOD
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_pub_SELECT_PERIOD))
        Me.btn_CANCEL = New System.Windows.Forms.Button
        Me.btn_OK = New System.Windows.Forms.Button
        Me.MonthCalendar_START = New System.Windows.Forms.MonthCalendar
        Me.MonthCalendar_END = New System.Windows.Forms.MonthCalendar
        Me.lbl_main = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btn_CANCEL
        '
        Me.btn_CANCEL.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_CANCEL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_CANCEL.ForeColor = System.Drawing.Color.Black
        Me.btn_CANCEL.Location = New System.Drawing.Point(284, 324)
        Me.btn_CANCEL.Name = "btn_CANCEL"
        Me.btn_CANCEL.Size = New System.Drawing.Size(75, 23)
        Me.btn_CANCEL.TabIndex = 5
        Me.btn_CANCEL.Text = "Odustani"
        Me.btn_CANCEL.UseVisualStyleBackColor = False
        '
        'btn_OK
        '
        Me.btn_OK.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_OK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_OK.ForeColor = System.Drawing.Color.Black
        Me.btn_OK.Location = New System.Drawing.Point(162, 324)
        Me.btn_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(75, 23)
        Me.btn_OK.TabIndex = 4
        Me.btn_OK.Text = "Potvrdi"
        Me.btn_OK.UseVisualStyleBackColor = False
        '
        'MonthCalendar_START
        '
        Me.MonthCalendar_START.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.MonthCalendar_START.Location = New System.Drawing.Point(10, 44)
        Me.MonthCalendar_START.Margin = New System.Windows.Forms.Padding(10)
        Me.MonthCalendar_START.MaxSelectionCount = 1
        Me.MonthCalendar_START.Name = "MonthCalendar_START"
        Me.MonthCalendar_START.TabIndex = 2
        '
        'MonthCalendar_END
        '
        Me.MonthCalendar_END.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.MonthCalendar_END.Location = New System.Drawing.Point(267, 44)
        Me.MonthCalendar_END.Margin = New System.Windows.Forms.Padding(10)
        Me.MonthCalendar_END.MaxSelectionCount = 1
        Me.MonthCalendar_END.Name = "MonthCalendar_END"
        Me.MonthCalendar_END.TabIndex = 3
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Black
        Me.lbl_main.Location = New System.Drawing.Point(10, 10)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(241, 24)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "Početno vrijeme"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(267, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(241, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Završno vrijeme"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_pub_SELECT_PERIOD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(519, 358)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.MonthCalendar_END)
        Me.Controls.Add(Me.MonthCalendar_START)
        Me.Controls.Add(Me.btn_CANCEL)
        Me.Controls.Add(Me.btn_OK)
        Me.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_pub_SELECT_PERIOD"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Odabir vremenskog perioda"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_CANCEL As System.Windows.Forms.Button
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents MonthCalendar_START As System.Windows.Forms.MonthCalendar
    Friend WithEvents MonthCalendar_END As System.Windows.Forms.MonthCalendar
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
