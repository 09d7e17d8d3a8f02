' Gives the detailed financial report form its output actions. For each report object held on the
' form, it can print on the POS printer, print on A4, write a PDF or send by email. Every action
' reads one of the form's varCurrentObj_ report objects, which has to be filled before the action
' runs, and passes it with a matching Enum_PrintIndex value to a shared print dialog or module
' routine. The PDF and email actions first build a name from the fiscal configuration's
' v_PoslProstor and v_NapUredaj, a report title and the object's day or date range. Each action
' catches its own failures and writes them to the error file; PDF and email failures also show an
' error box, while POS and A4 failures are only logged.
Imports BluePOS.mod_LANGUAGE
Imports BluePOS.mod_LANGUAGE_NEW

Partial Public Class frm_Izvj_Fin_DETALJNO
    Inherits System.Windows.Forms.Form

    '######################################################################################################################################################################
    Sub StartOption_FIN_KATEGORIJE_PICA_EMAIL_SEND()

        ' Any exception lands in the handler below, and the caller never sees it. This includes a
        ' NullReferenceException when varCurrentObj_Fin_PorezNaPotrosnju or one of the fiscal
        ' config strings is Nothing.
        Try

            ' The name prefix is both fiscal config values with surrounding whitespace trimmed,
            ' joined by an underscore and followed by one space. For example, " P1 " and "3" give
            ' "P1_3 ", so padding in the settings never reaches the name.
            Dim str_email_attachment_name As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim() + "_" + mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim() + " "

            ' The period type picks the date part. If it is neither DNEVNO nor PERIOD, no branch
            ' runs and the name stays as the bare prefix, trailing space included.
            If varCurrentObj_Fin_PorezNaPotrosnju.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                ' DNEVNO uses the single SelectedDay. In this custom format the dots are literal
                ' characters, not the culture's date separator, so day 5 of month 3 always starts
                ' with "05.03." and is followed by the four-digit year.
                str_email_attachment_name = str_email_attachment_name + str_Report_Title_FIN_POREZ_NA_POTROSNJU + " " + varCurrentObj_Fin_PorezNaPotrosnju.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_PorezNaPotrosnju.enum_PeriodType = Enum_Period_Type.PERIOD Then
                ' PERIOD joins SelectedDay_Start and SelectedDay_End with a hyphen and no spaces,
                ' giving title, space, then "dd.MM.yyyy-dd.MM.yyyy". Both dates are used as
                ' stored.
                str_email_attachment_name = str_email_attachment_name + str_Report_Title_FIN_POREZ_NA_POTROSNJU + " " + varCurrentObj_Fin_PorezNaPotrosnju.SelectedDay_Start.ToString("dd.MM.yyyy") + "-" + varCurrentObj_Fin_PorezNaPotrosnju.SelectedDay_End.ToString("dd.MM.yyyy")
            End If

            'print email
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_FIN_POREZ_NA_POTROSNJU, str_email_attachment_name, varCurrentObj_Fin_PorezNaPotrosnju)

        Catch ex As Exception
            ' Only ex.Message is shown to the user, in the application's own error box. The full
            ' exception text goes only to the log.
            Dim frmMsgBox = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            ' ShowDialog blocks until the user closes the box, so the log entry below is written
            ' only after that.
            frmMsgBox.ShowDialog()

            ' The numeric prefix goes on its own line. ex.ToString follows it with the exception
            ' type, message and stack trace.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4509800916" + vbNewLine + ex.ToString)
        End Try

    End Sub

