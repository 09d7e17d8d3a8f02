' Shows pending counts from a cls_fis_NEPOTPISANI_RACUNI_INFO summary on three labels of the
' administrator control. It also builds a cls_fis_INTERNI_AKT object from fiscal and licence
' configuration and hands it to a POS print, A4 print, PDF or e-mail routine, and routes keyboard,
' click and focus events of the control's menu buttons to shared helpers. StartOption_INTERNI_AKT
' checks configuration and data, asks for confirmation, fills the shared InterniAktObj field and
' then calls at most one output method chosen in a print-selection dialog. The four output methods
' only read that field, so they depend on it having been built first. Each button handler serves a
' fixed list of controls named in its Handles clause, and every method logs its own exceptions
' under its own code string instead of passing them on.
Imports Infragistics.Win.Misc

Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

#Region "SET INFORMACIJE - nepotpisani racuni i napojnice"

    ''' <summary>
    ''' Fills three status labels from one summary object, using the same rule for each. A zero
    ''' count gives the fixed "none" text and OK styling. Any other count gives the "exists" text
    ''' with the count in parentheses and error styling. The TOP_Sati_Razlika value is appended only
    ''' when it is 10 or more. Example: count 3 with value 12 gives "&lt;exists text&gt; (3)  12
    ''' sati", while count 3 with value 4 gives "&lt;exists text&gt; (3)".
    ''' </summary>
    Public Sub SetNefiskaliziraniRacuniInfo(ByVal inObj As cls_fis_NEPOTPISANI_RACUNI_INFO)
        ' The labels are set in order, so if an exception stops the method partway, labels already
        ' updated keep their new text and the remaining ones keep their old text. A Nothing
        ' argument fails on the first property read, is logged, and leaves all three labels
        ' unchanged.
        Try

            'SET nefiskalizirani racuni
            If inObj.Nepotpisani_Racuni_COUNT = 0 Then
                ' Zero is the only count treated as "nothing pending"; every other value,
                ' including an unexpected negative one, falls through to the error branch.
                Me.lbl_nefiskal_racuni_info.Text = strMAIN_BrojNefiskRacuna_NE_POSTOJI
                SET_GUI_UC_ULTRA_LABEL_OK(Me.lbl_nefiskal_racuni_info)
            Else
                ' Below 10 the label shows only the count; the styling is the same error style as
                ' the 10-and-above branch, so the threshold changes only the text.
                If inObj.Nepotpisani_Racuni_TOP_Sati_Razlika < 10 Then
                    Me.lbl_nefiskal_racuni_info.Text = strMAIN_BrojNefiskRacuna_POSTOJI & " (" & inObj.Nepotpisani_Racuni_COUNT & ")"
                    SET_GUI_UC_ULTRA_LABEL_ERROR(Me.lbl_nefiskal_racuni_info)
                Else
                    ' Two spaces separate the count from the value, and the literal " sati" suffix
                    ' follows it, e.g. "(5)  24 sati".
                    Me.lbl_nefiskal_racuni_info.Text = strMAIN_BrojNefiskRacuna_POSTOJI & " (" & inObj.Nepotpisani_Racuni_COUNT & ")" & "  " & inObj.Nepotpisani_Racuni_TOP_Sati_Razlika.ToString & " sati"
                    SET_GUI_UC_ULTRA_LABEL_ERROR(Me.lbl_nefiskal_racuni_info)
                End If
            End If

            'SET nefiskalizirane napojnice
            If inObj.Nepotpisane_Napojnice_COUNT = 0 Then
                ' Second label, same rules as the first, driven by the Nepotpisane_Napojnice count
                ' and TOP_Sati_Razlika pair.
                Me.lbl_nefiskal_napojnice_info.Text = strMAIN_BrojNefiskNapojnica_NE_POSTOJI
                SET_GUI_UC_ULTRA_LABEL_OK(Me.lbl_nefiskal_napojnice_info)
            Else
                ' Same threshold of 10 as the first label; changing one threshold without the
                ' others makes the three labels behave differently.
                If inObj.Nepotpisane_Napojnice_TOP_Sati_Razlika < 10 Then
                    Me.lbl_nefiskal_napojnice_info.Text = strMAIN_BrojNefiskNapojnica_POSTOJI & " (" & inObj.Nepotpisane_Napojnice_COUNT & ")"
                    SET_GUI_UC_ULTRA_LABEL_ERROR(Me.lbl_nefiskal_napojnice_info)
                Else
                    ' Same text layout as the first label: count in parentheses, two spaces,
                    ' value, " sati".
                    Me.lbl_nefiskal_napojnice_info.Text = strMAIN_BrojNefiskNapojnica_POSTOJI & " (" & inObj.Nepotpisane_Napojnice_COUNT & ")" & "  " & inObj.Nepotpisane_Napojnice_TOP_Sati_Razlika.ToString & " sati"
                    SET_GUI_UC_ULTRA_LABEL_ERROR(Me.lbl_nefiskal_napojnice_info)
                End If
            End If

            'SET nefiskalizirane eracune
            If inObj.Nepotpisani_ERacuni_COUNT = 0 Then
                ' Third label, same rules again, driven by the Nepotpisani_ERacuni count and
                ' TOP_Sati_Razlika pair.
                Me.lbl_nefiskal_eracuni_info.Text = strMAIN_BrojNefiskERacuna_NE_POSTOJI
                SET_GUI_UC_ULTRA_LABEL_OK(Me.lbl_nefiskal_eracuni_info)
            Else
                ' Same threshold of 10 as the other two labels.
                If inObj.Nepotpisani_ERacuni_TOP_Sati_Razlika < 10 Then
                    Me.lbl_nefiskal_eracuni_info.Text = strMAIN_BrojNefiskERacuna_POSTOJI & " (" & inObj.Nepotpisani_ERacuni_COUNT & ")"
                    SET_GUI_UC_ULTRA_LABEL_ERROR(Me.lbl_nefiskal_eracuni_info)
                Else
                    ' Same text layout as the other two labels.
                    Me.lbl_nefiskal_eracuni_info.Text = strMAIN_BrojNefiskERacuna_POSTOJI & " (" & inObj.Nepotpisani_ERacuni_COUNT & ")" & "  " & inObj.Nepotpisani_ERacuni_TOP_Sati_Razlika.ToString & " sati"
                    SET_GUI_UC_ULTRA_LABEL_ERROR(Me.lbl_nefiskal_eracuni_info)
                End If
            End If

        Catch ex As Exception
            ' One log code covers the whole method, so the log does not say which of the three
            ' labels failed.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98008003" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "INTERNI AKT"

    ''' <summary>
    ''' Entry point for generating the INTERNI_AKT document. It runs the guard checks in a fixed
    ''' order: fiscal settings, then employees, then the device table, then user confirmation. Each
    ''' failed guard shows an error box and returns before InterniAktObj is touched. Only after all
    ''' guards pass is a new object built, filled, and passed to the output routine picked in the
    ''' print-selection dialog.
    ''' </summary>
    Public Sub StartOption_INTERNI_AKT()

        Try
            ' VB's Or evaluates both operands, so both settings are read even when the first is
            ' blank. If either setting is blank, generation stops here, because both values are
            ' later written into the document and into the PDF and e-mail file names.
            If varConfig_FISKALIZACIJA.v_PoslProstor = "" Or _
               varConfig_FISKALIZACIJA.v_NapUredaj = "" Then
                ' The message box is modal, so ShowDialog blocks until the user closes it and only
                ' then does the method exit.
                Dim xObj_MSG As New frm_Pub_MESSAGEBOX(str_Fisk_PoslProstor_PrintMsg_Err_NEMA_POSTAVKI_FISKALIZACIJE, Enum_MessageBox.MSG_ERROR)
                xObj_MSG.ShowDialog()
                Exit Sub
            End If

            ' The returned table is used twice: its row count is the guard below, and the whole
            ' table is later copied into the document's operator section.
            Dim KonobarList_Obj As cls_osn_KONOBAR_List = var_DatabaseObject.DBase_Get_KONOBAR_LISTA(True)
            ' With no rows the document would have an empty operator list, so generation is
            ' refused.
            If KonobarList_Obj.Lista_DTable.Rows.Count = 0 Then
                Dim xObj_MSG As New frm_Pub_MESSAGEBOX(str_Fisk_PoslProstor_PrintMsg_Err_NEMA_DJELATNIKA, Enum_MessageBox.MSG_ERROR)
                xObj_MSG.ShowDialog()
                Exit Sub
            End If

            ' Starts from an empty table with the cash-register layout, so the column order must
            ' match what Insert_IntoDataTable_NaplatniUredaji expects.
            Dim Naplatni_Uredaj_Dtable As DataTable = mod_datatables_empty_Get_KASE_LIST()
            ' Adds one row built only from configuration: -1 in the first column, and the
            ' configured v_NapUredaj value in both remaining columns. The document therefore lists
            ' one device, not every device in the database.
            Naplatni_Uredaj_Dtable.Rows.Add(-1, varConfig_FISKALIZACIJA.v_NapUredaj, varConfig_FISKALIZACIJA.v_NapUredaj)

            If Naplatni_Uredaj_Dtable.Rows.Count = 0 Then
                Dim xObj_MSG As New frm_Pub_MESSAGEBOX(str_Fisk_PoslProstor_PrintMsg_Err_NEMA_NAPLATNOG_UREDAJA, Enum_MessageBox.MSG_ERROR)
                xObj_MSG.ShowDialog()
                Exit Sub
            End If

            ' The question box is shown only after all data checks pass, so the user is not asked
            ' to confirm a document that cannot be built.
            Dim xObj_MsgBox As New frm_Pub_MESSAGEBOX(str_Fisk_PoslProstor_PrintMsg_Ask_INTERNI_AKT, Enum_MessageBox.MSG_QUESTION)
            xObj_MsgBox.ShowDialog()
            ' Any result other than OK, including closing the box, returns here. InterniAktObj is
            ' then left exactly as it was before the call.
            If xObj_MsgBox.DialogResult <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            'INIT obj
            '---------
            InterniAktObj = New cls_fis_INTERNI_AKT()

            'COMPANY
            InterniAktObj.ImeVlasnika = varConfig_LICENCE_WORK.str_CONFIG_CompanyDirector
            ' InterniAktObj has just been replaced with a fresh object, so any earlier document is
            ' discarded. The company fields are copied from the licence configuration as they
            ' stand at this moment; later configuration changes do not affect this object.
            InterniAktObj.CompanyName = varConfig_LICENCE_WORK.str_CONFIG_CompanyName
            ' Street name and number are joined with one space, e.g. "A" and "12" give "A 12".
            InterniAktObj.CompanyAddress = varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Name & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Broj
            ' Postal code comes before the place name, again separated by one space.
            InterniAktObj.CompanyPlace = varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_PostanskiBroj & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_Name
            InterniAktObj.CompanyOIB = varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB

            'Datum poduzimanja
            InterniAktObj.PocetakPrimjene_Date = Now()

            'KASE
            InterniAktObj.OznakaPoslovnogProstora = varConfig_FISKALIZACIJA.v_PoslProstor
            ' Registers the configured location label with a combined object address in the form
            ' "name number, postcode place". A fixed run of spaces is passed as the third argument
            ' and v_Slijednost as the fourth. PocetakPrimjene_Date, set just above from Now(),
            ' records the local time of generation, not any date chosen by the user.
            InterniAktObj.Insert_IntoDataTable_PoslovniProstori(InterniAktObj.OznakaPoslovnogProstora, varConfig_LICENCE_WORK.str_CONFIG_ObjectAddress_Name & " " & varConfig_LICENCE_WORK.str_CONFIG_ObjectAddress_Broj & ", " & varConfig_LICENCE_WORK.str_CONFIG_ObjectPlace_PostanskiBroj & " " & varConfig_LICENCE_WORK.str_CONFIG_ObjectPlace_Name, "                       ", varConfig_FISKALIZACIJA.v_Slijednost)
            ' Links the one-row device table to the same location label used above, so both
            ' sections of the document refer to the same location.
            InterniAktObj.Insert_IntoDataTable_NaplatniUredaji(InterniAktObj.OznakaPoslovnogProstora, Naplatni_Uredaj_Dtable)

            'OPERATERI
            InterniAktObj.Insert_IntoDataTable_Operateri(KonobarList_Obj.Lista_DTable)


            '------------------------------------------------------------------------------------------------
            'PRINT - SELECT
            '--------------
            Dim xObj As New frm_Pub_PRINT_SELECT
            ' Disabling the Excel button before showing the dialog leaves only the POS, A4, PDF
            ' and e-mail choices that the Select Case below handles.
            xObj.btn_print_excel.Enabled = False
            xObj.ShowDialog()
            ' Repaints the control and processes pending messages, so the area under the closed
            ' dialog is redrawn before the possibly slow print or export call blocks the UI
            ' thread.
            Me.Refresh()
            Application.DoEvents()

            ' Only indexes 1, 2, 3 and 5 start an output; any other value, such as the dialog
            ' being closed without a choice, ends the method with the document built but unused.
            Select Case xObj.v_Selected_Index
                Case 1 '*** POS ***
                    StartOption_INT_AKT_PRINT_POS()
                Case 2 '*** A4 ***
                    StartOption_INT_AKT_PRINT_A4()
                Case 3 '*** PDF ***
                    StartOption_INT_AKT_CREATE_PDF()
                Case 5 '*** EMAIL SEND ***
                    StartOption_INT_AKT_EMAIL_SEND()
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5400455400" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Prints the current InterniAktObj on the configured POS printer through a modal print form.
    ''' Errors are only logged, with no message to the user, unlike the PDF and e-mail paths.
    ''' </summary>
    Public Sub StartOption_INT_AKT_PRINT_POS()

        Try
            ' The form is created with the POS printer configuration and -1 as its second
            ' argument.
            Dim frmPrint As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
            ' Data and print index must be set before ShowDialog, because the modal call blocks
            ' and the form works with what it was given at that point.
            frmPrint.SetPrintObjectAndIndex(InterniAktObj, Enum_PrintIndex.PRINT_SERVIS_FISKALIZACIJA_INTERNI_AKT)
            frmPrint.ShowDialog()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5400455401" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Prints the current InterniAktObj in A4 layout through a modal form, using the same print
    ''' index as the other outputs. Errors are only logged, with no message to the user.
    ''' </summary>
    Public Sub StartOption_INT_AKT_PRINT_A4()

        Try
            Dim frm As New frm_Pub_PRINT_A4
            ' As with the POS path, data is handed over before the form is shown.
            frm.StartPrint_A4_SetData(InterniAktObj, Enum_PrintIndex.PRINT_SERVIS_FISKALIZACIJA_INTERNI_AKT)
            frm.ShowDialog()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5400455402" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Creates a PDF of the current InterniAktObj under a file name built from fiscal and licence
    ''' configuration.
    ''' </summary>
    Public Sub StartOption_INT_AKT_CREATE_PDF()

        Try
            ' The location and device values are trimmed, but the title and company name are not.
            ' Example: " P1 " and "3" give "P1_3 <title> <company name>". The e-mail method builds
            ' the same name, so a change here should be copied there.
            Dim str_File_Name As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & _
                                          varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & _
                                          str_Report_Title_FISK_INTERNI_AKT & " " & _
                                          varConfig_LICENCE_WORK.str_CONFIG_CompanyName
            ' The same print index as the POS and A4 paths selects the INTERNI_AKT layout in the
            ' PDF routine.
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_SERVIS_FISKALIZACIJA_INTERNI_AKT, str_File_Name, InterniAktObj)
        Catch ex As Exception
            ' Unlike POS and A4, a failure here is shown to the user with the exception message
            ' before it is logged.
            Dim xObj_MsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            xObj_MsgBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5400455403" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Sends the current InterniAktObj by e-mail through the shared e-mail routine, using the same
    ''' file-name rule as the PDF path.
    ''' </summary>
    Public Sub StartOption_INT_AKT_EMAIL_SEND()

        Try
            ' Identical to the PDF file name: trimmed location and device joined by "_", then the
            ' report title and company name separated by single spaces.
            Dim str_File_Name As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & _
                                          varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & _
                                          str_Report_Title_FISK_INTERNI_AKT & " " & _
                                          varConfig_LICENCE_WORK.str_CONFIG_CompanyName
            ' Passes the same print index and object as the other outputs, so all four produce the
            ' same document content.
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_SERVIS_FISKALIZACIJA_INTERNI_AKT, str_File_Name, InterniAktObj)
        Catch ex As Exception
            ' Errors are shown to the user with the exception message and then logged, matching
            ' the PDF path.
            Dim xObj_MsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            xObj_MsgBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5400455404" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

    'SET UC OPTION - CLICK FORMA
    '---------------------------
    'MAIN FORMS BUTTON - CLICK, LOST FOCUS, GOT FOCUS
    Private Sub UltraDropDownButton_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles udd_sklad_otpis.PreviewKeyDown, udd_sklad_izdatnice.PreviewKeyDown, udd_sklad_primke.PreviewKeyDown, udd_ser_baza_podataka.PreviewKeyDown, udd_ser_podesavanje.PreviewKeyDown, udd_osn_partneri.PreviewKeyDown, udd_osn_terase.PreviewKeyDown, udd_osn_narudzbe.PreviewKeyDown, udd_osn_lokacije.PreviewKeyDown, udd_ser_info.PreviewKeyDown, udd_preg_radni_racuni.PreviewKeyDown, udd_preg_detaljna_lista.PreviewKeyDown, udd_manag_rezervacije.PreviewKeyDown, udd_izvj_dnevni_prometi.PreviewKeyDown, udd_sklad_stanje_detaljno.PreviewKeyDown, udd_sklad_stanje_osnovno.PreviewKeyDown, udd_manag_fisk_racuni.PreviewKeyDown, udd_manag_konzumacije.PreviewKeyDown, udd_manag_narudzbe.PreviewKeyDown, udd_sklad_izvjestaji.PreviewKeyDown, udd_osn_sirovine.PreviewKeyDown, udd_sklad_inventure.PreviewKeyDown, udd_manag_ured_racuni.PreviewKeyDown, udd_ser_ext_sustavi.PreviewKeyDown, udd_osn_artikli.PreviewKeyDown, udd_manag_fisk_napojnice.PreviewKeyDown, udd_izvj_napojnica.PreviewKeyDown, udd_manag_napojnice.PreviewKeyDown, udd_izvj_prometa_i_napojnica.PreviewKeyDown, udd_ser_auto_zadaci.PreviewKeyDown, udd_sklad_alati.PreviewKeyDown, udd_manag_e_racuni.PreviewKeyDown, udd_ser_dod_izvj.PreviewKeyDown, udd_osn_grupe.PreviewKeyDown, udd_izvj_mat_period.PreviewKeyDown, udd_izvj_mat_dnevno.PreviewKeyDown, udd_izvj_fin_period.PreviewKeyDown, udd_izvj_fin_dnevno.PreviewKeyDown, udd_izvj_posebna_izvjesca.PreviewKeyDown
        ' Runs before KeyDown for every listed drop-down button. Setting IsInputKey marks Left,
        ' Right and Up as input keys, so WinForms delivers them to KeyDown instead of using them
        ' for its own focus navigation. Down is not listed here, so it keeps its default
        ' processing.
        Try
            ' Keys not listed in any Case leave IsInputKey unchanged.
            Select Case e.KeyCode
                Case Keys.Left : e.IsInputKey = True
                Case Keys.Right : e.IsInputKey = True
                Case Keys.Up : e.IsInputKey = True


            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("94102" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Shared KeyDown handler for all listed drop-down buttons. It suppresses the control's own
    ''' handling of every key except Enter, then forwards the key code to Main_KEY_DOWN with the
    ''' button and its parent container.
    ''' </summary>
    Private Sub UltraDropDownButton_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles udd_sklad_otpis.KeyDown, udd_sklad_izdatnice.KeyDown, udd_sklad_primke.KeyDown, udd_ser_baza_podataka.KeyDown, udd_ser_podesavanje.KeyDown, udd_osn_partneri.KeyDown, udd_osn_terase.KeyDown, udd_osn_narudzbe.KeyDown, udd_osn_lokacije.KeyDown, udd_ser_info.KeyDown, udd_preg_radni_racuni.KeyDown, udd_preg_detaljna_lista.KeyDown, udd_manag_rezervacije.KeyDown, udd_izvj_dnevni_prometi.KeyDown, udd_sklad_stanje_detaljno.KeyDown, udd_sklad_stanje_osnovno.KeyDown, udd_manag_fisk_racuni.KeyDown, udd_manag_konzumacije.KeyDown, udd_manag_narudzbe.KeyDown, udd_sklad_izvjestaji.KeyDown, udd_osn_sirovine.KeyDown, udd_sklad_inventure.KeyDown, udd_manag_ured_racuni.KeyDown, udd_ser_ext_sustavi.KeyDown, udd_osn_artikli.KeyDown, udd_manag_fisk_napojnice.KeyDown, udd_izvj_napojnica.KeyDown, udd_manag_napojnice.KeyDown, udd_izvj_prometa_i_napojnica.KeyDown, udd_ser_auto_zadaci.KeyDown, udd_sklad_alati.KeyDown, udd_manag_e_racuni.KeyDown, udd_ser_dod_izvj.KeyDown, udd_osn_grupe.KeyDown, udd_izvj_mat_period.KeyDown, udd_izvj_mat_dnevno.KeyDown, udd_izvj_fin_period.KeyDown, udd_izvj_fin_dnevno.KeyDown, udd_izvj_posebna_izvjesca.KeyDown
        Try
            ' Enter is left unhandled so the control's default Enter behaviour still runs; every
            ' other key is marked handled before Main_KEY_DOWN sees it.
            If e.KeyCode <> Keys.Enter Then
                e.Handled = True
            End If
            ' Implicit conversion from Object; a sender of another type would throw here, and the
            ' exception is caught and logged below.
            Dim xCtrl As Infragistics.Win.Misc.UltraDropDownButton = sender
            ' Main_KEY_DOWN is called for every key, Enter included, after the Handled flag has
            ' been set.
            Main_KEY_DOWN(xCtrl, xCtrl.Parent, e.KeyCode)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("94103" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Shared click handler for all listed drop-down buttons. A button whose AccessibleName is set
    ''' is treated as blocked: an error message is shown and the drop-down is not opened.
    ''' </summary>
    Private Sub UltraDropDownButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles udd_sklad_otpis.Click, udd_sklad_izdatnice.Click, udd_sklad_primke.Click, udd_ser_baza_podataka.Click, udd_ser_podesavanje.Click, udd_osn_partneri.Click, udd_osn_terase.Click, udd_osn_narudzbe.Click, udd_osn_lokacije.Click, udd_ser_info.Click, udd_preg_radni_racuni.Click, udd_preg_detaljna_lista.Click, udd_manag_rezervacije.Click, udd_izvj_dnevni_prometi.Click, udd_sklad_stanje_detaljno.Click, udd_sklad_stanje_osnovno.Click, udd_manag_fisk_racuni.Click, udd_manag_konzumacije.Click, udd_manag_narudzbe.Click, udd_sklad_izvjestaji.Click, udd_osn_sirovine.Click, udd_sklad_inventure.Click, udd_manag_ured_racuni.Click, udd_ser_ext_sustavi.Click, udd_osn_artikli.Click, udd_manag_fisk_napojnice.Click, udd_izvj_napojnica.Click, udd_manag_napojnice.Click, udd_izvj_prometa_i_napojnica.Click, udd_ser_auto_zadaci.Click, udd_sklad_alati.Click, udd_manag_e_racuni.Click, udd_ser_dod_izvj.Click, udd_osn_grupe.Click, udd_izvj_mat_period.Click, udd_izvj_mat_dnevno.Click, udd_izvj_fin_period.Click, udd_izvj_fin_dnevno.Click, udd_izvj_posebna_izvjesca.Click
        Try
            Dim xCtrl As Infragistics.Win.Misc.UltraDropDownButton = sender
            ' The test checks only whether AccessibleName is Nothing, so any assigned value,
            ' whatever its content, blocks the option.
            If xCtrl.AccessibleName Is Nothing = False Then
                Dim xObj_MsgBox As New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_OPTION_NOT_ACCESSIBLE, Enum_MessageBox.MSG_ERROR)
                xObj_MsgBox.ShowDialog()
                Me.Refresh()
                Application.DoEvents()
                Exit Sub
            End If
            ' Reached only for buttons with no AccessibleName; opens the button's drop-down menu.
            xCtrl.DropDown()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("94104" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Shared GotFocus handler; passes the focused drop-down button to
    ''' SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_GOT_FOCUS. A new drop-down button must be added to all five
    ''' Handles lists to get the same keyboard, click and focus behaviour.
    ''' </summary>
    Private Sub UltraDropDownButton_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles udd_sklad_otpis.GotFocus, udd_sklad_izdatnice.GotFocus, udd_sklad_primke.GotFocus, udd_ser_baza_podataka.GotFocus, udd_ser_podesavanje.GotFocus, udd_osn_partneri.GotFocus, udd_osn_terase.GotFocus, udd_osn_narudzbe.GotFocus, udd_osn_lokacije.GotFocus, udd_ser_info.GotFocus, udd_preg_radni_racuni.GotFocus, udd_preg_detaljna_lista.GotFocus, udd_manag_rezervacije.GotFocus, udd_izvj_dnevni_prometi.GotFocus, udd_sklad_stanje_detaljno.GotFocus, udd_sklad_stanje_osnovno.GotFocus, udd_manag_fisk_racuni.GotFocus, udd_manag_konzumacije.GotFocus, udd_manag_narudzbe.GotFocus, udd_sklad_izvjestaji.GotFocus, udd_osn_sirovine.GotFocus, udd_sklad_inventure.GotFocus, udd_manag_ured_racuni.GotFocus, udd_ser_ext_sustavi.GotFocus, udd_osn_artikli.GotFocus, udd_manag_fisk_napojnice.GotFocus, udd_izvj_napojnica.GotFocus, udd_manag_napojnice.GotFocus, udd_izvj_prometa_i_napojnica.GotFocus, udd_ser_auto_zadaci.GotFocus, udd_sklad_alati.GotFocus, udd_manag_e_racuni.GotFocus, udd_ser_dod_izvj.GotFocus, udd_osn_grupe.GotFocus, udd_izvj_mat_period.GotFocus, udd_izvj_mat_dnevno.GotFocus, udd_izvj_fin_period.GotFocus, udd_izvj_fin_dnevno.GotFocus, udd_izvj_posebna_izvjesca.GotFocus
        Try
            Dim xCtrl As Infragistics.Win.Misc.UltraDropDownButton = sender
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_GOT_FOCUS(xCtrl)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("94105" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Shared LostFocus handler; passes the drop-down button to
    ''' SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS, the counterpart of the GotFocus call above.
    ''' </summary>
    Private Sub UltraDropDownButton_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles udd_sklad_otpis.LostFocus, udd_sklad_izdatnice.LostFocus, udd_sklad_primke.LostFocus, udd_ser_baza_podataka.LostFocus, udd_ser_podesavanje.LostFocus, udd_osn_partneri.LostFocus, udd_osn_terase.LostFocus, udd_osn_narudzbe.LostFocus, udd_osn_lokacije.LostFocus, udd_ser_info.LostFocus, udd_preg_radni_racuni.LostFocus, udd_preg_detaljna_lista.LostFocus, udd_manag_rezervacije.LostFocus, udd_izvj_dnevni_prometi.LostFocus, udd_sklad_stanje_detaljno.LostFocus, udd_sklad_stanje_osnovno.LostFocus, udd_manag_fisk_racuni.LostFocus, udd_manag_konzumacije.LostFocus, udd_manag_narudzbe.LostFocus, udd_sklad_izvjestaji.LostFocus, udd_osn_sirovine.LostFocus, udd_sklad_inventure.LostFocus, udd_manag_ured_racuni.LostFocus, udd_ser_ext_sustavi.LostFocus, udd_osn_artikli.LostFocus, udd_manag_fisk_napojnice.LostFocus, udd_izvj_napojnica.LostFocus, udd_manag_napojnice.LostFocus, udd_izvj_prometa_i_napojnica.LostFocus, udd_ser_auto_zadaci.LostFocus, udd_sklad_alati.LostFocus, udd_manag_e_racuni.LostFocus, udd_ser_dod_izvj.LostFocus, udd_osn_grupe.LostFocus, udd_izvj_mat_period.LostFocus, udd_izvj_mat_dnevno.LostFocus, udd_izvj_fin_period.LostFocus, udd_izvj_fin_dnevno.LostFocus, udd_izvj_posebna_izvjesca.LostFocus
        Try
            Dim xCtrl As Infragistics.Win.Misc.UltraDropDownButton = sender
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(xCtrl)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("94106" & vbNewLine & ex.ToString)
        End Try
    End Sub


    'MAIN FORMS BUTTON - CLICK, LOST FOCUS, GOT FOCUS
    Private Sub UltraButton_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles btn_osn_konobari.PreviewKeyDown, _
                                                                                                                                  btn_osn_stolovi.PreviewKeyDown, _
                                                                                                                                  btn_preg_stornirani_racuni.PreviewKeyDown, _
                                                                                                                                  btn_preg_dnevna_lista.PreviewKeyDown, _
                                                                                                                                  btn_preg_posebna_lista.PreviewKeyDown, _
                                                                                                                                  btn_preg_racuni_za_kred_kartice.PreviewKeyDown, _
                                                                                                                                  btn_preg_racuni_za_tvrtke.PreviewKeyDown, _
                                                                                                                                  btn_preg_racuni_za_nacin_placanja.PreviewKeyDown, _
                                                                                                                                  btn_preg_svi_racuni.PreviewKeyDown, _
                                                                                                                                  btn_preg_racuni_za_pojed_tvrtke.PreviewKeyDown, _
                                                                                                                                  btn_manag_otvoreni_racuni.PreviewKeyDown, _
                                                                                                                                  btn_ser_poslovna_godina.PreviewKeyDown, _
                                                                                                                                  btn_ser_dnevni_polog.PreviewKeyDown, _
                                                                                                                                  btn_izvj_knjiga_normativa.PreviewKeyDown, _
                                                                                                                                  btn_sklad_uvoz_primki.PreviewKeyDown, _
                                                                                                                                  btn_exit.PreviewKeyDown, _
                                                                                                                                  btn_osn_nacini_placanja.PreviewKeyDown, _
                                                                                                                                  btn_ser_administrators.PreviewKeyDown, _
                                                                                                                                  btn_izvj_UdioSirovinaUNormativima.PreviewKeyDown, _
                                                                                                                                  btn_manag_nabavni_nalog.PreviewKeyDown, _
                                                                                                                                  btn_manag_ponude.PreviewKeyDown, _
                                                                                                                                  btn_sklad_Eksterne_Primke.PreviewKeyDown
        ' Same role as the drop-down PreviewKeyDown handler, but for the plain buttons. Here all
        ' four arrow keys are marked as input keys, so each of them reaches UltraButton_KeyDown.
        Try
            ' Keys not listed in any Case keep their default classification.
            Select Case e.KeyCode
                Case Keys.Left : e.IsInputKey = True
                Case Keys.Right : e.IsInputKey = True
                Case Keys.Up : e.IsInputKey = True
                Case Keys.Down : e.IsInputKey = True

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("94107" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same logic as the drop-down KeyDown handler, but for plain UltraButton controls: every key
    ''' except Enter is marked handled, and the key is then forwarded with the button and its parent
    ''' to Main_KEY_DOWN.
    ''' </summary>
    Private Sub UltraButton_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btn_osn_konobari.KeyDown, _
                                                                                                                 btn_osn_stolovi.KeyDown, _
                                                                                                                 btn_preg_stornirani_racuni.KeyDown, _
                                                                                                                 btn_preg_dnevna_lista.KeyDown, _
                                                                                                                 btn_preg_posebna_lista.KeyDown, _
                                                                                                                 btn_preg_racuni_za_kred_kartice.KeyDown, _
                                                                                                                 btn_preg_racuni_za_tvrtke.KeyDown, _
                                                                                                                 btn_preg_racuni_za_nacin_placanja.KeyDown, _
                                                                                                                 btn_preg_svi_racuni.KeyDown, _
                                                                                                                 btn_preg_racuni_za_pojed_tvrtke.KeyDown, _
                                                                                                                 btn_manag_otvoreni_racuni.KeyDown, _
                                                                                                                 btn_ser_poslovna_godina.KeyDown, _
                                                                                                                 btn_ser_dnevni_polog.KeyDown, _
                                                                                                                 btn_izvj_knjiga_normativa.KeyDown, _
                                                                                                                 btn_sklad_uvoz_primki.KeyDown, _
                                                                                                                 btn_exit.KeyDown, _
                                                                                                                 btn_osn_nacini_placanja.KeyDown, _
                                                                                                                 btn_ser_administrators.KeyDown, _
                                                                                                                 btn_izvj_UdioSirovinaUNormativima.KeyDown, _
                                                                                                                 btn_manag_nabavni_nalog.KeyDown, _
                                                                                                                 btn_manag_ponude.KeyDown, _
                                                                                                                 btn_sklad_Eksterne_Primke.KeyDown
        Try
            ' Enter stays unhandled so the button's default Enter behaviour still runs.
            If e.KeyCode <> Keys.Enter Then
                e.Handled = True
            End If
            ' Implicit conversion of sender; a control of another type would throw, and the
            ' exception is caught and logged.
            Dim xCtrl As Infragistics.Win.Misc.UltraButton = sender
            Main_KEY_DOWN(xCtrl, xCtrl.Parent, e.KeyCode)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("94108" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Shared GotFocus handler for the plain buttons; styling is delegated to
    ''' SET_GUI_UC_ULTRA_BUTTON_ADMIN_GOT_FOCUS. The button list must be kept identical across the
    ''' four UltraButton handlers.
    ''' </summary>
    Private Sub UltraButton_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_osn_konobari.GotFocus, _
                                                                                                 btn_osn_stolovi.GotFocus, _
                                                                                                 btn_preg_stornirani_racuni.GotFocus, _
                                                                                                 btn_preg_dnevna_lista.GotFocus, _
                                                                                                 btn_preg_posebna_lista.GotFocus, _
                                                                                                 btn_preg_racuni_za_kred_kartice.GotFocus, _
                                                                                                 btn_preg_racuni_za_tvrtke.GotFocus, _
                                                                                                 btn_preg_racuni_za_nacin_placanja.GotFocus, _
                                                                                                 btn_preg_svi_racuni.GotFocus, _
                                                                                                 btn_preg_racuni_za_pojed_tvrtke.GotFocus, _
                                                                                                 btn_manag_otvoreni_racuni.GotFocus, _
                                                                                                 btn_ser_poslovna_godina.GotFocus, _
                                                                                                 btn_ser_dnevni_polog.GotFocus, _
                                                                                                 btn_izvj_knjiga_normativa.GotFocus, _
                                                                                                 btn_sklad_uvoz_primki.GotFocus, _
                                                                                                 btn_exit.GotFocus, _
                                                                                                 btn_osn_nacini_placanja.GotFocus, _
                                                                                                 btn_ser_administrators.GotFocus, _
                                                                                                 btn_izvj_UdioSirovinaUNormativima.GotFocus, _
                                                                                                 btn_manag_nabavni_nalog.GotFocus, _
                                                                                                 btn_manag_ponude.GotFocus, _
                                                                                                 btn_sklad_Eksterne_Primke.GotFocus
        Try
            Dim xCtrl As Infragistics.Win.Misc.UltraButton = sender
            SET_GUI_UC_ULTRA_BUTTON_ADMIN_GOT_FOCUS(xCtrl)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("94109" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Shared LostFocus handler for the plain buttons; delegates to
    ''' SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS, the counterpart of the GotFocus call.
    ''' </summary>
    Private Sub UltraButton_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_osn_konobari.LostFocus, _
                                                                                                  btn_osn_stolovi.LostFocus, _
                                                                                                  btn_preg_stornirani_racuni.LostFocus, _
                                                                                                  btn_preg_dnevna_lista.LostFocus, _
                                                                                                  btn_preg_posebna_lista.LostFocus, _
                                                                                                  btn_preg_racuni_za_kred_kartice.LostFocus, _
                                                                                                  btn_preg_racuni_za_tvrtke.LostFocus, _
                                                                                                  btn_preg_racuni_za_nacin_placanja.LostFocus, _
                                                                                                  btn_preg_svi_racuni.LostFocus, _
                                                                                                  btn_preg_racuni_za_pojed_tvrtke.LostFocus, _
                                                                                                  btn_manag_otvoreni_racuni.LostFocus, _
                                                                                                  btn_ser_poslovna_godina.LostFocus, _
                                                                                                  btn_ser_dnevni_polog.LostFocus, _
                                                                                                  btn_izvj_knjiga_normativa.LostFocus, _
                                                                                                  btn_sklad_uvoz_primki.LostFocus, _
                                                                                                  btn_exit.LostFocus, _
                                                                                                  btn_osn_nacini_placanja.LostFocus, _
                                                                                                  btn_ser_administrators.LostFocus, _
                                                                                                  btn_izvj_UdioSirovinaUNormativima.LostFocus, _
                                                                                                  btn_manag_nabavni_nalog.LostFocus, _
                                                                                                  btn_manag_ponude.LostFocus, _
                                                                                                  btn_sklad_Eksterne_Primke.LostFocus
        Try
            Dim xCtrl As Infragistics.Win.Misc.UltraButton = sender
            SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(xCtrl)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("94110" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
