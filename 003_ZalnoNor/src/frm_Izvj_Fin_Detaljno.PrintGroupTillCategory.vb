' Sends the detailed financial report shown on this form to an output the user picks: a POS
' receipt printer, an A4 print form, a PDF or an email. StartOption_PRINT first copies the chosen
' chart display type into the report object that matches enum_FinRepData. It then opens a
' selection dialog and, from the index it returns, calls one handler for that report kind and
' output. Each handler reads a shared varCurrentObj_Fin_* object, which must already hold the
' report data, and pairs it with the matching Enum_PrintIndex value. PDF and email handlers build
' a name from fiscal configuration fields, the report title and the report's day or date range,
' and each handler catches and logs its own exceptions.
Partial Public Class frm_Izvj_Fin_DETALJNO
    Inherits System.Windows.Forms.Form

    '######################################################################################################################
    '#################################### FIELDS ##########################################################################
    '######################################################################################################################


    '########################################################################################################################################
    '################################################## START OPTION PRINT MAIN SUB ##################################
    Public Sub StartOption_PRINT()

        ' An exception raised while setting up or showing the selection dialog reaches the catch
        ' below. Exceptions from the output handlers are caught inside those handlers and never
        ' get here.
        Try


            'SET GRAFICKI PRIKAZ U IZBORU
            Select Case enum_FinRepData
                ' The chart type is written into the report object before the dialog opens,
                ' because every output path reads from that same object and should show the chart
                ' style chosen on the form. A report kind not listed here leaves every object as
                ' it was.
                Case Enum_FinReport_Data.KONOBARI
                    varCurrentObj_Fin_Po_Konobarima.CurGrafDisplayType = enum_ChartTypeDisplay

                Case Enum_FinReport_Data.KATEGORIJE_ARTIKALA
                    varCurrentObj_Fin_Po_Kategorijama_Artikala.CurGrafDisplayType = enum_ChartTypeDisplay

                Case Enum_FinReport_Data.GRUPE_ARTIKALA
                    varCurrentObj_Fin_Po_Grupama_Artikala.CurGrafDisplayType = enum_ChartTypeDisplay

                ' POREZ_NA_POTROSNJU sets varCurrentObj_Fin_PorezNaPotrosnju. Its output handlers
                ' further down have KATEGORIJE_PICA in their names.
                Case Enum_FinReport_Data.POREZ_NA_POTROSNJU
                    varCurrentObj_Fin_PorezNaPotrosnju.CurGrafDisplayType = enum_ChartTypeDisplay

                Case Enum_FinReport_Data.VRSTE_PLACANJA
                    varCurrentObj_Fin_Po_Vrstama_Placanja.CurGrafDisplayType = enum_ChartTypeDisplay

                Case Enum_FinReport_Data.VRSTE_PLACANJA_POREZI
                    varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.CurGrafDisplayType = enum_ChartTypeDisplay

                Case Enum_FinReport_Data.KASE
                    varCurrentObj_Fin_Po_Kasama.CurGrafDisplayType = enum_ChartTypeDisplay

                Case Enum_FinReport_Data.SMJENE
                    varCurrentObj_Fin_Po_Smjenama.CurGrafDisplayType = enum_ChartTypeDisplay
            End Select

            'SHOW OPTION PRINT
            Dim v_frm_Pub_PRINT_SELECT = New frm_Pub_PRINT_SELECT()
            ' The Excel button is disabled before the dialog is shown, so the Excel option cannot
            ' be clicked for this report.
            v_frm_Pub_PRINT_SELECT.btn_print_excel.Enabled = False
            ' ShowDialog blocks until the selection form closes, so v_Selected_Index is read only
            ' after the user has made a choice.
            v_frm_Pub_PRINT_SELECT.ShowDialog()
            ' The form is repainted and pending messages are processed, so the area under the
            ' closed dialog is redrawn before printing or exporting starts.
            Me.Refresh() : Application.DoEvents()

            'DEFINE SELECTED BUTTON
            Select Case v_frm_Pub_PRINT_SELECT.v_Selected_Index
                '#################################################### PRINT POS
                Case 1
                    ' Index 1 sends the report to the POS printer. The inner select picks the
                    ' handler for the current report kind, and a kind not listed does nothing.
                    Select Case enum_FinRepData
                        Case Enum_FinReport_Data.KONOBARI
                            StartOption_FIN_KONOBARI_PRINT_POS()
                        Case Enum_FinReport_Data.KATEGORIJE_ARTIKALA
                            StartOption_FIN_KATEGORIJE_ARTIKLA_PRINT_POS()
                        Case Enum_FinReport_Data.GRUPE_ARTIKALA
                            StartOption_FIN_GRUPE_ARTIKALA_PRINT_POS()
                        Case Enum_FinReport_Data.POREZ_NA_POTROSNJU
                            StartOption_FIN_KATEGORIJE_PICA_PRINT_POS()
                        Case Enum_FinReport_Data.VRSTE_PLACANJA
                            StartOption_FIN_VRSTA_PLACANJA_PRINT_POS()
                        Case Enum_FinReport_Data.VRSTE_PLACANJA_POREZI
                            StartOption_FIN_VRSTA_PLACANJA_POREZI_PRINT_POS()
                        Case Enum_FinReport_Data.KASE
                            StartOption_FIN_KASE_PRINT_POS()
                        Case Enum_FinReport_Data.SMJENE
                            StartOption_FIN_SMJENE_PRINT_POS()
                    End Select
                    '#################################################### PRINT A4
                Case 2
                    ' Index 2 goes to the A4 print form, with the same mapping of report kind to
                    ' handler as the POS branch.
                    Select Case enum_FinRepData
                        Case Enum_FinReport_Data.KONOBARI
                            StartOption_FIN_KONOBARI_PRINT_A4()
                        Case Enum_FinReport_Data.KATEGORIJE_ARTIKALA
                            StartOption_FIN_KATEGORIJE_ARTIKLA_PRINT_A4()
                        Case Enum_FinReport_Data.GRUPE_ARTIKALA
                            StartOption_FIN_GRUPE_ARTIKALA_PRINT_A4()
                        Case Enum_FinReport_Data.POREZ_NA_POTROSNJU
                            StartOption_FIN_KATEGORIJE_PICA_PRINT_A4()
                        Case Enum_FinReport_Data.VRSTE_PLACANJA
                            StartOption_FIN_VRSTA_PLACANJA_PRINT_A4()
                        Case Enum_FinReport_Data.VRSTE_PLACANJA_POREZI
                            StartOption_FIN_VRSTA_PLACANJA_POREZI_PRINT_A4()
                        Case Enum_FinReport_Data.KASE
                            StartOption_FIN_KASE_PRINT_A4()
                        Case Enum_FinReport_Data.SMJENE
                            StartOption_FIN_SMJENE_PRINT_A4()
                    End Select
                    '#################################################### CREATE PDF
                Case 3
                    ' Index 3 creates a PDF. Only indexes 1, 2, 3 and 5 are handled, so any other
                    ' value from the dialog, such as 4, ends the method with no output.
                    Select Case enum_FinRepData
                        Case Enum_FinReport_Data.KONOBARI
                            StartOption_FIN_KONOBARI_CREATE_PDF()
                        Case Enum_FinReport_Data.KATEGORIJE_ARTIKALA
                            StartOption_FIN_KATEGORIJE_ARTIKLA_CREATE_PDF()
                        Case Enum_FinReport_Data.GRUPE_ARTIKALA
                            StartOption_FIN_GRUPE_ARTIKALA_CREATE_PDF()
                        Case Enum_FinReport_Data.POREZ_NA_POTROSNJU
                            StartOption_FIN_KATEGORIJE_PICA_CREATE_PDF()
                        Case Enum_FinReport_Data.VRSTE_PLACANJA
                            StartOption_FIN_VRSTA_PLACANJA_CREATE_PDF()
                        Case Enum_FinReport_Data.VRSTE_PLACANJA_POREZI
                            StartOption_FIN_VRSTA_PLACANJA_POREZI_CREATE_PDF()
                        Case Enum_FinReport_Data.KASE
                            StartOption_FIN_KASE_CREATE_PDF()
                        Case Enum_FinReport_Data.SMJENE
                            StartOption_FIN_SMJENE_CREATE_PDF()
                    End Select
                    '#################################################### SEND EMAIL
                Case 5
                    ' Index 5 sends the report by email, again with one handler per report kind.
                    Select Case enum_FinRepData
                        Case Enum_FinReport_Data.KONOBARI
                            StartOption_FIN_KONOBARI_EMAIL_SEND()
                        Case Enum_FinReport_Data.KATEGORIJE_ARTIKALA
                            StartOption_FIN_KATEGORIJE_ARTIKLA_EMAIL_SEND()
                        Case Enum_FinReport_Data.GRUPE_ARTIKALA
                            StartOption_FIN_GRUPE_ARTIKALA_EMAIL_SEND()
                        Case Enum_FinReport_Data.POREZ_NA_POTROSNJU
                            StartOption_FIN_KATEGORIJE_PICA_EMAIL_SEND()
                        Case Enum_FinReport_Data.VRSTE_PLACANJA
                            StartOption_FIN_VRSTA_PLACANJA_EMAIL_SEND()
                        Case Enum_FinReport_Data.VRSTE_PLACANJA_POREZI
                            StartOption_FIN_VRSTA_PLACANJA_POREZI_EMAIL_SEND()
                        Case Enum_FinReport_Data.KASE
                            StartOption_FIN_KASE_EMAIL_SEND()
                        Case Enum_FinReport_Data.SMJENE
                            StartOption_FIN_SMJENE_EMAIL_SEND()
                    End Select
            End Select

        Catch ex As Exception
            ' This message box shows the full exception text, stack trace included. The PDF and
            ' email handlers below show only ex.Message.
            Dim varSet_Error_New As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            varSet_Error_New.ShowDialog()
            ' Each catch in this file logs under its own numeric prefix followed by the full
            ' exception text, so a log entry points to the method that wrote it.
            mod_log_ErrorFileWrite("4509800900" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '################################################################################################################################################################################################
    '################################################## FIN_ PO GRUPAMA ARTIKALA ##################################
    Public Sub StartOption_FIN_GRUPE_ARTIKALA_PRINT_POS()
        Try
            Dim v_PrintPOS As frm_Pub_PRINT_POS
            ' The POS print form gets the POS printer configuration and the report's tot_TOTAL
            ' when it is constructed. The report object and its print index are set in a separate
            ' call before the form is shown.
            v_PrintPOS = New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, varCurrentObj_Fin_Po_Grupama_Artikala.tot_TOTAL)
            v_PrintPOS.SetPrintObjectAndIndex(varCurrentObj_Fin_Po_Grupama_Artikala, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_GRUPAMA_ARTIKALA)
            ' Control comes back here only after the POS form is closed.
            v_PrintPOS.ShowDialog()
        Catch ex As Exception
            ' A failure here is only written to the log; this handler shows the user no message.
            mod_log_ErrorFileWrite("4509800901" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_FIN_GRUPE_ARTIKALA_PRINT_A4()
        Try
            Dim v_PrintA4 As New frm_Pub_PRINT_A4
            ' The report object and print index must be handed over before ShowDialog, which
            ' blocks until the A4 form is closed.
            v_PrintA4.StartPrint_A4_SetData(varCurrentObj_Fin_Po_Grupama_Artikala, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_GRUPAMA_ARTIKALA)
            v_PrintA4.ShowDialog()
        Catch ex As Exception
            ' As in the POS handler, an error in the A4 path is only logged and the user sees
            ' nothing.
            mod_log_ErrorFileWrite("4509800902" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_FIN_GRUPE_ARTIKALA_CREATE_PDF()
        Try
            ' The name starts with the trimmed v_PoslProstor and v_NapUredaj values joined by an
            ' underscore and followed by a space. For example, " P1 " and "2" give "P1_2 ".
            Dim varName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "
            ' A daily report adds the title, a space and the selected day formatted dd.MM.yyyy:
            ' two-digit day and month and four-digit year, separated by dots.
            If varCurrentObj_Fin_Po_Grupama_Artikala.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                varName = varName & str_Report_Title_FIN_GRUPE_ARTIKALA & " " & varCurrentObj_Fin_Po_Grupama_Artikala.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Po_Grupama_Artikala.enum_PeriodType = Enum_Period_Type.PERIOD Then
                ' A period report adds the title, a space, and the start and end days joined by a
                ' hyphen. If the period type is neither DNEVNO nor PERIOD, the name stays as the
                ' prefix with its trailing space.
                varName = varName & str_Report_Title_FIN_GRUPE_ARTIKALA & " " & varCurrentObj_Fin_Po_Grupama_Artikala.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & varCurrentObj_Fin_Po_Grupama_Artikala.SelectedDay_End.ToString("dd.MM.yyyy")
            End If
            ' The print index tells the shared PDF routine which report layout to apply to the
            ' object. The name built above is passed with it.
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_FIN_PO_GRUPAMA_ARTIKALA, varName, varCurrentObj_Fin_Po_Grupama_Artikala)
        Catch ex As Exception
            ' Of the handlers in this file, only this one resets the cursor to default and
            ' repaints before its error box, so the box appears over a normal cursor and a redrawn
            ' form.
            Me.Cursor = Cursors.Default : Me.Refresh() : Application.DoEvents()
            ' The user sees only ex.Message, while the log line below keeps the full text.
            Dim varSend_Error_Msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR) : varSend_Error_Msg.ShowDialog()
            mod_log_ErrorFileWrite("4509800903" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_FIN_GRUPE_ARTIKALA_EMAIL_SEND()
        Try
            ' The name is built exactly as in the PDF handler above, so the PDF and the email for
            ' the same report carry the same name.
            Dim varName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "
            If varCurrentObj_Fin_Po_Grupama_Artikala.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                varName = varName & str_Report_Title_FIN_GRUPE_ARTIKALA & " " & varCurrentObj_Fin_Po_Grupama_Artikala.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Po_Grupama_Artikala.enum_PeriodType = Enum_Period_Type.PERIOD Then
                varName = varName & str_Report_Title_FIN_GRUPE_ARTIKALA & " " & varCurrentObj_Fin_Po_Grupama_Artikala.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & varCurrentObj_Fin_Po_Grupama_Artikala.SelectedDay_End.ToString("dd.MM.yyyy")
            End If
            ' The shared email routine gets the same print index, name and report object that the
            ' PDF routine gets.
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_FIN_PO_GRUPAMA_ARTIKALA, varName, varCurrentObj_Fin_Po_Grupama_Artikala)
        Catch ex As Exception
            Dim varSend_Error_Msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR) : varSend_Error_Msg.ShowDialog()
            ' Email failures are both shown to the user and logged under this handler's own
            ' prefix.
            mod_log_ErrorFileWrite("4509800904" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '################################################################################################################################################################################################
    '################################################## FIN_ PO KASAMA ##################################
    Public Sub StartOption_FIN_KASE_PRINT_POS()
        Try
            Dim v_PrintPOS As frm_Pub_PRINT_POS
            ' This follows the article-group POS handler step by step, but uses the
            ' varCurrentObj_Fin_Po_Kasama object and the PRINT_IZVJ_FIN_PO_KASAMA index.
            v_PrintPOS = New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, varCurrentObj_Fin_Po_Kasama.tot_TOTAL)
            v_PrintPOS.SetPrintObjectAndIndex(varCurrentObj_Fin_Po_Kasama, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KASAMA)
            v_PrintPOS.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("4509800905" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_FIN_KASE_PRINT_A4()
        Try
            Dim v_PrintA4 As New frm_Pub_PRINT_A4
            ' This must run before ShowDialog, so the A4 form already holds the KASE report object
            ' and index when it opens.
            v_PrintA4.StartPrint_A4_SetData(varCurrentObj_Fin_Po_Kasama, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KASAMA)
            v_PrintA4.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("4509800906" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_FIN_KASE_CREATE_PDF()
        Try
            ' The name is built with str_Report_Title_FIN_KASE but otherwise follows the
            ' article-group handler. If the period type is not recognised, the name is only the
            ' prefix.
            Dim varName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "
            If varCurrentObj_Fin_Po_Kasama.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                varName = varName & str_Report_Title_FIN_KASE & " " & varCurrentObj_Fin_Po_Kasama.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Po_Kasama.enum_PeriodType = Enum_Period_Type.PERIOD Then
                varName = varName & str_Report_Title_FIN_KASE & " " & varCurrentObj_Fin_Po_Kasama.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & varCurrentObj_Fin_Po_Kasama.SelectedDay_End.ToString("dd.MM.yyyy")
            End If
            ' The PDF routine gets the KASE print index, so it lays out the report object with
            ' that report's format.
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KASAMA, varName, varCurrentObj_Fin_Po_Kasama)
        Catch ex As Exception
            ' Unlike the article-group PDF handler, this catch does not reset the cursor before
            ' showing the message.
            Dim varSend_Error_Msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR) : varSend_Error_Msg.ShowDialog()
            mod_log_ErrorFileWrite("4509800907" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_FIN_KASE_EMAIL_SEND()
        Try
            ' This uses the same naming rule as the KASE PDF handler, so the email and the PDF for
            ' one report get the same name.
            Dim varName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "
            If varCurrentObj_Fin_Po_Kasama.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                varName = varName & str_Report_Title_FIN_KASE & " " & varCurrentObj_Fin_Po_Kasama.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Po_Kasama.enum_PeriodType = Enum_Period_Type.PERIOD Then
                varName = varName & str_Report_Title_FIN_KASE & " " & varCurrentObj_Fin_Po_Kasama.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & varCurrentObj_Fin_Po_Kasama.SelectedDay_End.ToString("dd.MM.yyyy")
            End If
            ' The email is sent with the same print index and object that the KASE PDF path uses.
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KASAMA, varName, varCurrentObj_Fin_Po_Kasama)
        Catch ex As Exception
            Dim varSend_Error_Msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR) : varSend_Error_Msg.ShowDialog()
            mod_log_ErrorFileWrite("4509800908" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '################################################################################################################################################################################################
    '################################################## FIN PO_KATEGORIJAMA_ARTIKALA ########################################
    Public Sub StartOption_FIN_KATEGORIJE_ARTIKLA_PRINT_POS()
        Try
            Dim v_PrintPOS As frm_Pub_PRINT_POS
            ' The POS form is built with the POS printer configuration and the tot_TOTAL of the
            ' article-category report, and is then given that object and its print index.
            v_PrintPOS = New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, varCurrentObj_Fin_Po_Kategorijama_Artikala.tot_TOTAL)
            v_PrintPOS.SetPrintObjectAndIndex(varCurrentObj_Fin_Po_Kategorijama_Artikala, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KATEGORIJAMA_ARTIKALA)
            ' The modal POS form must close before this method returns. Errors are only logged, as
            ' in the other POS handlers.
            v_PrintPOS.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("4509800909" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_FIN_KATEGORIJE_ARTIKLA_PRINT_A4()
        Try
            Dim v_PrintA4 As New frm_Pub_PRINT_A4
            ' The article-category report object and its index go to the A4 form before it is
            ' shown modally.
            v_PrintA4.StartPrint_A4_SetData(varCurrentObj_Fin_Po_Kategorijama_Artikala, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KATEGORIJAMA_ARTIKALA)
            v_PrintA4.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("4509800910" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_FIN_KATEGORIJE_ARTIKLA_CREATE_PDF()
        Try
            ' The prefix is built from the fiscal configuration as in the other handlers, and
            ' str_Report_Title_FIN_KATEG_ARTIKALA is the title that follows it.
            Dim varName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "
            If varCurrentObj_Fin_Po_Kategorijama_Artikala.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                ' The trailing underscores only continue the statement over several lines. The
                ' name has the same layout as in the other PDF handlers: prefix, title, space,
                ' then the day.
                varName = varName & str_Report_Title_FIN_KATEG_ARTIKALA & " " & varCurrentObj_Fin_Po_Kategorijama_Artikala. _
                                    SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Po_Kategorijama_Artikala.enum_PeriodType = Enum_Period_Type.PERIOD Then
                ' For a period the start and end days are joined by a hyphen with no spaces around
                ' it.
                varName = varName & str_Report_Title_FIN_KATEG_ARTIKALA & " " & varCurrentObj_Fin_Po_Kategorijama_Artikala. _
                                    SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & varCurrentObj_Fin_Po_Kategorijama_Artikala. _
                                    SelectedDay_End.ToString("dd.MM.yyyy")
            End If
            ' The name built above and the article-category print index go to the shared PDF
            ' routine together with the report object.
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KATEGORIJAMA_ARTIKALA, varName, _
                                     varCurrentObj_Fin_Po_Kategorijama_Artikala)
        Catch ex As Exception
            ' Only the message text is shown to the user; the full exception, stack included, goes
            ' to the log under this handler's prefix.
            Dim varSend_Error_Msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR) : varSend_Error_Msg.ShowDialog()
            mod_log_ErrorFileWrite("4509800911" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_FIN_KATEGORIJE_ARTIKLA_EMAIL_SEND()
        Try
            ' The email name follows exactly the same steps as the article-category PDF name
            ' above.
            Dim varName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "
            If varCurrentObj_Fin_Po_Kategorijama_Artikala.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                varName = varName & str_Report_Title_FIN_KATEG_ARTIKALA & " " & varCurrentObj_Fin_Po_Kategorijama_Artikala. _
                                    SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Po_Kategorijama_Artikala.enum_PeriodType = Enum_Period_Type.PERIOD Then
                varName = varName & str_Report_Title_FIN_KATEG_ARTIKALA & " " & varCurrentObj_Fin_Po_Kategorijama_Artikala. _
                                    SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & varCurrentObj_Fin_Po_Kategorijama_Artikala. _
                                    SelectedDay_End.ToString("dd.MM.yyyy")
            End If
            ' The shared email routine gets the article-category print index, the built name and
            ' the report object.
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KATEGORIJAMA_ARTIKALA, varName, _
                                       varCurrentObj_Fin_Po_Kategorijama_Artikala)
        Catch ex As Exception
            Dim varSend_Error_Msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR) : varSend_Error_Msg.ShowDialog()
            mod_log_ErrorFileWrite("4509800912" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '################################################################################################################################################################################################
    '################################################## FIN_ PO POREZU NA POTROSNJU ###############################################################
    Public Sub StartOption_FIN_KATEGORIJE_PICA_PRINT_POS()
        Try
            Dim v_PrintPOS As frm_Pub_PRINT_POS
            ' The POREZ_NA_POTROSNJU report is printed by these KATEGORIJE_PICA handlers. They use
            ' the varCurrentObj_Fin_PorezNaPotrosnju object and the
            ' PRINT_IZVJ_FIN_POREZ_NA_POTROSNJU index.
            v_PrintPOS = New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, varCurrentObj_Fin_PorezNaPotrosnju.tot_TOTAL)
            v_PrintPOS.SetPrintObjectAndIndex(varCurrentObj_Fin_PorezNaPotrosnju, Enum_PrintIndex.PRINT_IZVJ_FIN_POREZ_NA_POTROSNJU)
            ' Control returns when the modal POS form closes. Any error before or during it is
            ' only logged.
            v_PrintPOS.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("4509800913" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_FIN_KATEGORIJE_PICA_PRINT_A4()
        Try
            Dim v_PrintA4 As New frm_Pub_PRINT_A4
            ' The report object and print index must reach the A4 form before ShowDialog, because
            ' ShowDialog blocks until the form is closed.
            v_PrintA4.StartPrint_A4_SetData(varCurrentObj_Fin_PorezNaPotrosnju, Enum_PrintIndex.PRINT_IZVJ_FIN_POREZ_NA_POTROSNJU)
            v_PrintA4.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("4509800914" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_FIN_KATEGORIJE_PICA_CREATE_PDF()
        Try
            ' The prefix from the fiscal configuration is followed by
            ' str_Report_Title_FIN_POREZ_NA_POTROSNJU and the day or date range.
            Dim varName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "
            If varCurrentObj_Fin_PorezNaPotrosnju.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                varName = varName & str_Report_Title_FIN_POREZ_NA_POTROSNJU & " " & varCurrentObj_Fin_PorezNaPotrosnju. _
                    SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_PorezNaPotrosnju.enum_PeriodType = Enum_Period_Type.PERIOD Then
                ' For a period the result has the form prefix, title, space, start-end, with both
                ' days formatted dd.MM.yyyy.
                varName = varName & str_Report_Title_FIN_POREZ_NA_POTROSNJU & " " & varCurrentObj_Fin_PorezNaPotrosnju. _
                    SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & varCurrentObj_Fin_PorezNaPotrosnju.SelectedDay_End. _
                    ToString("dd.MM.yyyy")
            End If
            ' The shared PDF routine lays out the object using the POREZ_NA_POTROSNJU print index.
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_FIN_POREZ_NA_POTROSNJU, varName, varCurrentObj_Fin_PorezNaPotrosnju)
        Catch ex As Exception
            ' The user sees only ex.Message, and the full exception text is logged under this
            ' handler's prefix.
            Dim varSend_Error_Msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR) : varSend_Error_Msg.ShowDialog()
            mod_log_ErrorFileWrite("4509800915" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
