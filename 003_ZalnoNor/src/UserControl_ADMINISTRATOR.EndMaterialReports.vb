' Holds the end-of-report handlers of the administrator control. Each EndOption method takes what
' an earlier background run produced and opens the modal form that displays that report. Most
' handlers read a finished result object from the shared Param_Output member (one also reads
' Param_Output_2), pass it to the form's SetData, and block in ShowDialog until the user closes
' the form. The raw-material consumption handlers work differently: they read the shared
' Param_Input members, build a query argument, and run a second modal wait form that does the
' database work. They then show either the report or an error box. Every handler rewraps any
' exception with its own numeric tag and rethrows it.
Imports BluePOS.mod_CONSTANTS
Imports BluePOS.mod_LANGUAGE
Imports BluePOS.mod_CONFIGURATION

Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

    '*********************************** IZVJESCE *****************************************************
    'Input parametri pri pokretanju Backgroundworker-a - podesavaju se operacije (Before process starts)
    'Metoda EndOption_X_X_X_X poziva se na kraju Background-a (Before process ends)
    'Input parametri prije poziva forme za prikaz Izvjesca (After process ends)
    'Rezultati Query-a u Background-u koriste se za prikaz Izvjesca (After process ends)

    '-------------------------------- IZVJESCE - FINANCIJSKO - PERIODIČNO ----------------------------------------------------------------------

    Public Sub EndOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_SMJENI_KONOBARIMA_PLACANJA()
        ' Two results from the same background run feed one SetData call. Param_Output must hold
        ' the cls_izvj_Fin_KONOBARI_PLACANJA object and Param_Output_2 the
        ' cls_izvj_Fin_VRSTE_PLACANJA object, so the run that finishes before this handler must
        ' have filled both members. If either member holds an object of another type, the
        ' conversion on assignment throws and ends up in the Catch below.
        Try
            Dim var_Object1 As cls_izvj_Fin_KONOBARI_PLACANJA = Param_Output
            Dim var_Object2 As cls_izvj_Fin_VRSTE_PLACANJA = Param_Output_2
            Dim var_form As New frm_Izvj_Fin_KONOBARI_PLACANJA()
            var_form.SetData(var_Object1, var_Object2)
            ' ShowDialog is modal, so this handler returns only after the user closes the report
            ' form.
            var_form.ShowDialog()
        Catch ex As Exception
            ' The new exception puts the tag and a line break in front of the caught message. It
            ' passes ex.InnerException, not ex, as its inner exception, so the caught exception's
            ' own type and stack trace are not carried upward. The tag differs from every other
            ' Catch in this file, so the message text points back to this handler.
            Throw New Exception("Throw...329700024" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the one-object pattern used by most handlers here. The result left in Param_Output
    ''' goes to the report form unchanged, so the form shows exactly what the background query
    ''' computed; this method adds no filtering or checks.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_PERIOD_NAPOJNICE()
        Try
            Dim var_Object As cls_izvj_Fin_NAPOJNICE = Param_Output
            Dim var_form As New frm_Izvj_Fin_NAPOJNICE()
            var_form.SetData(var_Object)
            var_form.ShowDialog()
        Catch ex As Exception
            ' Same rewrapping as every handler: the tag, a line break, then the caught message.
            Throw New Exception("Throw...567997439" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Reads a cls_izvj_Fin_KONOBAR_NAPOJNICE result, which goes to its own form,
    ''' frm_Izvj_Fin_NAPOJNICE_Konobar, not to the form of the handler above.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_PERIOD_NAPOJNICE_KONOBAR()
        Try
            Dim var_Object As cls_izvj_Fin_KONOBAR_NAPOJNICE = Param_Output
            Dim var_form As New frm_Izvj_Fin_NAPOJNICE_Konobar()
            var_form.SetData(var_Object)
            var_form.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...567687439" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' This daily handler and the period handler that follows have the same body. Both read a
    ''' cls_izvj_Fin_PROMET_I_NAPOJNICE from Param_Output and use the same form, so the
    ''' day-versus-period difference exists only in how the object was built before this call.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_PROMET_I_NAPOJNICE()
        Try
            Dim var_Object As cls_izvj_Fin_PROMET_I_NAPOJNICE = Param_Output
            Dim var_form As New frm_Izvj_Fin_PROMET_I_NAPOJNICE()
            var_form.SetData(var_Object)
            var_form.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...46346545633" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Period twin of the daily handler above; only the Catch tag differs.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_PERIOD_PROMET_I_NAPOJNICE()
        Try
            Dim var_Object As cls_izvj_Fin_PROMET_I_NAPOJNICE = Param_Output
            Dim var_form As New frm_Izvj_Fin_PROMET_I_NAPOJNICE()
            var_form.SetData(var_Object)
            var_form.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...46346545634" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' This daily handler and the period one after it also share the result class and the
    ''' frm_Izvj_Fin_PROMET_I_NAPOJNICE_Konobar form.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_PROMET_I_NAPOJNICE_KONOBAR()
        Try
            Dim var_Object As cls_izvj_Fin_KONOBAR_PROMET_I_NAPOJNICE = Param_Output
            Dim var_form As New frm_Izvj_Fin_PROMET_I_NAPOJNICE_Konobar()
            var_form.SetData(var_Object)
            var_form.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...467895877834" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Same body as the daily KONOBAR handler above, apart from the tag.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_PERIOD_PROMET_I_NAPOJNICE_KONOBAR()
        Try
            Dim var_Object As cls_izvj_Fin_KONOBAR_PROMET_I_NAPOJNICE = Param_Output
            Dim var_form As New frm_Izvj_Fin_PROMET_I_NAPOJNICE_Konobar()
            var_form.SetData(var_Object)
            var_form.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...56798678934" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    '-------------------------------- IZVJESCE - FINANCIJSKO - PERIODIČNO ----------------------------------------------------------------------

    '-------------------------------- IZVJESCE - MATERIJALNO - DNEVNO ----------------------------------------------------------------------

    Public Sub EndOption_IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI()
        ' Uses the same result class and form as the period handler for sold articles further
        ' down, so one form serves both ranges.
        Try
            Dim var_Object As cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno = Param_Output
            Dim var_form As New frm_Izvj_Mat_PRODANI_ARTIKLI_Osnovno()
            var_form.SetData(var_Object)
            var_form.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55880029" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the handlers that read Param_Output, this one runs its own query after the main
    ''' background run. It takes one date from Param_Input_1, wraps it in a
    ''' cls_izvj_Mat_UTROSAK_SIROVINE argument, runs the wait form, and then shows either the report
    ''' or the error text.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE()
        Try
            'BACKGROUND SVIM
            Dim var_Input_1 As Date = Param_Input_1
            ' The wait form receives the database object and the wait message, and the
            ' MATARIJALNO_UTROSAK_SIROVINE value selects the work it performs. The result object
            ' comes back through the wait form's ResObj, not through Param_Output.
            Dim var_frm_Pub_WaitBackgroundWorker As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.MATARIJALNO_UTROSAK_SIROVINE, var_DatabaseObject, str_UC_Admin_WaitMsg_MATERIJALNO_UTROSAK_SIROVINE)
            Dim var_Argument_1 As New cls_izvj_Mat_UTROSAK_SIROVINE
            ' A daily report is a one-day range. Selected_Day, Selected_Day_Start and
            ' Selected_Day_End all get the same date, so for day D the query covers D to D.
            var_Argument_1.enum_PeriodType = Enum_Period_Type.DNEVNO
            var_Argument_1.Selected_Day = var_Input_1
            var_Argument_1.Selected_Day_Start = var_Input_1
            var_Argument_1.Selected_Day_End = var_Input_1
            ' The argument is attached before ShowDialog because the dialog is modal; this method
            ' cannot reach the dialog again until it has closed.
            var_frm_Pub_WaitBackgroundWorker.ArgumentObj_1 = var_Argument_1
            var_frm_Pub_WaitBackgroundWorker.ShowDialog()
            ' Refresh and DoEvents let the control repaint the area the wait form covered before
            ' the next modal window opens over it.
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            ' Success is judged only by an empty Var_ErrorDescription. ResObj is read only on that
            ' branch; on failure the text appears in an error box and no report opens.
            If var_frm_Pub_WaitBackgroundWorker.Var_ErrorDescription = "" Then
                ' ResObj is converted to the consumption result type. If it holds an object of any
                ' other type, the conversion throws into the Catch.
                Dim ResObj As cls_izvj_Mat_UTROSAK_SIROVINE = var_frm_Pub_WaitBackgroundWorker.ResObj
                Dim var_frm As New frm_Izvj_Mat_UTROSAK_SIROVINA()
                var_frm.SetData(ResObj)
                var_frm.ShowDialog()
            Else
                'Prikaz poruke
                Dim var_frm2 As New frm_Pub_MESSAGEBOX(var_frm_Pub_WaitBackgroundWorker.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                var_frm2.ShowDialog()
            End If
        Catch ex As Exception
            Throw New Exception("Throw...55880031" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the plain daily consumption report, plus a payment-type filter whose ID and
    ''' name come from Param_Input_2 and Param_Input_3. Here Param_Input_2 is read as an Integer,
    ''' while the period handlers read it as a Date. Whoever fills the inputs must therefore set
    ''' them to match the specific report chosen.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE_PO_PLACANJU()
        Try
            Dim var_Input_1 As Date = Param_Input_1
            Dim var_Input_2 As Integer = Param_Input_2
            Dim var_Input_3 As String = Param_Input_3
            'BACKGROUND SVIM
            Dim var_frm_Pub_WaitBackgroundWorker As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.MATARIJALNO_UTROSAK_SIROVINE, var_DatabaseObject, str_UC_Admin_WaitMsg_MATERIJALNO_UTROSAK_SIROVINE)
            Dim var_Argument_1 As New cls_izvj_Mat_UTROSAK_SIROVINE
            var_Argument_1.enum_PeriodType = Enum_Period_Type.DNEVNO
            var_Argument_1.Selected_Day = var_Input_1
            var_Argument_1.Selected_Day_Start = var_Input_1
            var_Argument_1.Selected_Day_End = var_Input_1
            ' Fills the PayType_ID and PayType_Name pair. The BEZ_PLACANJA handler below reads the
            ' same inputs but writes them to PayType_Exclude_ID and PayType_Exclude_Name; that is
            ' the only difference between the two.
            var_Argument_1.PayType_ID = var_Input_2
            var_Argument_1.PayType_Name = var_Input_3
            var_frm_Pub_WaitBackgroundWorker.ArgumentObj_1 = var_Argument_1
            var_frm_Pub_WaitBackgroundWorker.ShowDialog()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            If var_frm_Pub_WaitBackgroundWorker.Var_ErrorDescription = "" Then
                Dim ResObj As cls_izvj_Mat_UTROSAK_SIROVINE = var_frm_Pub_WaitBackgroundWorker.ResObj
                Dim var_frm As New frm_Izvj_Mat_UTROSAK_SIROVINA()
                var_frm.SetData(ResObj)
                var_frm.ShowDialog()
            Else
                'Prikaz poruke
                Dim var_frm2 As New frm_Pub_MESSAGEBOX(var_frm_Pub_WaitBackgroundWorker.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                var_frm2.ShowDialog()
            End If
        Catch ex As Exception
            Throw New Exception("Throw...55863431" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the PO_PLACANJU handler above and reads the same input slots, but fills the exclude
    ''' fields of the argument.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE_BEZ_PLACANJA()
        Try
            Dim var_Input_1 As Date = Param_Input_1
            Dim var_Input_2 As Integer = Param_Input_2
            Dim var_Input_3 As String = Param_Input_3
            'BACKGROUND SVIM
            Dim var_frm_Pub_WaitBackgroundWorker As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.MATARIJALNO_UTROSAK_SIROVINE, var_DatabaseObject, str_UC_Admin_WaitMsg_MATERIJALNO_UTROSAK_SIROVINE)
            Dim var_Argument_1 As New cls_izvj_Mat_UTROSAK_SIROVINE
            var_Argument_1.enum_PeriodType = Enum_Period_Type.DNEVNO
            var_Argument_1.Selected_Day = var_Input_1
            var_Argument_1.Selected_Day_Start = var_Input_1
            var_Argument_1.Selected_Day_End = var_Input_1
            ' Only the exclude pair is set here. PayType_ID and PayType_Name keep whatever a new
            ' cls_izvj_Mat_UTROSAK_SIROVINE starts with.
            var_Argument_1.PayType_Exclude_ID = var_Input_2
            var_Argument_1.PayType_Exclude_Name = var_Input_3
            var_frm_Pub_WaitBackgroundWorker.ArgumentObj_1 = var_Argument_1
            var_frm_Pub_WaitBackgroundWorker.ShowDialog()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            If var_frm_Pub_WaitBackgroundWorker.Var_ErrorDescription = "" Then
                Dim ResObj As cls_izvj_Mat_UTROSAK_SIROVINE = var_frm_Pub_WaitBackgroundWorker.ResObj
                Dim var_frm As New frm_Izvj_Mat_UTROSAK_SIROVINA()
                var_frm.SetData(ResObj)
                var_frm.ShowDialog()
            Else
                'Prikaz poruke
                Dim var_frm2 As New frm_Pub_MESSAGEBOX(var_frm_Pub_WaitBackgroundWorker.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                var_frm2.ShowDialog()
            End If
        Catch ex As Exception
            Throw New Exception("Throw...44523431" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Daily consumption over a single date, like the plain handler, with one extra flag on the
    ''' argument.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE_SVI_SKLAD_DOKUMENTI()
        Try
            'BACKGROUND SVIM
            Dim var_Input_1 As Date = Param_Input_1
            Dim var_frm_Pub_WaitBackgroundWorker As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.MATARIJALNO_UTROSAK_SIROVINE, var_DatabaseObject, str_UC_Admin_WaitMsg_MATERIJALNO_UTROSAK_SIROVINE)
            Dim var_Argument_1 As New cls_izvj_Mat_UTROSAK_SIROVINE
            ' SviSkladisniDokumenti is set to True only here and in its period counterpart. The
            ' other consumption handlers leave it at the new object's default.
            var_Argument_1.SviSkladisniDokumenti = True
            var_Argument_1.enum_PeriodType = Enum_Period_Type.DNEVNO
            var_Argument_1.Selected_Day = var_Input_1
            var_Argument_1.Selected_Day_Start = var_Input_1
            var_Argument_1.Selected_Day_End = var_Input_1
            var_frm_Pub_WaitBackgroundWorker.ArgumentObj_1 = var_Argument_1
            var_frm_Pub_WaitBackgroundWorker.ShowDialog()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            If var_frm_Pub_WaitBackgroundWorker.Var_ErrorDescription = "" Then
                Dim ResObj As cls_izvj_Mat_UTROSAK_SIROVINE = var_frm_Pub_WaitBackgroundWorker.ResObj
                Dim var_frm As New frm_Izvj_Mat_UTROSAK_SIROVINA()
                var_frm.SetData(ResObj)
                var_frm.ShowDialog()
            Else
                'Prikaz poruke
                Dim var_frm2 As New frm_Pub_MESSAGEBOX(var_frm_Pub_WaitBackgroundWorker.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                var_frm2.ShowDialog()
            End If
        Catch ex As Exception
            Throw New Exception("Throw...558890831" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' A cls_izvj_Mat_POSEBNO result is shown in frm_Izvj_Mat_PRODANI_ARTIKLI_Special_List, not in
    ''' a form named after the result class.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_MATERIJALNO_DNEVNO_POSEBNO_IZVJESCE()
        Try
            Dim var_Object As cls_izvj_Mat_POSEBNO = Param_Output
            Dim var_form As New frm_Izvj_Mat_PRODANI_ARTIKLI_Special_List()
            var_form.SetData(var_Object)
            var_form.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55880033" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Reads a cls_izvj_Mat_PRODANI_ARTIKLI_Po_Grupama result and shows it in the matching form.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI_PO_GRUPAMA()
        Try
            Dim var_Object As cls_izvj_Mat_PRODANI_ARTIKLI_Po_Grupama = Param_Output
            Dim var_form As New frm_Izvj_Mat_PRODANI_ARTIKLI_Po_Grupama()
            var_form.SetData(var_Object)
            var_form.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55880643" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same result class and form as the handler above, so any per-KONOBAR difference must
    ''' already be inside the object produced by the background run.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR()
        Try
            Dim var_Object As cls_izvj_Mat_PRODANI_ARTIKLI_Po_Grupama = Param_Output
            Dim var_form As New frm_Izvj_Mat_PRODANI_ARTIKLI_Po_Grupama()
            var_form.SetData(var_Object)
            var_form.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...59780674" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    '-------------------------------- IZVJESCE - MATERIJALNO - DNEVNO ----------------------------------------------------------------------

    '-------------------------------- IZVJESCE - MATERIJALNO - PERIODIČNO ----------------------------------------------------------------------

    Public Sub EndOption_IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI()
        ' Same result class and form as the daily sold-articles handler; only the Catch tag
        ' differs.
        Try
            Dim var_Object As cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno = Param_Output
            Dim var_form As New frm_Izvj_Mat_PRODANI_ARTIKLI_Osnovno()
            var_form.SetData(var_Object)
            var_form.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55880030" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Period consumption takes Param_Input_1 and Param_Input_2 as start and end dates and
    ''' Param_Input_7 as the period type, and copies them as given. For a range from day A to day B,
    ''' the argument carries Start = A and End = B. No check here stops A from coming after B, and
    ''' Selected_Day is left unset, unlike in the daily handlers.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE()
        Try
            'BACKGROUND SVIM
            Dim var_Input_1 As Date = Param_Input_1
            Dim var_Input_2 As Date = Param_Input_2
            Dim var_Input_7 As Enum_Period_Type = Param_Input_7
            Dim var_frm_Pub_WaitBackgroundWorker As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.MATARIJALNO_UTROSAK_SIROVINE, var_DatabaseObject, str_UC_Admin_WaitMsg_MATERIJALNO_UTROSAK_SIROVINE)
            Dim var_Argument_1 As New cls_izvj_Mat_UTROSAK_SIROVINE
            ' The period type comes from Param_Input_7, where the daily handlers fix it to DNEVNO.
            var_Argument_1.enum_PeriodType = var_Input_7
            var_Argument_1.Selected_Day_Start = var_Input_1
            var_Argument_1.Selected_Day_End = var_Input_2
            var_frm_Pub_WaitBackgroundWorker.ArgumentObj_1 = var_Argument_1
            var_frm_Pub_WaitBackgroundWorker.ShowDialog()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            ' The same success test and error box as the daily consumption handlers.
            If var_frm_Pub_WaitBackgroundWorker.Var_ErrorDescription = "" Then
                Dim ResObj As cls_izvj_Mat_UTROSAK_SIROVINE = var_frm_Pub_WaitBackgroundWorker.ResObj
                Dim var_frm As New frm_Izvj_Mat_UTROSAK_SIROVINA()
                var_frm.SetData(ResObj)
                var_frm.ShowDialog()
            Else
                'Prikaz poruke
                Dim var_frm2 As New frm_Pub_MESSAGEBOX(var_frm_Pub_WaitBackgroundWorker.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                var_frm2.ShowDialog()
            End If
        Catch ex As Exception
            Throw New Exception("Throw...55880032" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Inputs 1 and 2 hold the dates here, so the payment-type ID and name move to Param_Input_3
    ''' and Param_Input_4. That is one slot later than in the daily PO_PLACANJU handler, which reads
    ''' them from inputs 2 and 3.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE_PO_PLACANJU()
        Try
            Dim var_Input_1 As Date = Param_Input_1
            Dim var_Input_2 As Date = Param_Input_2
            Dim var_Input_3 As Integer = Param_Input_3
            Dim var_Input_4 As String = Param_Input_4
            Dim var_Input_7 As Enum_Period_Type = Param_Input_7
            'BACKGROUND SVIM
            Dim var_frm_Pub_WaitBackgroundWorker As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.MATARIJALNO_UTROSAK_SIROVINE, var_DatabaseObject, str_UC_Admin_WaitMsg_MATERIJALNO_UTROSAK_SIROVINE)
            Dim var_Argument_1 As New cls_izvj_Mat_UTROSAK_SIROVINE
            var_Argument_1.enum_PeriodType = var_Input_7
            var_Argument_1.Selected_Day_Start = var_Input_1
            var_Argument_1.Selected_Day_End = var_Input_2
            ' The include pair is set; the BEZ_PLACANJA period handler below writes the same
            ' inputs to the exclude pair instead.
            var_Argument_1.PayType_ID = var_Input_3
            var_Argument_1.PayType_Name = var_Input_4
            var_frm_Pub_WaitBackgroundWorker.ArgumentObj_1 = var_Argument_1
            var_frm_Pub_WaitBackgroundWorker.ShowDialog()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            If var_frm_Pub_WaitBackgroundWorker.Var_ErrorDescription = "" Then
                Dim ResObj As cls_izvj_Mat_UTROSAK_SIROVINE = var_frm_Pub_WaitBackgroundWorker.ResObj
                Dim var_frm As New frm_Izvj_Mat_UTROSAK_SIROVINA()
                var_frm.SetData(ResObj)
                var_frm.ShowDialog()
            Else
                'Prikaz poruke
                Dim var_frm2 As New frm_Pub_MESSAGEBOX(var_frm_Pub_WaitBackgroundWorker.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                var_frm2.ShowDialog()
            End If
        Catch ex As Exception
            Throw New Exception("Throw...55868232" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Period counterpart of the daily BEZ_PLACANJA handler. It reads dates from inputs 1 and 2,
    ''' the excluded payment type from inputs 3 and 4, and the period type from input 7.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE_BEZ_PLACANJA()
        Try
            Dim var_Input_1 As Date = Param_Input_1
            Dim var_Input_2 As Date = Param_Input_2
            Dim var_Input_3 As Integer = Param_Input_3
            Dim var_Input_4 As String = Param_Input_4
            Dim var_Input_7 As Enum_Period_Type = Param_Input_7
            'BACKGROUND SVIM
            Dim var_frm_Pub_WaitBackgroundWorker As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.MATARIJALNO_UTROSAK_SIROVINE, var_DatabaseObject, str_UC_Admin_WaitMsg_MATERIJALNO_UTROSAK_SIROVINE)
            Dim var_Argument_1 As New cls_izvj_Mat_UTROSAK_SIROVINE
            var_Argument_1.enum_PeriodType = var_Input_7
            var_Argument_1.Selected_Day_Start = var_Input_1
            var_Argument_1.Selected_Day_End = var_Input_2
            ' Only the exclude fields are filled, so PayType_ID keeps the new argument's default.
            var_Argument_1.PayType_Exclude_ID = var_Input_3
            var_Argument_1.PayType_Exclude_Name = var_Input_4
            var_frm_Pub_WaitBackgroundWorker.ArgumentObj_1 = var_Argument_1
            var_frm_Pub_WaitBackgroundWorker.ShowDialog()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            If var_frm_Pub_WaitBackgroundWorker.Var_ErrorDescription = "" Then
                Dim ResObj As cls_izvj_Mat_UTROSAK_SIROVINE = var_frm_Pub_WaitBackgroundWorker.ResObj
                Dim var_frm As New frm_Izvj_Mat_UTROSAK_SIROVINA()
                var_frm.SetData(ResObj)
                var_frm.ShowDialog()
            Else
                'Prikaz poruke
                Dim var_frm2 As New frm_Pub_MESSAGEBOX(var_frm_Pub_WaitBackgroundWorker.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                var_frm2.ShowDialog()
            End If
        Catch ex As Exception
            Throw New Exception("Throw...66788232" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Period range as in the plain period handler, with the SviSkladisniDokumenti flag raised.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE_SVI_SKLAD_DOKUMENTI()
        Try
            'BACKGROUND SVIM
            Dim var_Input_1 As Date = Param_Input_1
            Dim var_Input_2 As Date = Param_Input_2
            Dim var_Input_7 As Enum_Period_Type = Param_Input_7
            Dim var_frm_Pub_WaitBackgroundWorker As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.MATARIJALNO_UTROSAK_SIROVINE, var_DatabaseObject, str_UC_Admin_WaitMsg_MATERIJALNO_UTROSAK_SIROVINE)
            Dim var_Argument_1 As New cls_izvj_Mat_UTROSAK_SIROVINE
            var_Argument_1.SviSkladisniDokumenti = True
            var_Argument_1.enum_PeriodType = var_Input_7
            var_Argument_1.Selected_Day_Start = var_Input_1
            var_Argument_1.Selected_Day_End = var_Input_2
            var_frm_Pub_WaitBackgroundWorker.ArgumentObj_1 = var_Argument_1
            var_frm_Pub_WaitBackgroundWorker.ShowDialog()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            If var_frm_Pub_WaitBackgroundWorker.Var_ErrorDescription = "" Then
                Dim ResObj As cls_izvj_Mat_UTROSAK_SIROVINE = var_frm_Pub_WaitBackgroundWorker.ResObj
                Dim var_frm As New frm_Izvj_Mat_UTROSAK_SIROVINA()
                var_frm.SetData(ResObj)
                var_frm.ShowDialog()
            Else
                'Prikaz poruke
                Dim var_frm2 As New frm_Pub_MESSAGEBOX(var_frm_Pub_WaitBackgroundWorker.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                var_frm2.ShowDialog()
            End If
        Catch ex As Exception
            Throw New Exception("Throw...55889932" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Period twin of the daily POSEBNO handler; it uses the same Special_List form.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_MATERIJALNO_PERIOD_POSEBNO_IZVJESCE()
        Try
            Dim var_Object As cls_izvj_Mat_POSEBNO = Param_Output
            Dim var_form As New frm_Izvj_Mat_PRODANI_ARTIKLI_Special_List()
            var_form.SetData(var_Object)
            var_form.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55880034" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Same result class and form as the daily PO_GRUPAMA handlers.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI_PO_GRUPAMA()
        Try
            Dim var_Object As cls_izvj_Mat_PRODANI_ARTIKLI_Po_Grupama = Param_Output
            Dim var_form As New frm_Izvj_Mat_PRODANI_ARTIKLI_Po_Grupama()
            var_form.SetData(var_Object)
            var_form.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...558807330" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' As with the daily pair, the KONOBAR variant shares its class and form with the handler
    ''' above.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR()
        Try
            Dim var_Object As cls_izvj_Mat_PRODANI_ARTIKLI_Po_Grupama = Param_Output
            Dim var_form As New frm_Izvj_Mat_PRODANI_ARTIKLI_Po_Grupama()
            var_form.SetData(var_Object)
            var_form.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...558895463" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    '-------------------------------- IZVJESCE - MATERIJALNO - PERIODIČNO ----------------------------------------------------------------------

    Public Sub EndOption_IZVJESCE_KNJIGA_NORMATIVA()
        ' This handler sits outside both report sections. It passes a
        ' cls_izvj_Rest_KNJIGA_NORMATIVA from Param_Output to its form, using the same modal
        ' pattern and the same rewrapped exception.
        Try
            Dim var_Object As cls_izvj_Rest_KNJIGA_NORMATIVA = Param_Output
            Dim var_form As New frm_Izvj_Rest_KNJIGA_NORMATIVA()
            var_form.SetData(var_Object)
            var_form.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55880055" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

End Class
