' Builds a chart-and-grid form in its constructor and maps keyboard shortcuts to its StartOption
' routines. Construction runs Display_GUI, SetAllStaticStrings and then DisplayGraphAndList in
' that order, adjusts the search labels, and picks a border style from a toolbar setting. The
' KeyDown handler dispatches function keys, plus/minus, arrows, Enter and Escape. Exceptions in
' either method are logged with a numeric code rather than rethrown.
Partial Public Class frm_Skladiste_Report_SKLADISTE_OSNOVNO
    Inherits System.Windows.Forms.Form

    Private WithEvents UltraChart_Main As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid

    Public Sub New()
        ' If any setup step throws, the steps after it are skipped and only the log entry remains,
        ' so the form can open partly initialized.
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            Call Display_GUI()
            Call SetAllStaticStrings()
            Call DisplayGraphAndList()
            ' The search label always starts blank, and it is hidden together with lbl_stat_2 when
            ' advanced search is off.
            lbl_search.Text = ""
            If varConfig_ADVANCED_SEARCH = False Then
                lbl_stat_2.Visible = False
                lbl_search.Visible = False
            End If

            ' Add any initialization after the InitializeComponent() call.

            If (varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True) Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3294000" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "GUI Display"
    Private Sub frm_adminSklad_PrimkeDetails_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F1
                    Call StartOption_Graf()
                Case Keys.F2
                    Call StartOption_REDOSLIJED()
                Case Keys.F3
                    Call StartOption_GRUPA_SIROVINA()
                Case Keys.F4
                    Call StartOption_KATEGORIJA_SIROVINA()
                Case Keys.F5
                    Call StartOption_Graf_TEXT()
                Case Keys.F6
                    Call StartOption_Graf_ALL()
                Case Keys.OemPlus
                    Call StartOption_Graf_PLUS()
                Case Keys.OemMinus
                    Call StartOption_Graf_MINUS()
                Case Keys.Left
                    Call StartOption_Graf_LEFT()
                    ' Only the arrow keys are marked handled, so the focused control does not also
                    ' act on them.
                    e.Handled = True
                Case Keys.Right
                    Call StartOption_Graf_RIGHT()
                    e.Handled = True
                Case Keys.F8
                    Call StartOption_Graf_LEFT_ALL()
                Case Keys.F9
                    Call StartOption_Graf_RIGHT_ALL()
                Case Keys.F7
                    Call StartOption_PRINT()
                Case Keys.Enter
                    Call StartOption_PREGLED_PODATAKA()
                Case Keys.F10
                    ' ShowDialog blocks this form until the calculator closes.
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    Call StartOption_PONISTI_PRETRAGU()
                Case Keys.F12
                    Call StartOption_FILTER()
                Case Keys.Escape
                    ' Setting DialogResult on a modally shown form closes it with Cancel.
                    Me.DialogResult = DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3294001" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
End Class
