Imports ZalnoNor.mod_CONSTANTS
Imports ZalnoNor.mod_CONFIGURATION

Imports ZalnoNor.mod_LANGUAGE
Imports ZalnoNor.mod_LANGUAGE_NEW

Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl


#Region "WORK ENDING - SKLADISTE"

    ''' <summary>
    ''' Ends warehouse and management options by taking what an earlier step left in Param_Output,
    ''' or in Param_Input_1 to Param_Input_3, and showing it in a modal form. Most methods only cast
    ''' a ready-made object from Param_Output and hand it to a form's SetData. The others first run
    ''' a wait form with an action enum, a message and their inputs. Depending on its error text or
    ''' DialogResult, they then open a report from its result object or show the error in
    ''' frm_Pub_MESSAGEBOX. The list views call the matching StartOption method when their form
    ''' closes with Retry, and the two e-invoice lists call a method on the main form after closing.
    ''' Every method blocks on ShowDialog and turns any exception into a new one carrying a fixed
    ''' tag.
    ''' </summary>
    Public Sub EndOption_SKLADISTE_OTPIS_UPIS()
        ' Param_Output must hold a cls_sklad_OTPIS_Item or a type CType can convert to it. A
        ' Nothing value is not rejected here and reaches SetOtpis as Nothing.
        Try
            '----------------------------------
            Dim loc_obj As cls_sklad_OTPIS_Item = CType(Me.Param_Output, cls_sklad_OTPIS_Item)
            '----------------------------------
            Dim myForm As New frm_Skladiste_OTPIS_Item
            ' This item opens in VIEW_EDIT, while EndOption_SKLADISTE_INVENTURA_UPIS opens its
            ' item in VIEW_NEW, so the two dialogs do not start in the same mode.
            myForm.enum_FormMode = Enum_DialogMode.VIEW_EDIT
            ' Both item forms in this file get the same exit message,
            ' EXIT_SNIMANJE_PROMJENA_NEPROKNJIZENO. Only the dialog mode and the setter name
            ' (SetOtpis here, SetData for the inventory item) differ.
            myForm.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_SNIMANJE_PROMJENA_NEPROKNJIZENO
            '--------------------------
            myForm.SetOtpis(loc_obj)
            '--------------------------
            myForm.ShowDialog()
        Catch ex As Exception
            ' Every EndOption method rethrows any failure, cast errors included, as a new
            ' Exception with a fixed tag plus the caught message. Its inner exception is the
            ' caught one's InnerException, not the caught exception itself, so that exception's
            ' type and stack trace are not passed on.
            Throw New Exception("Throw...55880064" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_SKLADISTE_OTPIS_UPIS

    ''' <summary>
    ''' Shows the list from Param_Output. A Retry result chains straight into
    ''' StartOption_SKLADISTE_PRIMKE_UPIS, and any other result just ends the option.
    ''' </summary>
    Public Sub EndOption_SKLADISTE_PRIMKE_PREGLED()
        ' DirectCast accepts only a cls_sklad_PRIMKA_MAIN_List or a type derived from it and tries
        ' no user-defined conversion, so any other type throws InvalidCastException before the
        ' form is built.
        Try
            '-------------------------------------
            Dim loc_obj As cls_sklad_PRIMKA_MAIN_List = DirectCast(Me.Param_Output, cls_sklad_PRIMKA_MAIN_List)
            '-------------------------------------
            Dim myForm As New frm_Skladiste_PRIMKA_MAIN_List
            '-------------------------------------
            myForm.SetData(loc_obj)
            '-------------------------------------
            myForm.ShowDialog()
            '-------------------------------------
            If myForm.DialogResult = Windows.Forms.DialogResult.Retry Then
                '----------------------------------
                Me.StartOption_SKLADISTE_PRIMKE_UPIS()
                '----------------------------------
            End If
        Catch ex As Exception
            ' The Retry branch sits inside the Try, so an exception thrown from
            ' StartOption_SKLADISTE_PRIMKE_UPIS is also rewrapped with this method's tag rather
            ' than its own.
            Throw New Exception("Throw...55880063" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_SKLADISTE_PRIMKE_PREGLED

    ''' <summary>
    ''' Same pattern as the list above: Retry chains into StartOption_SKLADISTE_IZDATNICE_UPIS.
    ''' </summary>
    Public Sub EndOption_SKLADISTE_IZDATNICE_PREGLED()
        ' DialogResult is read from the form after ShowDialog returns. The form has been closed
        ' but not disposed at that point, so the property still holds the result the user closed
        ' it with.
        Try
            '-------------------------------------
            Dim loc_obj As cls_sklad_IZDATNICA_List = DirectCast(Me.Param_Output, cls_sklad_IZDATNICA_List)
            '-------------------------------------
            Dim myForm As New frm_Skladiste_IZDATNICA_List
            '-------------------------------------
            myForm.SetData(loc_obj)
            '-------------------------------------
            myForm.ShowDialog()
            '-------------------------------------
            If myForm.DialogResult = Windows.Forms.DialogResult.Retry Then
                '----------------------------------
                Me.StartOption_SKLADISTE_IZDATNICE_UPIS()
                '----------------------------------
            End If
        Catch ex As Exception
            ' On Retry, StartOption_SKLADISTE_IZDATNICE_UPIS runs nested inside this call, so this
            ' method returns only after that whole new option has finished.
            Throw New Exception("Throw...55880067" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_SKLADISTE_IZDATNICE_PREGLED

    ''' <summary>
    ''' Same pattern: Retry chains into StartOption_SKLADISTE_OTPIS_UPIS.
    ''' </summary>
    Public Sub EndOption_SKLADISTE_OTPIS_PREGLED()
        ' Param_Output is read only once, before the form opens, so this method does not see any
        ' value stored there while the list form or the Retry chain is running.
        Try
            '-------------------------------------
            Dim loc_obj As cls_sklad_OTPIS_List = DirectCast(Me.Param_Output, cls_sklad_OTPIS_List)
            '-------------------------------------
            Dim myForm As New frm_Skladiste_OTPIS_List
            '-------------------------------------
            myForm.SetData(loc_obj)
            '-------------------------------------
            myForm.ShowDialog()
            '-------------------------------------
            If myForm.DialogResult = Windows.Forms.DialogResult.Retry Then
                '----------------------------------
                Me.StartOption_SKLADISTE_OTPIS_UPIS()
                '----------------------------------
            End If
        Catch ex As Exception
            ' This tag differs from the one in the OTPIS item option, so the rewrapped message
            ' shows which of the two OTPIS options failed.
            Throw New Exception("Throw...55880065" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_SKLADISTE_OTPIS_PREGLED

    ''' <summary>
    ''' Same pattern: Retry chains into StartOption_SKLADISTE_INVENTURA_UPIS.
    ''' </summary>
    Public Sub EndOption_SKLADISTE_INVENTURA_PREGLED()
        ' StartOption_SKLADISTE_INVENTURA_UPIS takes no arguments, so nothing selected in this
        ' list is handed on directly when Retry chains into it.
        Try
            '-------------------------------------
            Dim loc_obj As cls_sklad_INVENTURA_List = DirectCast(Me.Param_Output, cls_sklad_INVENTURA_List)
            '-------------------------------------
            Dim myForm As New frm_Skladiste_INVENTURA_List
            '-------------------------------------
            myForm.SetData(loc_obj)
            '-------------------------------------
            myForm.ShowDialog()
            '-------------------------------------
            If myForm.DialogResult = Windows.Forms.DialogResult.Retry Then
                '----------------------------------
                Me.StartOption_SKLADISTE_INVENTURA_UPIS()
                '----------------------------------
            End If
        Catch ex As Exception
            Throw New Exception("Throw...55884121" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_SKLADISTE_INVENTURA_PREGLED

    ''' <summary>
    ''' Opens the inventory item from Param_Output in a new-document dialog. The form's DialogResult
    ''' is not read, so whether the user saved or cancelled changes nothing in what this method does
    ''' next.
    ''' </summary>
    Public Sub EndOption_SKLADISTE_INVENTURA_UPIS()
        Try
            '-------------------------------------
            Dim loc_obj As cls_sklad_INVENTURA_Item = DirectCast(Me.Param_Output, cls_sklad_INVENTURA_Item)
            '-------------------------------------
            Dim myForm As New frm_Skladiste_INVENTURA_Item
            '-------------------------------------
            myForm.enum_FormMode = Enum_DialogMode.VIEW_NEW
            myForm.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_SNIMANJE_PROMJENA_NEPROKNJIZENO
            ' SetData runs after both mode fields are set, so the form already holds VIEW_NEW and
            ' its exit message when it receives the object. The OTPIS item follows the same order
            ' before SetOtpis.
            myForm.SetData(loc_obj)
            '-------------------------------------
            myForm.ShowDialog()
            '-------------------------------------
        Catch ex As Exception
            ' This tag is also used by EndOption_SKLADISTE_INVENTURA_PREGLED, so the tag alone
            ' does not tell these two apart.
            Throw New Exception("Throw...55884121" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_SKLADISTE_INVENTURA_UPIS

    ''' <summary>
    ''' Runs the NEUSKLADENE_SIROVINE wait action with a freshly created service object and then
    ''' shows the result in its report form. No Param_ field is read.
    ''' </summary>
    Public Sub EndOption_SKLADISTE_NEUSKLADENE_SIROVINE()
        Try
            ' The wait dialog does the work. This method only reads Var_ErrorDescription and
            ' ResObj after the dialog closes, and an empty description is the only success signal.
            Dim myFormWait As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.NEUSKLADENE_SIROVINE, var_DatabaseObject, str_UC_Admin_WaitMsg_MATERIJALNO_NEUSKLADENI_ARTIKLI)
            '---------------------------------
            Dim loc_Servis As New cls_sklad_SERVIS_Neuskladene_Sirovine
            '- daje argument sljedecem formu
            myFormWait.ArgumentObj_1 = loc_Servis
            '---------------------------------
            myFormWait.ShowDialog()
            '------------------------
            Me.Refresh()
            ' Repaints this control and drains the message queue after the wait dialog closes,
            ' before the next modal form opens. DoEvents also runs any other queued input, so a
            ' click queued meanwhile can start another action here.
            System.Windows.Forms.Application.DoEvents()
            '------------------------
            If myFormWait.Var_ErrorDescription = "" Then
                '-----------------------------------------------
                Dim result As cls_sklad_SERVIS_Neuskladene_Sirovine = CType(myFormWait.ResObj, cls_sklad_SERVIS_Neuskladene_Sirovine)
                '-----------------------------------------------
                Dim frmReport As New frm_Skladiste_Servis_NEUSKLADENE_SIROVINE
                '-----------------------------------------------
                frmReport.SetData(result)
                ' ResObj is cast with CType, so a Nothing result would reach SetData as Nothing,
                ' and a result of another type throws InvalidCastException, which the Catch
                ' rewraps.
                frmReport.ShowDialog()
            Else
                '-----------------------------------------------
                Dim msgb As New frm_Pub_MESSAGEBOX(myFormWait.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                ' On failure, the wait form's error text is shown unchanged in an MSG_ERROR box,
                ' and no report form is created.
                msgb.ShowDialog()
                '-----------------------------------------------
            End If
        Catch ex As Exception
            Throw New Exception("Throw...656234245522" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_SKLADISTE_NEUSKLADENE_SIROVINE

    ''' <summary>
    ''' Takes no input: no Param_ field is read and the wait dialog gets no ArgumentObj. Unlike the
    ''' neighbouring options it does not call Refresh and DoEvents before the report opens.
    ''' </summary>
    Public Sub EndOption_SKLADISTE_ANALIZA_SKLADISTA()
        ' The same ANALIZA_SKLADISTA enum value is also passed by
        ' EndOption_SKLADISTE_ANALIZA_NABAVA_UTROSAK_SKLADISTE, but to the _SUB wait form together
        ' with a service object.
        Try
            '------------------------
            Dim myFormWait As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.ANALIZA_SKLADISTA, var_DatabaseObject, str_UC_Admin_WaitMsg_ANALIZA_SKLADISTA)
            '---------------------------------
            myFormWait.ShowDialog()
            '---------------------------------
            If myFormWait.Var_ErrorDescription = "" Then
                '-----------------------------------------------
                Dim result As cls_sklad_SERVIS_Analiza_Skladista = CType(myFormWait.ResObj, cls_sklad_SERVIS_Analiza_Skladista)
                '-----------------------------------------------
                Dim frmReport As New frm_Skladiste_Servis_ANALIZA_SKLADISTA
                '-----------------------------------------------
                frmReport.SetData(result)
                ' The report opens only after the empty-string check passes. A ResObj of a type
                ' other than cls_sklad_SERVIS_Analiza_Skladista throws InvalidCastException before
                ' it.
                frmReport.ShowDialog()
            Else
                '-----------------------------------------------
                Dim msgb As New frm_Pub_MESSAGEBOX(myFormWait.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                msgb.ShowDialog()
                '-----------------------------------------------
            End If
        Catch ex As Exception
            Throw New Exception("Throw...67845845672" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_SKLADISTE_ANALIZA_SKLADISTA

    ''' <summary>
    ''' The dates travel inside the service object given to the _SUB wait form, not through
    ''' ArgumentObj slots. The result comes back in v_ResultObj, not ResObj.
    ''' </summary>
    Public Sub EndOption_SKLADISTE_ANALIZA_NABAVA_UTROSAK_SKLADISTE()
        ' Unlike the other wait-based options here, this one gives its wait form no
        ' var_DatabaseObject: the _SUB constructor takes only the enum, the message and the
        ' service object.
        Try
            '------------------------------------------
            Dim Servis As New cls_sklad_SERVIS_Razlika_Nabava_Utrosak_Skladiste

            ' CType of a Nothing Param_Input to DateTime gives DateTime.MinValue instead of an
            ' error, so an unset date silently becomes 1 January 0001.
            Servis.SelectedDay_Start = CType(Me.Param_Input_1, DateTime)
            ' The two dates are copied as given, with no ordering check in this method, so whether
            ' start comes before end is up to whoever filled Param_Input_1 and Param_Input_2.
            Servis.SelectedDay_End = CType(Me.Param_Input_2, DateTime)
            '------------------------------------------
            Dim myFrm As New frm_Pub_WAIT_BW_PROGRESS_SUB(Enum_DB_Wait_With_Progress.ANALIZA_SKLADISTA, str_UC_Admin_WaitMsg_RAZLIKA_NABAVE_UTROSKA_STANJA, Servis)
            ' This wait form also reports through Var_ErrorDescription, so the same empty-string
            ' test below chooses between the report and the message box.
            myFrm.ShowDialog()
            '------------------------------------------
            If myFrm.Var_ErrorDescription = "" Then
                '-----------------------------------------------
                Dim result As cls_sklad_SERVIS_Razlika_Nabava_Utrosak_Skladiste = CType(myFrm.v_ResultObj, cls_sklad_SERVIS_Razlika_Nabava_Utrosak_Skladiste)
                '-----------------------------------------------
                Dim myFormReport As New frm_Skladiste_Servis_RAZLIKA_NAB_UTR_SKLADISTE
                '-----------------------------------------------
                myFormReport.SetData(result)
                ' The report form is created only in the success branch, so on failure nothing but
                ' the message box is shown.
                myFormReport.ShowDialog()
            Else
                '-----------------------------------------------
                Dim msgb As New frm_Pub_MESSAGEBOX(myFrm.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                msgb.ShowDialog()
                '-----------------------------------------------
            End If
            '------------------------------------------
        Catch ex As Exception
            Throw New Exception("Throw...9856057476" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_SKLADISTE_ANALIZA_NABAVA_UTROSAK_SKLADISTE

    ''' <summary>
    ''' Shows the ready-made recalculation service object from Param_Output in its form. No wait
    ''' form runs, and the form's DialogResult is not read.
    ''' </summary>
    Public Sub EndOption_SKLADISTE_REKALKULACIJA_SKLADISNIH_DOKUMENATA()
        Try
            '-------------------------------------
            Dim loc_obj As cls_sklad_SERVIS_Rekalkulacija_Svih_Sklad_Dok = DirectCast(Me.Param_Output, cls_sklad_SERVIS_Rekalkulacija_Svih_Sklad_Dok)
            '-------------------------------------
            Dim myForm As New frm_Skladiste_Servis_REKALKULACIJA_SVIH_SKLAD_DOK
            '-------------------------------------
            myForm.SetData(loc_obj)
            '-------------------------------------
            myForm.ShowDialog()
            '-------------------------------------
        Catch ex As Exception
            ' This tag is also used by EndOption_SKLADISTE_ANALIZA_NABAVA_UTROSAK_SKLADISTE.
            Throw New Exception("Throw...9856057476" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_SKLADISTE_REKALKULACIJA_SKLADISNIH_DOKUMENATA

#Region "SKLADISTE STANJE SKLADISTA"

    ''' <summary>
    ''' This option and the POVIJEST one below run the same wait query with the same two dates. They
    ''' differ only in the Enum_SkladVrijeme value passed to SetData.
    ''' </summary>
    Public Sub EndOption_SKLADISTE_STANJE_SKLADISTA_DETALJNO_TRENUTNO()
        Try
            '------------------------------------------
            Dim DateFrom_Sel As DateTime
            Dim DateTo_Sel As DateTime

            ' An unset Param_Input gives DateTime.MinValue here, as in the analysis option above.
            DateFrom_Sel = CType(Me.Param_Input_1, DateTime)
            ' CType from Object to DateTime unboxes a stored DateTime. If the slot holds a string
            ' instead, VB tries to parse it as a date, and a string that does not parse throws
            ' InvalidCastException.
            DateTo_Sel = CType(Me.Param_Input_2, DateTime)
            '-------------------------------------
            Dim myFormWait As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.STANJE_SKLADISTA, var_DatabaseObject, str_UC_Admin_WaitMsg_STANJE_SKLADISTA)
            '- daje argumente sljedecem formu
            myFormWait.ArgumentObj_1 = DateFrom_Sel
            ' The wait form reads its arguments by slot only, so slot 1 must hold the start date
            ' and slot 2 the end date. A swap raises no error.
            myFormWait.ArgumentObj_2 = DateTo_Sel
            '-------------------------------------
            myFormWait.ShowDialog()
            '------------------------
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            '------------------------
            If myFormWait.Var_ErrorDescription = "" Then
                '-----------------------------------------------
                Dim result As cls_sklad_REPORT_Stanje_Detaljno = CType(myFormWait.ResObj, cls_sklad_REPORT_Stanje_Detaljno)
                '-----------------------------------------------
                Dim frmReport As New frm_Skladiste_Report_SKLADISTE_DETALJNO
                '-----------------------------------------------
                frmReport.SetData(result, Enum_SkladVrijeme.TRENUTNO_STANJE)
                ' TRENUTNO_STANJE only tells the report form how to present the result. The wait
                ' action and its two date arguments are the same as in the POVIJEST variant.
                frmReport.ShowDialog()
            Else
                '-----------------------------------------------
                Dim msgb As New frm_Pub_MESSAGEBOX(myFormWait.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                msgb.ShowDialog()
                '-----------------------------------------------
            End If
        Catch ex As Exception
            Throw New Exception("Throw...55880061" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_SKLADISTE_STANJE_SKLADISTA_DETALJNO_TRENUTNO

    ''' <summary>
    ''' Identical to the TRENUTNO option except for POVIJEST_STANJA in SetData.
    ''' </summary>
    Public Sub EndOption_SKLADISTE_STANJE_SKLADISTA_DETALJNO_POVIJEST()
        Try
            '------------------------------------------
            Dim DateFrom_Sel As DateTime
            Dim DateTo_Sel As DateTime

            ' Param_Input_1 is the start date and Param_Input_2 the end date, the same order as in
            ' every other option here that reads dates from those two slots.
            DateFrom_Sel = CType(Me.Param_Input_1, DateTime)
            DateTo_Sel = CType(Me.Param_Input_2, DateTime)
            '-------------------------------------
            Dim myFormWait As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.STANJE_SKLADISTA, var_DatabaseObject, str_UC_Admin_WaitMsg_STANJE_SKLADISTA)
            '- daje argumente sljedecem formu
            myFormWait.ArgumentObj_1 = DateFrom_Sel
            myFormWait.ArgumentObj_2 = DateTo_Sel
            '-------------------------------------
            myFormWait.ShowDialog()
            '------------------------
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            '------------------------
            If myFormWait.Var_ErrorDescription = "" Then
                '-----------------------------------------------
                Dim result As cls_sklad_REPORT_Stanje_Detaljno = CType(myFormWait.ResObj, cls_sklad_REPORT_Stanje_Detaljno)
                '-----------------------------------------------
                Dim frmReport As New frm_Skladiste_Report_SKLADISTE_DETALJNO
                '-----------------------------------------------
                frmReport.SetData(result, Enum_SkladVrijeme.POVIJEST_STANJA)
                frmReport.ShowDialog()
            Else
                '-----------------------------------------------
                Dim msgb As New frm_Pub_MESSAGEBOX(myFormWait.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                msgb.ShowDialog()
                '-----------------------------------------------
            End If
        Catch ex As Exception
            ' The POVIJEST variant has its own tag, which is the only way a rewrapped message
            ' tells the two DETALJNO options apart.
            Throw New Exception("Throw...55880072" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_SKLADISTE_STANJE_SKLADISTA_DETALJNO_POVIJEST

    ''' <summary>
    ''' The report object is already built in Param_Output, so no wait dialog runs. Both OSNOVNO
    ''' variants share the type and differ only in the enum passed to SetData.
    ''' </summary>
    Public Sub EndOption_SKLADISTE_STANJE_SKLADISTA_OSNOVNO_TRENUTNO()
        ' The report object is cast and shown as is. With no wait dialog closing just before, this
        ' option does not call Refresh or DoEvents.
        Try
            '------------------------------------------
            Dim loc_obj As cls_sklad_REPORT_Stanje_Osnovno = DirectCast(Me.Param_Output, cls_sklad_REPORT_Stanje_Osnovno)
            '-------------------------------------
            Dim myForm As New frm_Skladiste_Report_SKLADISTE_OSNOVNO
            '-------------------------------------
            myForm.SetData(loc_obj, Enum_SkladVrijeme.TRENUTNO_STANJE)
            '-------------------------------------
            myForm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55881361" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_SKLADISTE_STANJE_SKLADISTA_OSNOVNO_TRENUTNO

    ''' <summary>
    ''' Same as the OSNOVNO TRENUTNO option apart from POVIJEST_STANJA. Its tag differs, so failures
    ''' of the two can be told apart.
    ''' </summary>
    Public Sub EndOption_SKLADISTE_STANJE_SKLADISTA_OSNOVNO_POVIJEST()
        Try
            '------------------------------------------
            Dim loc_obj As cls_sklad_REPORT_Stanje_Osnovno = DirectCast(Me.Param_Output, cls_sklad_REPORT_Stanje_Osnovno)
            '-------------------------------------
            Dim myForm As New frm_Skladiste_Report_SKLADISTE_OSNOVNO
            '-------------------------------------
            myForm.SetData(loc_obj, Enum_SkladVrijeme.POVIJEST_STANJA)
            '-------------------------------------
            myForm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55881272" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_SKLADISTE_STANJE_SKLADISTA_OSNOVNO_POVIJEST

#End Region

    ''' <summary>
    ''' The article list in Param_Output is the wait dialog's input. The result comes back as the
    ''' same list type and is rewrapped into cls_man_KALKULACIJA_ARTIKLA_List for the report.
    ''' </summary>
    Public Sub EndOption_SKLADISTE_KALKULACIJA_ARTIKALA()
        ' Param_Output must hold a cls_osn_ARTIKAL_List. It goes to the wait form in ArgumentObj_1
        ' and is not used again after ShowDialog.
        Try
            '---------------------------------
            Dim loc_obj As cls_osn_ARTIKAL_List = DirectCast(Me.Param_Output, cls_osn_ARTIKAL_List)
            '---------------------------------
            Dim myFormWait As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.KALKULACIJA_ARTIKALA, var_DatabaseObject, str_UC_Admin_WaitMsg_KALKULACIJA_ARTIKLA)
            '-----------------------------------------------
            '- daje argument sljedecem formu
            myFormWait.ArgumentObj_1 = loc_obj
            '-----------------------------------------------
            myFormWait.ShowDialog()
            '------------------------
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            '------------------------
            If myFormWait.Var_ErrorDescription = "" Then
                '-----------------------------------------------
                Dim LIST As cls_osn_ARTIKAL_List = CType(myFormWait.ResObj, cls_osn_ARTIKAL_List)
                '
                Dim varLISTA As New cls_man_KALKULACIJA_ARTIKLA_List
                '
                varLISTA.Lista_DTable = LIST.Lista_DTable
                ' Must follow the assignment above, since the view is taken from the table just
                ' stored in varLISTA. Moving it earlier would read whatever table varLISTA held
                ' before.
                varLISTA.Lista_DView = varLISTA.Lista_DTable.DefaultView
                '-----------------------------------------------
                Dim frmReportLista As New frm_Skladiste_Report_KALKULACIJA_ARTIKLA_List
                '-----------------------------------------------
                frmReportLista.SetData(varLISTA)
                ' Only the DataTable and its view are carried into the new list. Lista_DView is
                ' the table's single DefaultView instance, so a sort or row filter the report sets
                ' on it also applies wherever else that table's DefaultView is used.
                frmReportLista.ShowDialog()
            Else
                '-----------------------------------------------
                Dim msgb As New frm_Pub_MESSAGEBOX(myFormWait.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                msgb.ShowDialog()
                '-----------------------------------------------
            End If
            '-------------------------------
        Catch ex As Exception
            Throw New Exception("Throw...558832232" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_SKLADISTE_KALKULACIJA_ARTIKALA

    ''' <summary>
    ''' Shows one cls_man_KALKULACIJA_ARTIKLA_Item from Param_Output. CType passes a Nothing value
    ''' on to SetData as Nothing, while a value of a wrong type throws InvalidCastException.
    ''' </summary>
    Public Sub EndOption_SKLADISTE_KALKULACIJA_ARTIKLA()
        Try
            '------------------------------------------
            Dim loc_Obj As cls_man_KALKULACIJA_ARTIKLA_Item = CType(Me.Param_Output, cls_man_KALKULACIJA_ARTIKLA_Item)
            '-------------------------------------
            Dim myForm As New frm_Skladiste_Report_KALKULACIJA_ARTIKLA_Item
            '-------------------------------------
            myForm.SetData(loc_Obj)
            '-------------------------------------
            myForm.ShowDialog()
            '------------------------------------------
        Catch ex As Exception
            ' This tag is also used by EndOption_SKLADISTE_KALKULACIJA_ARTIKALA.
            Throw New Exception("Throw...558832232" & vbNewLine & ex.Message, ex.InnerException)
        End Try

    End Sub 'EndOption_SKLADISTE_KALKULACIJA_ARTIKLA

    ''' <summary>
    ''' Sends the date range and the selected-materials table from Param_Input_1 to _3 to the
    ''' NABAVA_UTROSAK_SIROVINA wait action. It then shows the resulting report, or the wait form's
    ''' error text.
    ''' </summary>
    Public Sub EndOption_SKLADISTE_NABAVA_UTROSAK_SIROVINE()
        Try
            '------------------------------------------
            Dim DateFrom_Sel As DateTime
            Dim DateTo_Sel As DateTime

            DateFrom_Sel = CType(Me.Param_Input_1, DateTime)
            DateTo_Sel = CType(Me.Param_Input_2, DateTime)
            ' Param_Input_3 carries the DataTable of selected materials and goes to the wait form
            ' unchanged in slot 3. A Nothing table passes through as Nothing.
            Dim SirovineDTable As DataTable = CType(Me.Param_Input_3, DataTable)
            '-------------------------------------
            Dim myFormWait As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.NABAVA_UTROSAK_SIROVINA, var_DatabaseObject, str_UC_Admin_WaitMsg_NABAVA_UTROSAK_SIROVINE)
            '- daje argumente sljedecem formu
            myFormWait.ArgumentObj_1 = DateFrom_Sel
            myFormWait.ArgumentObj_2 = DateTo_Sel
            myFormWait.ArgumentObj_3 = SirovineDTable
            '-------------------------------------
            myFormWait.ShowDialog()
            '-------------------------------------
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            '-------------------------------------
            '------------------------
            If myFormWait.Var_ErrorDescription = "" Then
                '-----------------------------------------------
                Dim result As cls_sklad_REPORT_Nabava_Utrosak_Sirovine = CType(myFormWait.ResObj, cls_sklad_REPORT_Nabava_Utrosak_Sirovine)
                '-----------------------------------------------
                Dim frmReport As New frm_Skladiste_Report_NABAVA_UTROSAK_SIROVINE
                '-----------------------------------------------
                frmReport.SetData(result)
                ' The report gets only the cls_sklad_REPORT_Nabava_Utrosak_Sirovine built by the
                ' wait form. The dates and the material table are not passed to it separately.
                frmReport.ShowDialog()
            Else
                '-----------------------------------------------
                Dim msgb As New frm_Pub_MESSAGEBOX(myFormWait.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                msgb.ShowDialog()
                '-----------------------------------------------
            End If
        Catch ex As Exception
            Throw New Exception("Throw...55880073" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_SKLADISTE_NABAVA_UTROSAK_SIROVINE

    ''' <summary>
    ''' The material item is in Param_Input_1 and the dates are in Param_Input_2 and _3, one slot
    ''' later than in the other date options.
    ''' </summary>
    Public Sub EndOption_SKLADISTE_KARTICA_SIROVINE()
        ' Only sirovina.ID goes to the wait form. If Param_Input_1 is Nothing, reading ID throws
        ' NullReferenceException, which the Catch rewraps with this option's tag.
        Try
            '------------------------------------------
            Dim sirovina As cls_osn_SIROVINA_Item = CType(Me.Param_Input_1, cls_osn_SIROVINA_Item)
            '------------------------------------------
            Dim DateFrom_Sel As DateTime
            Dim DateTo_Sel As DateTime

            DateFrom_Sel = CType(Me.Param_Input_2, DateTime)
            DateTo_Sel = CType(Me.Param_Input_3, DateTime)
            '-------------------------------------
            Dim myFormWait As New frm_Pub_WAIT_BW_MAIN
            ' This wait form reports through DialogResult and m_bw_ErrMess, not through
            ' Var_ErrorDescription and an empty-string check.
            myFormWait.enum_IndexDBAction = Enum_DB_Wait.KARTICA_SIROVINE
            '- daje argumente sljedecem formu
            myFormWait.ArgumentObj_1 = sirovina.ID
            ' frm_Pub_WAIT_BW_MAIN is built with no constructor arguments. The action comes from
            ' enum_IndexDBAction, and the inputs come by slot: ID in 1, start in 2, end in 3.
            myFormWait.ArgumentObj_2 = DateFrom_Sel
            myFormWait.ArgumentObj_3 = DateTo_Sel
            '-------------------------------------
            myFormWait.ShowDialog()
            '-------------------------------------
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            '-------------------------------------
            If myFormWait.DialogResult = Windows.Forms.DialogResult.OK Then
                '-----------------------------------------------
                Dim result As cls_sklad_REPORT_Sirovina_Info_Full = CType(myFormWait.ResObj, cls_sklad_REPORT_Sirovina_Info_Full)
                '-----------------------------------------------
                Dim frmReportList As New frm_Skladiste_Report_KARTICA_SIROVINE
                '-----------------------------------------------
                frmReportList.SetData(result)
                ' The full cls_sklad_REPORT_Sirovina_Info_Full from ResObj reaches the report only
                ' when the wait form closed with OK.
                frmReportList.ShowDialog()
            Else
                ' Only Abort shows an error. Any other non-OK result, such as Cancel, ends the
                ' option without a message.
                If myFormWait.DialogResult = Windows.Forms.DialogResult.Abort Then
                    Dim msgb As New frm_Pub_MESSAGEBOX(myFormWait.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                    msgb.ShowDialog()
                End If
            End If

        Catch ex As Exception
            Throw New Exception("Throw...55880068" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_SKLADISTE_KARTICA_SIROVINE

    ''' <summary>
    ''' Builds a cls_sklad_REPORT_Sirovina_Info_Full_Auto_PDF from the dates and the material table
    ''' and asks the user for a folder. It then hands the object to the
    ''' MATERIJALNA_KARTICA_SIROVINA_MULTI_PDF wait action. No report form opens, only an info or an
    ''' error message.
    ''' </summary>
    Public Sub EndOption_SKLADISTE_KARTICA_SIROVINA_MULTI_U_PDF()
        Try
            '------------------------------------------
            Dim LocServ As cls_sklad_REPORT_Sirovina_Info_Full_Auto_PDF = New cls_sklad_REPORT_Sirovina_Info_Full_Auto_PDF
            '------------------------------------------
            LocServ.Selected_Day_Start = CType(Me.Param_Input_1, DateTime)
            LocServ.Selected_Day_End = CType(Me.Param_Input_2, DateTime)
            ' Dates and the material table sit in the same slots as in
            ' EndOption_SKLADISTE_NABAVA_UTROSAK_SIROVINE.
            LocServ.SirovineDTable = CType(Me.Param_Input_3, DataTable)
            '-------------------------------------
            Dim fldBr As New FolderBrowserDialog
            ' Cancelling the folder picker leaves before any wait form is created, so no export
            ' starts.
            If fldBr.ShowDialog() <> DialogResult.OK Then Exit Sub
            '---------------------------------------
            LocServ.DestinationFolderPath = fldBr.SelectedPath
            '-------------------------------------
            Dim myFormWait As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.MATERIJALNA_KARTICA_SIROVINA_MULTI_PDF, var_DatabaseObject, str_UC_Admin_WaitMsg_KARTICA_SIROVINA_MULTI_PDF)
            '---------------------------------
            myFormWait.ArgumentObj_1 = LocServ
            '---------------------------------
            myFormWait.ShowDialog()
            '-------------------------------------
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            '-------------------------------------
            If myFormWait.Var_ErrorDescription = "" Then
                '-----------------------------------------------
                Dim msgb As New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_Mat_Kartica_PDF_Complete_OK, Enum_MessageBox.MSG_INFO)
                ' On success, only the fixed text str_UC_Admin_MsgBox_Mat_Kartica_PDF_Complete_OK
                ' is shown. ResObj is never read in this option.
                msgb.ShowDialog()
                '-----------------------------------------------
            Else
                '-----------------------------------------------
                Dim msgb As New frm_Pub_MESSAGEBOX(myFormWait.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                msgb.ShowDialog()
                '-----------------------------------------------
            End If
        Catch ex As Exception
            Throw New Exception("Throw...55877668" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_SKLADISTE_KARTICA_SIROVINA_MULTI_U_PDF

    ''' <summary>
    ''' Shows the cls_sklad_SERVIS_Auto_Izmjena_Normativa object from Param_Output in its service
    ''' form. DirectCast throws InvalidCastException for any other type before the form is created.
    ''' </summary>
    Public Sub EndOption_SKLADISTE_AUTO_KOREKCIJA_NORMATIVA()
        Try
            '------------------------------------------
            Dim loc_Obj As cls_sklad_SERVIS_Auto_Izmjena_Normativa = DirectCast(Me.Param_Output, cls_sklad_SERVIS_Auto_Izmjena_Normativa)
            '------------------------------------------
            Dim myFrm As New frm_Skladiste_Servis_AUTO_IZMJENA_NORMATIVA
            '------------------------------------------
            myFrm.SetData(loc_Obj)
            '------------------------------------------
            myFrm.ShowDialog()
            '------------------------------------------
        Catch ex As Exception
            Throw New Exception("Throw...558895568" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_SKLADISTE_AUTO_KOREKCIJA_NORMATIVA

    ''' <summary>
    ''' Shows the cls_sklad_PRIMKA_EXT_List from Param_Output. Unlike the PRIMKE list view, this
    ''' form's DialogResult is not read, so a Retry here starts nothing.
    ''' </summary>
    Public Sub EndOption_SKLADISTE_EKSTERNE_PRIMKE()
        Try
            '------------------------------------------
            Dim loc_Obj As cls_sklad_PRIMKA_EXT_List = DirectCast(Me.Param_Output, cls_sklad_PRIMKA_EXT_List)
            '------------------------------------------
            Dim myFrm As New frm_Skladiste_PRIMKA_EXT_List
            '------------------------------------------
            myFrm.SetData(loc_Obj)
            '------------------------------------------
            myFrm.ShowDialog()
            '------------------------------------------
        Catch ex As Exception
            Throw New Exception("Throw...4534788567999" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_SKLADISTE_EKSTERNE_PRIMKE

#End Region

#Region "WORK ENDING - MANAGEMENT"

    ''' <summary>
    ''' This and the management options after it, up to NAPOJNICE, follow one pattern: cast
    ''' Param_Output to the option's own type, pass it to that form's SetData and block on
    ''' ShowDialog, ignoring the result.
    ''' </summary>
    Public Sub EndOption_MANAGEMENT_KONZUMACIJE_LISTA()
        Try
            '------------------------------------------
            Dim loc_Obj As cls_man_KONZUMACIJA_List = DirectCast(Me.Param_Output, cls_man_KONZUMACIJA_List)
            '------------------------------------------
            Dim myFrm As New frm_Manag_KONZUMACIJA_List
            '------------------------------------------
            myFrm.SetData(loc_Obj)
            '------------------------------------------
            myFrm.ShowDialog()
            '------------------------------------------
        Catch ex As Exception
            ' This tag is shared with EndOption_SKLADISTE_EKSTERNE_PRIMKE and the two
            ' KONZUMACIJE_UTROSAK options.
            Throw New Exception("Throw...4534788567999" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_MANAGEMENT_KONZUMACIJE_LISTA

    ''' <summary>
    ''' Here Param_Output must be a cls_preg_Racuni_PERIOD, a different type from the KONZUMACIJA
    ''' list, and it is shown in frm_Manag_RACUN_Paragon_Broj.
    ''' </summary>
    Public Sub EndOption_MANAGEMENT_KONZUMACIJE_NAPLATA()
        Try
            '------------------------------------------
            Dim loc_Obj As cls_preg_Racuni_PERIOD = DirectCast(Me.Param_Output, cls_preg_Racuni_PERIOD)
            '------------------------------------------
            Dim myFrm As New frm_Manag_RACUN_Paragon_Broj
            '------------------------------------------
            myFrm.SetData(loc_Obj)
            '------------------------------------------
            myFrm.ShowDialog()
            '------------------------------------------
        Catch ex As Exception
            Throw New Exception("Throw...437324478675" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_MANAGEMENT_KONZUMACIJE_NAPLATA

    ''' <summary>
    ''' Shows the cls_man_KONZUMACIJA_Utrosak_Artikala object exactly as prepared. No wait form runs
    ''' and no Param_Input field is read.
    ''' </summary>
    Public Sub EndOption_MANAGEMENT_KONZUMACIJE_UTROSAK_ARTIKALA()
        Try
            '------------------------------------------
            Dim loc_Obj As cls_man_KONZUMACIJA_Utrosak_Artikala = DirectCast(Me.Param_Output, cls_man_KONZUMACIJA_Utrosak_Artikala)
            '------------------------------------------
            Dim myFrm As New frm_Manag_KONZUMACIJA_Utrosak_Artikala
            '------------------------------------------
            myFrm.SetData(loc_Obj)
            '------------------------------------------
            myFrm.ShowDialog()
            '------------------------------------------
        Catch ex As Exception
            Throw New Exception("Throw...4534788567999" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_MANAGEMENT_KONZUMACIJE_UTROSAK_ARTIKALA

    ''' <summary>
    ''' Twin of the UTROSAK_ARTIKALA option, using the materials type and its own form instead.
    ''' </summary>
    Public Sub EndOption_MANAGEMENT_KONZUMACIJE_UTROSAK_SIROVINA()
        Try
            '------------------------------------------
            Dim loc_Obj As cls_man_KONZUMACIJA_Utrosak_Sirovina = DirectCast(Me.Param_Output, cls_man_KONZUMACIJA_Utrosak_Sirovina)
            '------------------------------------------
            Dim myFrm As New frm_Manag_KONZUMACIJA_Utrosak_Sirovina
            '------------------------------------------
            myFrm.SetData(loc_Obj)
            '------------------------------------------
            myFrm.ShowDialog()
            '------------------------------------------
        Catch ex As Exception
            Throw New Exception("Throw...4534788567999" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_MANAGEMENT_KONZUMACIJE_UTROSAK_SIROVINA

    ''' <summary>
    ''' Hands the cls_preg_Racuni_NAPOJNICE_List to frm_Konobar_NAPOJNICA_LISTA_RACUNI, a form from
    ''' the Konobar set opened here from the administrator control.
    ''' </summary>
    Public Sub EndOption_MANAGEMENT_NAPOJNICE_IZDAVANJE()
        Try
            '------------------------------------------
            Dim loc_Obj As cls_preg_Racuni_NAPOJNICE_List = DirectCast(Me.Param_Output, cls_preg_Racuni_NAPOJNICE_List)
            '------------------------------------------
            Dim myFrm As New frm_Konobar_NAPOJNICA_LISTA_RACUNI
            '------------------------------------------
            myFrm.SetData(loc_Obj)
            '------------------------------------------
            myFrm.ShowDialog()
            '------------------------------------------
        Catch ex As Exception
            Throw New Exception("Throw...4876765664999" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_MANAGEMENT_NAPOJNICE_IZDAVANJE

#Region "MANAGMENT - E RACUN"

    ''' <summary>
    ''' After the list closes, StartAction_BrojNefiskaliziranihRacuna on the main form runs on every
    ''' close, whatever the DialogResult.
    ''' </summary>
    Public Sub EndOption_MANAGEMENT_E_RACUN_LISTA_ZALNONOR()
        ' StartAction_BrojNefiskaliziranihRacuna is reached through mod_STARTUP.memfrm_frmMain, so
        ' that reference must be set before this option runs. If it is Nothing, the call throws
        ' NullReferenceException, which the Catch rewraps.
        Try
            '------------------------------------------
            Dim loc_Obj As cls_preg_Racuni_FISK2 = DirectCast(Me.Param_Output, cls_preg_Racuni_FISK2)
            '------------------------------------------
            Dim myFrm As New frm_Fisk2_RACUN_List
            '------------------------------------------
            myFrm.SetData(loc_Obj)
            '------------------------------------------
            myFrm.ShowDialog()
            '------------------------------------------
            mod_STARTUP.memfrm_frmMain.StartAction_BrojNefiskaliziranihRacuna()
            '------------------------------------------
        Catch ex As Exception
            ' The main-form call sits inside the Try after ShowDialog, so a failure there is
            ' reported with this option's tag even though the list itself closed normally.
            Throw New Exception("Throw...556747757" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_MANAGEMENT_E_RACUN_LISTA_ZALNONOR

    ''' <summary>
    ''' Uses the same form, object type and follow-up call as
    ''' EndOption_MANAGEMENT_E_RACUN_LISTA_ZALNONOR. Only the content of Param_Output differs.
    ''' </summary>
    Public Sub EndOption_MANAGEMENT_E_RACUN_LISTA_CEKANJE()
        ' The main-form call runs only if ShowDialog returns normally. An exception from the list
        ' form skips it and goes straight to the Catch.
        Try
            '------------------------------------------
            Dim loc_Obj As cls_preg_Racuni_FISK2 = DirectCast(Me.Param_Output, cls_preg_Racuni_FISK2)
            '------------------------------------------
            Dim myFrm As New frm_Fisk2_RACUN_List
            '------------------------------------------
            myFrm.SetData(loc_Obj)
            '------------------------------------------
            myFrm.ShowDialog()
            '------------------------------------------
            mod_STARTUP.memfrm_frmMain.StartAction_BrojNefiskaliziranihRacuna()
            '------------------------------------------
        Catch ex As Exception
            Throw New Exception("Throw...598687457" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub 'EndOption_MANAGEMENT_E_RACUN_LISTA_CEKANJE

#End Region

#End Region


End Class 'UserControl_ADMINISTRATOR
