' Closes a waiter's open bill from the touch screen, either the whole bill or only the items
' picked in a multiselect dialog, and also runs the consumption (KONZUMACIJA) list, billing and
' closing and the action bound to custom button 1. Every closing path reads and sets the shared
' flag varConfig_ZAKLJUCAK_RACUNA_AKTIVNO at entry and clears it on each exit, including the
' Catch, so two closings can never overlap. A bill closing runs in a fixed order: commit grid
' edits, run the open-bill check in mod_ZAKLJUCAK, optionally send an auto order, convert the open
' bill to an archive bill, and run the main closing. Only after that does it delete or rewrite the
' open bill in the database and update the screen. A Nothing result from any mod_ZAKLJUCAK step
' cancels the closing before the database is changed.
Option Explicit On
Option Strict On
Imports Infragistics.Win.UltraWinGrid

Partial Public Class UserControl_KONOBAR_TOUCH
    Inherits System.Windows.Forms.UserControl

#Region " --------------------- ZAKLJUCAK RACUNA --------------------------------"
    ''' <param name="inRacunObj">OtvoreniRacun.Objekt</param>
    ''' <remarks>OK</remarks>
    Public Sub StartSelectedOption_ZAKLJUCAK_RACUNA(ByVal inRacunObj As cls_main_OTVORENI_RACUN, ByVal In_ZakljucakInfoObj As cls_main_RACUN_Info)

        ' Closes the whole open bill. Each early Exit Sub below clears the busy flag first; a path
        ' that skipped this would leave every later closing attempt returning at the guard.
        Try
            ' UpdateData commits any cell still being edited in the grid into its bound data, so
            ' the checks and totals below read the latest item values.
            Me.UltraGrid_Main.UpdateData()
            ' Re-entrancy guard: a second tap while a closing is in progress returns at once. The
            ' flag is set on the next line and is shared with split-bill and consumption closing.
            If varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = True Then Exit Sub
            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = True

            'KONTROLE PRIJE ZAKLJUCKA
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True Then
                ' When orders are licensed and configured as mandatory before billing, the bill
                ' cannot close while any item of v_Current_RACUN is still unordered. For example,
                ' a count of 2 unordered items shows an error and stops here, before anything is
                ' written.
                If varConfig_RAD_NARUDZBE.var_CONFIG_OBAVEZNA_PRIJE_RACUNA = True Then
                    Dim l_nenarucene As Integer = Me.v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NENARUCENE)
                    If l_nenarucene <> 0 Then
                        'prekidamo zakljucak racona
                        Dim frm_msg As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_BillStoppedUnorderedArticles, Enum_MessageBox.MSG_ERROR)
                        frm_msg.ShowDialog()
                        varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
                        Exit Sub
                    End If
                End If
            End If


            Dim l_ZakljucakOtvorenogRacunaRes As cls_main_OTVORENI_RACUN = Nothing
            ' The check step either returns Nothing, which cancels the closing with nothing
            ' written, or returns an open-bill object. The remaining steps then use that object in
            ' place of the caller's argument.
            l_ZakljucakOtvorenogRacunaRes = mod_ZAKLJUCAK.mod_Zakljucak_StartOption_ZAKLJUCAK_RACUNA_PROVJERA_OTVORENOG_RACUNA(inRacunObj, In_ZakljucakInfoObj)
            If l_ZakljucakOtvorenogRacunaRes Is Nothing Then
                varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
                Exit Sub
            Else
                inRacunObj = l_ZakljucakOtvorenogRacunaRes
            End If

            ' The grid edits are committed again and pending window messages are pumped so the
            ' screen repaints after the check step's dialogs and before the order and closing
            ' steps run.
            Me.UltraGrid_Main.UpdateData()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            ' With auto ordering on closing enabled, the items are ordered before the bill is
            ' converted and archived.
            If varConfig_RAD_NARUDZBE.var_CONFIG_ZAKLJUCAK_RACUNA_AUTO = True Then
                Me.StartSelectedOption_NARUDZBA_AUTO()
            End If

            'NAPOMENA: Udaljavanjem otvorenog konvertiram i napravim auto logoff
            Dim l_RacunArchive_OBJ As cls_main_RACUN = mod_OBJECT_TO_OBJECT.mod_object_to_object_Get_RACUN_ARCHIVE_From_RACUN_OTVORENI(inRacunObj)

            'ZAKLJUCAK RACUNA
            Dim l_ZakljucakRacunaRes As cls_main_RACUN = Nothing
            ' The main closing works on the archive copy. A Nothing result stops here, so the open
            ' bill is not deleted and stays on the table.
            l_ZakljucakRacunaRes = mod_ZAKLJUCAK.mod_Zakljucak_StartOption_ZAKLJUCAK_RACUNA_MAIN(l_RacunArchive_OBJ, In_ZakljucakInfoObj)
            If l_ZakljucakRacunaRes Is Nothing Then
                varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
                Exit Sub
            End If

            'DBase - Delete OtvoreniRacun
            var_DatabaseObject.DBase_Konobar_Delete_OTVORENI_RACUN_ALL(inRacunObj)
            'END - Delete OtvoreniRacun

            'VRACANJE OSTATKA NA ZAKLJUCAK (pretpostavljamo da placa cash
            If varConfig_RAD_RACUNI.varConfig_OSTATAK_CALCULATOR = True And l_ZakljucakRacunaRes.Racun_Placanje_MainCategory_ID = 2 Then
                ' The change-due calculator opens with the bill total only when it is enabled and
                ' the payment main category ID equals 2. Because And evaluates both operands,
                ' l_ZakljucakRacunaRes must not be Nothing here, which the check above guarantees.
                mod_KONOBAR.mod_StartOpt_StartOption_OSTATAK_ZA_VRACANJE_WITH_VALUE(l_ZakljucakRacunaRes.Total_Ukupno)
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()
            End If
            'VRACANJE OSTATKA NA ZAKLJUCAK

            Me.lbl_pred_racun.Text = l_ZakljucakRacunaRes.Racun_Full_Nr & " (" & l_ZakljucakRacunaRes.Total_Ukupno.ToString("####,##0.00") & ")"

            'KONTROLA - AUTO LOGOFF 
            mod_ZAKLJUCAK.mod_Zakljucak_RACUN_AUTO_LOGIN(l_ZakljucakRacunaRes)

            'CLEAR OF VARIABLES
            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
            'END - CLEAR OF VARIABLES

        Catch ex As Exception

            ' The busy flag is cleared before the message is shown, so a failed closing does not
            ' lock out the next attempt.
            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False

            'CLEAR OF VARIABLES
            Dim frm_msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_msg.ShowDialog()
            ' The full exception text, prefixed with this method's fixed code, goes to the error
            ' log file, while the user sees only ex.Message.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119760084" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Closes part of a table's bill. The user picks items, a new bill holding only those items is
    ''' checked and closed, and the unpicked items are written back as the table's open bill and
    ''' reloaded onto the screen.
    ''' </summary>
    Public Sub StartSelectedOption_ZAKLJUCAK_RACUNA_VISE_RACUNA_ZA_STOL(ByVal inRacunObj As cls_main_OTVORENI_RACUN, ByVal In_ZakljucakInfoObj As cls_main_RACUN_Info)
        Try
            Me.UltraGrid_Main.UpdateData()
            If varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = True Then Exit Sub
            ' This takes the same busy flag as whole-bill and consumption closing, so a split
            ' cannot start while another closing runs.
            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = True               'SetLock

            'KONTROLE PRIJE ZAKLJUCAK
            If inRacunObj.Stavke_DView.Count = 0 Then
                ' An open bill with no items cannot be split, so the closing stops before the
                ' selection dialog opens. The message form is disposed on this path.
                Dim frm_msg As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_ZakljucakViseRacunaBezStavki, Enum_MessageBox.MSG_ERROR)
                frm_msg.ShowDialog()
                frm_msg.Dispose()
                varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
                Exit Sub
            End If
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True Then
                If varConfig_RAD_NARUDZBE.var_CONFIG_OBAVEZNA_PRIJE_RACUNA = True Then
                    ' This is the same unordered-items rule as whole-bill closing. It counts on
                    ' v_Current_RACUN, so any unordered item on the table blocks the split, even
                    ' one that would not be selected.
                    Dim l_nenarucene As Integer = Me.v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NENARUCENE)
                    If l_nenarucene <> 0 Then
                        'prekidamo zakljucak racona
                        Dim frm_msg As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_BillStoppedUnorderedArticles, Enum_MessageBox.MSG_ERROR)
                        frm_msg.ShowDialog()
                        frm_msg.Dispose()
                        varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
                        Exit Sub
                    End If
                End If
            End If
            'KONTROLE PRIJE ZAKLJUCAK

            'SELECT STAVKE
            Dim frm_Search As New frm_Konobar_LISTA_OTVORENI_RACUNI_STAVKE_MULTISELECT(mod_STARTUP.ObjSkin_FORMS, Enum_FormRacuniStavkeMultiselect.VISE_RACUNA_ZA_STOL)
            ' The dialog receives the open bill and returns two tables, Res_StavkeDTable_SELECTED
            ' and Res_StavkeDTable_REST. The code below uses the first for the new bill and the
            ' second for what stays open.
            frm_Search.SetData(inRacunObj)
            frm_Search.ShowDialog()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            ' Any result other than OK, such as cancel, leaves the open bill unchanged and only
            ' releases the busy flag.
            If frm_Search.DialogResult <> DialogResult.OK Then
                varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
                Exit Sub
            End If

            'KREIRANJE NOVOG OTVORENOG RACUNA SA ODABRANIM STAVKAMA RACUNA
            Dim l_Current_BILL_RES As cls_main_OTVORENI_RACUN
            ' The new bill is built from the copy returned by Current_BILL.Get_COPY and receives
            ' the selected items table. Its view is then rebound to that table's DefaultView,
            ' because counts and totals read Stavke_DView and would otherwise still see the old
            ' items.
            l_Current_BILL_RES = frm_Search.Current_BILL.Get_COPY()
            l_Current_BILL_RES.Stavke_DTable = frm_Search.Res_StavkeDTable_SELECTED
            l_Current_BILL_RES.Stavke_DView = l_Current_BILL_RES.Stavke_DTable.DefaultView

            ' Totals must be recalculated after swapping the items. Otherwise the closed bill
            ' would carry the full bill's totals; for example, picking 2 of 5 items must total
            ' only those 2.
            l_Current_BILL_RES.Recalculate_TOTALS()
            'KREIRANJE NOVOG OTVORENOG RACUNA SA ODABRANIM STAVKAMA RACUNA

            'ZAKLJUCAK
            Dim l_ZakljucakOtvorenogRacunaRes As cls_main_OTVORENI_RACUN = Nothing
            ' The check step runs on the split bill. Nothing cancels before anything is archived
            ' or the remaining items are saved, so the table keeps all its items.
            l_ZakljucakOtvorenogRacunaRes = mod_ZAKLJUCAK.mod_Zakljucak_StartOption_ZAKLJUCAK_RACUNA_PROVJERA_OTVORENOG_RACUNA(l_Current_BILL_RES, In_ZakljucakInfoObj)
            If l_ZakljucakOtvorenogRacunaRes Is Nothing Then
                varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
                Exit Sub
            Else
                l_Current_BILL_RES = l_ZakljucakOtvorenogRacunaRes
            End If

            Me.UltraGrid_Main.UpdateData()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            If varConfig_RAD_NARUDZBE.var_CONFIG_ZAKLJUCAK_RACUNA_AUTO = True Then
                Me.StartSelectedOption_NARUDZBA_AUTO()
            End If

            'NAPOMENA: Udaljavanjem otvorenog konvertiram i napravim auto logoff
            Dim l_RacunArchive_OBJ As cls_main_RACUN = mod_OBJECT_TO_OBJECT.mod_object_to_object_Get_RACUN_ARCHIVE_From_RACUN_OTVORENI(l_Current_BILL_RES)

            'ZAKLJUCAK RACUNA
            Dim l_ZakljucakRacunaRes As cls_main_RACUN = Nothing
            ' If the main closing returns Nothing, the remaining items are not written back, and
            ' the open bill in the database still holds every item.
            l_ZakljucakRacunaRes = mod_ZAKLJUCAK.mod_Zakljucak_StartOption_ZAKLJUCAK_RACUNA_MAIN(l_RacunArchive_OBJ, In_ZakljucakInfoObj)
            If l_ZakljucakRacunaRes Is Nothing Then
                varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
                Exit Sub
            End If
            'ZAKLJUCAK 

            Me.lbl_pred_racun.Text = l_ZakljucakRacunaRes.Racun_Full_Nr & " (" & l_ZakljucakRacunaRes.Total_Ukupno.ToString("####,##0.00") & ")"

            '----------------------------------
            'SAVE REST STAVKE FROM SPLIT STRING
            '----------------------------------
            'Create object with REST STAVKE REPLACED with old StavkeDtable
            v_Current_RACUN.Stavke_DTable = frm_Search.Res_StavkeDTable_REST
            ' The table's open bill keeps its own object but receives the unpicked items. Its view
            ' is rebound and its totals recalculated; for example, 5 items with 2 closed leaves 3
            ' items and the totals of those 3.
            v_Current_RACUN.Stavke_DView = v_Current_RACUN.Stavke_DTable.DefaultView
            v_Current_RACUN.Recalculate_TOTALS()

            ' Only a non-empty remainder is written back. When every item was picked, the open
            ' bill record is not updated here.
            If v_Current_RACUN.Stavke_DView.Count <> 0 Then
                var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(v_Current_RACUN)
            End If

            ' START_WORK reloads the control with the remaining bill, so the grid and totals show
            ' what is still open on the table.
            START_WORK(v_Current_RACUN, True)

            'CLEAR OF VARIABLES
            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
            'END - CLEAR OF VARIABLES

        Catch ex As Exception

            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False

            ' The error text shown here is derived from the full exception text through
            ' mod_public_Get_DBase_ErrorMessage, unlike whole-bill closing, which shows
            ' ex.Message.
            Dim str_msg As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm_msg As New frm_Pub_MESSAGEBOX(str_msg, Enum_MessageBox.MSG_ERROR)
            frm_msg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119760085" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region " --------------------- KONZUMACIJE --------------------------------"
    ''' <summary>
    ''' Shows the consumption options menu and dispatches on the text of the pressed button. A
    ''' result other than OK, or text matching none of the three buttons, does nothing.
    ''' </summary>
    Public Sub StartSelectedOption_KONZUMACIJE()
        Try

            Dim frm_KonzOpt_REZ_Frm As New frm_Manag_KONZUMACIJA_Options
            frm_KonzOpt_REZ_Frm.ShowDialog()
            If frm_KonzOpt_REZ_Frm.DialogResult = DialogResult.OK Then
                Select Case frm_KonzOpt_REZ_Frm.str_Selected_Text
                    Case str_Btn_LISTA_KONZUMACIJA : StartSelectedOption_KONZUMACIJE_LISTA()
                    Case str_Btn_NAPLATA_KONZUMACIJA : StartSelectedOption_KONZUMACIJE_NAPLATA()
                    ' Consumption closing is given the control's current open bill.
                    Case str_Btn_ZAKLJUCAK_KONZUMACIJE : StartSelectedOption_KONZUMACIJE_ZAKLJUCAK(Me.v_Current_RACUN)
                End Select
            End If

        Catch ex As Exception
            Dim frm_msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_msg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119760086" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the open bill as a consumption instead of a sale. It converts the bill to a
    ''' consumption item, runs the consumption closing, optionally auto-orders, deletes the open
    ''' bill, and returns to the main start screen. It shares the busy flag with bill closing.
    ''' </summary>
    Public Sub StartSelectedOption_KONZUMACIJE_ZAKLJUCAK(ByVal inOtvRacunObj As cls_main_OTVORENI_RACUN)
        Try
            Me.UltraGrid_Main.UpdateData()
            If varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = True Then Exit Sub
            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = True

            ' The emptiness check reads v_Current_RACUN rather than the argument; both callers in
            ' this file pass v_Current_RACUN. The message is shown in the timed message box.
            If Me.v_Current_RACUN.Stavke_DView.Count = 0 Then
                Dim Frm As New frm_Pub_MESSAGEBOX_TIMER(mod_LANGUAGE.str_UC_Konobar_MsgBox_NoArticles, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                Frm.ShowDialog()
                varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
                Exit Sub
            End If

            ' The consumption object is built from the argument, and the closing step returns
            ' Nothing to cancel.
            Dim objAddKonzumacija As cls_man_KONZUMACIJA_Item = mod_OBJECT_TO_OBJECT.mod_object_to_object_Get_KONZUMACIJA_From_RACUN_OTVORENI(inOtvRacunObj)
            Dim objKonzumacija As cls_man_KONZUMACIJA_Item = mod_ZAKLJUCAK.mod_Zakljucak_StartOption_ZAKLJUCAK_KONZUMACIJE(objAddKonzumacija)

            ' On cancel the flag is released before the open bill is deleted, so the table keeps
            ' its bill.
            If objKonzumacija Is Nothing Then
                varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
                Exit Sub
            End If

            ' Auto ordering runs only after the consumption was closed successfully, just as in
            ' bill closing.
            If varConfig_RAD_NARUDZBE.var_CONFIG_ZAKLJUCAK_RACUNA_AUTO = True Then
                Me.StartSelectedOption_NARUDZBA_AUTO()
            End If

            'DBase - Delete OtvoreniRacun
            var_DatabaseObject.DBase_Konobar_Delete_OTVORENI_RACUN_ALL(Me.v_Current_RACUN)
            'END - Delete OtvoreniRacun

            'REFRESH GRID
            mod_STARTUP.memfrm_frmMain.UC_BPOS_START___M_A_I_N()

            'CLEAR OF VARIABLES
            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
            'END - CLEAR OF VARIABLES

        Catch ex As Exception
            ' The busy flag is cleared first, so a failed consumption closing does not block later
            ' closings.
            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False

            'CLEAR OF VARIABLES
            Dim frm_msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_msg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119760087" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' This is a read-only path: the query dialog collects a filter, and on OK the matching
    ''' consumption headers are loaded and shown in the list form. It does not touch the busy flag.
    ''' </summary>
    Public Sub StartSelectedOption_KONZUMACIJE_LISTA()
        Try
            Dim frm_KonzLista_QUERY_Frm As New frm_Manag_KONZUMACIJA_Query
            frm_KonzLista_QUERY_Frm.ShowDialog()

            If frm_KonzLista_QUERY_Frm.DialogResult = DialogResult.OK Then

                ' The query object is passed to the database call exactly as the dialog filled it
                ' in.
                Dim objKonzumacije_LISTA As cls_man_KONZUMACIJA_List = var_DatabaseObject.DBase_Management_Get_KONZUMACIJA_ZAGLAVLJE(frm_KonzLista_QUERY_Frm.SelQueryObject)
                Dim frm_List As New frm_Manag_KONZUMACIJA_List
                frm_List.SetData(objKonzumacije_LISTA)
                frm_List.ShowDialog()

            End If

        Catch ex As Exception
            Dim frm_msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_msg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119760088" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Bills consumptions of one chosen customer. It picks the customer, builds a query for that
    ''' customer with an optional date range, loads the matching consumption headers, and opens the
    ''' billing form with a new bill header. Cancelling either dialog ends without creating
    ''' anything.
    ''' </summary>
    Public Sub StartSelectedOption_KONZUMACIJE_NAPLATA()
        Try
            Dim l_Osobe_LIST As cls_osn_OSOBA_List = var_DatabaseObject.DBase_Get_NARUCITELJI_LISTA(-1)
            Dim mem_Frm_OsobeSelect As New frm_Pub_SELECT_OSOBA
            mem_Frm_OsobeSelect.Osobe_LIST = l_Osobe_LIST
            mem_Frm_OsobeSelect.ShowDialog()

            If mem_Frm_OsobeSelect.DialogResult = DialogResult.OK Then

                Dim l_QUERY As New cls_man_KONZUMACIJA_Query
                ' The query is tied to the selected customer by both ID and name.
                l_QUERY.var_UseNarucitelj_ID = mem_Frm_OsobeSelect.Var_SelNarucitelj.ID
                l_QUERY.var_UseNarucitelj_Name = mem_Frm_OsobeSelect.Var_SelNarucitelj.Naziv
                ' The filter index and its description are set together, so the query carries a
                ' matching text for the filter it uses.
                l_QUERY.var_Filter_Index = 1
                l_QUERY.var_Filter_Description = str_OTVORENE_KONZUMACIJE

                If varConfig_RAD_KONZUMACIJE.varConfig_NAPLATA_KONZUMACIJE_PERIOD = True Then
                    mod_STARTUP.memFrm_Izvj_SelectPeriod.ShowDialog()
                    If mod_STARTUP.memFrm_Izvj_SelectPeriod.DialogResult = DialogResult.OK Then
                        Dim l_day_START As Date = mod_STARTUP.memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                        Dim l_day_END As Date = mod_STARTUP.memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                        ' The chosen period is widened to whole days: the start falls at 00:00:00
                        ' of the first day and the end at 23:59:59 of the last day. Picking a
                        ' single day therefore covers that day from its first to its last second.
                        l_QUERY.var_UseTime_Start = New Date(l_day_START.Year, l_day_START.Month, l_day_START.Day, 0, 0, 0)
                        l_QUERY.var_UseTime_End = New Date(l_day_END.Year, l_day_END.Month, l_day_END.Day, 23, 59, 59)
                    Else
                        ' Cancelling the period dialog ends the billing without querying the
                        ' database.
                        Exit Sub
                    End If
                Else
                    ' Without the period option, both time fields are set to Nothing, which for a
                    ' Date is its default value.
                    l_QUERY.var_UseTime_Start = Nothing
                    l_QUERY.var_UseTime_End = Nothing
                End If

                Dim objKonzumacije_LISTA As cls_man_KONZUMACIJA_List = var_DatabaseObject.DBase_Management_Get_KONZUMACIJA_ZAGLAVLJE(l_QUERY)

                'CREATE OBJECT
                Dim objRacun As New cls_main_RACUN
                ' The new bill header takes its waiter fields from the current open bill, its
                ' register from the register config, and its customer fields from the person
                ' selected above.
                objRacun.Konobar_ID = Me.v_Current_RACUN.Konobar_ID
                objRacun.Konobar_Name = Me.v_Current_RACUN.Konobar_Name
                objRacun.Konobar_OIB = Me.v_Current_RACUN.Konobar_OIB
                objRacun.Konobar_Oznaka = Me.v_Current_RACUN.Konobar_Oznaka
                objRacun.Konobar_Status = Me.v_Current_RACUN.Konobar_Status

                'NAPLATA KONZUMACIJA
                objRacun.Kasa_ID = varConfig_KASA_INFO.Kasa_ID
                objRacun.Kasa_Name = varConfig_KASA_INFO.Kasa_Name

                objRacun.Racun_Narucitelj_ID = mem_Frm_OsobeSelect.Var_SelNarucitelj.ID
                objRacun.Racun_Narucitelj_Name = mem_Frm_OsobeSelect.Var_SelNarucitelj.Naziv
                objRacun.Racun_Narucitelj_Adresa = mem_Frm_OsobeSelect.Var_SelNarucitelj.Adresa
                objRacun.Racun_Narucitelj_Mjesto = mem_Frm_OsobeSelect.Var_SelNarucitelj.Mjesto
                objRacun.Racun_Narucitelj_Napomena = mem_Frm_OsobeSelect.Var_SelNarucitelj.Zabiljeska
                objRacun.Racun_Narucitelj_OIB = mem_Frm_OsobeSelect.Var_SelNarucitelj.OIB
                'NAPLATA KONZUMACIJA

                'KREIRANJE ZAGLAVLJA RACUNA
                Dim obj_Konzumacije_NAPLATA As New cls_man_KONZUMACIJA_Naplata(objRacun, objKonzumacije_LISTA)
                ' The billing form opens in VIEW_EDIT mode with an object that combines the new
                ' bill header and the loaded consumption list.
                Dim Frm_Konzumacije_NAPLATE As New frm_Manag_KONZUMACIJA_Naplata(mod_CONSTANTS.Enum_DialogMode.VIEW_EDIT)

                Frm_Konzumacije_NAPLATE.SetData(obj_Konzumacije_NAPLATA)
                Frm_Konzumacije_NAPLATE.ShowDialog()

                ' An OK result means the bill was created. The screen is repainted first, then the
                ' information message is shown.
                If Frm_Konzumacije_NAPLATE.DialogResult = Windows.Forms.DialogResult.OK Then
                    Me.Refresh()
                    System.Windows.Forms.Application.DoEvents()
                    Dim FrmMsgBox As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.str_UC_Konobar_MsgBox_RacunIzKonzumacijaKreiran, mod_CONSTANTS.Enum_MessageBox.MSG_INFO)
                    FrmMsgBox.ShowDialog()
                End If

            End If

        Catch ex As Exception
            Dim frm_msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_msg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119760089" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " --------------------- OTHER --------------------------------"

    ''' <summary>
    ''' Runs the action configured for custom button 1, each case delegating to an existing option.
    ''' A value not listed does nothing. Errors here are only logged and no message is shown.
    ''' </summary>
    Public Sub StartSelectedOption_CUSTOM_1()
        Try

            Select Case varConfig_CUSTOM_OPTIONS.CustomOption_1_Enum
                Case Enum_CUSTOM_OPTIONS.KALKULATOR
                    mod_STARTUP.memFrm_Calculator.ShowDialog()

                Case Enum_CUSTOM_OPTIONS.LADICA
                    Dim print_ePosPrinter_Object As New cls_print_PRINTER_POS(varConfig_PRINTER_POS)
                    ' The drawer case sends the drawer print index to the POS printer with no data
                    ' arguments.
                    Call print_ePosPrinter_Object.StartOption_MAIN_PRINT(Enum_PrintIndex.PRINT___L_A_D_I_CA, Nothing, Nothing, Nothing)

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_VRSTE_PLACANJA1
                    ' The shared closing info is reset first so flags from an earlier closing do
                    ' not carry over. Then the discount-price prompt is enabled when configured,
                    ' and payment-type selection is requested before the whole-bill closing.
                    mod_ZAKLJUCAK.Pub_ZakljucakInfoObj.ResetAll()
                    If varConfig_RAD_RACUNI.varConfig_ODABIR_POPUSTNIH_CIJENA = True Then
                        mod_ZAKLJUCAK.Pub_ZakljucakInfoObj.Is_Ask_Popustne_Cijene = True
                    End If
                    mod_ZAKLJUCAK.Pub_ZakljucakInfoObj.Is_Vrsta_placanja = True
                    Me.StartSelectedOption_ZAKLJUCAK_RACUNA(Me.v_Current_RACUN, mod_ZAKLJUCAK.Pub_ZakljucakInfoObj)

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_GOTOVINA
                    Me.StartSelectedOption_ZAKLJUCAK_RACUNA_GOTOVINA()

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KARTICE
                    Me.StartSelectedOption_ZAKLJUCAK_RACUNA_KARTICE()

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KONZUMACIJE
                    Me.StartSelectedOption_KONZUMACIJE_ZAKLJUCAK(Me.v_Current_RACUN)

                Case Enum_CUSTOM_OPTIONS.POPUST_RACUN
                    Me.StartSelectedOption_AKCIJE_RACUN_POPUST_POSTOTAK()

                Case Enum_CUSTOM_OPTIONS.POPUST_STAVKA
                    Me.StartOption_POPUST_NA_STAVKU()

                Case Enum_CUSTOM_OPTIONS.NAPOMENA_STAVKA
                    Me.StartOption_NAPOMENA_STAVKA()

                Case Enum_CUSTOM_OPTIONS.RACUN_NAPOMENA
                    Me.StartSelectedOption_AKCIJE_RACUN_NAPOMENA()

                Case Enum_CUSTOM_OPTIONS.CIJENA_ARTIKLA
                    Me.StartOption_IZMJENA_CIJENE_STAVKE()

                Case Enum_CUSTOM_OPTIONS.UCITAVANJE_POPUSTNIH_CIJENA
                    Me.StartSelectedOption_AKCIJE_RACUN_POPUSTNE_CIJENE()

                Case Enum_CUSTOM_OPTIONS.IZVJESTAJI
                    Dim ObjKonoabr As New cls_osn_KONOBAR_Item
                    ObjKonoabr.ID = Me.v_Current_RACUN.Konobar_ID
                    ObjKonoabr.Naziv = Me.v_Current_RACUN.Konobar_Name
                    Dim l As Boolean
                    l = mod_KONOBAR.mod_StartOpt_StartOption_IZVJESTAJI_IZBORNIK(ObjKonoabr)
                    If l = True Then           'Ako je brisan racun
                        ' On a True result the current bill is reached through the main form's
                        ' UC_Konobar_TOUCH, marked as not in use, saved, and the main start screen
                        ' is shown.
                        mod_STARTUP.memfrm_frmMain.UC_Konobar_TOUCH.v_Current_RACUN.Is_Used = False
                        var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(mod_STARTUP.memfrm_frmMain.UC_Konobar_TOUCH.v_Current_RACUN)
                        mod_STARTUP.memfrm_frmMain.UC_BPOS_START___M_A_I_N()
                    End If

                Case Enum_CUSTOM_OPTIONS.PONUDE
                    Me.StartSelectedOption_IZBORNIK_LISTA_PONUDA()

                Case Enum_CUSTOM_OPTIONS.TVRTKE
                    mod_KONOBAR.mod_StartOpt_StartOption_TVRTKE(varConfig_KONOBAR_VODITELJ_USED)

                Case Enum_CUSTOM_OPTIONS.FISKALIZACIJA
                    mod_KONOBAR.mod_StartOpt_StartOption_FISKALIZACIJA_NAKNADNO_POTPISIVANJE(varConfig_KONOBAR_VODITELJ_USED)

                Case Enum_CUSTOM_OPTIONS.VAGA_KOLICINA
                    Me.StartOption_VAGA_KOLICINA_STAVKA()

                Case Enum_CUSTOM_OPTIONS.SLIJEDOVI
                    Me.StartSelectedOption_NARUDZBA_SLIJEDOVI()

                Case Enum_CUSTOM_OPTIONS.UKUPNA_NARUDZBA
                    Me.StartSelectedOption_NARUDZBA_UKUPNA()

                Case Enum_CUSTOM_OPTIONS.NARUDZBA_PONISTAVANJE_ALL
                    Me.StartSelectedOption_NARUDZBA_PONISTAVANJE_ALL()

                Case Enum_CUSTOM_OPTIONS.LISTA_STOLOVA
                    Me.StartOptionMain_POVRATAK_LISTA_STOLOVA()

                Case Enum_CUSTOM_OPTIONS.OSTATAK_ZA_VRACANJE
                    mod_KONOBAR.mod_StartOpt_StartOption_OSTATAK_ZA_VRACANJE()

                Case Enum_CUSTOM_OPTIONS.NAPOJNICE
                    Dim objKonobar As New cls_osn_KONOBAR_Item()
                    objKonobar.ID = Me.v_Current_RACUN.Konobar_ID
                    objKonobar.Naziv = Me.v_Current_RACUN.Konobar_Name
                    ' The tips option receives a waiter item holding only the ID and name copied
                    ' from the current open bill.
                    mod_KONOBAR.mod_StartOpt_StartOption_NAPOJNICE(objKonobar)

            End Select

        Catch ex As Exception
            ' Any failure is only written to the error log with this method's code; the user gets
            ' no message.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119760094" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
