<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pub_SELECT_DAY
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_pub_SELECT_DAY))
        Me.btn_CANCEL = New System.Windows.Forms.Button
        Me.btn_OK = New System.Windows.Forms.Button
        Me.MonthCalendarMain = New System.Windows.Forms.MonthCalendar
        Me.SuspendLayout()
        '
        'btn_CANCEL
        '
        Me.btn_CANCEL.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_CANCEL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_CANCEL.Location = New System.Drawing.Point(154, 290)
        Me.btn_CANCEL.Name = "btn_CANCEL"
        Me.btn_CANCEL.Size = New System.Drawing.Size(75, 23)
        Me.btn_CANCEL.TabIndex = 2
        Me.btn_CANCEL.Text = "Odustani"
        Me.btn_CANCEL.UseVisualStyleBackColor = False
        '
        'btn_OK
        '
        Me.btn_OK.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_OK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_OK.Location = New System.Drawing.Point(32, 290)
        Me.btn_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(75, 23)
        Me.btn_OK.TabIndex = 1
        Me.btn_OK.Text = "Potvrdi"
        Me.btn_OK.UseVisualStyleBackColor = False
        '
        'MonthCalendarMain
        '
        Me.MonthCalendarMain.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.MonthCalendarMain.Location = New System.Drawing.Point(9, 6)
        Me.MonthCalendarMain.Margin = New System.Windows.Forms.Padding(10)
        Me.MonthCalendarMain.MaxSelectionCount = 1
        Me.MonthCalendarMain.Name = "MonthCalendarMain"
        Me.MonthCalendarMain.TabIndex = 0
        '
        'frm_pub_SELECT_DAY
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(258, 323)
        Me.Controls.Add(Me.btn_CANCEL)
        Me.Controls.Add(Me.btn_OK)
        Me.Controls.Add(Me.MonthCalendarMain)
        Me.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_pub_SELECT_DAY"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Odabir nadnevka"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_CANCEL As System.Windows.Forms.Button
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents MonthCalendarMain As System.Windows.Forms.MonthCalendar
End Class
