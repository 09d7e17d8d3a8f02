' Runs the control's whole initialization from one public entry point: it blanks two labels, then
' calls the string, view, display and user-setting setup routines in that fixed order, logging any
' exception rather than rethrowing it.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinGrid
Imports BluePOS.SharedFunctions_Grid

Imports Newtonsoft.Json

Partial Public Class UserControl_KONOBAR_TOUCH
    Inherits System.Windows.Forms.UserControl

    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid

#Region "MAIN___INIT_____A_L_L"


    ' DO NOT ADD CODE LINES above this function
    Public Sub MAIN_INIT_____A_L_L()

        Try
            '///////////////////////
            lbl_nefiskal_racuni_info.Text = ""
            lbl_nefiskal_napojnice_info.Text = ""
            SetAllStaticStrings() 'STRINGOVI U USERCONTROL!!!
            View_Info_INIT_MAIN()
            Display_GUI()
            INIT_BaseOnUserSettings()
            '///////////////////////

        Catch ex As Exception
            ' A failure skips every later setup step, and the caller sees no error.
            Call mod_log_ErrorFileWrite("25011976000" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region


End Class
