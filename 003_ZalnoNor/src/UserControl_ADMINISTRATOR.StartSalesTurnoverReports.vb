' Each public routine gathers the inputs for one sales or turnover report through modal dialogs
' and stores them in the control's shared Param_Input fields. It then switches the view to a
' waiting state and starts a fresh BackgroundWorker tagged with a report number in
' Current_BWindex. The Param_Input fields hold different types from one routine to the next
' (DateTime, String, Integer, an article item or a period object), so their meaning is fixed only
' by the Current_BWindex value written beside them. Each routine keeps the same order: inputs
' first, then SetView_PLEASE_WAIT, then the index, then a new worker and RunWorkerAsync.
' Cancelling any dialog ends the routine without starting a worker, and any failure is rethrown as
' a new exception whose message starts with a fixed marker text.
Imports BarcodeLib
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.ComponentModel
Imports Newtonsoft.Json
Imports System.IO.Ports
Imports Infragistics.Win.UltraWinToolbars
Imports System.Drawing.Printing
Imports System.Web


Partial Public Class UserControl_ADMINISTRATOR
    Inherits UserControl



    ''' <summary>
    ''' Asks for a KONOBAR row, then a period, and starts report 77. The row's id goes to
    ''' Param_Input_3 and its name to Param_Input_4, the period bounds go to Param_Input_1 and
    ''' Param_Input_2, and Param_Input_7 records whether the bounds are whole days or exact times.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR()

        Try
            'kreiraj 
            Dim List_Konobari As cls_osn_KONOBAR_List = var_DatabaseObject.DBase_Get_KONOBAR_LISTA(True)

            ' The selection dialog is disposed when the Using block ends, including on the Exit
            ' Sub paths below, so the chosen values are copied into fields before then.
            Using formSearch As New frm_Pub_LIST_SELECT_MEDIUM
            'postavke

            formSearch.enum_FormSelectMedData = Enum_SelectListMedium.KONOBARI

            formSearch.SetData(List_Konobari.Lista_DView)

            formSearch.ShowDialog()

            ' Only an OK result continues; closing the list any other way ends the routine with no
            ' field changed.
            If formSearch.DialogResult = Windows.Forms.DialogResult.OK Then

                ' These fields are written before the period dialog is shown, so cancelling the
                ' period later leaves them holding the chosen KONOBAR even though no worker is
                ' started.
                Param_Input_3 = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(formSearch.sel_Row.Cells("kn_id_pk").Value)
                Param_Input_4 = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(formSearch.sel_Row.Cells("kn_name").Value)

                ' The print-option flag picks the dialog: False gives a date-only period that is
                ' widened to whole days, True gives a dialog where exact start and end times are
                ' entered.
                If (varConfig_PRINT_OPTIONS.Config_SHOW_IZVJESTAJI_PERIOD_VRIJEME = False) Then

                    memFrm_Izvj_SelectPeriod.ShowDialog()

                    If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                        Dim varday_Start As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                        Dim varday_End As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                        ' Widened to whole days: a start picked at 14:30 becomes 00:00:00 of that
                        ' day and an end picked at 09:00 becomes 23:59:59 of its day, so both end
                        ' days are fully covered.
                        Param_Input_1 = New DateTime(varday_Start.Year, varday_Start.Month, varday_Start.Day, 0, 0, 0)
                        Param_Input_2 = New DateTime(varday_End.Year, varday_End.Month, varday_End.Day, 23, 59, 59)

                        ' Param_Input_7 records which dialog produced the bounds: PERIOD here,
                        ' VRIJEME in the timed branch.
                        Param_Input_7 = Enum_Period_Type.PERIOD

                    Else
                        ' Returning here skips the worker; the Using block still disposes the
                        ' selection dialog.
                        Exit Sub
                    End If

                Else

                    ' The message is set before ShowDialog so the reused timed dialog shows the
                    ' text for this report rather than whatever an earlier caller set.
                    memFrm_Izvj_SelectPeriod_WithTime.SetMessage(str_frmQueryPeriodTime_DESC_MATERIJALNO_PERIOD_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR)
                    memFrm_Izvj_SelectPeriod_WithTime.ShowDialog()

                    If memFrm_Izvj_SelectPeriod_WithTime.DialogResult = Windows.Forms.DialogResult.OK Then

                        Dim varday_Start As DateTime = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_Start
                        Dim varday_End As DateTime = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_End

                        ' Bounds from the timed dialog are passed on exactly as entered, with no
                        ' widening to whole days.
                        Param_Input_1 = varday_Start
                        Param_Input_2 = varday_End

                        Param_Input_7 = Enum_Period_Type.VRIJEME

                    Else
                        Exit Sub
                    End If
                End If

                ' The waiting view is set before the worker starts, so the screen changes while
                ' the report runs in the background.
                SetView_PLEASE_WAIT()

                ' Current_BWindex is written before RunWorkerAsync so it already holds this
                ' report's number when the work begins; a new BackgroundWorker is created for
                ' every run rather than reusing the previous one.
                Me.Current_BWindex = 77
                Me.bw_main = New BackgroundWorker
                Call Me.bw_main.RunWorkerAsync()

            End If
            End Using


        Catch ex As Exception

            ' The new exception's message joins a fixed marker text with the caught message, and
            ' it is given the caught exception's InnerException rather than the caught exception
            ' itself.
            Throw New Exception("Throw...223455232" + vbNewLine + ex.Message, ex.InnerException)

        End Try

    End Sub

    ''' <summary>
    ''' Lets the user pick one entry from the table returned by
    ''' mod_datatables_get_AKTIVNI_NEAKTIVNI. It then starts report 83 with that entry's FilterIndex
    ''' in Param_Input_1 and its FilterName in Param_Input_2.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_KNJIGA_NORMATIVA()

        Try

            Dim Lista_filter As DataTable = mod_datatables_get_AKTIVNI_NEAKTIVNI()

            Using formSearch As New frm_Pub_LIST_SELECT_SMALL
            'postavke

            formSearch.enum_CurFormSelectListSmall = Enum_SelectListSmall.LISTA_ARTIKALA_FILTER

            formSearch.SetData(Lista_filter)

            formSearch.ShowDialog()

            ' Refresh and DoEvents let the control repaint the area the closed dialog covered
            ' before the report is started.
            Me.Refresh()
            Application.DoEvents()

            If formSearch.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim varIndex_String As String

                ' The cell values are assigned straight to String variables, relying on Visual
                ' Basic's implicit conversion from the cell's Object value.
                varIndex_String = formSearch.sel_SortByRow.Cells("FilterIndex").Value
                Dim varNaziv_String As String = formSearch.sel_SortByRow.Cells("FilterName").Value

                ' Here these two fields hold strings, unlike the period routines, where the same
                ' fields hold DateTime bounds.
                Param_Input_1 = varIndex_String
                Param_Input_2 = varNaziv_String

                SetView_PLEASE_WAIT()

                ' Same start sequence as every routine in this class: index first, then a new
                ' worker, then RunWorkerAsync.
                Me.Current_BWindex = 83
                Me.bw_main = New BackgroundWorker
                Call Me.bw_main.RunWorkerAsync()

            End If
            End Using

        Catch ex As Exception

            Throw New Exception("Throw...22330055" + vbNewLine + ex.Message, ex.InnerException)

        End Try

    End Sub

    ''' <summary>
    ''' Needs no input; goes straight to the waiting view and starts report 82, leaving every
    ''' Param_Input field as the last routine set it.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_ARTIKLI_ODREDENE_SIROVINE()
        Try

            SetView_PLEASE_WAIT()

            Me.Current_BWindex = 82
            Me.bw_main = New BackgroundWorker
            Call Me.bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...22330057" + vbNewLine + ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Asks only for a period and starts report 80 with whole-day bounds in Param_Input_1 and
    ''' Param_Input_2; cancelling does nothing. Param_Input_7 is not written here, so it keeps
    ''' whatever value an earlier routine stored.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_TOP_LISTA_ARTIKALA()

        Try

            memFrm_Izvj_SelectPeriod.ShowDialog()

            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim varday_Start As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim varday_End As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                Param_Input_1 = New DateTime(varday_Start.Year, varday_Start.Month, varday_Start.Day, 0, 0, 0)
                Param_Input_2 = New DateTime(varday_End.Year, varday_End.Month, varday_End.Day, 23, 59, 59)

                SetView_PLEASE_WAIT()

                Me.Current_BWindex = 80
                Me.bw_main = New BackgroundWorker
                Call Me.bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...22330058" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as the top-list routine, with whole-day bounds, but starts report 81.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_PRODAJA_PO_SATIMA()

        Try

            memFrm_Izvj_SelectPeriod.ShowDialog()

            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim varday_Start As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim varday_End As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                Param_Input_1 = New DateTime(varday_Start.Year, varday_Start.Month, varday_Start.Day, 0, 0, 0)
                Param_Input_2 = New DateTime(varday_End.Year, varday_End.Month, varday_End.Day, 23, 59, 59)

                SetView_PLEASE_WAIT()

                Me.Current_BWindex = 81
                Me.bw_main = New BackgroundWorker
                Call Me.bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...637689007" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    ''' <summary>
    ''' Asks for an article, then a period, and starts report 88 with whole-day bounds in
    ''' Param_Input_1 and Param_Input_2 and a filled cls_osn_ARTIKAL_Item in Param_Input_3. Unlike
    ''' the KONOBAR routine, no Param_Input field is written unless both dialogs end with OK.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_PRODAJA_ARTIKLA_PO_DANIMA()

        Try
            'kreiraj 
            Dim List_Artikli As cls_osn_ARTIKAL_List = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(New cls_osn_ARTIKAL_List)

            Using formSearch As New frm_Pub_LIST_SELECT_MEDIUM
            'postavke

            formSearch.enum_FormSelectMedData = Enum_SelectListMedium.ARTIKLI

            formSearch.SetData(List_Artikli.Lista_DView)

            formSearch.ShowDialog()

            ' Only OK continues; any other result leaves all fields untouched.
            If formSearch.DialogResult = Windows.Forms.DialogResult.OK Then

                ' Every column of the selected row is copied into a standalone item, because the
                ' row belongs to the selection dialog, which is disposed at End Using while the
                ' worker may still be running.
                Dim varRowResult As cls_osn_ARTIKAL_Item = New cls_osn_ARTIKAL_Item

                ' Ids and codes go through the INTEGER helper, names through the TEXT helper,
                ' prices and percentages through the DOUBLE helper and the insertion time through
                ' the DATE helper.
                varRowResult.ID = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(formSearch.sel_Row.Cells("ar_id_pk").Value)
                varRowResult.SIFRA1 = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(formSearch.sel_Row.Cells("ar_sifra").Value)

                varRowResult.sifra_KPD = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(formSearch.sel_Row.Cells("ar_kpd_sifra").Value)
                varRowResult.JMJ = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(formSearch.sel_Row.Cells("ar_jmj").Value)
                varRowResult.Naziv = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(formSearch.sel_Row.Cells("ar_naziv").Value)

                varRowResult.Tip_Index = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(formSearch.sel_Row.Cells("ar_type").Value)
                varRowResult.Tip_Naziv = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(formSearch.sel_Row.Cells("ar_type_string").Value)

                varRowResult.Cijena = mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(formSearch.sel_Row.Cells("ar_cijena").Value)
                varRowResult.Cijena_Popust = mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(formSearch.sel_Row.Cells("ar_cijena_popust").Value)

                varRowResult.Kategorija_ID = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(formSearch.sel_Row.Cells("ar_kategorija_fk").Value)
                varRowResult.Kategorija_Naziv = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(formSearch.sel_Row.Cells("syak_name").Value)

                varRowResult.GrupaPica_ID = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(formSearch.sel_Row.Cells("ar_grupa_pica_fk").Value)
                varRowResult.GrupaPica_Naziv = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(formSearch.sel_Row.Cells("sypk_name").Value)

                varRowResult.GrupaArtikala_ID = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(formSearch.sel_Row.Cells("ar_grupa_fk").Value)
                varRowResult.GrupaArtikala_Naziv = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(formSearch.sel_Row.Cells("ga_name").Value)

                varRowResult.PNP_ID = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(formSearch.sel_Row.Cells("ar_pnp_fk").Value)
                varRowResult.PNP_Naziv = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(formSearch.sel_Row.Cells("gpnp_name").Value)
                varRowResult.PNP_Postotak = mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(formSearch.sel_Row.Cells("gpnp_postotak").Value)

                varRowResult.PDV_ID = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(formSearch.sel_Row.Cells("ar_pdv_fk").Value)
                varRowResult.PDV_Naziv = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(formSearch.sel_Row.Cells("gpdv_name").Value)
                varRowResult.PDV_Postotak = mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(formSearch.sel_Row.Cells("gpdv_postotak").Value)
                varRowResult.PDV_Type = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(formSearch.sel_Row.Cells("gpdv_type").Value)

                varRowResult.MjestoIzdavanja_ID = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(formSearch.sel_Row.Cells("ar_mjesto_izdavanja_fk").Value)
                varRowResult.MjestoIzdavanja_Naziv = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(formSearch.sel_Row.Cells("mi_oznaka").Value)

                varRowResult.VrijemeUnosa = mod_CONVERT_DATA_DB_To_APP_Get_DATE(formSearch.sel_Row.Cells("ar_time_inserted").Value)

                ' The period is asked for only after the article is chosen; cancelling it discards
                ' the built item and starts nothing.
                memFrm_Izvj_SelectPeriod.ShowDialog()

                If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                    Dim varday_Start As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                    Dim varday_End As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                    Param_Input_1 = New DateTime(varday_Start.Year, varday_Start.Month, varday_Start.Day, 0, 0, 0)
                    Param_Input_2 = New DateTime(varday_End.Year, varday_End.Month, varday_End.Day, 23, 59, 59)
                    ' Param_Input_3 here holds the whole article object, whereas the KONOBAR
                    ' routine puts an Integer id in the same field.
                    Param_Input_3 = varRowResult

                    SetView_PLEASE_WAIT()

                    Me.Current_BWindex = 88
                    Me.bw_main = New BackgroundWorker
                    Call Me.bw_main.RunWorkerAsync()

                End If

            End If
            End Using

        Catch ex As Exception

            Throw New Exception("Throw...223302312" + vbNewLine + ex.Message, ex.InnerException)

        End Try

    End Sub

    ''' <summary>
    ''' Period only, widened to whole days, starts report 84; cancelling does nothing.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_OSNOVNO()

        Try

            memFrm_Izvj_SelectPeriod.ShowDialog()

            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim varday_Start As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim varday_End As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                Param_Input_1 = New DateTime(varday_Start.Year, varday_Start.Month, varday_Start.Day, 0, 0, 0)
                Param_Input_2 = New DateTime(varday_End.Year, varday_End.Month, varday_End.Day, 23, 59, 59)

                SetView_PLEASE_WAIT()

                Me.Current_BWindex = 84
                Me.bw_main = New BackgroundWorker
                Call Me.bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...22331139" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub

    ''' <summary>
    ''' Period only, widened to whole days, starts report 85; cancelling does nothing.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA()
        Try
            memFrm_Izvj_SelectPeriod.ShowDialog()

            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim varday_Start As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim varday_End As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                Param_Input_1 = New DateTime(varday_Start.Year, varday_Start.Month, varday_Start.Day, 0, 0, 0)
                Param_Input_2 = New DateTime(varday_End.Year, varday_End.Month, varday_End.Day, 23, 59, 59)

                SetView_PLEASE_WAIT()

                Me.Current_BWindex = 85
                Me.bw_main = New BackgroundWorker
                Call Me.bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...22331239" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub

    ''' <summary>
    ''' Instead of two separate fields, the whole-day bounds are packed into one
    ''' cls_izvj_List_DNEVNI_PROMETI_Placanja object placed in Param_Input_1; Param_Input_2 is left
    ''' as an earlier routine set it.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_OSNOVNO()

        Try
            memFrm_Izvj_SelectPeriod.ShowDialog()

            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim varday_Start As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim varday_End As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                Dim var_StructInput_izvjestaja As New cls_izvj_List_DNEVNI_PROMETI_Placanja

                var_StructInput_izvjestaja.Selected_Day_Start = New DateTime(varday_Start.Year, varday_Start.Month, varday_Start.Day, 0, 0, 0)
                var_StructInput_izvjestaja.Selected_Day_End = New DateTime(varday_End.Year, varday_End.Month, varday_End.Day, 23, 59, 59)
                ' Izvjestaj_Index is the only difference from the SISTEMSKO routine: both start
                ' report 86, this one with 1 and that one with 0.
                var_StructInput_izvjestaja.Izvjestaj_Index = 1

                Me.Param_Input_1 = var_StructInput_izvjestaja

                SetView_PLEASE_WAIT()

                Me.Current_BWindex = 86
                Me.bw_main = New BackgroundWorker
                Call Me.bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...22331339" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    ''' <summary>
    ''' Identical to the OSNOVNO routine except that Izvjestaj_Index is 0; it also shares that
    ''' routine's error marker.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_SISTEMSKO()

        Try
            memFrm_Izvj_SelectPeriod.ShowDialog()

            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim varday_Start As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim varday_End As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                Dim var_StructInput_izvjestaja As New cls_izvj_List_DNEVNI_PROMETI_Placanja

                var_StructInput_izvjestaja.Selected_Day_Start = New DateTime(varday_Start.Year, varday_Start.Month, varday_Start.Day, 0, 0, 0)
                var_StructInput_izvjestaja.Selected_Day_End = New DateTime(varday_End.Year, varday_End.Month, varday_End.Day, 23, 59, 59)
                var_StructInput_izvjestaja.Izvjestaj_Index = 0

                Me.Param_Input_1 = var_StructInput_izvjestaja

                SetView_PLEASE_WAIT()

                Me.Current_BWindex = 86
                Me.bw_main = New BackgroundWorker
                Call Me.bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...22331339" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    ''' <summary>
    ''' Packs the whole-day bounds into a cls_izvj_List_DNEVNI_PROMETI_Placanja_Porezi object with
    ''' Izvjestaj_Index 0 in Param_Input_1 and starts report 87.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA()

        Try
            memFrm_Izvj_SelectPeriod.ShowDialog()

            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim varday_Start As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim varday_End As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                Dim var_StructInput_izvjestaja As New cls_izvj_List_DNEVNI_PROMETI_Placanja_Porezi

                var_StructInput_izvjestaja.Selected_Day_Start = New DateTime(varday_Start.Year, varday_Start.Month, varday_Start.Day, 0, 0, 0)
                var_StructInput_izvjestaja.Selected_Day_End = New DateTime(varday_End.Year, varday_End.Month, varday_End.Day, 23, 59, 59)
                var_StructInput_izvjestaja.Izvjestaj_Index = 0

                Me.Param_Input_1 = var_StructInput_izvjestaja

                SetView_PLEASE_WAIT()

                Me.Current_BWindex = 87
                Me.bw_main = New BackgroundWorker
                Call Me.bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...75656339" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub

    ''' <summary>
    ''' Asks only for a period, choosing the dialog by the same print-option flag as the KONOBAR
    ''' routine. It then starts report 79 with the bounds in Param_Input_1 and Param_Input_2 and the
    ''' period kind in Param_Input_7.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_POREZ_NA_POTROSNJU()

        Try

            ' PERIOD

            If varConfig_PRINT_OPTIONS.Config_SHOW_IZVJESTAJI_PERIOD_VRIJEME = False Then

                ' Flag False: date-only dialog, with bounds widened to 00:00:00 on the start day
                ' and 23:59:59 on the end day.
                memFrm_Izvj_SelectPeriod.ShowDialog()

                If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                    Dim varday_Start As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                    Dim varday_End As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                    Param_Input_1 = New DateTime(varday_Start.Year, varday_Start.Month, varday_Start.Day, 0, 0, 0)
                    Param_Input_2 = New DateTime(varday_End.Year, varday_End.Month, varday_End.Day, 23, 59, 59)

                    Param_Input_7 = Enum_Period_Type.PERIOD

                Else
                    ' Both cancel paths return before the worker is started.
                    Exit Sub
                End If

            Else

                ' The timed dialog gets its message before ShowDialog, and its bounds are passed
                ' on exactly as entered.
                memFrm_Izvj_SelectPeriod_WithTime.SetMessage(str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_KATEGORIJAMA_PICA)
                memFrm_Izvj_SelectPeriod_WithTime.ShowDialog()

                If memFrm_Izvj_SelectPeriod_WithTime.DialogResult = Windows.Forms.DialogResult.OK Then

                    Dim varday_Start As DateTime = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_Start
                    Dim varday_End As DateTime = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_End

                    Param_Input_1 = varday_Start
                    Param_Input_2 = varday_End

                    Param_Input_7 = Enum_Period_Type.VRIJEME

                Else
                    Exit Sub
                End If

            End If

            ' Reached only when one of the two dialogs returned OK, because each cancel path exits
            ' first.
            SetView_PLEASE_WAIT()

            Me.Current_BWindex = 79
            Me.bw_main = New BackgroundWorker
            Call Me.bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...2ewrw30" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub

    ''' <summary>
    ''' Needs no input; starts report 89 at once with the Param_Input fields unchanged.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_MJESECNI_PROMETI()
        Try
            SetView_PLEASE_WAIT()

            Me.Current_BWindex = 89
            Me.bw_main = New BackgroundWorker
            Call Me.bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...2233023430" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub

    ''' <summary>
    ''' Period only, widened to whole days, starts report 90; cancelling does nothing.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_PROFIT()

        Try

            memFrm_Izvj_SelectPeriod.ShowDialog()

            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim varday_Start As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim varday_End As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                Param_Input_1 = New DateTime(varday_Start.Year, varday_Start.Month, varday_Start.Day, 0, 0, 0)
                Param_Input_2 = New DateTime(varday_End.Year, varday_End.Month, varday_End.Day, 23, 59, 59)

                SetView_PLEASE_WAIT()

                Me.Current_BWindex = 90
                Me.bw_main = New BackgroundWorker
                Call Me.bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...223375530" + vbNewLine + ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Period only, widened to whole days, starts report 91; it shares its error marker with the
    ''' profit routine.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_KNJIGA_IZLAZNIH_RACUNA()
        Try
            memFrm_Izvj_SelectPeriod.ShowDialog()

            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim varday_Start As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim varday_End As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                Param_Input_1 = New DateTime(varday_Start.Year, varday_Start.Month, varday_Start.Day, 0, 0, 0)
                Param_Input_2 = New DateTime(varday_End.Year, varday_End.Month, varday_End.Day, 23, 59, 59)

                SetView_PLEASE_WAIT()

                Me.Current_BWindex = 91
                Me.bw_main = New BackgroundWorker
                Call Me.bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...223375530" + vbNewLine + ex.Message, ex.InnerException)
        End Try
    End Sub


    ''' <summary>
    ''' Needs no input; starts report 200 at once.
    ''' </summary>
    Public Sub StartOption_PREGLEDI_SVI_RACUNI()

        Try

            SetView_PLEASE_WAIT()

            Me.Current_BWindex = 200
            Me.bw_main = New BackgroundWorker
            Call Me.bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...22330041" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub

    ''' <summary>
    ''' Asks for a single day and starts report 201 with Param_Input_1 set to the start of that day;
    ''' no end bound is written.
    ''' </summary>
    Public Sub StartOption_PREGLEDI_SVI_RACUNI_ZA_DAN()

        Try
            'pitaj za dan
            memFrm_Izvj_SelectDay.ShowDialog()

            If memFrm_Izvj_SelectDay.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim varday_Start As DateTime = memFrm_Izvj_SelectDay.var_SelectedDay

                ' The three-argument DateTime constructor drops the time part, so a day picked at
                ' 16:45 becomes 00:00:00 of that day.
                Param_Input_1 = New DateTime(varday_Start.Year, varday_Start.Month, varday_Start.Day)

                SetView_PLEASE_WAIT()

                Me.Current_BWindex = 201
                Me.bw_main = New BackgroundWorker
                Call Me.bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...22330042" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub

End Class