#Region " IZVJ_FIN_PO_KONOBARIMA "

    '#############################################################################################################################################################################################################################################################
    Sub StartOption_FIN_KONOBARI_PRINT_POS()

        ' The errors caught here are only logged. The user gets no message box from this action,
        ' and the dialog simply does not appear.
        Try

            ' tot_TOTAL is read while the dialog is constructed. If
            ' varCurrentObj_Fin_Po_Konobarima is Nothing, the action fails here, before any dialog
            ' exists.
            Dim frm As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, varCurrentObj_Fin_Po_Konobarima.tot_TOTAL)
            ' The object and index have to be set before ShowDialog. The modal call does not
            ' return until the dialog closes, so anything set after it would arrive too late.
            frm.SetPrintObjectAndIndex(varCurrentObj_Fin_Po_Konobarima, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KONOBARIMA)
            ' Control returns here only after the user closes the print dialog.
            frm.ShowDialog()

        Catch ex As Exception

            ' The POS and A4 actions use this prefix-then-ex.ToString format too, but the entry is
            ' the only trace of the failure.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4509800917" + vbNewLine + ex.ToString)
        End Try

    End Sub

    '#############################################################################################################################################################################################################################################################
    Sub StartOption_FIN_KONOBARI_PRINT_A4()

        ' This is the A4 counterpart of the POS action for the same report object. Only the object
        ' and its index are passed; no printer configuration or total is needed.
        Try

            Dim frmPrint As New frm_Pub_PRINT_A4
            ' The data is handed over before the dialog is shown, the same set-then-show order as
            ' the POS path.
            frmPrint.StartPrint_A4_SetData(varCurrentObj_Fin_Po_Konobarima, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KONOBARIMA)
            frmPrint.ShowDialog()

        Catch ex As Exception

            ' As in the POS action, the failure is written to the log without telling the user.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4509800918" + vbNewLine + ex.ToString)
        End Try

    End Sub

    '####################################################################################################################################################################################################################################################
    Sub StartOption_FIN_KONOBARI_CREATE_PDF()

        ' Builds exactly the same name as the email action below. A saved PDF and an emailed
        ' attachment for the same report and period therefore get identical names.
        Try

            ' Same prefix rule as the first routine: trimmed v_PoslProstor, underscore, trimmed
            ' v_NapUredaj, space.
            Dim str_email_attachment_name As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim() + "_" + mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim() + " "

            ' With str_Report_Title_FIN_KONOBARI as the title, a DNEVNO report ends in title,
            ' space and day. A PERIOD report ends in title, space, start, hyphen and end.
            If varCurrentObj_Fin_Po_Konobarima.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                str_email_attachment_name = str_email_attachment_name + str_Report_Title_FIN_KONOBARI + " " + varCurrentObj_Fin_Po_Konobarima.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Po_Konobarima.enum_PeriodType = Enum_Period_Type.PERIOD Then
                str_email_attachment_name = str_email_attachment_name + str_Report_Title_FIN_KONOBARI + " " + varCurrentObj_Fin_Po_Konobarima.SelectedDay_Start.ToString("dd.MM.yyyy") + "-" + varCurrentObj_Fin_Po_Konobarima.SelectedDay_End.ToString("dd.MM.yyyy")
            End If

            'print pdf
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KONOBARIMA, str_email_attachment_name, varCurrentObj_Fin_Po_Konobarima)

        Catch ex As Exception
            ' PDF failures are shown to the user as well as logged, unlike the two print actions
            ' above.
            Dim frmMsgBox = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMsgBox.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4509800919" + vbNewLine + ex.ToString)
        End Try

    End Sub

    '##########################################################################################################################################################################################################
    Sub StartOption_FIN_KONOBARI_EMAIL_SEND()

        ' Same name building as the PDF action, but the result goes to mod_print_email_EMAIL_SEND
        ' as the attachment name.
        Try

            Dim str_email_attachment_name As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim() + "_" + mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim() + " "

            ' An unrecognised period type leaves only the prefix, so the attachment would be named
            ' by the fiscal config values alone.
            If varCurrentObj_Fin_Po_Konobarima.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                str_email_attachment_name = str_email_attachment_name + str_Report_Title_FIN_KONOBARI + " " + varCurrentObj_Fin_Po_Konobarima.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Po_Konobarima.enum_PeriodType = Enum_Period_Type.PERIOD Then
                str_email_attachment_name = str_email_attachment_name + str_Report_Title_FIN_KONOBARI + " " + varCurrentObj_Fin_Po_Konobarima.SelectedDay_Start.ToString("dd.MM.yyyy") + "-" + varCurrentObj_Fin_Po_Konobarima.SelectedDay_End.ToString("dd.MM.yyyy")
            End If

            'print email
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KONOBARIMA, str_email_attachment_name, varCurrentObj_Fin_Po_Konobarima)

        Catch ex As Exception
            ' As with the PDF action, the user sees the message and the full exception goes to the
            ' log afterwards.
            Dim frmMsgBox = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMsgBox.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4509800920" + vbNewLine + ex.ToString)
        End Try

    End Sub

#End Region

