Imports System.ComponentModel

Partial Public Class UserControl_ADMINISTRATOR
    Inherits UserControl

#Region " CONTROL TYPE VARIABLES "

#End Region

#Region " BACKGROUND WORKER VARIABLES "

#End Region

#Region " BACKGROUND WORKER END "

    ''' <summary>
    ''' Runs on the UI thread once the worker finishes. It restores the normal view, then either
    ''' reports the stored error or opens the screen chosen by Current_BWindex.
    ''' </summary>
    Private Sub bw_main_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        ' Anything thrown here lands in the Catch below. That covers the view switch, either
        ' dialog and whichever EndOption_ call runs. The user then sees one error box, and the
        ' wait flag is still cleared.
        Try
            ' Leave the wait view first, so the error box or the next screen is not drawn over it.
            SetView_NORMAL()

            ' Lets the restored view repaint before a modal dialog blocks the message loop.
            System.Windows.Forms.Application.DoEvents()

            ' The stored text is what separates a failed task from a finished one. VB's <> treats
            ' Nothing the same as "", so a string that was never assigned also counts as no error
            ' and falls through to the Select.
            If Current_BW_Error_String <> "" Then
                Dim var_ErrorMsg As String
                ' The Catch below runs ex.ToString through this same conversion. Both error paths
                ' therefore show the user text produced by mod_public_Get_DBase_ErrorMessage, not
                ' the raw input.
                var_ErrorMsg = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(Current_BW_Error_String)
                Dim MsgForm As New frm_Pub_MESSAGEBOX(var_ErrorMsg, Enum_MessageBox.MSG_ERROR)
                ' ShowDialog blocks until the user closes the box. The log entry and the flag
                ' reset after it only happen once the message has been dismissed.
                MsgForm.ShowDialog()

                ' The numeric prefix tags which handler wrote the log entry, so entries can be
                ' told apart in the error file.
                mod_LOG_ERRORS.mod_log_ErrorFileWrite("2304" & vbNewLine & var_ErrorMsg)
                ' Clear the flag before returning, or exit would stay blocked after a failed task.
                Me.var_IsPleaseWaitActive = False
                ' Leaving here skips the whole Select, so a failed task never opens its screen,
                ' whatever Current_BWindex holds.
                Exit Sub
            End If


            ' Case order does not matter because every value is distinct. An index with no Case
            ' here opens nothing, and the flag below is still cleared.
            Select Case Current_BWindex
                ' Indices 1 to 16 are set by the StartOption_OSN_PODACI_ methods further down.
                ' Each of those stores one number, and that number picks the EndOption_ method
                ' with the matching name here, for example 1 gives
                ' EndOption_OSN_PODACI_ARTIKLI_LISTA.
                Case 1 : EndOption_OSN_PODACI_ARTIKLI_LISTA()
                Case 2 : EndOption_OSN_PODACI_ARTIKLI_IMAGE_INFO()
                Case 3 : EndOption_OSN_PODACI_ARTIKLI_KPD_SIFRARNIK()

                ' Case 4 through Case 16 pair one to one with StartOption_OSN_PODACI_SIROVINE
                ' through StartOption_OSN_PODACI_TOUCH_SCREEN_GRUPE, in the same order as those
                ' methods appear below.
                Case 4 : EndOption_OSN_PODACI_SIROVINE()
                Case 5 : EndOption_OSN_PODACI_SIR_EXT_SIROVINE()
                Case 6 : EndOption_OSN_PODACI_SIR_EXT_EXTERNAL()
                Case 7 : EndOption_OSN_PODACI_KONOBARI()
                Case 8 : EndOption_OSN_PODACI_DOBAVLJACI()
                Case 9 : EndOption_OSN_PODACI_TVRTKE()
                Case 10 : EndOption_OSN_PODACI_NARUCITELJI()
                Case 11 : EndOption_OSN_PODACI_NAPOMENE_LIST()
                Case 12 : EndOption_OSN_PODACI_NAPOMENE_ARTIKLI()
                Case 13 : EndOption_OSN_PODACI_NARUDZBE_SLIJEDOVI()
                Case 14 : EndOption_OSN_PODACI_PDV_GRUPE()
                Case 15 : EndOption_OSN_PODACI_PNP_GRUPE()
                Case 16 : EndOption_OSN_PODACI_TOUCH_SCREEN_GRUPE()

                ' From 17 upward, every index set in a StartOption_ method needs a Case here with
                ' the same number. Otherwise the worker finishes and the user is left on the
                ' normal view with nothing opened.
                Case 17 : EndOption_OSN_PODACI_SMJENE()
                Case 18 : EndOption_OSN_PODACI_GRUPE_ARTIKALA()
                Case 19 : EndOption_OSN_PODACI_GRUPE_SIROVINA()
                Case 20 : EndOption_OSN_PODACI_STOLOVI()
                Case 21 : EndOption_OSN_PODACI_NACINI_PLACANJA()
                Case 22 : EndOption_OSN_PODACI_MJESTA_OTPREME()
                Case 23 : EndOption_OSN_PODACI_MJESTA_IZDAVANJA()

                Case 24 : EndOption_OSN_PODACI_TERASE()
                Case 25 : EndOption_OSN_PODACI_TERASE_STOLOVI()




                ' The DNEVNO financial reports use 30 to 45 and their PERIOD counterparts use 46
                ' to 61, always offset by 16. For example, 31 PO_KONOBARIMA pairs with 47, 34
                ' PO_GRUPAMA_ARTIKALA with 50, and 42 NAPOJNICE with 58.
                Case 30 : EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_OSNOVNO()
                Case 31 : EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KONOBARIMA()
                Case 32 : EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KONOBARIMA_PLACANJA()
                Case 34 : EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_GRUPAMA_ARTIKALA()
                ' 33 is listed after 34, but matching is by value, so the order of these lines has
                ' no effect.
                Case 33 : EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KATEGORIJAMA_ARTIKALA()
                Case 35 : EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_VRSTAMA_PLACANJA()
                Case 36 : EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_VRSTAMA_PLACANJA_POREZI()
                Case 37 : EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KASAMA()
                Case 38 : EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KASAMA_PLACANJA()
                Case 40 : EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_SMJENAMA()
                Case 41 : EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_SMJENI_KONOBARIMA_PLACANJA()

                ' Each PERIOD case here is its DNEVNO case above plus 16. Adding a new daily
                ' report with a period twin should keep that offset so the two stay aligned.
                Case 46 : EndOption_IZVJESCE_FINANCIJSKO_PERIOD_OSNOVNO()
                Case 47 : EndOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_KONOBARIMA()
                Case 48 : EndOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_KONOBARIMA_PLACANJA()
                Case 50 : EndOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_GRUPAMA_ARTIKALA()
                Case 49 : EndOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_KATEGORIJAMA_ARTIKALA()
                Case 51 : EndOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_VRSTAMA_PLACANJA()
                Case 52 : EndOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_VRSTAMA_PLACANJA_POREZI()
                Case 53 : EndOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_KASAMA()
                Case 54 : EndOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_KASAMA_PLACANJA()
                Case 56 : EndOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_SMJENAMA()
                Case 57 : EndOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_SMJENI_KONOBARIMA_PLACANJA()


                ' The MATERIJALNO reports follow the same pattern with an offset of 8. DNEVNO runs
                ' 62 to 69 and PERIOD runs 70 to 77, for example 62 PRODANI_ARTIKLI pairs with 70
                ' and 69 PO_GRUPAMA_KONOBAR with 77.
                Case 62 : EndOption_IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI()
                Case 63 : EndOption_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE()
                Case 64 : EndOption_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE_PO_PLACANJU()
                Case 65 : EndOption_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE_BEZ_PLACANJA()
                Case 66 : EndOption_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE_SVI_SKLAD_DOKUMENTI()
                Case 67 : EndOption_IZVJESCE_MATERIJALNO_DNEVNO_POSEBNO_IZVJESCE()
                Case 68 : EndOption_IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI_PO_GRUPAMA()
                Case 69 : EndOption_IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR()

                Case 70 : EndOption_IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI()
                Case 71 : EndOption_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE()
                Case 72 : EndOption_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE_PO_PLACANJU()
                Case 73 : EndOption_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE_BEZ_PLACANJA()
                Case 74 : EndOption_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE_SVI_SKLAD_DOKUMENTI()
                Case 75 : EndOption_IZVJESCE_MATERIJALNO_PERIOD_POSEBNO_IZVJESCE()
                Case 76 : EndOption_IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI_PO_GRUPAMA()
                Case 77 : EndOption_IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR()


                ' Indices 79 to 91 are listed out of numeric order, for example 83 before 82 and
                ' 88 before 84. Each still reaches only its own method.
                Case 79 : EndOption_IZVJESCE_POREZ_NA_POTROSNJU()
                Case 83 : EndOption_IZVJESCE_KNJIGA_NORMATIVA()
                Case 82 : EndOption_IZVJESCE_ARTIKALI_ODREDENE_SIROVINE()
                Case 80 : EndOption_IZVJESCE_TOP_LISTA_ARTIKALA()
                Case 81 : EndOption_IZVJESCE_PRODAJA_PO_SATIMA()
                Case 88 : EndOption_IZVJESCE_PRODAJA_ARTIKLA_PO_DANIMA()
                Case 84 : EndOption_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_OSNOVNO()
                Case 85 : EndOption_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA()
                Case 86 : EndOption_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA()
                Case 87 : EndOption_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA()
                Case 89 : EndOption_IZVJESCE_MJESECNI_PROMETI()
                Case 90 : EndOption_IZVJESCE_PROFIT()
                Case 91 : EndOption_IZVJESCE_KNJIGA_IZLAZNIH_RACUNA()

                ' The NAPOJNICE and PROMET_I_NAPOJNICE cases from 42 to 45 and 58 to 61 belong
                ' numerically to the financial blocks above. They keep the same 16 offset, for
                ' example 44 pairs with 60 and 45 with 61.
                Case 42 : EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_NAPOJNICE()
                Case 43 : EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_NAPOJNICE_KONOBAR()

                Case 58 : EndOption_IZVJESCE_FINANCIJSKO_PERIOD_NAPOJNICE()
                Case 59 : EndOption_IZVJESCE_FINANCIJSKO_PERIOD_NAPOJNICE_KONOBAR()

                Case 44 : EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_PROMET_I_NAPOJNICE()
                Case 60 : EndOption_IZVJESCE_FINANCIJSKO_PERIOD_PROMET_I_NAPOJNICE()

                Case 45 : EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_PROMET_I_NAPOJNICE_KONOBAR()
                Case 61 : EndOption_IZVJESCE_FINANCIJSKO_PERIOD_PROMET_I_NAPOJNICE_KONOBAR()


                ' The 200 range opens the PREGLEDI screens.
                Case 200 : EndOption_PREGLEDI_SVI_RACUNI()
                Case 201 : EndOption_PREGLEDI_SVI_RACUNI_ZA_DAN()
                Case 202 : EndOption_PREGLEDI_POSEBNI_RACUNI()
                Case 203 : EndOption_PREGLEDI_RACUNI_ZA_TVRTKE()
                Case 204 : EndOption_PREGLEDI_RACUNI_ZA_KRED_KARTICE()
                Case 205 : EndOption_PREGLEDI_RACUNI_PO_NACINU_PLACANJA()
                Case 206 : EndOption_PREGLEDI_RACUNI_PO_POJEDINIM_TVRTKAMA()
                Case 208 : EndOption_PREGLEDI_STORNIRANI_RACUNI()
                Case 209 : EndOption_PREGLEDI_LISTA_RACUNA_DETAIL_DNEVNO()
                Case 210 : EndOption_PREGLEDI_LISTA_RACUNA_DETAIL_PERIOD()
                Case 211 : EndOption_PREGLEDI_LISTA_RACUNA_DETAIL_VRIJEME()
                Case 212 : EndOption_PREGLEDI_LISTA_RACUNA_DETAIL_BROJEVI()
                Case 213 : EndOption_PREGLEDI_FISKALIZACIJA_NEPOTPISANI_RACUNI()
                Case 214 : EndOption_PREGLEDI_FISKALIZACIJA_PARAGON_RACUNI()
                Case 215 : EndOption_PREGLEDI_FISKALIZACIJA_NAKNADNO_DOSTAVLJENI_RACUNI()

                ' In the 300 range, entry and review screens for one document type sit at adjacent
                ' indices. UPIS takes the lower number and PREGLED the next one: PRIMKE 307/308,
                ' OTPIS 309/310, IZDATNICE 311/312, INVENTURA 314/315.
                Case 307 : EndOption_SKLADISTE_PRIMKE_UPIS()
                Case 311 : EndOption_SKLADISTE_IZDATNICE_UPIS()
                Case 309 : EndOption_SKLADISTE_OTPIS_UPIS()
                Case 308 : EndOption_SKLADISTE_PRIMKE_PREGLED()
                Case 312 : EndOption_SKLADISTE_IZDATNICE_PREGLED()
                Case 310 : EndOption_SKLADISTE_OTPIS_PREGLED()
                Case 315 : EndOption_SKLADISTE_INVENTURA_PREGLED()
                Case 314 : EndOption_SKLADISTE_INVENTURA_UPIS()
                Case 318 : EndOption_SKLADISTE_NEUSKLADENE_SIROVINE()
                Case 319 : EndOption_SKLADISTE_ANALIZA_SKLADISTA()
                Case 320 : EndOption_SKLADISTE_ANALIZA_NABAVA_UTROSAK_SKLADISTE()
                Case 321 : EndOption_SKLADISTE_REKALKULACIJA_SKLADISNIH_DOKUMENATA()


                ' Each STANJE_SKLADISTA variant takes a TRENUTNO/POVIJEST pair: DETALJNO uses
                ' 300/301 and OSNOVNO uses 302/303.
                Case 300 : EndOption_SKLADISTE_STANJE_SKLADISTA_DETALJNO_TRENUTNO()
                Case 301 : EndOption_SKLADISTE_STANJE_SKLADISTA_DETALJNO_POVIJEST()
                Case 302 : EndOption_SKLADISTE_STANJE_SKLADISTA_OSNOVNO_TRENUTNO()
                Case 303 : EndOption_SKLADISTE_STANJE_SKLADISTA_OSNOVNO_POVIJEST()
                Case 316 : EndOption_SKLADISTE_KALKULACIJA_ARTIKALA()
                Case 317 : EndOption_SKLADISTE_KALKULACIJA_ARTIKLA()
                Case 313 : EndOption_SKLADISTE_NABAVA_UTROSAK_SIROVINE()
                Case 304 : EndOption_SKLADISTE_KARTICA_SIROVINE()
                Case 305 : EndOption_SKLADISTE_KARTICA_SIROVINA_MULTI_U_PDF()
                Case 306 : EndOption_SKLADISTE_AUTO_KOREKCIJA_NORMATIVA()

                Case 322 : EndOption_SKLADISTE_EKSTERNE_PRIMKE()

                ' The 400 range opens the MANAGEMENT screens. Like the other groups, these cases
                ' are not in numeric order.
                Case 412 : EndOption_MANAGEMENT_KONZUMACIJE_LISTA()
                Case 413 : EndOption_MANAGEMENT_KONZUMACIJE_NAPLATA()
                Case 414 : EndOption_MANAGEMENT_KONZUMACIJE_UTROSAK_ARTIKALA()
                Case 415 : EndOption_MANAGEMENT_KONZUMACIJE_UTROSAK_SIROVINA()
                Case 416 : EndOption_MANAGEMENT_NAPOJNICE_IZDAVANJE()
                Case 417 : EndOption_MANAGEMENT_FISKALIZACIJA_UNOS_PARAGON_BROJEVA()
                Case 409 : EndOption_MANAGEMENT_E_RACUN_LISTA_ZALNONOR()
                Case 410 : EndOption_MANAGEMENT_E_RACUN_LISTA_CEKANJE()
                Case 411 : EndOption_MANAGEMENT_E_RACUN_LISTA_TRANSAKCIJSKI_RACUNI_ZA_TVRTKE()
                Case 418 : EndOption_MANAGEMENT_FISKALIZACIJA_DOSTAVA_NEPOTPISANIH_RACUNA()
                Case 419 : EndOption_MANAGEMENT_FISKALIZACIJA_DOSTAVA_ODABRANIH_RACUNA()
                Case 420 : EndOption_MANAGEMENT_FISKALIZACIJA_DOSTAVA_NEPOTPISANIH_NAPOJNICA()
                Case 421 : EndOption_MANAGEMENT_FISKALIZACIJA_DOSTAVA_ODABRANE_NAPOJNICE()
                Case 401 : EndOption_MANAGEMENT_RACUN_UREDIVANJE_STORNIRANJE()
                Case 402 : EndOption_MANAGEMENT_RACUN_UREDIVANJE_IZMJENA_PLACANJA()
                Case 406 : EndOption_MANAGEMENT_RACUN_UREDIVANJE_KARTICNO_PLACANJE()


                Case 428 : EndOption_MANAGEMENT_NARUDZBE_LISTA()
                Case 429 : EndOption_MANAGEMENT_NARUDZBE_UTROSAK_ARTIKALA()
                Case 430 : EndOption_MANAGEMENT_NARUDZBE_UTROSAK_ARTIKALA_RAZLIKA()
                Case 431 : EndOption_MANAGEMENT_NARUDZBE_UTROSAK_ARTIKALA_RAZLIKA_FULL()
                Case 432 : EndOption_MANAGEMENT_NARUDZBE_UTROSAK_SIROVINA()
                Case 433 : EndOption_MANAGEMENT_NARUDZBE_UTROSAK_SIROVINA_RAZLIKA()
                Case 422 : EndOption_MANAGEMENT_DNEVNI_POLOG()
                Case 423 : EndOption_MANAGEMENT_OTVORENI_STOLOVI()
                Case 426 : EndOption_MANAGEMENT_REZERVACIJE_STOLOVA_DNEVNO()
                Case 427 : EndOption_MANAGEMENT_REZERVACIJE_STOLOVA_PERIOD()
                Case 434 : EndOption_MANAGEMENT_PONUDE()
                Case 435 : EndOption_MANAGEMENT_NABAVNI_NALOZI()


                ' The 500 range holds the SERVIS options, and 502 is listed before 501.
                Case 500 : EndOption_SERVIS_START_TIME_LOG()
                Case 502 : EndOption_SERVIS_PODESAVANJE_ID_KASE()
                Case 501 : EndOption_SERVIS_LOG()
                Case 504 : EndOption_SERVIS_ADMINISTRATORI()

                ' 600 is the only index in its range and opens
                ' EndOption_SERVIS_EXTERNAL_IZVJESTAJI_KARTICE_M2PAY.
                Case 600 : EndOption_SERVIS_EXTERNAL_IZVJESTAJI_KARTICE_M2PAY()

            End Select

            ' Cleared only after the EndOption_ call returns. Exit therefore stays blocked while
            ' the chosen screen is being opened.
            var_IsPleaseWaitActive = False

        Catch ex As Exception
            ' The exception here may have come from an EndOption_ call that had already partly
            ' opened its screen. The handler does not undo that; it only reports the failure.
            Dim var_ErrorMsg As String
            var_ErrorMsg = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MsgForm As New frm_Pub_MESSAGEBOX(var_ErrorMsg, Enum_MessageBox.MSG_ERROR)
            MsgForm.ShowDialog()

            ' Unlike the stored-error path, which logs the converted message, this entry logs the
            ' full ex.ToString, including the stack trace.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("90125" & vbNewLine & ex.ToString)
            ' Same reset as on the error path, so one failure does not lock the exit option.
            Me.var_IsPleaseWaitActive = False
        End Try
    End Sub

