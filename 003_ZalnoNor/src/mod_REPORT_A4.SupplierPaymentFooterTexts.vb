' Builds the multi-line text blocks for an A4 printout: a supplier's identity block, the split
' payment amounts of an archived bill, and the bill's footer text. Each function joins lines with
' vbNewLine and trims the result. On any exception it writes a numbered entry to the error log and
' returns an empty string, so callers still get a string. The functions share no state and only
' read the bill object and global configuration.
Partial Public Module mod_REPORT_A4

#Region "STRING LINE FUNKCIJE"

#Region "DOBAVLJAC"

    ''' <summary>
    ''' Empty fields are skipped entirely, so no blank lines appear. Adresa and Mjesto share one
    ''' line, for example "Ilica 1, Zagreb". Mjesto moves to its own line when Adresa is empty.
    ''' </summary>
    Function Get_DobavljacData_MultilineString(ByVal DobavljacObj As cls_osn_DOBAVLJAC_Item) As String
        Try

            Dim output As String = ""
            'NAZIV
            If DobavljacObj.Naziv <> "" Then
                output = DobavljacObj.Naziv
                output = output & vbNewLine
            End If
            'ADRESA I MJESTO U ISTOM REDU
            If DobavljacObj.Adresa <> "" Then
                output = output & DobavljacObj.Adresa
                If DobavljacObj.Mjesto <> "" Then
                    output = output & ", " & DobavljacObj.Mjesto
                End If
                output = output & vbNewLine
            Else
                'MJESTO U SVOM REDU
                If DobavljacObj.Mjesto <> "" Then
                    output = output & DobavljacObj.Mjesto
                    output = output & vbNewLine
                End If
            End If

            If DobavljacObj.MB <> "" Then
                output = output & str_frmPrintA4_MATICNI_BROJ & " " & DobavljacObj.MB
                output = output & vbNewLine
            End If

            If DobavljacObj.OIB <> "" Then
                ' The OIB line gets no trailing newline, so the note below adds its own newline
                ' first. If every earlier field was empty, the final Trim removes that leading
                ' newline.
                output = output & str_frmPrintA4_OIB & " " & DobavljacObj.OIB
            End If

            If DobavljacObj.Zabiljeska <> "" Then
                output = output & vbNewLine
                output = output & DobavljacObj.Zabiljeska
            End If

            Return output.Trim
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("744004" & vbNewLine & ex.ToString)
            Return ""
        End Try
    End Function

#End Region

#Region " STRING + DOUBLE LINIJA "

    ''' <summary>
    ''' Only a count of two or three payment types produces text. For any other count no Case
    ''' matches and an empty string is returned. Each line is a name, three spaces, then an amount
    ''' with grouping and two decimals under the current culture, so 1234.5 shows as 1,234.50 with
    ''' English separators.
    ''' </summary>
    Public Function GetPayTypesList_MultilineString_RacunArchive(ByVal InObj As cls_main_RACUN) As String
        Try
            Dim output As String = ""

            'NACIN PLACANJA
            Select Case InObj.GetNumberOfpPayTypes
                Case 2
                    'nacin placanja
                    output = InObj.Racun_Placanje_1_Name & "   " & InObj.Racun_Placanje_1_IZNOS.ToString("####,##0.00")
                    output = output & vbNewLine & InObj.Racun_Placanje_2_Name & "   " & InObj.Racun_Placanje_2_IZNOS.ToString("####,##0.00")

                Case 3
                    'nacin placanja
                    output = InObj.Racun_Placanje_1_Name & "   " & InObj.Racun_Placanje_1_IZNOS.ToString("####,##0.00")
                    output = output & vbNewLine & InObj.Racun_Placanje_2_Name & "   " & InObj.Racun_Placanje_2_IZNOS.ToString("####,##0.00")
                    output = output & vbNewLine & InObj.Racun_Placanje_3_Name & "   " & InObj.Racun_Placanje_3_IZNOS.ToString("####,##0.00")
            End Select

            Return output.Trim
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("769003" & vbNewLine & ex.ToString)
            Return ""
        End Try
    End Function

#End Region

#Region "DOLJNJI DIO"

    Public Function GetBillDownText_MultilineString_RacunArchive(ByVal InObj As cls_main_RACUN) As String
        Try

            Dim output As String = ""
            'POREZNE OBVEZE TEXT
            If varConfig_FISKALIZACIJA.v_Text_Porezne_Obveze <> "" Then
                ' Configured tax text takes priority; the VAT-status default is used only when
                ' that setting is empty.
                output = varConfig_FISKALIZACIJA.v_Text_Porezne_Obveze
            Else
                If InObj.U_Sustavu_PDVa = True Then
                    output = str_PRINT_SUBJEKT_JE_U_SUSTAVU_PDVa
                Else
                    output = str_PRINT_SUBJEKT_NIJE_U_SUSTAVU_PDVa
                End If
            End If
            'ako ima neoporezivih stavki
            If InObj.Text_Porezne_Obveze_NEOPOREZIVO <> "" Then
                ' This assignment replaces the text chosen above instead of appending to it, so
                ' the non-taxable note wins whenever it is present.
                output = InObj.Text_Porezne_Obveze_NEOPOREZIVO
            End If

            'ako ima prolaznih stavki
            If InObj.Text_Porezne_Obveze_PROLAZNA_STAVKA <> "" Then
                ' The pass-through item note is appended, so it appears after whichever tax text
                ' was kept.
                output = output & vbNewLine & InObj.Text_Porezne_Obveze_PROLAZNA_STAVKA
            End If

            ' The validity text is added only when the setting is 2 or 3 and the text itself is
            ' not empty.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_VALJANOST_RACUNA = 2 Or varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_VALJANOST_RACUNA = 3 Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_VALJANOST_RACUNA <> "" Then
                    output = output & vbNewLine & varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_VALJANOST_RACUNA
                End If
            End If

            ' Or does not short-circuit, so both conditions are evaluated. The transfer text is
            ' added when the payment ID is 3 or when a company is set, meaning the ID is not -1.
            If InObj.Racun_Placanje_ID = 3 Or (InObj.Racun_Tvrtka_ID <> -1) Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_VIRMAN_R1_TEXT <> "" Then
                    output = output & vbNewLine & varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_VIRMAN_R1_TEXT
                End If
            End If

            Return output.Trim
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("770003" & vbNewLine & ex.ToString)
            Return ""
        End Try
    End Function

#End Region

#End Region

End Module
