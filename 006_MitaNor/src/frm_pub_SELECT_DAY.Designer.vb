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
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_pub_SELECT_DAY))
        Me.btn_CANCEL = New System.Windows.Forms.Button
        Me.btn_OK = New System.Windows.Forms.Button
        Me.UltraCalendarLookMain = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.UltraCalendarInfoMain = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraCalendarMain = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
        Me.lbl_date = New System.Windows.Forms.Label
        CType(Me.UltraCalendarMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_CANCEL
        '
        Me.btn_CANCEL.BackColor = System.Drawing.Color.Red
        Me.btn_CANCEL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_CANCEL.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_CANCEL.ForeColor = System.Drawing.Color.Black
        Me.btn_CANCEL.Location = New System.Drawing.Point(328, 544)
        Me.btn_CANCEL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_CANCEL.Name = "btn_CANCEL"
        Me.btn_CANCEL.Size = New System.Drawing.Size(180, 67)
        Me.btn_CANCEL.TabIndex = 3
        Me.btn_CANCEL.Text = "ODUSTANI (ESC)"
        Me.btn_CANCEL.UseVisualStyleBackColor = False
        '
        'btn_OK
        '
        Me.btn_OK.BackColor = System.Drawing.Color.LightSeaGreen
        Me.btn_OK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_OK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_OK.ForeColor = System.Drawing.Color.Black
        Me.btn_OK.Location = New System.Drawing.Point(69, 543)
        Me.btn_OK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(180, 67)
        Me.btn_OK.TabIndex = 2
        Me.btn_OK.Text = "POTVRDI (ENTER)"
        Me.btn_OK.UseVisualStyleBackColor = False
        '
        'UltraCalendarLookMain
        '
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraCalendarLookMain.MonthAppearance = Appearance1
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraCalendarLookMain.MonthHeaderAppearance = Appearance2
        '
        'UltraCalendarInfoMain
        '
        Me.UltraCalendarInfoMain.MaxAlternateSelectedDays = 1
        Me.UltraCalendarInfoMain.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.UltraCalendarInfoMain.MaxSelectedDays = 1
        Me.UltraCalendarInfoMain.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'UltraCalendarMain
        '
        Appearance3.FontData.SizeInPoints = 32.0!
        Me.UltraCalendarMain.Appearance = Appearance3
        Me.UltraCalendarMain.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Toolbar
        Me.UltraCalendarMain.CalendarInfo = Me.UltraCalendarInfoMain
        Me.UltraCalendarMain.CalendarLook = Me.UltraCalendarLookMain
        Me.UltraCalendarMain.Location = New System.Drawing.Point(5, 48)
        Me.UltraCalendarMain.Name = "UltraCalendarMain"
        Me.UltraCalendarMain.Size = New System.Drawing.Size(564, 486)
        Me.UltraCalendarMain.TabIndex = 1
        Me.UltraCalendarMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraCalendarMain.WeekNumbersVisible = True
        '
        'lbl_date
        '
        Me.lbl_date.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_date.ForeColor = System.Drawing.Color.Gold
        Me.lbl_date.Location = New System.Drawing.Point(1, 1)
        Me.lbl_date.Name = "lbl_date"
        Me.lbl_date.Size = New System.Drawing.Size(563, 44)
        Me.lbl_date.TabIndex = 0
        Me.lbl_date.Text = "x 21.12.2009"
        Me.lbl_date.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_pub_SELECT_DAY
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(576, 620)
        Me.Controls.Add(Me.lbl_date)
        Me.Controls.Add(Me.UltraCalendarMain)
        Me.Controls.Add(Me.btn_CANCEL)
        Me.Controls.Add(Me.btn_OK)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_pub_SELECT_DAY"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Odabir nadnevka"
        CType(Me.UltraCalendarMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_CANCEL As System.Windows.Forms.Button
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents UltraCalendarLookMain As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents UltraCalendarInfoMain As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraCalendarMain As Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
    Friend WithEvents lbl_date As System.Windows.Forms.Label
End Class
