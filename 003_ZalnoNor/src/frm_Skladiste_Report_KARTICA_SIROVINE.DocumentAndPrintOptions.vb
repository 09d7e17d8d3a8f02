' Handles the actions for the report grid, each acting on the grid's active row or on the report
' object CurrentObj. Editing first asks the database to put the row's document into write mode.
' Only if that succeeds does it record an activity entry and open the matching document dialog.
' After the dialog closes it re-reads the document, sets its Proknjizeno flag, writes it back and
' reloads the grid. Viewing opens the same dialogs read-only, or a list of bills for
' daily-turnover rows. Printing shows a chooser and dispatches to POS, A4, PDF, Excel or e-mail
' output, and every one of them passes CurrentObj with the same print index.
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frm_Skladiste_Report_KARTICA_SIROVINE
    Inherits System.Windows.Forms.Form

#Region "Class Member Declarations"
#End Region

#Region "StartOption section"
    ''' <summary>
    ''' The document type comes from the row's RowTypeID cell and is matched against the enum
    ''' members. The four editable types follow one pattern: set write mode, log, open dialog, mark
    ''' as posted, reload. Every branch ends with Exit Sub.
    ''' </summary>
    Sub StartOption_UREDI_DOKUMENT()
        Try
            ' With no active row the method does nothing and shows no message.
            If UltraGrid_Main.ActiveRow Is Nothing Then
                Exit Sub
            End If

            ' The integer is held as a String, and each Case compares it with CStr of an enum
            ' member, so both sides are decimal digit strings. For example, a type value of 3
            ' becomes "3" and matches the member whose CStr is "3". A type that matches no Case
            ' falls through silently.
            Dim VrstaDokumenta As String = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells.Item("RowTypeID").Value)
            Dim ID_Dokumenta As Int32 = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells.Item("ID_Dokumenta").Value)
            ' The document number is read through the integer converter and then held as text. It
            ' is used only in the activity-log description below.
            Dim BrojDokumenta As String = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells.Item("Broj_Dokumenta").Value)


            Select Case VrstaDokumenta

                Case CStr(Enum_KarticaSirovineRowType.INVENTURA)

                    ' Only a return value of exactly 1 lets editing continue. Any other value
                    ' shows the error message in the Else branch.
                    Dim retData As Integer = var_DatabaseObject.DBase_Skladiste_Set_INVENTURA_WRITE_MODE(ID_Dokumenta)

                    If retData = 1 Then
                        ' The activity entry is written before the dialog opens, so it is recorded
                        ' even when the user closes the dialog without saving.
                        Call mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.SKLAD_INVENTURA_IZMJENA, _
                                                          str_ActLog_IZMJENA_INVENTURE, str_PT_INVENTURA & " " & BrojDokumenta & ".")

                        Dim InventuraObj As cls_sklad_INVENTURA_Item
                        ' The object shown in the dialog comes from Get_INVENTURA_INIT, not from a
                        ' lookup by ID_Dokumenta. The posting step below re-reads the record using
                        ' this object's ID.
                        InventuraObj = var_DatabaseObject.DBase_Skladiste_Get_INVENTURA_INIT()
                        Dim IN_frm As New frm_Skladiste_INVENTURA_Item
                        IN_frm.enum_FormMode = Enum_DialogMode.VIEW_EDIT
                        IN_frm.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_BEZ_SNIMANJA_PROMJENA
                        IN_frm.SetData(InventuraObj)
                        IN_frm.ShowDialog()
                        ' Repaints this form once the modal dialog has closed and before the
                        ' database work that follows.
                        Me.Refresh()
                        Application.DoEvents()

                        'Proknjizi kao don
                        Dim KnjizenaInventura As cls_sklad_INVENTURA_Item = var_DatabaseObject.DBase_Skladiste_Get_INVENTURA_BY_ID(InventuraObj.ID)
                        ' If the re-read returns Nothing, the posting update is skipped but the
                        ' grid is still reloaded.
                        If Not KnjizenaInventura Is Nothing Then
                            KnjizenaInventura.Proknjizeno = True
                            var_DatabaseObject.DBase_Skladiste_Update_INVENTURA_ALL(KnjizenaInventura)
                        End If

                        ' Rebuilds the grid so that changes made in the dialog become visible.
                        Call Reload_DATA()
                    Else
                        ' When write mode is refused, no activity is logged, no dialog opens and
                        ' nothing is posted or reloaded.
                        Dim msgBox As New frm_Pub_MESSAGEBOX(frm_inventura_List_MsgBox_IZMJENA_NOT_OK, _
                                                             Enum_MessageBox.MSG_ERROR)
                        msgBox.ShowDialog()
                    End If

                    Exit Sub

                ' The receipt-type branch runs the same sequence as the branch above. Its object
                ' likewise comes from an INIT call, and the posting step re-reads the record by
                ' that object's ID.
                Case CStr(Enum_KarticaSirovineRowType.PRIMKA)

                    Dim retData As Integer = var_DatabaseObject.DBase_Skladiste_Set_PRIMKA_WRITE_MODE(ID_Dokumenta)

                    If retData = 1 Then
                        Call mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.SKLAD_PRIMKA_IZMJENA, _
                                                          str_ActLog_IZMJENA_PRIMKE, str_PT_PRIMKA & " " & BrojDokumenta & ".")

                        Dim PrimkaObj As cls_sklad_PRIMKA_MAIN_Item
                        PrimkaObj = var_DatabaseObject.DBase_Skladiste_Get_PRIMKA_INIT()
                        Dim PRMK_frm As New frm_Skladiste_PRIMKA_MAIN_Item
                        PRMK_frm.enum_FormMode = Enum_DialogMode.VIEW_EDIT
                        PRMK_frm.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_BEZ_SNIMANJA_PROMJENA
                        PRMK_frm.SetData(PrimkaObj)
                        PRMK_frm.ShowDialog()
                        Me.Refresh()
                        Application.DoEvents()

                        'Proknjizi kao don
                        Dim KnjizenaPrimka As cls_sklad_PRIMKA_MAIN_Item = var_DatabaseObject.DBase_Skladiste_Get_PRIMKA_BY_ID(PrimkaObj.ID)
                        If Not KnjizenaPrimka Is Nothing Then
                            KnjizenaPrimka.Proknjizeno = True
                            var_DatabaseObject.DBase_Skladiste_Update_PRIMKA_ALL(KnjizenaPrimka)
                        End If

                        Call Reload_DATA()
                    Else
                        Dim msgBox As New frm_Pub_MESSAGEBOX(frm_Sklad_List_PrimOtpisIzdat_Primke_MsgBox_IZMJENA_NOT_OK, _
                                                              Enum_MessageBox.MSG_ERROR)
                        msgBox.ShowDialog()
                    End If
                    Exit Sub

                ' Unlike the first two branches, this one loads the document directly by
                ' ID_Dokumenta before opening the dialog.
                Case CStr(Enum_KarticaSirovineRowType.OTPIS)

                    Dim retData As Integer = var_DatabaseObject.DBase_Skladiste_Set_OTPIS_WRITE_MODE(ID_Dokumenta)

                    If retData = 1 Then
                        Call mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.SKLAD_OTPIS_IZMJENA, _
                                                          str_ActLog_IZMJENA_OTPISA, str_PT_OTPIS & " " & BrojDokumenta & ".")

                        Dim OtpisObj As cls_sklad_OTPIS_Item = var_DatabaseObject.DBase_Skladiste_Get_OTPIS_BY_ID(ID_Dokumenta)
                        Dim OTPS_frm As New frm_Skladiste_OTPIS_Item
                        OTPS_frm.enum_FormMode = Enum_DialogMode.VIEW_EDIT
                        OTPS_frm.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_BEZ_SNIMANJA_PROMJENA
                        OTPS_frm.SetOtpis(OtpisObj)
                        OTPS_frm.ShowDialog()
                        Me.Refresh()
                        Application.DoEvents()

                        'Proknjizi kao don
                        Dim KnjizenaOtpis As cls_sklad_OTPIS_Item = var_DatabaseObject.DBase_Skladiste_Get_OTPIS_BY_ID(OtpisObj.ID)
                        If Not KnjizenaOtpis Is Nothing Then
                            KnjizenaOtpis.Proknjizeno = True
                            var_DatabaseObject.DBase_Skladiste_Update_OTPIS_ALL(KnjizenaOtpis)
                        End If

                        Call Reload_DATA()
                    Else
                        Dim msgBox As New frm_Pub_MESSAGEBOX(frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_IZMJENA_NOT_OK, _
                                                              Enum_MessageBox.MSG_ERROR)
                        msgBox.ShowDialog()
                    End If
                    Exit Sub

                Case CStr(Enum_KarticaSirovineRowType.IZDATNICA)


                    ' Follows the same steps as the previous branch, also loading the document by
                    ' ID_Dokumenta.
                    Dim retData As Integer = var_DatabaseObject.DBase_Skladiste_Set_IZDATNICA_WRITE_MODE(ID_Dokumenta)

                    If retData = 1 Then

                        Call mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.SKLAD_IZDATNICA_IZMJENA, _
                                                          str_ActLog_IZMJENA_IZDATNICE, str_PT_IZDATNICA & " " & BrojDokumenta & ".")

                        Dim IzdatnicaObj As cls_sklad_IZDATNICA_Item = var_DatabaseObject.DBase_Skladiste_Get_IZDATNICA_BY_ID(ID_Dokumenta)
                        Dim OTPS_frm As New frm_Skladiste_IZDATNICA_Item
                        OTPS_frm.enum_FormMode = Enum_DialogMode.VIEW_EDIT
                        OTPS_frm.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_BEZ_SNIMANJA_PROMJENA
                        OTPS_frm.SetIzdatnica(IzdatnicaObj)
                        OTPS_frm.ShowDialog()
                        Me.Refresh()
                        Application.DoEvents()

                        'Proknjizi kao don
                        Dim KnjizenaIzdatnica As cls_sklad_IZDATNICA_Item = var_DatabaseObject.DBase_Skladiste_Get_IZDATNICA_BY_ID(IzdatnicaObj.ID)
                        If Not KnjizenaIzdatnica Is Nothing Then
                            KnjizenaIzdatnica.Proknjizeno = True
                            var_DatabaseObject.DBase_Skladiste_Update_IZDATNICA_ALL(KnjizenaIzdatnica)
                        End If

                        Call Reload_DATA()
                    Else
                        Dim msgBox As New frm_Pub_MESSAGEBOX(frm_Sklad_List_PrimOtpisIzdat_Izdatnica_MsgBox_IZMJENA_NOT_OK, _
                                                              Enum_MessageBox.MSG_ERROR)
                        msgBox.ShowDialog()
                    End If
                    Exit Sub


                ' Daily-turnover rows cannot be edited, so only an error message is shown and the
                ' database is not touched.
                Case CStr(Enum_KarticaSirovineRowType.DNEVNI_PROMET)

                    Dim msgBox As New frm_Pub_MESSAGEBOX(frm_MatKartica_MsgBox_Error_IzmjenaDnevnogPrometa_NijeMoguca, _
                                                             Enum_MessageBox.MSG_ERROR)
                    msgBox.ShowDialog()
                    Exit Sub

            End Select

        Catch ex As Exception
            ' Any exception shows its message and writes a fixed code plus the full exception text
            ' to the error log. In that case the grid is not reloaded.
            Dim msgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msgBox.ShowDialog()
            Call mod_log_ErrorFileWrite("19966552" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the active row's document read-only. Unlike the edit path, it does not set write mode,
    ''' log an activity, post the document or reload the grid.
    ''' </summary>
    Sub StartOption_DETALJI_DOKUMENTA()
        Try
            If UltraGrid_Main.ActiveRow Is Nothing Then
                Exit Sub
            End If

            ' The type is matched as text in the same way as in StartOption_UREDI_DOKUMENT. An
            ' unmatched type does nothing.
            Dim VrstaDokumenta As String = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells.Item("RowTypeID").Value)
            Dim ID_Dokumenta As Int32 = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells.Item("ID_Dokumenta").Value)

            Select Case VrstaDokumenta

                Case CStr(Enum_KarticaSirovineRowType.INVENTURA)

                    Dim InventuraObj As cls_sklad_INVENTURA_Item = var_DatabaseObject.DBase_Skladiste_Get_INVENTURA_BY_ID(ID_Dokumenta)
                    Dim IN_frm As New frm_Skladiste_INVENTURA_Item
                    IN_frm.enum_FormMode = Enum_DialogMode.VIEW_READONLY
                    IN_frm.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_BEZ_SNIMANJA_PROMJENA
                    IN_frm.SetData(InventuraObj)
                    IN_frm.ShowDialog()

                Case CStr(Enum_KarticaSirovineRowType.PRIMKA)

                    Dim PrimkaObj As cls_sklad_PRIMKA_MAIN_Item = var_DatabaseObject.DBase_Skladiste_Get_PRIMKA_BY_ID(ID_Dokumenta)
                    Dim PRMK_frm As New frm_Skladiste_PRIMKA_MAIN_Item
                    PRMK_frm.enum_FormMode = Enum_DialogMode.VIEW_READONLY
                    PRMK_frm.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_BEZ_SNIMANJA_PROMJENA
                    PRMK_frm.SetData(PrimkaObj)
                    PRMK_frm.ShowDialog()


                Case CStr(Enum_KarticaSirovineRowType.OTPIS)

                    Dim OtpisObj As cls_sklad_OTPIS_Item = var_DatabaseObject.DBase_Skladiste_Get_OTPIS_BY_ID(ID_Dokumenta)
                    Dim OTPS_frm As New frm_Skladiste_OTPIS_Item
                    OTPS_frm.enum_FormMode = Enum_DialogMode.VIEW_READONLY
                    OTPS_frm.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_BEZ_SNIMANJA_PROMJENA
                    OTPS_frm.SetOtpis(OtpisObj)
                    OTPS_frm.ShowDialog()

                Case CStr(Enum_KarticaSirovineRowType.IZDATNICA)

                    Dim IzdatnicaObj As cls_sklad_IZDATNICA_Item = var_DatabaseObject.DBase_Skladiste_Get_IZDATNICA_BY_ID(ID_Dokumenta)
                    Dim OTPS_frm As New frm_Skladiste_IZDATNICA_Item
                    OTPS_frm.enum_FormMode = Enum_DialogMode.VIEW_READONLY
                    OTPS_frm.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_BEZ_SNIMANJA_PROMJENA
                    OTPS_frm.SetIzdatnica(IzdatnicaObj)
                    OTPS_frm.ShowDialog()

                Case CStr(Enum_KarticaSirovineRowType.DNEVNI_PROMET)

                    ' Daily-turnover rows have no document of their own. Instead, the row's Datum
                    ' cell selects the bills for that date through CurrentObj.
                    Dim DatumTMP As DateTime = mod_convert_data_DB_To_APP_Get_DATE(UltraGrid_Main.ActiveRow.Cells.Item("Datum").Value)
                    Dim RacuniTMP As DataTable = CurrentObj.Get_IZLAZNI_RACUNI_BY_NADNEVAK(DatumTMP)

                    Dim RacunFRM As New frm_Skladiste_Report_KARTICA_SIROVINE_RACUNI
                    ' The bill table is passed together with the material name from
                    ' CurrentObj.SirovinaObj and the same date.
                    RacunFRM.SetData(RacuniTMP, CurrentObj.SirovinaObj.Naziv, DatumTMP)
                    RacunFRM.ShowDialog()


            End Select

        Catch ex As Exception
            Dim msgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msgBox.ShowDialog()
            ' The error handling matches the edit method: a message box, then a fixed code plus
            ' the exception text written to the log.
            Call mod_log_ErrorFileWrite("192034302" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The chooser dialog reports the user's pick through v_Selected_Index, which is read after the
    ''' dialog closes.
    ''' </summary>
    Sub StartOption_PRINT()
        Try

            Dim DIALOG_Print As New frm_Pub_PRINT_SELECT
            DIALOG_Print.ShowDialog()
            Me.Refresh()
            Application.DoEvents()

            ' Indexes 1 to 5 map to POS, A4, PDF, Excel and e-mail. Any other value, such as the
            ' dialog being closed without a pick, leads to no action.
            Select Case DIALOG_Print.v_Selected_Index

                Case 1
                    Call StartOption_PRINT_POS()
                Case 2
                    Call StartOption_PRINT_A4()
                Case 3
                    Call StartOption_CREATE_PDF()
                Case 4
                    Call StartOption_CREATE_EXCEL()
                Case 5
                    Call StartOption_EMAIL_SEND()

            End Select

        Catch ex As Exception
            ' Unlike most handlers here, this one only logs the exception and shows no message
            ' box.
            Call mod_log_ErrorFileWrite("4500054500400" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_PRINT_POS()
        Try
            ' Prints to the POS printer set in configuration, with the report object and its print
            ' index attached before the dialog opens.
            Dim printPOS As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
            printPOS.SetPrintObjectAndIndex(CurrentObj, Enum_PrintIndex.PRINT_SKLADISTE_MAT_KARTICA_SIROVINE)
            printPOS.ShowDialog()

        Catch ex As Exception
            ' Exceptions are only logged, with no message to the user.
            Call mod_log_ErrorFileWrite("4500054500401" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_PRINT_A4()
        Try
            Dim printA4 As New frm_Pub_PRINT_A4
            ' The A4 dialog receives the same report object and print index as the POS path.
            printA4.StartPrint_A4_SetData(CurrentObj, Enum_PrintIndex.PRINT_SKLADISTE_MAT_KARTICA_SIROVINE)
            printA4.ShowDialog()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4500054500402" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_CREATE_PDF()
        Try
            ' The file name is built from the business-premises and device values (both trimmed),
            ' the report title, the material name (not trimmed) and the start and end dates in
            ' dd.MM.yyyy form. For example, values "PP1 " and "2" produce "PP1_2 <title> <name>
            ' <start>-<end>". The same expression is repeated in the Excel and e-mail options, so
            ' a change here needs matching changes there.
            Dim fileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & _
                                    varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & _
                                    str_Report_Title_KARTICA_SIROVINE & " " & _
                                    CurrentObj.SirovinaObj.Naziv & " " & CurrentObj.DateStart.ToString("dd.MM.yyyy") & "-" & CurrentObj.DateEnd.ToString("dd.MM.yyyy")

            Call mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_SKLADISTE_MAT_KARTICA_SIROVINE, fileName, CurrentObj)
        Catch ex As Exception
            Dim msgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msgBox.ShowDialog()
            Call mod_log_ErrorFileWrite("4500054500403" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_CREATE_EXCEL()
        Try
            Dim fileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & _
                                    varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & _
                                    str_Report_Title_KARTICA_SIROVINE & " " & _
                                    CurrentObj.SirovinaObj.Naziv & " " & CurrentObj.DateStart.ToString("dd.MM.yyyy") & "-" & CurrentObj.DateEnd.ToString("dd.MM.yyyy")

            ' Besides the file name and report object, the Excel export also receives
            ' UltraGrid_Main itself.
            Call mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_SKLADISTE_MAT_KARTICA_SIROVINE, fileName, CurrentObj, UltraGrid_Main)
        Catch ex As Exception
            Dim msgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msgBox.ShowDialog()
            Call mod_log_ErrorFileWrite("4500054500404" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_EMAIL_SEND()
        Try
            Dim fileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & _
                                    varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & _
                                    str_Report_Title_KARTICA_SIROVINE & " " & _
                                    CurrentObj.SirovinaObj.Naziv & " " & CurrentObj.DateStart.ToString("dd.MM.yyyy") & "-" & CurrentObj.DateEnd.ToString("dd.MM.yyyy")

            ' Uses the same file name as the PDF and Excel options. A failure shows its message
            ' and is logged with this method's own code.
            Call mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_SKLADISTE_MAT_KARTICA_SIROVINE, fileName, CurrentObj)
        Catch ex As Exception
            Dim msgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msgBox.ShowDialog()
            Call mod_log_ErrorFileWrite("4500054500405" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Class
