' Holds the card-payment texts and the sub that opens today's card-paid receipts. The sub first
' checks that the M2PAY integration is on and a card payment type name is set. It then loads
' today's receipt headers for that payment type from the database, copies them into a receipt list
' object and shows that list in the receipt list form in card-payment mode. When the check fails
' or any step throws, an error dialog is shown.
Imports BarcodeControl

Partial Module Module1

    Public str_frmArticlesDetails_MsgBox_Error_NoKPDSifrarnik As String = "Akcija je zaustavljena! Greška u učitavanju KPD šifrarnika!"


    Public frmManag_ChPayType_MAIN_STRING_KARTICNO_PLACANJE As String = "KARTIČNO PLAĆANJE"
    Public str_Btn_POKRENI_PLACANJE_KARTICOM As String = "Pokreni plaćanje karticom"
    Public frmManag_ChPayType_Fopt_CUSTOM_POKRENI_PLACANJE_KARTICOM As String = "F5 - Pokreni plaćanje karticom"
    Public frmManag_ChPayType_MsgBox_KarticnoPlacanje_ASK As String = "Pokretanje postupka kartičnog plaćanja?"
    Public str_UC_Admin_MsgBox_KARTICNO_PLACANJE_NOT_ALOWED As String = "Opcija nije dozvoljena iz jednog od slijedećih razloga: kartično plaćanje nije uključeno u sistemu, nije definirana kartična vrsta plaćanja ili nije dozvoljena naknadna naplata preko operatera kartica!"
    Public str_frmUserTools_Option_KarticnoPlacanje As String = "Kartično plaćanje"
    Public str_UC_Admin_tool_man_KARTICNO_PLACANJE As String = "Kartično plaćanje"
    Public str_Btn_AUTO_NAPLATA As String = "Auto naplata"
    Public frmManag_ChPayType_MsgBox_KarticnoPlacanje_DONE_OK As String = "Kartično plaćanje uspješno završeno."
    Public frmManag_ChPayType_MsgBox_KarticnoPlacanje_ALREADY_DONE As String = "Akcija nije dozvoljena! Kartično plaćanje je već izvršeno za odabrani račun!"
    Public str_frmVisePlacanja_MsgBox_Error_M2PAYNotAlowed As String = "Akcija nije dozvoljena! Zaključak računa sa više vrsta plaćanja ne smije sadržavati kartično plaćanje dok je uključen M2PAY integrirani mod rada."

    ''' <summary>
    ''' Lists today's receipts paid with the configured card payment type, so card terminal
    ''' settlement can be started on them. Any exception is shown to the user as an error message.
    ''' </summary>
    Public Sub StartSelectedOption_KARTICNO_PLACANJE()
        Try
            ' And does not short-circuit, so both parts are evaluated; the payment type ID is not
            ' tested here, only the name must be non-empty.
            If (varConfig_M2PAY.M2Pay_IsUsed And varConfig_M2PAY.M2Pay_Placanje_NAME <> "") Then
                ' The range is built from Now, from 00:00:00 to 23:59:59 of the current day, and
                ' is passed with the configured payment type ID and name.
                Dim PaymentType_List As cls_preg_Racuni_VRSTA_PLACANJA_List = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_BY_PAYTYPE(New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0), New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59), varConfig_M2PAY.M2Pay_Placanje_ID, varConfig_M2PAY.M2Pay_Placanje_NAME)
                Dim RacuniList As New cls_preg_Racuni_MAIN
                ' The form gets a copy of the table, and its view is taken from that copy, so
                ' sorting or filtering in the form acts on the copied rows.
                RacuniList.ListaRacuna_DTable = PaymentType_List.ListaRacuna_DTable.Copy
                RacuniList.ListaRacuna_DView = RacuniList.ListaRacuna_DTable.DefaultView

                Dim frm As New frm_Manag_RACUN_List
                frm.Enum_UserIndex = Enum_USER_WORK_INDEX.KONOBAR
                frm.Enum_UredivanjeRacunaIndex = Enum_UREDIVANJE_RACUNA_INDEX.KARTICNO_PLACANJE
                frm.SetData(RacuniList)
                frm.ShowDialog()
            Else
                ' Reached when the integration is off or no card payment type name is set; the
                ' text lists the possible reasons together.
                Dim frm As New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_KARTICNO_PLACANJE_NOT_ALOWED, Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()

            End If
        Catch ex As Exception
            ' Only the exception message is shown, and nothing is written to the error log here.
            Dim frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
        End Try
    End Sub

End Module
