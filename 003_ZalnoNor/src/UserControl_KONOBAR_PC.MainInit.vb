' Startup routine for this user control: it blanks two info labels, loads static strings, then
' applies user settings, catching and logging any exception instead of letting it escape.
Partial Public Class UserControl_KONOBAR_PC
    Inherits System.Windows.Forms.UserControl

    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid

    '------------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub MAIN_INIT_____A_L_L()

        Try

            lbl_nefiskal_racuni_info.Text = "" 'false napomena
            lbl_nefiskal_napojnice_info.Text = ""

            Call SetAllStaticStrings() 'staticni probajz

            Call INIT_BaseOnUserSettings()

        Catch ex As Exception
            ' If a step fails, the steps after it are skipped and the control stays only partly
            ' initialized, with the full exception text written to the error log.
            mod_log_ErrorFileWrite("250119770000" & vbNewLine + ex.ToString)
        End Try

    End Sub

End Class