#Region " IZVJ_FIN_PO_VRSTAMA_PLACANJA "

    '#############################################################################################################################################################################################################################################################
    Sub StartOption_FIN_VRSTA_PLACANJA_PRINT_POS()

        ' The same four-action pattern, here for varCurrentObj_Fin_Po_Vrstama_Placanja. Each call
        ' pairs it with PRINT_IZVJ_FIN_PO_VRSTAMA_PLACANJA.
        Try

            ' This report object's tot_TOTAL is what the POS dialog receives, so it is read before
            ' anything prints.
            Dim frm As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, varCurrentObj_Fin_Po_Vrstama_Placanja.tot_TOTAL)
            frm.SetPrintObjectAndIndex(varCurrentObj_Fin_Po_Vrstama_Placanja, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_VRSTAMA_PLACANJA)
            ' Blocks until the print dialog is closed. Errors are only logged below.
            frm.ShowDialog()

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4509800921" + vbNewLine + ex.ToString)
        End Try

    End Sub

    '#############################################################################################################################################################################################################################################################
    Sub StartOption_FIN_VRSTA_PLACANJA_PRINT_A4()

        Try

            ' A new A4 dialog is created on each call, so nothing carries over from an earlier
            ' print.
            Dim frmPrint As New frm_Pub_PRINT_A4
            frmPrint.StartPrint_A4_SetData(varCurrentObj_Fin_Po_Vrstama_Placanja, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_VRSTAMA_PLACANJA)
            frmPrint.ShowDialog()

        Catch ex As Exception

            ' Logged without a message box, like the other print actions.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4509800922" + vbNewLine + ex.ToString)
        End Try

    End Sub

    '####################################################################################################################################################################################################################################################
    Sub StartOption_FIN_VRSTA_PLACANJA_CREATE_PDF()

        Try

            ' Prefix built from the fiscal config exactly as in the other PDF and email actions.
            Dim str_email_attachment_name As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim() + "_" + mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim() + " "

            ' The title here is str_Report_Title_FIN_VRSTE_PLACANJA. For example, a PERIOD report
            ' becomes prefix, title, space, start, hyphen, end.
            If varCurrentObj_Fin_Po_Vrstama_Placanja.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                str_email_attachment_name = str_email_attachment_name + str_Report_Title_FIN_VRSTE_PLACANJA + " " + varCurrentObj_Fin_Po_Vrstama_Placanja.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Po_Vrstama_Placanja.enum_PeriodType = Enum_Period_Type.PERIOD Then
                str_email_attachment_name = str_email_attachment_name + str_Report_Title_FIN_VRSTE_PLACANJA + " " + varCurrentObj_Fin_Po_Vrstama_Placanja.SelectedDay_Start.ToString("dd.MM.yyyy") + "-" + varCurrentObj_Fin_Po_Vrstama_Placanja.SelectedDay_End.ToString("dd.MM.yyyy")
            End If

            'print pdf
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_FIN_PO_VRSTAMA_PLACANJA, str_email_attachment_name, varCurrentObj_Fin_Po_Vrstama_Placanja)

        Catch ex As Exception
            ' The user sees the error text, and then the log is written once the box is closed.
            Dim frmMsgBox = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMsgBox.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4509800923" + vbNewLine + ex.ToString)
        End Try

    End Sub

    '##########################################################################################################################################################################################################
    Sub StartOption_FIN_VRSTA_PLACANJA_EMAIL_SEND()

        Try

            ' Same prefix as the PDF action, so both outputs share a name.
            Dim str_email_attachment_name As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim() + "_" + mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim() + " "

            ' The branches mirror the PDF action. Any other period type keeps only the prefix.
            If varCurrentObj_Fin_Po_Vrstama_Placanja.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                str_email_attachment_name = str_email_attachment_name + str_Report_Title_FIN_VRSTE_PLACANJA + " " + varCurrentObj_Fin_Po_Vrstama_Placanja.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Po_Vrstama_Placanja.enum_PeriodType = Enum_Period_Type.PERIOD Then
                str_email_attachment_name = str_email_attachment_name + str_Report_Title_FIN_VRSTE_PLACANJA + " " + varCurrentObj_Fin_Po_Vrstama_Placanja.SelectedDay_Start.ToString("dd.MM.yyyy") + "-" + varCurrentObj_Fin_Po_Vrstama_Placanja.SelectedDay_End.ToString("dd.MM.yyyy")
            End If

            'print email
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_FIN_PO_VRSTAMA_PLACANJA, str_email_attachment_name, varCurrentObj_Fin_Po_Vrstama_Placanja)

        Catch ex As Exception
            Dim frmMsgBox = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMsgBox.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4509800924" + vbNewLine + ex.ToString)
        End Try

    End Sub

