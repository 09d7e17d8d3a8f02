' The form's constructor runs the designer setup, then its own GUI, static-string and
' graph-and-list setup, and picks a fixed single border or no border from a toolbar configuration
' flag. A KeyDown handler maps function keys, plus and minus, the arrow keys, A, N, Enter and
' Escape to graph, ordering, print, header, expand and collapse actions, with F10 and F11 opening
' calculator and calendar dialogs modally. Both paths write any exception to the error log with a
' numeric code and the exception text instead of rethrowing.
Partial Public Class frm_Izvj_Mat_PRODANI_ARTIKLI_Po_Grupama
    Inherits System.Windows.Forms.Form

    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents UltraChart_Main As Infragistics.Win.UltraWinChart.UltraChart

    Public Sub New()
        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.

            Display_GUI()
            SetAllStaticStrings()
            DisplayGraphAndList()

            'Form u potpunosti cini Panel
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            ' One Try covers every step, so an exception in, say, SetAllStaticStrings skips
            ' DisplayGraphAndList and the border choice, yet construction still completes.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7870900700" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_adminReport_ResultList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            Select Case e.KeyCode

                Case Keys.F1
                    StartOption_Graf()

                Case Keys.F2
                    StartOption_REDOSLIJED()

                Case Keys.F7
                    StartOption_TISAK()

                Case Keys.F5
                    StartOption_Graf_TEXT()

                Case Keys.F6
                    StartOption_Graf_ALL()

                Case Keys.Oemplus
                    StartOption_Graf_PLUS()

                Case Keys.OemMinus
                    StartOption_Graf_MINUS()

                Case Keys.Left
                    StartOption_Graf_LEFT()
                    ' Only the arrow keys are marked handled, so they are not passed on for
                    ' further processing; every other key is left unhandled.
                    e.Handled = True

                Case Keys.Right
                    StartOption_Graf_RIGHT()
                    e.Handled = True

                Case Keys.F8
                    StartOption_Graf_LEFT_ALL()

                Case Keys.F9
                    StartOption_Graf_RIGHT_ALL()

                Case Keys.F4
                    StartOption_SHOW_HEADERS()

                Case Keys.F10
                    memFrm_Calculator.ShowDialog()

                Case Keys.F11
                    memFrm_Calendar.ShowDialog()

                Case Keys.A
                    StartOption_EXPAND_ALL()

                Case Keys.N
                    StartOption_COLLAPSE_ALL()

                Case Keys.Enter
                    StartOption_ENTER()

                Case Keys.Escape
                    ' Setting DialogResult closes the form when it was opened with ShowDialog.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel


            End Select


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7870900701" & vbNewLine & ex.ToString)
        End Try
    End Sub


End Class