#End Region


#Region " EXIT OPTION "

    ''' <summary>
    ''' At a BLAGAJNA licence, confirming runs the exit-update wait dialog and returns to login. For
    ''' any other licence type, confirming ends the whole process. Nothing happens while a
    ''' background task is running.
    ''' </summary>
    Sub StartOption_EXIT()

        ' Any exception from the dialogs, the licence lookup or the login focus calls is shown and
        ' logged below. The application then keeps running on the current screen.
        Try
            ' The worker's completion handler still expects this control and the main form to be
            ' present, so exit is refused until it has finished.
            If var_IsPleaseWaitActive = True Then Exit Sub

            ' Both branches below overwrite this value, so the empty start value never reaches the
            ' dialog.
            Dim str_Info As String = ""
            ' The question text depends on the licence type, because the two confirmations lead to
            ' different outcomes.
            If mod_CONFIGURATION.varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
                ' The BLAGAJNA text comes from the admin strings, because at that licence
                ' confirming leads back to login rather than closing the program.
                str_Info = mod_Language.str_UC_Admin_MsgBox_askAdminExit
            Else
                ' Every licence type other than BLAGAJNA shares the Konobar exit text, matching
                ' the End branch further down.
                str_Info = mod_Language.str_UC_Konobar_MsgBox_Exit
            End If

            ' MSG_QUESTION makes this a confirmation box, and the result is read from its
            ' DialogResult once it has closed.
            Dim MsgBox_IZLAZ As New frm_Pub_MESSAGEBOX(str_Info, Enum_MessageBox.MSG_QUESTION)
            MsgBox_IZLAZ.ShowDialog()
            ' Repaint the area the dialog covered before continuing with further modal work.
            Me.Refresh()
            ' DoEvents lets the pending repaint from Refresh be processed before the next dialog
            ' or the End statement runs.
            System.Windows.Forms.Application.DoEvents()

            ' Any result other than OK, including closing the box another way, falls through and
            ' leaves the program running on the current screen.
            If MsgBox_IZLAZ.DialogResult = Windows.Forms.DialogResult.OK Then

                ' Only BLAGAJNA returns to the login screen. For any other type, End stops the
                ' process at once without running further form code.
                If mod_CONFIGURATION.varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
                    ' The wait dialog gets var_parentForm, the UPDATE_WHEN_EXIT_ADMIN mode and the
                    ' admin-exit caption and description strings. The argument is assigned on the
                    ' next line, before the dialog is shown.
                    Dim MyAdminTimerUpdate As New frm_Pub_WAIT_INSIDE_THREAD(var_parentForm, Enum_Wait_SameThread.UPDATE_WHEN_EXIT_ADMIN, mod_Language.str_UC_Admin_WaitMsg_Main_EXIT_ADMIN, mod_Language.str_UC_Admin_WaitMsg_Desc_EXIT_ADMIN)
                    ' Set before ShowDialog so the wait dialog has the settings when its update
                    ' runs.
                    MyAdminTimerUpdate.var_Argument1 = var_OriginalDBSettings
                    ' ShowDialog blocks here until the wait dialog closes. The login box therefore
                    ' only gets focus after the exit update has finished.
                    MyAdminTimerUpdate.ShowDialog()
                    Me.Refresh()
                    ' The same Refresh and DoEvents pair as after the question box, so the area
                    ' the wait dialog covered is repainted before focus moves.
                    System.Windows.Forms.Application.DoEvents()

                    ' Select and then Focus put the caret in the password box, so the next user
                    ' can type straight away.
                    var_parentForm.UC_Login.TextBox_password.Select()
                    ' Focus only takes effect if the login control is visible and enabled at this
                    ' point. Select still marks the password box as the active control on its
                    ' container.
                    var_parentForm.UC_Login.TextBox_password.Focus()
                Else
                    End
                End If
            End If
        Catch ex As Exception
            ' Unlike the worker handler, this Catch does not touch var_IsPleaseWaitActive, because
            ' StartOption_EXIT never sets that flag.
            Dim var_ErrorMsg As String
            var_ErrorMsg = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MsgForm As New frm_Pub_MESSAGEBOX(var_ErrorMsg, Enum_MessageBox.MSG_ERROR)
            ' The error box is modal, so the log entry below is written only after it has been
            ' dismissed.
            MsgForm.ShowDialog()

            ' Distinct tag for failures in the exit path.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4343340026" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


#Region " START -END- OSN PODACI ARTIKLI "


    ''' <summary>
    ''' Each StartOption_ method follows the same pattern: show the wait view, store the index,
    ''' create a fresh worker and start it. The completion handler opens the screen whose Case
    ''' matches the index.
    ''' </summary>
    Public Sub StartOption_OSN_PODACI_ARTIKLI_LISTA()
        ' Any failure in the three steps is rethrown with a tag, so the caller, not this method,
        ' decides how to report it.
        Try
            ' Switch to the wait view before the worker starts, so the completion handler's
            ' SetView_NORMAL always has a view to undo.
            SetView_PLEASE_WAIT()
            ' Set before RunWorkerAsync so the index is already in place when the completion
            ' handler reads it. Index 1 reaches Case 1, EndOption_OSN_PODACI_ARTIKLI_LISTA.
            Current_BWindex = 1
            ' A new worker each time, because a BackgroundWorker whose task is still running
            ' cannot be started again.
            bw_main = New BackgroundWorker
            ' RunWorkerAsync returns at once and the completion handler runs later. The Handles
            ' clause needs bw_main to be a WithEvents field, and assigning the new instance to
            ' that field moves the RunWorkerCompleted wiring onto it.
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            ' The caller gets a new exception whose message starts with this tag and carries the
            ' original message. Its inner exception is the original's inner exception, not the
            ' original itself.
            Throw New Exception("Throw...22330000" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as StartOption_OSN_PODACI_ARTIKLI_LISTA, with only the index and the tag changed.
    ''' </summary>
    Public Sub StartOption_OSN_PODACI_ARTIKLI_IMAGE_INFO()
        Try
            SetView_PLEASE_WAIT()
            ' Index 2 leads the completion handler to EndOption_OSN_PODACI_ARTIKLI_IMAGE_INFO.
            Current_BWindex = 2
            bw_main = New BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            ' Every StartOption_ tag in this file is a different number, so the rethrown message
            ' shows which option failed to start.
            Throw New Exception("Throw...2232423400" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub StartOption_OSN_PODACI_ARTIKLI_KPD_SIFRARNIK()
        Try
            SetView_PLEASE_WAIT()
            ' Index 3 leads to EndOption_OSN_PODACI_ARTIKLI_KPD_SIFRARNIK.
            Current_BWindex = 3
            bw_main = New BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Throw New Exception("Throw...22775784666" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

#End Region

#Region " START -END- OSN PODACI SIROVINE "

    Public Sub StartOption_OSN_PODACI_SIROVINE()
        Try
            SetView_PLEASE_WAIT()
            ' Index 4 opens EndOption_OSN_PODACI_SIROVINE. If two options are started in a row,
            ' the later assignment to Current_BWindex decides which screen the handler opens.
            Current_BWindex = 4
            bw_main = New BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Throw New Exception("Throw...22330001" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub StartOption_OSN_PODACI_SIR_EXT_SIROVINE()
        Try
            SetView_PLEASE_WAIT()
            ' Index 5 leads to EndOption_OSN_PODACI_SIR_EXT_SIROVINE.
            Current_BWindex = 5
            bw_main = New BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Throw New Exception("Throw...22333451" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub StartOption_OSN_PODACI_SIR_EXT_EXTERNAL()
        Try
            SetView_PLEASE_WAIT()
            ' Index 6 leads to EndOption_OSN_PODACI_SIR_EXT_EXTERNAL.
            Current_BWindex = 6
            bw_main = New BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Throw New Exception("Throw...223384561" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub StartOption_OSN_PODACI_KONOBARI()
        Try
            SetView_PLEASE_WAIT()
            ' Index 7 leads to EndOption_OSN_PODACI_KONOBARI.
            Current_BWindex = 7
            bw_main = New BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Throw New Exception("Throw...22330003" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub StartOption_OSN_PODACI_DOBAVLJACI()
        Try
            SetView_PLEASE_WAIT()
            ' Index 8 leads to EndOption_OSN_PODACI_DOBAVLJACI.
            Current_BWindex = 8
            bw_main = New BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Throw New Exception("Throw...22330004" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub StartOption_OSN_PODACI_TVRTKE()
        Try
            SetView_PLEASE_WAIT()
            ' Index 9 leads to EndOption_OSN_PODACI_TVRTKE.
            Current_BWindex = 9
            bw_main = New BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Throw New Exception("Throw...22330005" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub StartOption_OSN_PODACI_NARUCITELJI()
        Try
            SetView_PLEASE_WAIT()
            ' Index 10 leads to EndOption_OSN_PODACI_NARUCITELJI.
            Current_BWindex = 10
            bw_main = New BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Throw New Exception("Throw...22330006" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub StartOption_OSN_PODACI_NAPOMENE_LIST()
        Try
            SetView_PLEASE_WAIT()
            ' Index 11 leads to EndOption_OSN_PODACI_NAPOMENE_LIST.
            Current_BWindex = 11
            bw_main = New BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Throw New Exception("Throw...22337337" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub StartOption_OSN_PODACI_NAPOMENE_ARTIKLI()
        Try
            SetView_PLEASE_WAIT()
            ' Index 12 leads to EndOption_OSN_PODACI_NAPOMENE_ARTIKLI.
            Current_BWindex = 12
            bw_main = New BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Throw New Exception("Throw...2233537" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub StartOption_OSN_PODACI_NARUDZBE_SLIJEDOVI()
        Try
            SetView_PLEASE_WAIT()
            ' Index 13 leads to EndOption_OSN_PODACI_NARUDZBE_SLIJEDOVI.
            Current_BWindex = 13
            bw_main = New BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Throw New Exception("Throw...24687565656" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub StartOption_OSN_PODACI_PDV_GRUPE()
        Try
            SetView_PLEASE_WAIT()
            ' Index 14 leads to EndOption_OSN_PODACI_PDV_GRUPE.
            Current_BWindex = 14
            bw_main = New BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Throw New Exception("Throw...22330007" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub StartOption_OSN_PODACI_PNP_GRUPE()
        Try
            SetView_PLEASE_WAIT()
            ' Index 15 leads to EndOption_OSN_PODACI_PNP_GRUPE.
            Current_BWindex = 15
            bw_main = New BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Throw New Exception("Throw...22330008" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub StartOption_OSN_PODACI_TOUCH_SCREEN_GRUPE()
        Try
            SetView_PLEASE_WAIT()
            ' Index 16 leads to EndOption_OSN_PODACI_TOUCH_SCREEN_GRUPE, the last index in the
            ' OSN_PODACI start methods here.
            Current_BWindex = 16
            bw_main = New BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            ' The rethrown exception carries only ex.Message and the inner exception. The original
            ' exception object and its stack trace are not attached.
            Throw New Exception("Throw...22365408" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

#End Region


End Class
