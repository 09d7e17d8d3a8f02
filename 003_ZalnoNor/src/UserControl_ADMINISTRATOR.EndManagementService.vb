' Each public method here finishes an administrator menu option. It reads the value held in
' Param_Output (for some options also Param_Output_2, Param_Input_1 and Param_Input_2) and
' converts it to the type that option expects. It passes that value to a newly created form
' through SetData, or FillGridWithData, and then shows the form modally. A few methods reshape the
' data first: they copy a table into a new container, recompute totals and differences, build a
' view over the final table, or add masked columns. Several methods call
' memfrm_frmMain.StartAction_BrojNefiskaliziranihRacuna after the dialog closes. Any failure is
' rethrown as a new Exception whose message starts with a fixed marker text, followed by the
' caught message.
Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Declaring the local with a specific type converts Param_Output, so Param_Output must already
    ''' hold a cls_preg_Racuni_FISK2 when this runs; any other object makes the conversion fail, and
    ''' the failure is rethrown by the Catch below.
    ''' </summary>
    Public Sub EndOption_MANAGEMENT_E_RACUN_LISTA_TRANSAKCIJSKI_RACUNI_ZA_TVRTKE()
        Try
            Dim var_FilterData As cls_preg_Racuni_FISK2 = Param_Output
            Dim frm As New frm_Fisk2_RACUN_List
            frm.SetData(var_FilterData)
            frm.ShowDialog()
            ' This runs only after ShowDialog returns, so the main form's action works on whatever
            ' state the modal list left behind.
            memfrm_frmMain.StartAction_BrojNefiskaliziranihRacuna()
        Catch ex As Exception
            ' The marker text before the caught message lets a logged error be traced back to this
            ' method.
            Throw New Exception("Throw...876856466456" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the delivery and editing options, this method makes no main-form follow-up call after
    ''' the dialog closes.
    ''' </summary>
    Public Sub EndOption_MANAGEMENT_FISKALIZACIJA_UNOS_PARAGON_BROJEVA()
        Try
            Dim var_FilterData As cls_preg_Racuni_PERIOD = Param_Output
            Dim frm As New frm_Manag_RACUN_Paragon_Broj
            frm.SetData(var_FilterData)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...437324478675" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_MANAGEMENT_FISKALIZACIJA_DOSTAVA_NEPOTPISANIH_RACUNA()
        Try

            ' Here the form receives a list object that was already prepared, whereas the two
            ' selection options further down receive only a cls_preg_Racuni_PERIOD.
            Dim var_DataSelected As cls_preg_Racuni_FISK_NEPOTPISANI_List = Param_Output
            Dim frm As New frm_Manag_RACUN_Dostava_Nepotpisanih
            frm.SetData(var_DataSelected)
            frm.ShowDialog()
            memfrm_frmMain.StartAction_BrojNefiskaliziranihRacuna()
        Catch ex As Exception
            Throw New Exception("Throw...437323446675" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub


    Public Sub EndOption_MANAGEMENT_FISKALIZACIJA_DOSTAVA_ODABRANIH_RACUNA()
        Try

            ' The same cls_preg_Racuni_PERIOD type also feeds the paragon-number entry and the
            ' NAPOJNICA selection, so any change to that class affects all three forms.
            Dim var_DataPeriod As cls_preg_Racuni_PERIOD = Param_Output
            Dim frm As New frm_Manag_RACUN_Dostava_Odabranih
            frm.SetData(var_DataPeriod)
            frm.ShowDialog()
            memfrm_frmMain.StartAction_BrojNefiskaliziranihRacuna()
        Catch ex As Exception
            Throw New Exception("Throw...437323445675" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_MANAGEMENT_FISKALIZACIJA_DOSTAVA_NEPOTPISANIH_NAPOJNICA()
        Try

            ' This mirrors the unsigned-invoice delivery method but uses the NAPOJNICA list type
            ' and form; the main-form call afterwards is the same.
            Dim var_DataSelected As cls_preg_Napojnice_FISK_NEPOTPISANI_List = Param_Output
            Dim frm As New frm_Manag_NAPOJNICA_Dostava_Nepotpisanih
            frm.SetData(var_DataSelected)
            frm.ShowDialog()
            memfrm_frmMain.StartAction_BrojNefiskaliziranihRacuna()
        Catch ex As Exception
            Throw New Exception("Throw...456765775" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_MANAGEMENT_FISKALIZACIJA_DOSTAVA_ODABRANE_NAPOJNICE()
        Try

            Dim var_DataPeriod As cls_preg_Racuni_PERIOD = Param_Output
            Dim frm As New frm_Manag_NAPOJNICA_Dostava_Odabranih
            frm.SetData(var_DataPeriod)
            frm.ShowDialog()
            memfrm_frmMain.StartAction_BrojNefiskaliziranihRacuna()
        Catch ex As Exception
            Throw New Exception("Throw...8786785" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' STORNIRANJE and IZMJENA_PLACANJA share frm_Manag_RACUN_List, and only the
    ''' Enum_UredivanjeRacunaIndex value differs between them.
    ''' </summary>
    Public Sub EndOption_MANAGEMENT_RACUN_UREDIVANJE_STORNIRANJE()
        Try

            Dim var_DataSelected As cls_preg_Racuni_MAIN = Param_Output
            Dim frm As New frm_Manag_RACUN_List
            ' Both mode properties are set before SetData and ShowDialog, so the form already
            ' carries its user and editing mode when it receives the data and opens.
            frm.Enum_UserIndex = Enum_USER_WORK_INDEX.ADMINISTRATOR
            frm.Enum_UredivanjeRacunaIndex = Enum_UREDIVANJE_RACUNA_INDEX.STORNIRANJE
            frm.SetData(var_DataSelected)
            frm.ShowDialog()
            memfrm_frmMain.StartAction_BrojNefiskaliziranihRacuna()
        Catch ex As Exception
            Throw New Exception("Throw...55882052" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_MANAGEMENT_RACUN_UREDIVANJE_IZMJENA_PLACANJA()
        Try

            Dim var_DataSelected As cls_preg_Racuni_MAIN = Param_Output
            Dim frm As New frm_Manag_RACUN_List
            frm.Enum_UserIndex = Enum_USER_WORK_INDEX.ADMINISTRATOR
            frm.Enum_UredivanjeRacunaIndex = Enum_UREDIVANJE_RACUNA_INDEX.IZMJENA_PLACANJA
            frm.SetData(var_DataSelected)
            frm.ShowDialog()
            memfrm_frmMain.StartAction_BrojNefiskaliziranihRacuna()
        Catch ex As Exception
            Throw New Exception("Throw...55882053" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' This option receives a payment-type list instead of a cls_preg_Racuni_MAIN, so it builds one
    ''' before reusing the same list form in KARTICNO_PLACANJE mode.
    ''' </summary>
    Public Sub EndOption_MANAGEMENT_RACUN_UREDIVANJE_KARTICNO_PLACANJE()
        Try

            Dim VAR_RACUNI_LIST_VRSTA_PLACANJA As cls_preg_Racuni_VRSTA_PLACANJA_List = Param_Output
            Dim var_DataSelected As New cls_preg_Racuni_MAIN
            ' DataTable.Copy duplicates both structure and rows, so any edits made in the form
            ' change this copy and not the table held by the incoming list object.
            var_DataSelected.ListaRacuna_DTable = VAR_RACUNI_LIST_VRSTA_PLACANJA.ListaRacuna_DTable.Copy
            ' The view is taken from the copy, so the form displays the same rows it edits.
            var_DataSelected.ListaRacuna_DView = var_DataSelected.ListaRacuna_DTable.DefaultView
            Dim frm As New frm_Manag_RACUN_List
            frm.Enum_UserIndex = Enum_USER_WORK_INDEX.ADMINISTRATOR
            frm.Enum_UredivanjeRacunaIndex = Enum_UREDIVANJE_RACUNA_INDEX.KARTICNO_PLACANJE
            frm.SetData(var_DataSelected)
            ' No main-form follow-up runs here, unlike the STORNIRANJE and IZMJENA_PLACANJA
            ' options.
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55882056" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub


    Public Sub EndOption_MANAGEMENT_NARUDZBE_LISTA()
        Try
            Dim var_Filter_DataOBJ As cls_man_NARUDZBA_List = Param_Output
            Dim frm As New frm_Manag_NARUDZBA_List
            frm.SetData(var_Filter_DataOBJ)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...4300393212" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    Public Sub EndOption_MANAGEMENT_NARUDZBE_UTROSAK_ARTIKALA()
        Try
            Dim var_Filter_DataOBJ As cls_man_NARUDZBA_Utrosak_Artikala = Param_Output
            ' Totals are recomputed before the view is created, so the view wraps
            ' Result_DTable_FULL as ReCalculate_TOTAL leaves it.
            var_Filter_DataOBJ.ReCalculate_TOTAL()
            var_Filter_DataOBJ.Result_DView_FULL = var_Filter_DataOBJ.Result_DTable_FULL.DefaultView
            Dim frm As New frm_Manag_NARUDZBA_Utrosak_Artikala
            frm.SetData(var_Filter_DataOBJ)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...4534788567999" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub


    Public Sub EndOption_MANAGEMENT_NARUDZBE_UTROSAK_ARTIKALA_RAZLIKA_FULL()
        Try

            ' Combines two results: the order-side object from Param_Output and a
            ' cls_izvj_Mat_POSEBNO report from Param_Output_2 that supplies the invoice-side table
            ' and total.
            Dim var_Filter_DataOBJ As cls_man_NARUDZBA_Utrosak_Artikala_Razlika_Full = Param_Output
            Dim VAR_Result_DataOBJ As cls_izvj_Mat_POSEBNO = Param_Output_2
            var_Filter_DataOBJ.Result_DTable_Utrosak_RACUNI = VAR_Result_DataOBJ.ResultDTable
            var_Filter_DataOBJ.TOT_Total_RACUNI = VAR_Result_DataOBJ.Total
            ' The difference is order total minus invoice total; for example, orders of 150.00 and
            ' invoices of 120.00 give 30.00, and invoices above orders give a negative value.
            var_Filter_DataOBJ.TOT_Total_RAZLIKA = var_Filter_DataOBJ.TOT_Total_NARUDZBE - var_Filter_DataOBJ.TOT_Total_RACUNI
            ' The invoice table and all three totals are assigned before FILL_RESULT and the
            ' recalculation calls, so those calls run with the report data already in place.
            var_Filter_DataOBJ.FILL_RESULT()
            var_Filter_DataOBJ.ReCalculate_TABLE_AND_TOTALS()
            ' FILL_DTABLE_DETAILS is the only step that separates this FULL variant from the
            ' method below.
            var_Filter_DataOBJ.FILL_DTABLE_DETAILS()
            ' The view is built last, so it wraps whichever table Result_DTable_FULL refers to
            ' after the three calls above.
            var_Filter_DataOBJ.Result_DView_FULL = var_Filter_DataOBJ.Result_DTable_FULL.DefaultView
            Dim frm As New frm_Manag_NARUDZBA_Utrosak_Artikala_Razlika_Full
            frm.SetData(var_Filter_DataOBJ)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...4534788588799" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub


    Public Sub EndOption_MANAGEMENT_NARUDZBE_UTROSAK_ARTIKALA_RAZLIKA()
        Try

            ' Same sequence as the FULL variant but without FILL_DTABLE_DETAILS; keep the two in
            ' step when changing the totals logic.
            Dim var_Filter_DataOBJ As cls_man_NARUDZBA_Utrosak_Artikala_Razlika = Param_Output
            Dim VAR_Result_DataOBJ As cls_izvj_Mat_POSEBNO = Param_Output_2
            var_Filter_DataOBJ.Result_DTable_Utrosak_RACUNI = VAR_Result_DataOBJ.ResultDTable
            var_Filter_DataOBJ.TOT_Total_RACUNI = VAR_Result_DataOBJ.Total
            var_Filter_DataOBJ.TOT_Total_RAZLIKA = var_Filter_DataOBJ.TOT_Total_NARUDZBE - var_Filter_DataOBJ.TOT_Total_RACUNI
            var_Filter_DataOBJ.FILL_RESULT()
            var_Filter_DataOBJ.ReCalculate_TABLE_AND_TOTALS()
            var_Filter_DataOBJ.Result_DView_FULL = var_Filter_DataOBJ.Result_DTable_FULL.DefaultView
            Dim frm As New frm_Manag_NARUDZBA_Utrosak_Artikala_Razlika
            frm.SetData(var_Filter_DataOBJ)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...4534788567999" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_MANAGEMENT_NARUDZBE_UTROSAK_SIROVINA_RAZLIKA()
        Try

            ' The raw-material difference object goes to its form unchanged, with no totals or
            ' view prepared here.
            Dim var_Filter_DataOBJ As cls_man_NARUDZBA_Utrosak_Sirovina_Racuni_Razlika = Param_Output
            Dim frm As New frm_Manag_NARUDZBA_Utrosak_Sirovina_Racuni_Razlika
            frm.SetData(var_Filter_DataOBJ)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...4534788567999" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_MANAGEMENT_NARUDZBE_UTROSAK_SIROVINA()
        Try
            Dim var_Filter_DataOBJ As cls_man_NARUDZBA_Utrosak_Sirovina = Param_Output
            Dim frm As New frm_Manag_NARUDZBA_Utrosak_Sirovina
            frm.SetData(var_Filter_DataOBJ)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...7765647" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_MANAGEMENT_DNEVNI_POLOG()
        Try
            Dim var_List As cls_ser_DNEVNI_POLOG_List = Param_Output
            Dim frm As New frm_Service_Info_DNEVNI_POLOG_List
            frm.SetData(var_List)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55880077" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_MANAGEMENT_OTVORENI_STOLOVI()
        Try
            ' Param_Output is used directly as a DataTable here, not wrapped in a result class.
            Dim var_Filter As System.Data.DataTable = Param_Output
            Dim frm As New frm_Manag_OTVORENI_RACUN_List
            ' The edit flag is set before SetData, so the form has it before it loads the table
            ' and before it is shown.
            frm.Edit_Alowed = True
            frm.SetData(var_Filter)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55880079" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_MANAGEMENT_REZERVACIJE_STOLOVA_DNEVNO()
        Try
            Dim var_DataStolovi As cls_osn_TERASE_STOLOVI_List = Param_Output
            ' The daily layout needs two inputs: the table list from Param_Output and the
            ' reservations from Param_Output_2, passed to SetData in that order.
            Dim varDTable_Rezervacije As cls_man_REZERVACIJA_Lista = Param_Output_2
            Dim frm As New frm_Manag_REZERVACIJA_Shema
            frm.SetData(var_DataStolovi, varDTable_Rezervacije)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...40050084" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_MANAGEMENT_REZERVACIJE_STOLOVA_PERIOD()
        Try
            Dim ResultOBJ As cls_man_REZERVACIJA_Lista = Param_Output
            Dim frm As New frm_Manag_REZERVACIJA_Lista
            frm.SetData(ResultOBJ)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...22050085" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    Public Sub EndOption_MANAGEMENT_PONUDE()
        Try
            Dim ResultOBJ As cls_man_PONUDA_List = Param_Output
            ' The constructor receives False; no other form in this class takes a constructor
            ' argument.
            Dim frm As New frm_Manag_PONUDA_Lista(False)
            frm.SetData(ResultOBJ)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...22452285" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_MANAGEMENT_NABAVNI_NALOZI()
        Try
            Dim ResultOBJ As cls_man_NABAVNI_NALOG_List = Param_Output
            Dim frm As New frm_Manag_NABAVNI_NALOG_Lista
            frm.SetData(ResultOBJ)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...22253385" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_SERVIS_START_TIME_LOG()
        Try
            ' The result object is assembled here from the two input parameters and the output
            ' table, not taken ready-made from Param_Output.
            Dim ResultOBJ As New cls_ser_POKRETANJE_PROGRAMA
            ResultOBJ.Selected_Day_Start = Param_Input_1
            ResultOBJ.Selected_Day_End = Param_Input_2
            ResultOBJ.ResultDTable = Param_Output
            ' The view must be created after ResultDTable is assigned, because it is taken from
            ' that table's DefaultView.
            ResultOBJ.ResultDView = ResultOBJ.ResultDTable.DefaultView

            Dim frm As New frm_Service_Info_POKRETANJE_PROGRAMA
            frm.SetData(ResultOBJ)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...558803211" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    Public Sub EndOption_SERVIS_PODESAVANJE_ID_KASE()
        Try
            Dim var_Current_DataTable As System.Data.DataTable = Param_Output
            Dim frm As New frm_Service_Pod_Dod_KASA_List
            ' Besides the table, the form receives varConfig_KASA_INFO, the configuration it works
            ' against.
            frm.SetData(var_Current_DataTable, varConfig_KASA_INFO)
            frm.ShowDialog()
            ' Refresh and DoEvents let the control repaint and pending window messages run once
            ' the dialog has closed, before the result is read.
            Me.Refresh()
            Application.DoEvents()
            ' The form is not disposed after ShowDialog, so its CurrentKasaLIST can still be read
            ' here; this replaces var_DTable_KASE with the list as the dialog left it.
            var_DTable_KASE = frm.CurrentKasaLIST
        Catch ex As Exception
            Throw New Exception("Throw...322532" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    Public Sub EndOption_SERVIS_LOG()
        Try
            ' When access is switched off, an error message box is shown and the method returns
            ' before Param_Output is read, so the log form never opens.
            If varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Settings_PRISTUP_DA_NE = False Then
                Dim F_MB As New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_ACTION_STOPPED_SUPERADMIN, Enum_MessageBox.MSG_ERROR)
                F_MB.ShowDialog()
                Exit Sub
            End If
            Dim var_Result_DataOBJ As cls_ser_POVIJEST_AKTIVNOSTI_List = Param_Output
            Dim frm As New frm_Service_Info_POVIJEST_AKTIVNOSTI
            frm.SetData(var_Result_DataOBJ)
            frm.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...33456344" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_SERVIS_ADMINISTRATORI()
        Try
            Dim var_Current_DataTable As System.Data.DataTable = Param_Output
            ' The two columns are added to the table held in Param_Output itself; if that table
            ' already has columns with these names, Add throws and the Catch rethrows.
            var_Current_DataTable.Columns.Add("adm_password_stars", System.Type.GetType("System.String"))
            var_Current_DataTable.Columns.Add("adm_rf_id_stars", System.Type.GetType("System.String"))
            ' With zero rows the loop does not run and the table only gains the two empty columns.
            For i = 0 To var_Current_DataTable.Rows.Count - 1
                ' Each stored value is converted to text and then passed through
                ' mod_public_Get_StarsPasswordString, giving the masked string shown in place of
                ' the raw value.
                var_Current_DataTable.Rows(i).Item("adm_password_stars") = mod_public_Get_StarsPasswordString(mod_convert_data_DB_To_APP_Get_TEXT(var_Current_DataTable.Rows(i).Item("adm_password")))
                var_Current_DataTable.Rows(i).Item("adm_rf_id_stars") = mod_public_Get_StarsPasswordString(mod_convert_data_DB_To_APP_Get_TEXT(var_Current_DataTable.Rows(i).Item("adm_rf_id")))
            Next
            Dim frm As New frm_Service_Info_ADMIN_List
            ' Unlike the other forms, this one is filled through FillGridWithData instead of
            ' SetData.
            frm.FillGridWithData(var_Current_DataTable)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...233445002" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_SERVIS_EXTERNAL_IZVJESTAJI_KARTICE_M2PAY()
        Try
            ' The list object from Param_Output goes straight to its form with no reshaping, like
            ' most of the pass-through options in this class.
            Dim var_Result_DataOBJ As cls_M2PAY_TRANSAKCIJE_List = Param_Output
            Dim frm As New Frm_Custom_M2PAY_Transakcije_List
            frm.SetData(var_Result_DataOBJ)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...23786782" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

End Class
