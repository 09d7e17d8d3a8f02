Partial Public Class frm_Izvj_Rest_PRODAJA_ARTIKLA_PO_DANIMA
    Inherits Form

    Public Sub StartOption_EMAIL_SEND()
        Try

            'PRODAJA_ARTIKLA_PO_DANIMA_04.12.2015 - 04.12.2016 >> radi lakseg pronalaska datoteke
            'nazivprostora_napdevice i onda pocinje ostatak
            Dim full_file_name As String
            ' Only the two configuration values are trimmed. The dots in "dd.MM.yyyy" are literal
            ' characters, so a range of 04.12.2015 to 04.12.2016 ends the name with
            ' "04.12.2015-04.12.2016" under any culture.
            full_file_name = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " " + str_Report_Title_PRODAJA_ARTIKLA_PO_DANIMA + " " + Current_ResObj.Selected_Day_Start.ToString("dd.MM.yyyy") + "-" + Current_ResObj.Selected_Day_End.ToString("dd.MM.yyyy")

            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_PRODAJA_ARTIKLA_PO_DANIMA, full_file_name, Current_ResObj)

        Catch ex As Exception

            ' ShowDialog is modal, so the error is written to the log only after the user closes
            ' the message box.
            Dim obj As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            obj.ShowDialog()
            mod_log_ErrorFileWrite("455443300605" + vbNewLine + ex.ToString)

        End Try
    End Sub

End Class