#End Region

#Region " IZVJ_FIN_PO_VRSTAMA_PLACANJA_POREZI "

    '#############################################################################################################################################################################################################################################################
    Sub StartOption_FIN_VRSTA_PLACANJA_POREZI_PRINT_POS()

        ' The same pattern for varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi, paired everywhere
        ' with PRINT_IZVJ_FIN_PO_VRSTAMA_PLACANJA_POREZI.
        Try

            ' The POS dialog gets this object's own tot_TOTAL, not the total of the plain payment
            ' report above.
            Dim frm As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.tot_TOTAL)
            frm.SetPrintObjectAndIndex(varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_VRSTAMA_PLACANJA_POREZI)
            frm.ShowDialog()

        Catch ex As Exception

            ' This prefix text also appears in StartOption_FIN_VRSTA_PLACANJA_PRINT_POS. The stack
            ' trace in ex.ToString shows which routine wrote the entry.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4509800921" + vbNewLine + ex.ToString)
        End Try

    End Sub

    '#############################################################################################################################################################################################################################################################
    Sub StartOption_FIN_VRSTA_PLACANJA_POREZI_PRINT_A4()

        Try

            Dim frmPrint As New frm_Pub_PRINT_A4
            ' The object and index are set before the modal dialog opens, the same order as every
            ' print action here.
            frmPrint.StartPrint_A4_SetData(varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_VRSTAMA_PLACANJA_POREZI)
            frmPrint.ShowDialog()

        Catch ex As Exception

            ' This prefix is shared with the matching A4 action of the previous region. The stack
            ' trace tells the two apart.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4509800922" + vbNewLine + ex.ToString)
        End Try

    End Sub

    '####################################################################################################################################################################################################################################################
    Sub StartOption_FIN_VRSTA_PLACANJA_POREZI_CREATE_PDF()

        Try

            ' Prefix rule unchanged: trimmed config values joined by an underscore, then a space.
            Dim str_email_attachment_name As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim() + "_" + mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim() + " "

            ' The title is str_Report_Title_FIN_VRSTE_PLACANJA_POREZI. The date part follows the
            ' same DNEVNO and PERIOD rules as the other reports.
            If varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                str_email_attachment_name = str_email_attachment_name + str_Report_Title_FIN_VRSTE_PLACANJA_POREZI + " " + varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.enum_PeriodType = Enum_Period_Type.PERIOD Then
                str_email_attachment_name = str_email_attachment_name + str_Report_Title_FIN_VRSTE_PLACANJA_POREZI + " " + varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.SelectedDay_Start.ToString("dd.MM.yyyy") + "-" + varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.SelectedDay_End.ToString("dd.MM.yyyy")
            End If

            'print pdf
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_FIN_PO_VRSTAMA_PLACANJA_POREZI, str_email_attachment_name, varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi)

        Catch ex As Exception
            ' PDF failures reach the user and the log, in that order.
            Dim frmMsgBox = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMsgBox.ShowDialog()

            ' Shares its prefix text with the plain payment report's PDF action.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4509800923" + vbNewLine + ex.ToString)
        End Try

    End Sub

    '##########################################################################################################################################################################################################
    Sub StartOption_FIN_VRSTA_PLACANJA_POREZI_EMAIL_SEND()

        Try

            ' Built the same way as in the PDF action above, so the emailed attachment matches the
            ' PDF name.
            Dim str_email_attachment_name As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim() + "_" + mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim() + " "

            ' If neither branch runs, the name is the bare prefix.
            If varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                str_email_attachment_name = str_email_attachment_name + str_Report_Title_FIN_VRSTE_PLACANJA_POREZI + " " + varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.enum_PeriodType = Enum_Period_Type.PERIOD Then
                str_email_attachment_name = str_email_attachment_name + str_Report_Title_FIN_VRSTE_PLACANJA_POREZI + " " + varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.SelectedDay_Start.ToString("dd.MM.yyyy") + "-" + varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.SelectedDay_End.ToString("dd.MM.yyyy")
            End If

            'print email
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_FIN_PO_VRSTAMA_PLACANJA_POREZI, str_email_attachment_name, varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi)

        Catch ex As Exception
            Dim frmMsgBox = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMsgBox.ShowDialog()

            ' Shares its prefix text with the plain payment report's email action.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4509800924" + vbNewLine + ex.ToString)
        End Try

    End Sub

