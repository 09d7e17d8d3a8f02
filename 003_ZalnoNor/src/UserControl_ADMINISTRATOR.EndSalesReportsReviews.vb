Imports BluePOS.mod_CONSTANTS
Imports BluePOS.mod_PUBLIC_FUNCTIONS

Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

    'VARIJABLA KOJA CITA GRESKU KOD BACKGROUND WORKERA

    'SVE ŠTO KORISTIŠ ZA PARAMETRE----------------------------------------------
    '---------------------------------------------------------------------------

    'END OPTION ------------------------------------------------------------------ 
#Region "END OPTION"

    ''' <summary>
    ''' Opens the raw-material share report from the result in Param_Output. The assignment is an
    ''' implicit conversion. If Param_Output holds another type, an InvalidCastException is raised
    ''' and rewrapped below. If it holds Nothing, Nothing is handed to SetData.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_ARTIKALI_ODREDENE_SIROVINE()
        Try
            'PRETPOSTAVLJA SE DA JE PARAM_OUTPUT U OBLIKU OBJEKTA !!!
            Dim ResObj As cls_izvj_Rest_UDIO_SIROVINA_U_NORMATIVIMA = Param_Output
            'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT
            Dim frmX As New frm_Izvj_Rest_UDIO_SIROVINA_U_NORMATIVIMA
            frmX.SetData(ResObj)
            frmX.ShowDialog()
        Catch ex As Exception
            ' The rethrow keeps ex.Message behind a tag number for this method. It passes
            ' ex.InnerException as the inner exception, so ex's own type and stack trace are not
            ' carried along. Tag numbers repeat across methods: 55880058 is also thrown by the
            ' per-day article sales report.
            Throw New Exception("Throw...55880057" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_IZVJESCE_TOP_LISTA_ARTIKALA()
        Try
            'PRETPOSTAVLJA SE DA JE PARAM_OUTPUT U OBLIKU OBJEKTA !!!
            Dim ResObj As cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno = Param_Output
            'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT
            Dim frmX As New frm_Izvj_Rest_PRODAJA_TOP_LISTA_ARTIKALA
            frmX.SetData(ResObj)
            frmX.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55880058" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_IZVJESCE_PRODAJA_PO_SATIMA()
        Try
            'PRETPOSTAVLJA SE DA JE PARAM_OUTPUT U OBLIKU OBJEKTA !!!
            Dim ResObj As cls_izvj_Rest_PRODAJA_PO_SATIMA = Param_Output
            'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT
            Dim frmX As New frm_Izvj_Rest_PRODAJA_PO_SATIMA
            frmX.SetData(ResObj)
            frmX.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...56235444" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_IZVJESCE_PRODAJA_ARTIKLA_PO_DANIMA()
        Try
            'PRETPOSTAVLJA SE DA JE PARAM_OUTPUT U OBLIKU OBJEKTA !!!
            Dim ResObj As cls_izvj_Rest_PRODAJA_ARTIKLA_PO_DANIMA = Param_Output
            'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT
            Dim frmX As New frm_Izvj_Rest_PRODAJA_ARTIKLA_PO_DANIMA
            frmX.SetData(ResObj)
            frmX.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55880058" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the basic daily turnover book for the range in Param_Input_1 to Param_Input_2 behind a
    ''' wait dialog, then shows it. Both slots are converted implicitly to the day properties, and
    ''' no start-before-end check is made here.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_OSNOVNO()
        Try
            Dim ArgObj As New cls_izvj_List_DNEVNI_PROMETI_Osnovno
            ArgObj.Selected_Day_Start = Param_Input_1
            ArgObj.Selected_Day_End = Param_Input_2

            'WAIT---------------------------------------------------------------
            Dim frmWait As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.DNEVNI_PROMETI_PO_DANIMA, var_DatabaseObject,
                                                        str_UC_Admin_WaitMsg_KNJIGA_DNEVNIH_PROMETA)
            ' Assign the argument object before ShowDialog, because the wait dialog does its
            ' loading while it is shown. ShowDialog blocks until the dialog closes, so ResObj and
            ' Var_ErrorDescription are read only after the load ends.
            frmWait.ArgumentObj_1 = ArgObj
            frmWait.ShowDialog()

            'REZULTAT JE U OBLIKU ObJEKTA-------------------------------------- 
            If frmWait.Var_ErrorDescription = "" Then
                ' The enum passed to the wait dialog decides what ResObj holds. It must match the
                ' type cast to here, or the cast fails and lands in the Catch.
                Dim ResObj As cls_izvj_List_DNEVNI_PROMETI_Osnovno = frmWait.ResObj
                'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT
                Dim frmX As New frm_Izvj_List_DNEVNI_PROMETI_Osnovno
                frmX.SetData(ResObj)
                frmX.ShowDialog()
            Else
                'IAKO SAMO SAVJETUJEM OVAJ NACIN UPORABE MESSAGEBOX-A
                'OVO JE DOBAR SISTEM POŠTO VIDIŠ i ODAKLE SE ON POZVAO, za RAZLIKU
                'OD MessageBox.Show("Greška .....)
                Dim frmX As New frm_Pub_MESSAGEBOX(frmWait.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                ' Background failures are reported here and the method then returns normally. Only
                ' exceptions raised on this thread reach the Catch and are rethrown.
                frmX.ShowDialog()
            End If

        Catch ex As Exception
            Throw New Exception("Throw...55882239" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA()
        Try
            Dim ArgObj As New cls_izvj_List_DNEVNI_PROMETI_Porezi
            ArgObj.Selected_Day_Start = Param_Input_1
            ArgObj.Selected_Day_End = Param_Input_2

            'WAIT---------------------------------------------------------------
            Dim frmWait As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.DNEVNI_PROMETI_PO_DANIMA_PO_POREZIMA, var_DatabaseObject,
                               str_UC_Admin_WaitMsg_DNEVNI_PROMETI_PO_DANIMA_PO_POREZIMA)
            frmWait.ArgumentObj_1 = ArgObj
            frmWait.ShowDialog()

            'REZULTAT JE U OBLIKU ObJEKTA-------------------------------------- 
            If frmWait.Var_ErrorDescription = "" Then
                Dim ResObj As cls_izvj_List_DNEVNI_PROMETI_Porezi = frmWait.ResObj
                'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT
                Dim frmX As New frm_Izvj_List_DNEVNI_PROMETI_Porezi
                frmX.SetData(ResObj)
                frmX.ShowDialog()
            Else
                'IAKO SAMO SAVJETUJEM OVAJ NACIN UPORABE MESSAGEBOX-A
                'OVO JE DOBAR SISTEM POŠTO VIDIŠ i ODAKLE SE ON POZVAO, za RAZLIKU
                'OD MessageBox.Show("Greška .....)
                Dim frmX As New frm_Pub_MESSAGEBOX(frmWait.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                frmX.ShowDialog()
            End If


        Catch ex As Exception
            Throw New Exception("Throw...55882339" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the two daily reports above, this one takes the whole argument object from
    ''' Param_Input_1 instead of building it from two dates. The caller must store a
    ''' cls_izvj_List_DNEVNI_PROMETI_Placanja there.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA()
        Try
            Dim ArgObj As cls_izvj_List_DNEVNI_PROMETI_Placanja = Param_Input_1

            'WAIT---------------------------------------------------------------
            Dim frmWait As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.DNEVNI_PROMETI_PO_DANIMA_PO_PLACANJIMA, var_DatabaseObject,
                                           str_UC_Admin_WaitMsg_DNEVNI_PROMETI_PO_DANIMA_PO_PLACANJIMA)

            frmWait.ArgumentObj_1 = ArgObj
            frmWait.ShowDialog()

            'NEDOSTAJE OVO------------------------
            Me.Refresh()
            ' Repaints this control and pumps pending window messages after the wait dialog closes
            ' and before the next modal form opens. DoEvents can also run other queued input
            ' handlers at this point.
            System.Windows.Forms.Application.DoEvents()
            '-------------------------------------

            'REZULTAT JE U OBLIKU ObJEKTA-------------------------------------- 
            If frmWait.Var_ErrorDescription = "" Then
                Dim ResObj As cls_izvj_List_DNEVNI_PROMETI_Placanja = frmWait.ResObj
                'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT
                Dim frmX As New frm_Izvj_List_DNEVNI_PROMETI_Placanja
                frmX.SetData(ResObj)
                frmX.ShowDialog()
            Else
                'IAKO SAMO SAVJETUJEM OVAJ NACIN UPORABE MESSAGEBOX-A
                'OVO JE DOBAR SISTEM POŠTO VIDIŠ i ODAKLE SE ON POZVAO, za RAZLIKU
                'OD MessageBox.Show("Greška .....)
                Dim frmX As New frm_Pub_MESSAGEBOX(frmWait.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                frmX.ShowDialog()
            End If


        Catch ex As Exception
            Throw New Exception("Throw...55882439" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Like the payment report above, the argument object is read whole from Param_Input_1, here of
    ''' the payments-and-taxes type.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA()
        Try
            Dim ArgObj As cls_izvj_List_DNEVNI_PROMETI_Placanja_Porezi = Param_Input_1

            'WAIT---------------------------------------------------------------
            Dim frmWait As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.DNEVNI_PROMETI_PO_DANIMA_PO_PLACANJIMA_POREZI, var_DatabaseObject,
                                           str_UC_Admin_WaitMsg_DNEVNI_PROMETI_PO_DANIMA_PO_PLACANJIMA_POREZI)
            frmWait.ArgumentObj_1 = ArgObj
            frmWait.ShowDialog()

            'NEDOSTAJE OVO------------------------
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            '-------------------------------------

            'REZULTAT JE U OBLIKU ObJEKTA-------------------------------------- 
            If frmWait.Var_ErrorDescription = "" Then
                Dim ResObj As cls_izvj_List_DNEVNI_PROMETI_Placanja_Porezi = frmWait.ResObj
                'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT
                Dim frmX As New frm_Izvj_List_DNEVNI_PROMETI_Placanja_Porezi
                frmX.SetData(ResObj)
                frmX.ShowDialog()
            Else
                'IAKO SAMO SAVJETUJEM OVAJ NACIN UPORABE MESSAGEBOX-A
                'OVO JE DOBAR SISTEM POŠTO VIDIŠ i ODAKLE SE ON POZVAO, za RAZLIKU
                'OD MessageBox.Show("Greška .....)
                Dim frmX As New frm_Pub_MESSAGEBOX(frmWait.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                frmX.ShowDialog()
            End If


        Catch ex As Exception
            Throw New Exception("Throw...55882439" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_IZVJESCE_POREZ_NA_POTROSNJU()
        Try
            'PRETPOSTAVLJA SE DA JE PARAM_OUTPUT U OBLIKU OBJEKTA !!!
            Dim ResObj As cls_izvj_Fin_PREZ_NA_POTROSNJU = Param_Output
            'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT
            Dim frmX As New frm_Izvj_Fin_DETALJNO
            ' frm_Izvj_Fin_DETALJNO is filled through its consumption-tax setter rather than a
            ' plain SetData.
            frmX.SetData_FINANC_POREZ_NA_POTROSNJU(ResObj)
            frmX.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55664555" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_IZVJESCE_MJESECNI_PROMETI()
        Try
            'PRETPOSTAVLJA SE DA JE PARAM_OUTPUT U OBLIKU OBJEKTA !!!
            Dim ResObj As cls_izvj_Rest_PRODAJA_PO_MJESECIMA = Param_Output
            'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT
            Dim frmX As New frm_Izvj_Rest_PRODAJA_PO_MJESECIMA
            frmX.SetData(ResObj)
            frmX.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55882339" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the profit report in two steps. Raw-material consumption is loaded in the background
    ''' for the period, then combined with the payment-type report already stored in Param_Input_3.
    ''' Param_Input_1 and Param_Input_2 must convert to Date, or the conversion throws before any
    ''' dialog is shown.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_PROFIT()
        Try
            Dim ResObj_FIN_VRSTE_PLACANJA As cls_izvj_Fin_VRSTE_PLACANJA = Param_Input_3
            Dim _Date_Start As Date = Param_Input_1
            Dim _Date_End As Date = Param_Input_2
            ' The period type is always PERIOD here, whatever range the two dates describe.
            Dim Obj_PeriodType As Enum_Period_Type = Enum_Period_Type.PERIOD

            '1. POKRENI BACKGROUND PROCESS----------------------------------------------------------------------------- 
            Dim frmWait As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.MATARIJALNO_UTROSAK_SIROVINE, var_DatabaseObject, str_UC_Admin_WaitMsg_MATERIJALNO_UTROSAK_SIROVINE)
            'POSTAVI ULAZNE PARAMETRE
            Dim UtrosakSirovineObj As New cls_izvj_Mat_UTROSAK_SIROVINE
            ' Consumption is loaded with SviSkladisniDokumenti off, over the same start and end
            ' dates later stored on the profit object, so both halves cover one period.
            UtrosakSirovineObj.SviSkladisniDokumenti = False
            UtrosakSirovineObj.enum_PeriodType = Obj_PeriodType
            UtrosakSirovineObj.Selected_Day_Start = _Date_Start
            UtrosakSirovineObj.Selected_Day_End = _Date_End

            'OSTALI PARAMETRI, ISPUNI IH SAM ------------------------
            Dim row_NP As DataRow = modKonobar_Get_NACIN_PLACANJA_REPREZENTACIJA_Row()
            ' When modKonobar_Get_NACIN_PLACANJA_REPREZENTACIJA_Row returns Nothing, -1 and an
            ' empty name are passed instead of the row's np_id_pk and np_name.
            If row_NP Is Nothing Then
                UtrosakSirovineObj.PayType_Exclude_ID = -1
                UtrosakSirovineObj.PayType_Exclude_Name = ""
            Else
                UtrosakSirovineObj.PayType_Exclude_ID = mod_convert_data_DB_To_APP_Get_INTEGER(row_NP.Item("np_id_pk"))
                UtrosakSirovineObj.PayType_Exclude_Name = mod_convert_data_DB_To_APP_Get_TEXT(row_NP.Item("np_name"))
            End If

            '------------------------------------------------------
            'POSTAVI OBJEKT U FORMU
            frmWait.ArgumentObj_1 = UtrosakSirovineObj
            frmWait.ShowDialog()

            'NEDOSTAJE OVO------------------------
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            '-------------------------------------

            '2. REZULTAT JE U OBLIKU ObJEKTA------------------------------------------------------------------
            If frmWait.Var_ErrorDescription = "" Then
                Dim ResObj As cls_izvj_Mat_UTROSAK_SIROVINE = frmWait.ResObj

                'OTVORI NE GDJE VEC OVDJE FORMU U DIALOG MODU I POŠALJI IM OBJEKT
                Dim ProfitObj As New cls_izvj_Rest_PROFIT
                ProfitObj.Selected_Day_Start = _Date_Start
                ProfitObj.Selected_Day_End = _Date_End
                ProfitObj.Res_UTROSAK_SIROVINE_Obj = ResObj
                ProfitObj.ResObj_FIN_VRSTE_PLACANJA1 = ResObj_FIN_VRSTE_PLACANJA
                ' These two lines read through ResObj_FIN_VRSTE_PLACANJA1, so it must be assigned
                ' first. If Param_Input_3 was Nothing they raise a NullReferenceException, which
                ' the Catch rewraps.
                ProfitObj.Osnovica_PROMET_BEZ_REPREZENTACIJA = ProfitObj.ResObj_FIN_VRSTE_PLACANJA1.Get_Osnovica_BEZ_REPREZENTACIJA
                ' Osnovica_PROMET keeps the full base. Only the base from
                ' Get_Osnovica_BEZ_REPREZENTACIJA enters the profit below.
                ProfitObj.Osnovica_PROMET = ProfitObj.ResObj_FIN_VRSTE_PLACANJA1.tot_OSNOVICA
                ' Profit is the base from Get_Osnovica_BEZ_REPREZENTACIJA minus the raw-material
                ' total, e.g. 12,000.00 - 7,250.00 = 4,750.00. A negative result is kept as it is.
                ProfitObj.Total_PROFIT = ProfitObj.Osnovica_PROMET_BEZ_REPREZENTACIJA - ProfitObj.Res_UTROSAK_SIROVINE_Obj.Total

                'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT
                Dim frmX As New frm_Izvj_Rest_PROFIT
                frmX.SetData(ProfitObj)
                frmX.ShowDialog()
            Else
                'DESILA SE GRESKA U PROCESU
                'IAKO SAMO SAVJETUJEM OVAJ NACIN UPORABE MESSAGEBOX-A
                'OVO JE DOBAR SISTEM POŠTO VIDIŠ i ODAKLE SE ON POZVAO, za RAZLIKU
                'OD MessageBox.Show("Greška .....)
                Dim frmX As New frm_Pub_MESSAGEBOX(frmWait.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                frmX.ShowDialog()
            End If

        Catch ex As Exception
            Throw New Exception("Throw...55882785" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' The issued-invoice book follows the same wait-dialog pattern as the daily turnover reports,
    ''' with the range taken from Param_Input_1 and Param_Input_2.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_KNJIGA_IZLAZNIH_RACUNA()
        Try
            Dim ArgObj As New cls_izvj_Rest_KNJIGA_IZLAZNIH_RACUNA
            ArgObj.Selected_Day_Start = Param_Input_1
            ArgObj.Selected_Day_End = Param_Input_2

            'WAIT---------------------------------------------------------------
            Dim frmWait As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.KNJIGA_IZLAZNIH_RACUNA, var_DatabaseObject,
                                           str_UC_Admin_WaitMsg_KNJIGA_IZLAZNIH_RACUNA)
            frmWait.ArgumentObj_1 = ArgObj
            frmWait.ShowDialog()

            'REZULTAT JE U OBLIKU ObJEKTA-------------------------------------- 
            If frmWait.Var_ErrorDescription = "" Then
                Dim ResObj As cls_izvj_Rest_KNJIGA_IZLAZNIH_RACUNA = frmWait.ResObj
                'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT
                Dim frmX As New frm_Izvj_Rest_KNJIGA_IZLAZNIH_RACUNA
                frmX.SetData(ResObj)
                frmX.ShowDialog()
            Else
                'IAKO SAMO SAVJETUJEM OVAJ NACIN UPORABE MESSAGEBOX-A
                'OVO JE DOBAR SISTEM POŠTO VIDIŠ i ODAKLE SE ON POZVAO, za RAZLIKU
                'OD MessageBox.Show("Greška .....)
                Dim frmX As New frm_Pub_MESSAGEBOX(frmWait.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                frmX.ShowDialog()
            End If

        Catch ex As Exception
            Throw New Exception("Throw...55884561" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_PREGLEDI_SVI_RACUNI()
        Try
            'PRETPOSTAVLJA SE DA JE PARAM_OUTPUT U OBLIKU OBJEKTA !!!
            Dim ResObj As cls_preg_Racuni_MAIN = Param_Output

            'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT ili NESTO
            Dim frmX As New frm_Pregledi_RACUN_List_Main
            ' The receipt views share frm_Pregledi_RACUN_List_Main. The Enum_Racuni_MailList_Data
            ' value tells the form which list kind ResObj is, so the two must change together.
            frmX.SetData(Enum_Racuni_MailList_Data.SVI, ResObj)
            frmX.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...55880041" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_PREGLEDI_SVI_RACUNI_ZA_DAN()
        Try
            'PRETPOSTAVLJA SE DA JE PARAM_OUTPUT U OBLIKU OBJEKTA !!!
            Dim ResObj As cls_preg_Racuni_DNEVNA_List = Param_Output

            'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT ili NESTO
            Dim frmX As New frm_Pregledi_RACUN_List_Main
            frmX.SetData(Enum_Racuni_MailList_Data.DNEVNO, ResObj)
            frmX.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...55880042" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_PREGLEDI_POSEBNI_RACUNI()
        Try
            'PRETPOSTAVLJA SE DA JE PARAM_OUTPUT U OBLIKU OBJEKTA !!!
            Dim ResObj As cls_preg_Racuni_POSEBNA_List = Param_Output

            'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT ili NESTO
            Dim frmX As New frm_Pregledi_RACUN_List_Special
            ' Special receipts use their own form, and its SetData takes no list kind.
            frmX.SetData(ResObj)
            frmX.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...558899742" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_PREGLEDI_RACUNI_ZA_TVRTKE()
        Try
            'PRETPOSTAVLJA SE DA JE PARAM_OUTPUT U OBLIKU OBJEKTA !!!
            Dim ResObj As cls_preg_Racuni_TVRTKE_List = Param_Output

            'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT ili NESTO
            Dim frmX As New frm_Pregledi_RACUN_List_Main
            frmX.SetData(Enum_Racuni_MailList_Data.TVRTKE, ResObj)
            frmX.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...55880043" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    Public Sub EndOption_PREGLEDI_RACUNI_ZA_KRED_KARTICE()
        Try
            'PRETPOSTAVLJA SE DA JE PARAM_OUTPUT U OBLIKU OBJEKTA !!!
            Dim ResObj As cls_preg_Racuni_KARTICE_List = Param_Output

            'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT ili NESTO
            Dim frmX As New frm_Pregledi_RACUN_List_Main
            frmX.SetData(Enum_Racuni_MailList_Data.KREDITNE_KARTICE, ResObj)
            frmX.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...55880044" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_PREGLEDI_RACUNI_PO_NACINU_PLACANJA()
        Try
            'PRETPOSTAVLJA SE DA JE PARAM_OUTPUT U OBLIKU OBJEKTA !!!
            Dim ResObj As cls_preg_Racuni_VRSTA_PLACANJA_List = Param_Output

            'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT ili NESTO
            Dim frmX As New frm_Pregledi_RACUN_List_Main
            frmX.SetData(Enum_Racuni_MailList_Data.NACIN_PLACANJA, ResObj)
            frmX.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...55880045" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    Public Sub EndOption_PREGLEDI_RACUNI_PO_POJEDINIM_TVRTKAMA()
        Try
            'PRETPOSTAVLJA SE DA JE PARAM_OUTPUT U OBLIKU OBJEKTA !!!
            Dim ResObj As cls_preg_Racuni_TVRTKA_List = Param_Output

            'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT ili NESTO
            Dim frmX As New frm_Pregledi_RACUN_List_Main
            frmX.SetData(Enum_Racuni_MailList_Data.POJEDINE_TVRTKE, ResObj)
            frmX.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...55880046" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_PREGLEDI_STORNIRANI_RACUNI()
        Try
            'PRETPOSTAVLJA SE DA JE PARAM_OUTPUT U OBLIKU OBJEKTA !!!
            Dim ResObj As cls_preg_Racuni_STORNO_List = Param_Output

            'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT ili NESTO
            Dim frmX As New frm_Pregledi_RACUN_List_Main
            frmX.SetData(Enum_Racuni_MailList_Data.STORNO, ResObj)
            frmX.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...55880047" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' The daily, period, time and number detail views all show the same
    ''' cls_preg_Racuni_DETALJNA_List type in the same form.
    ''' </summary>
    Public Sub EndOption_PREGLEDI_LISTA_RACUNA_DETAIL_DNEVNO()
        Try
            'PRETPOSTAVLJA SE DA JE PARAM_OUTPUT U OBLIKU OBJEKTA !!!
            Dim ResObj As cls_preg_Racuni_DETALJNA_List = Param_Output

            'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT ili NESTO
            Dim frmX As New frm_Pregledi_RACUN_List_Detaljno
            frmX.SetData(ResObj)
            frmX.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...558554442" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_PREGLEDI_LISTA_RACUNA_DETAIL_PERIOD()
        Try
            'PRETPOSTAVLJA SE DA JE PARAM_OUTPUT U OBLIKU OBJEKTA !!!
            Dim ResObj As cls_preg_Racuni_DETALJNA_List = Param_Output

            'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT ili NESTO
            Dim frmX As New frm_Pregledi_RACUN_List_Detaljno
            frmX.SetData(ResObj)
            frmX.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...558554142" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    Public Sub EndOption_PREGLEDI_LISTA_RACUNA_DETAIL_VRIJEME()
        Try
            'PRETPOSTAVLJA SE DA JE PARAM_OUTPUT U OBLIKU OBJEKTA !!!
            Dim ResObj As cls_preg_Racuni_DETALJNA_List = Param_Output

            'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT ili NESTO
            Dim frmX As New frm_Pregledi_RACUN_List_Detaljno
            frmX.SetData(ResObj)
            frmX.ShowDialog()

        Catch ex As Exception
            ' This method does not rethrow, unlike the other EndOption methods. The error text
            ' from mod_public_Get_DBase_ErrorMessage goes into Current_BW_Error_String, and the
            ' caller sees a normal return.
            Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub
    Public Sub EndOption_PREGLEDI_LISTA_RACUNA_DETAIL_BROJEVI()
        Try
            'PRETPOSTAVLJA SE DA JE PARAM_OUTPUT U OBLIKU OBJEKTA !!!
            Dim ResObj As cls_preg_Racuni_DETALJNA_List = Param_Output

            'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT ili NESTO
            Dim frmX As New frm_Pregledi_RACUN_List_Detaljno
            frmX.SetData(ResObj)
            frmX.ShowDialog()

        Catch ex As Exception
            ' As in the time view above, a failure here is stored in Current_BW_Error_String
            ' rather than rethrown.
            Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub EndOption_PREGLEDI_FISKALIZACIJA_NEPOTPISANI_RACUNI()
        Try
            'PRETPOSTAVLJA SE DA JE PARAM_OUTPUT U OBLIKU OBJEKTA !!!
            Dim ResObj As cls_preg_Racuni_FISK_NEPOTPISANI_List = Param_Output

            'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT ili NESTO
            Dim frmX As New frm_Pregledi_RACUN_List_Fiskalizacija
            ' The fiscalization views share frm_Pregledi_RACUN_List_Fiskalizacija. The
            ' Enum_Racuni_FiskalList_Data value must match the result type read from Param_Output.
            frmX.SetData(Enum_Racuni_FiskalList_Data.NEPOTPISANI, ResObj)
            frmX.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...437323300675" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_PREGLEDI_FISKALIZACIJA_PARAGON_RACUNI()
        Try
            'PRETPOSTAVLJA SE DA JE PARAM_OUTPUT U OBLIKU OBJEKTA !!!
            Dim ResObj As cls_preg_Racuni_FISK_PARAGON_List = Param_Output

            'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT ili NESTO
            Dim frmX As New frm_Pregledi_RACUN_List_Fiskalizacija
            frmX.SetData(Enum_Racuni_FiskalList_Data.PARAGON, ResObj)
            frmX.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...437323300676" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    Public Sub EndOption_PREGLEDI_FISKALIZACIJA_NAKNADNO_DOSTAVLJENI_RACUNI()
        Try
            'PRETPOSTAVLJA SE DA JE PARAM_OUTPUT U OBLIKU OBJEKTA !!!
            Dim ResObj As cls_preg_Racuni_FISK_NAKNADNO_POTPISANI_List = Param_Output

            'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT ili NESTO
            Dim frmX As New frm_Pregledi_RACUN_List_Fiskalizacija
            frmX.SetData(Enum_Racuni_FiskalList_Data.NAKNADNO_POTPISANI, ResObj)
            frmX.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...437323300677" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    Public Sub EndOption_SKLADISTE_PRIMKE_UPIS()
        Try
            'PRETPOSTAVLJA SE DA JE PARAM_OUTPUT U OBLIKU OBJEKTA !!!
            Dim ResObj As cls_sklad_PRIMKA_MAIN_Item = Param_Output

            'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT ili NESTO
            Dim frmX As New frm_Skladiste_PRIMKA_MAIN_Item
            ' The mode and exit message are set before SetData and ShowDialog, so both are in
            ' place when the document is loaded and the dialog opens.
            frmX.enum_FormMode = Enum_DialogMode.VIEW_EDIT
            'ova postavljanje Exit ode same po defaultu ali bolje naglasiti ovo eksplicitno
            frmX.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_SNIMANJE_PROMJENA_NEPROKNJIZENO
            frmX.SetData(ResObj)
            frmX.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...55880062" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub EndOption_SKLADISTE_IZDATNICE_UPIS()
        Try
            'PRETPOSTAVLJA SE DA JE PARAM_OUTPUT U OBLIKU OBJEKTA !!!
            Dim ResObj As cls_sklad_IZDATNICA_Item = Param_Output

            'OTVORI FORMU U DIALOG MODU I POŠALJI IM OBJEKT ili NESTO
            Dim frmX As New frm_Skladiste_IZDATNICA_Item
            frmX.enum_FormMode = Enum_DialogMode.VIEW_EDIT
            'ova postavljanje Exit ode same po defaultu ali bolje naglasiti ovo eksplicitno
            frmX.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_SNIMANJE_PROMJENA_NEPROKNJIZENO
            ' The issue-note form is filled through SetIzdatnica rather than SetData.
            frmX.SetIzdatnica(ResObj)
            frmX.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...55880066" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub


#End Region 'EndOption

End Class
