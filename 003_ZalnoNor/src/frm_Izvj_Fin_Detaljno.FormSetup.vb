' Sets up the detailed financial report form, its chart and its keyboard shortcuts. The
' constructor arranges the controls, picks the border style from a config flag and clears rtxt.
' Load then sets the static strings and displays the results. Function keys start options or modal
' dialogs, and the chart shows a centered text when its data is invalid. Each method catches its
' own exceptions and logs them under a distinct numeric code with the full exception text.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Shared.Events

Imports Infragistics.UltraChart.Shared.Styles

Partial Public Class frm_Izvj_Fin_DETALJNO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents is what lets the Handles clause on UltraChart_Main_InvalidDataReceived attach to
    ''' this field.
    ''' </summary>
    Private WithEvents ultraChart_Main As Infragistics.Win.UltraWinChart.UltraChart

    ''' <summary>
    ''' The three values 14, 13 and 13 below add up to 40, and 20 is half of it.
    ''' </summary>
    Private v_NR_TOTAL_LENGTH As Integer = 40
    Private v_NR_HALF_LENGTH As Integer = 20
    Private v_NR_COL3_1_LENGTH As Integer = 14
    Private v_NR_COL3_2_LENGTH As Integer = 13
    Private v_NR_COL3_3_LENGTH As Integer = 13
    Private Cur_LabelSize As Integer = 14

    ''' <summary>
    ''' Display_GUI must come after InitializeComponent, because the controls it arranges only exist
    ''' once that call has run.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            ' 
            '-- Razvrstavanje i ažuriranje form kontrola oznaka itd. --
            Call Display_GUI()
            ' 
            '--- FormBorderStyle ---
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                ' A fixed single border when the toolbar flag is on, otherwise no border at all.
                Me.FormBorderStyle = FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = FormBorderStyle.None
            End If
            '
            '--- Clear this object ---
            Me.rtxt.Clear()
            '
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3475000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Load runs after the constructor, so the controls are already arranged by Display_GUI when
    ''' the results are shown.
    ''' </summary>
    Private Sub frm_Izvjesca_Fin_ResultText_Detaljno_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call SetAllStaticStrings()
            '
            '--- Display Data here ---
            '
            Call DISPLAY_RESULT_BASED_ON_SET_VALUES()
            '
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3475001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Escape sets DialogResult, which closes the form when it was opened with ShowDialog.
    ''' </summary>
    Private Sub frm_Izvjesca_Fin_ResultText_Detaljno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            '
            '== KeyBoard shortkeys ==
            '
            If e.KeyCode = Keys.F3 Then
                '--- Set format ---
                Call StartOption_GRAF_TYPE()
                '
            ElseIf e.KeyCode = Keys.F5 Then
                '--- Set labels ---
                Call StartOption_GRAF_LABELS()
                '
            ElseIf e.KeyCode = Keys.F7 Then
                '--- Print ---
                Call StartOption_PRINT()
                '
            ElseIf e.KeyCode = Keys.F10 Then
                '--- Display Calculator ---
                memFrm_Calculator.ShowDialog()

            ElseIf e.KeyCode = Keys.F11 Then
                '--- Display Calendar ---
                memFrm_Calendar.ShowDialog()
                '
            ElseIf e.KeyCode = Keys.Escape Then
                '--- Exit ---
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                '
            End If
            '
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3475002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The handler replaces the empty chart with a message; FontSizeBestFit lets the chart resize
    ''' the 18 point Tahoma font to fit.
    ''' </summary>
    Private Sub UltraChart_Main_InvalidDataReceived(ByVal sender As Object, ByVal e As ChartDataInvalidEventArgs) Handles ultraChart_Main.InvalidDataReceived
        Try
            e.Text = str_frmReportFin_Chart_Empty
            e.LabelStyle.FontColor = ObjSkin_FORMS.Form_ForeColor_Headline
            e.LabelStyle.Font = New System.Drawing.Font("Tahoma", 18)
            e.LabelStyle.FontSizeBestFit = True
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            '
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3475040" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