#End Region
    '###########################################################################################################################################################################################
    Sub StartOption_FIN_SMJENE_PRINT_POS()

        ' Actions for varCurrentObj_Fin_Po_Smjenama, with log prefixes from a separate numeric
        ' series.
        Try

            ' The POS dialog gets this object's tot_TOTAL. A Nothing report object fails here and
            ' is only logged.
            Dim frm As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, varCurrentObj_Fin_Po_Smjenama.tot_TOTAL)
            frm.SetPrintObjectAndIndex(varCurrentObj_Fin_Po_Smjenama, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_SMJENAMA)
            ' Control returns only after the dialog is closed.
            frm.ShowDialog()

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43005650000" + vbNewLine + ex.ToString)
        End Try

    End Sub

    '#############################################################################################################################################################################################################################################################
    Sub StartOption_FIN_SMJENE_PRINT_A4()

        Try

            ' A new A4 dialog is created on each call, then given the data before it is shown.
            Dim frmPrint As New frm_Pub_PRINT_A4
            frmPrint.StartPrint_A4_SetData(varCurrentObj_Fin_Po_Smjenama, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_SMJENAMA)
            frmPrint.ShowDialog()

        Catch ex As Exception

            ' Logged only, like the other print failures.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43005650001" + vbNewLine + ex.ToString)
        End Try

    End Sub

    '####################################################################################################################################################################################################################################################
    Sub StartOption_FIN_SMJENE_CREATE_PDF()

        Try

            ' Same prefix construction as every other PDF and email action.
            Dim str_email_attachment_name As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim() + "_" + mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim() + " "

            ' The title is str_Report_Title_FIN_SMJENE. DNEVNO adds one day and PERIOD adds start
            ' and end joined by a hyphen.
            If varCurrentObj_Fin_Po_Smjenama.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                str_email_attachment_name = str_email_attachment_name + str_Report_Title_FIN_SMJENE + " " + varCurrentObj_Fin_Po_Smjenama.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Po_Smjenama.enum_PeriodType = Enum_Period_Type.PERIOD Then
                str_email_attachment_name = str_email_attachment_name + str_Report_Title_FIN_SMJENE + " " + varCurrentObj_Fin_Po_Smjenama.SelectedDay_Start.ToString("dd.MM.yyyy") + "-" + varCurrentObj_Fin_Po_Smjenama.SelectedDay_End.ToString("dd.MM.yyyy")
            End If

            'print pdf
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_FIN_PO_SMJENAMA, str_email_attachment_name, varCurrentObj_Fin_Po_Smjenama)

        Catch ex As Exception
            ' Pumps the pending window messages so that queued UI work runs before the modal error
            ' box opens. Only this handler does so before showing its box.
            System.Windows.Forms.Application.DoEvents()
            Dim frmMsgBox = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMsgBox.ShowDialog()

            ' Written after the user closes the error box.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43005650002" + vbNewLine + ex.ToString)
        End Try

    End Sub

    '##########################################################################################################################################################################################################
    Sub StartOption_FIN_SMJENE_EMAIL_SEND()

        Try

            ' Same prefix as the PDF action, so both outputs share one name for the same shift
            ' report and period.
            Dim str_email_attachment_name As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim() + "_" + mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim() + " "

            ' An unrecognised period type leaves only the prefix as the attachment name.
            If varCurrentObj_Fin_Po_Smjenama.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                str_email_attachment_name = str_email_attachment_name + str_Report_Title_FIN_SMJENE + " " + varCurrentObj_Fin_Po_Smjenama.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Po_Smjenama.enum_PeriodType = Enum_Period_Type.PERIOD Then
                str_email_attachment_name = str_email_attachment_name + str_Report_Title_FIN_SMJENE + " " + varCurrentObj_Fin_Po_Smjenama.SelectedDay_Start.ToString("dd.MM.yyyy") + "-" + varCurrentObj_Fin_Po_Smjenama.SelectedDay_End.ToString("dd.MM.yyyy")
            End If

            'print email
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_FIN_PO_SMJENAMA, str_email_attachment_name, varCurrentObj_Fin_Po_Smjenama)

        Catch ex As Exception
            ' Unlike the PDF action of this group, no message pump runs before the box is shown.
            Dim frmMsgBox = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMsgBox.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43005650003" + vbNewLine + ex.ToString)
        End Try

    End Sub

End Class
