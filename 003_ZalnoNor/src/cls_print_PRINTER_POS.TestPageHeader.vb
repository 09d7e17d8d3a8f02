' Prints a diagnostic test page on the POS printer and builds the company header that the test
' page starts with. MAIN_PRINT_TEST opens the print interface, resets the printer and prints the
' optional logo. It then calls MAIN_PRINT_HEADER, prints the printer settings, tries every text,
' column, bold, multiline and image routine, and finally feeds, cuts and closes the interface.
' Both methods read shared global configuration: varConfig_IZGLED_RACUNA for layout flags and
' sizes, varConfig_LICENCE_WORK for company and premises data, and varConfig_PRINT_OPTIONS for
' free header text and the print-time switch. Every API_PRINT_ call falls between the open and
' close calls, and the interface is closed on the error path as well.
#Region "Imports"

Imports System.Drawing.Printing
Imports System.Management

Imports BluePOS.mod_BLUE_POS
Imports BluePOS.mod_CONSTANTS

#End Region

Partial Public Class cls_print_PRINTER_POS

#Region "Variables"

#End Region

#Region "Main Functions"

    ''' <summary>
    ''' In_Obj supplies everything the test page shows about the printer: name, interface, port,
    ''' port speed, code page, print delay, characters per line for each font, and the stored
    ''' control strings. Errors are logged and the interface is closed. A failure part-way therefore
    ''' leaves the rest of the page, the feed and the cut unprinted.
    ''' </summary>
    Sub MAIN_PRINT_TEST(ByVal In_Obj As cls_settings_printer_pos_racun)

        ' Declared outside the Try so that Finally can dispose it on both success and error; it is
        ' still Nothing if the failure happens before the QR image is generated.
        Dim IMG_QRCODE As System.Drawing.Image = Nothing
        Try

            ' Opening must come before any API_PRINT_ call; the reset follows at once, before the
            ' logo and header are sent.
            StartOption_PRINT_INTERFACE_OPEN()
            API_PRINT_RESET()
            ' The logo uses position argument 2 and the configured logo width and height. Position
            ' 2 is also one of the three positions tried with the QR images near the end of the
            ' page.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If
            ' The header comes before the print time, so the time line sits just under the company
            ' block.
            MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                ' The format gives a two-digit day and month, a four-digit year, and a 24-hour
                ' time to the minute, separated by dots and a colon.
                API_PRINT_NORMAL_Centered(mod_LANGUAGE.str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If
            API_PRINT_NORMAL_Enter()

            API_PRINT_NORMAL_Centered(mod_LANGUAGE.str_PRINT_Caption_BLUE_POS_PRINT_TEST)
            API_PRINT_NORMAL_Enter()
            ' The branch tests p_print_info's current interface. Non-driver interfaces get the
            ' full diagnostic block; the DRIVER interface gets only the printer name and interface
            ' label.
            If p_print_info.CurrentPRINTER_INTERFACE <> Enum_PrintInterface.DRIVER Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Line_Full()
                API_PRINT_NORMAL_Centered(mod_LANGUAGE.str_PRINT_Cap_PRINTER)
                API_PRINT_NORMAL_Line_Full()
                API_PRINT_NORMAL_Enter()

                API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_NAZIV_PRINTERA & "  " & In_Obj.CurrentPRINTER_NAME)
                ' This Select reads In_Obj's own interface value. COM prints the port and its
                ' speed, LPT prints a blank line and then the port, and FILE prints only the
                ' interface label. Any other value adds no line here.
                Select Case In_Obj.CurrentPRINTER_INTERFACE
                    Case Enum_PrintInterface.COM
                        API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_SUCELJE_PRINTERA & "  " & mod_LANGUAGE.str_PRINT_COM)
                        API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_BROJ_PORTA & "  " & In_Obj.CurrentPRINTER_PORT)
                        API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_BRZINA_PORTA & "  " & In_Obj.CurrentPRINTER_PORT_SPEED)
                    Case Enum_PrintInterface.LPT
                        API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_SUCELJE_PRINTERA & "  " & mod_LANGUAGE.str_PRINT_LPT)
                        API_PRINT_NORMAL_Enter()
                        API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_BROJ_PORTA & "  " & In_Obj.CurrentPRINTER_PORT)
                    Case Enum_PrintInterface.FILE
                        API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_SUCELJE_PRINTERA & "  " & mod_LANGUAGE.str_PRINT_DATOTEKA)
                End Select
                ' -1 means no code page is configured. In that case the label is printed with an
                ' empty value instead of showing -1.
                If In_Obj.CurrentPRINTER_KODNA_STRANICA <> -1 Then
                    API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_KODNA_STRANICA & "  " & In_Obj.CurrentPRINTER_KODNA_STRANICA)
                Else
                    API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_KODNA_STRANICA & "  " & "")
                End If
                ' The delay value is printed as stored, in milliseconds, after the
                ' interface-specific lines.
                API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_KASNJENJE_ISPISA & "  " & In_Obj.CurrentPRINTER_PrintDelay_ms)

                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Line_Full()
                API_PRINT_NORMAL_Centered(mod_LANGUAGE.str_PRINT_Cap_BROJ_ZNAKOVA)
                API_PRINT_NORMAL_Line_Full()
                API_PRINT_NORMAL_Enter()

                ' For each font the page prints the configured total characters per line and the
                ' widths for two-column and three-column layouts. The lines printed further down
                ' show how text actually fits, so the two can be compared on paper.
                API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_FONT_NORMAL)
                API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_UKUPNO & "  " & In_Obj.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER)
                API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_2_KOLONE & "  " & In_Obj.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING & ", " & In_Obj.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING)
                API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_3_KOLONE & "  " & In_Obj.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING & ", " & In_Obj.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING & ", " & In_Obj.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING)

                API_PRINT_NORMAL_Enter()
                ' Bold 1 and bold 2 list only the total and the two-column widths; no three-column
                ' widths are printed for them.
                API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_FONT_BOLD_1)
                API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_UKUPNO & "  " & In_Obj.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER)
                API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_2_KOLONE & "  " & In_Obj.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING & ", " & In_Obj.PrintSettingsObj.var_ChNr_BOLD_1_RIGHT_STRING)

                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_FONT_BOLD_2)
                API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_UKUPNO & "  " & In_Obj.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER)
                API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_2_KOLONE & "  " & In_Obj.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING & ", " & In_Obj.PrintSettingsObj.var_ChNr_BOLD_2_RIGHT_STRING)

                API_PRINT_NORMAL_Enter()
                ' The control entries for the bold fonts, drawer opening and paper cutter are
                ' printed as their stored source strings, not sent to the printer as commands.
                API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_Cap_KONTROLNI_TEXT)
                API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_TEXT & "  " & In_Obj.PrintSettingsObj.CONTROL_SOURCE_TextNormal)
                API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_TEXT_BOLD_1 & "  " & In_Obj.PrintSettingsObj.CONTROL_SOURCE_TextBold_1)
                API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_TEXT_BOLD_2 & "  " & In_Obj.PrintSettingsObj.CONTROL_SOURCE_TextBold_2)
                API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_OTVARANJE_LADICE & "  " & In_Obj.PrintSettingsObj.CONTROL_SOURCE_Ladica)
                API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_REZAC_PAPIRA & "  " & In_Obj.PrintSettingsObj.CONTROL_SOURCE_Rezac)
            Else
                'showinfo drivera
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Line_Full()
                API_PRINT_NORMAL_Centered(mod_LANGUAGE.str_PRINT_Cap_PRINTER)
                API_PRINT_NORMAL_Line_Full()
                API_PRINT_NORMAL_Enter()
                ' The driver path uses WinCurrentPRINTER_Name, the Windows printer name, instead
                ' of CurrentPRINTER_NAME, which the direct-interface path shows.
                API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_NAZIV_PRINTERA & "  " & In_Obj.WinCurrentPRINTER_Name)
                API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_SUCELJE_PRINTERA & "  " & mod_LANGUAGE.str_PRINT_DRIVER)
            End If

            ' This sample text is long enough to need several lines, so it is used to check
            ' wrapping in the multiline and image-with-text routines below.
            Dim strTEXT As String = "Testni ispis Blue POS sustava za fiskalne blagajne. Profesionalni Touch screen sustavi za sve vrste ugostiteljskih i maloprodajnih objekata."
            ' A single QR image is generated here and reused for every image test; Finally
            ' disposes it.
            IMG_QRCODE = mod_qrcode_Get_IMAGE_FOR_PRINT_POS("Blue POS test qr code")
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Line_Full()
            API_PRINT_NORMAL_Centered(mod_LANGUAGE.str_PRINT_Cap_TEST_ISPISA)
            API_PRINT_NORMAL_Line_Full()
            API_PRINT_NORMAL_Enter()

            ' Each layout routine is called once with a label that names it, so a wrong alignment
            ' or a cut-off column is easy to spot on paper.
            API_PRINT_NORMAL("NORMAL TEXT")
            API_PRINT_NORMAL_Centered("NORMAL CENTERED")
            API_PRINT_NORMAL_LeftAndRight("NORMAL LEFT", "NORMAL RIGHT")
            ' The Smart and Smart_Multiline_Left variants get a left text longer than the plain
            ' LeftAndRight call, so their handling of a left side that does not fit the line
            ' shows.
            API_PRINT_NORMAL_LeftAndRight_Smart("NORMAL LEFT SMART TEXT GOES HERE", "NORMAL RIGHT")
            API_PRINT_NORMAL_LeftAndRight_Smart_Multiline_Left("NORMAL LEFT SMART TEXT WITH MULTILINE GOES HERE", "NORMAL RIGHT")
            API_PRINT_NORMAL_RightAlign("NORMAL RIGHT")
            API_PRINT_NORMAL_LeftAndRight_RightAlign("NOR_RIGHT_L", "NOR_RIGHT_R")
            API_PRINT_NORMAL_3_Columns("C3_1", "C3_2", "C3_3")
            API_PRINT_NORMAL_3_Columns_RightAlign("CR3_1", "CR3_2", "CR3_3")
            API_PRINT_NORMAL_4_Columns("C4_1", "C4_2", "C4_3", "C4_4")
            API_PRINT_NORMAL_4_Columns_RightAlign("CR4_1", "CR4_2", "CR4_3", "CR4_4")

            API_PRINT_NORMAL_Enter()
            ' The multiline calls are separated by blank lines so each wrapped block can be told
            ' apart.
            API_PRINT_NORMAL_Multiline("MULTILINE. " & strTEXT)
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Multiline_Centered("MULTILINE CENTERED. " & strTEXT)
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_LeftAndRight_Multiline_Both("MULTILINE LEFT. " & strTEXT, "MULTILINE RIGHT. " & strTEXT)
            API_PRINT_NORMAL_Enter()
            ' The last-but-two argument is 1 here and 2 in the next call, paired with texts saying
            ' left and right; image size comes from the configured QR width and height.
            API_PRINT_IMAGE_AND_TEXT(IMG_QRCODE, "TEXT AND IMAGE LEFT. " & strTEXT, 1, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_QRCODE_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_QRCODE_HEIGHT)
            API_PRINT_NORMAL_Enter()
            API_PRINT_IMAGE_AND_TEXT(IMG_QRCODE, "TEXT AND IMAGE RIGHT. " & strTEXT, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_QRCODE_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_QRCODE_HEIGHT)
            API_PRINT_NORMAL_Enter()

            ' The bold 1 and bold 2 fonts go through the same set of single-line, centered,
            ' two-sided and smart routines as the normal font, and then through their multiline
            ' variants.
            API_PRINT_BOLD_1("BOLD 1")
            API_PRINT_BOLD_1_Centered("BOLD 1 CENTER")
            API_PRINT_BOLD_1_LeftAndRight("BOLD 1 L", "BOLD 1 R")
            API_PRINT_BOLD_1_LeftAndRight_Smart("BOLD 1 L SMART TEXT", "BOLD 1 R")
            API_PRINT_BOLD_1_LeftAndRight_Smart_Multiline_Left("BOLD 1 L SMART AND MULTILINE", "BOLD 1 R")
            API_PRINT_BOLD_2("BOLD 2")
            API_PRINT_BOLD_2_Centered("BOLD 2 CENTER")
            API_PRINT_BOLD_2_LeftAndRight("BOLD 2 L", "BOLD 2 R")
            API_PRINT_BOLD_2_LeftAndRight_Smart("BOLD 2 L SMART TEXT", "BOLD 2 R")
            API_PRINT_BOLD_2_LeftAndRight_Smart_Multiline_Left("BOLD 2 L SMART AND MULTILINE", "BOLD 2 R")
            API_PRINT_NORMAL_Enter()
            API_PRINT_BOLD_1_Multiline("BOLD 1 MULTILINE. Bold text u više linija.")
            API_PRINT_NORMAL_Enter()
            API_PRINT_BOLD_1_Multiline_Centered("BOLD 1 MULTILINE Centered. Bold text u više linija.")
            API_PRINT_NORMAL_Enter()
            API_PRINT_BOLD_2_Multiline("BOLD 2 MULTILINE. Bold text u više linija.")
            API_PRINT_NORMAL_Enter()
            API_PRINT_BOLD_2_Multiline_Centered("BOLD 2 MULTILINE Centered. Bold text u više linija.")

            API_PRINT_NORMAL_Enter()
            ' A full-width line and a right-hand line are printed with blank lines between them so
            ' their lengths can be compared.
            API_PRINT_NORMAL_Line_Full()
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Line_Right()
            API_PRINT_NORMAL_Enter()
            ' The same QR image is printed at positions 1, 2 and 3 with growing fixed sizes of 60,
            ' 70 and 80, independent of the configured QR size.
            API_PRINT_IMAGE(IMG_QRCODE, 1, 60, 60)
            API_PRINT_IMAGE(IMG_QRCODE, 2, 70, 70)
            API_PRINT_IMAGE(IMG_QRCODE, 3, 80, 80)

            ' The footer line is printed only when its layout flag is set.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(mod_LANGUAGE.str_PRINT_FOOTER_PLAVO)
            End If

            ' Paper is fed before the cutter command, then the interface is closed, which ends the
            ' job on the normal path.
            API_PRINT_NORMAL_Enter_Feed()

            API_PRINT_REZAC()
            StartOption_PRINT_INTERFACE_CLOSE()
        Catch ex As Exception
            ' The numeric prefix in the log entry identifies where the failure occurred, and the
            ' full exception text follows on the next line. The interface is closed here too,
            ' because the Try's own close call is skipped on error.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("474200036" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        Finally
            ' Disposal happens on both paths and is guarded because image generation may never
            ' have run.
            If IMG_QRCODE IsNot Nothing Then IMG_QRCODE.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Builds the header from company and premises data, skipping each line whose value is empty. A
    ''' single flag chooses centered or left-aligned multiline output for all lines. Errors are
    ''' logged and swallowed, so a caller such as MAIN_PRINT_TEST goes on printing after a failed
    ''' header.
    ''' </summary>
    Public Sub MAIN_PRINT_HEADER()

        Try

            ' The premises address and the company address are built in the same pattern: street,
            ' number, a comma, then postal code and place.
            Dim strCOM_ADDRESS_PLACE As String = varConfig_LICENCE_WORK.str_CONFIG_ObjectAddress_Name & " " & varConfig_LICENCE_WORK.str_CONFIG_ObjectAddress_Broj & ", " & varConfig_LICENCE_WORK.str_CONFIG_ObjectPlace_PostanskiBroj & " " & varConfig_LICENCE_WORK.str_CONFIG_ObjectPlace_Name
            Dim strCOM_ADDRESS_PLACE_1 As String = varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Name & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Broj & ", " & varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_PostanskiBroj & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_Name

            ' Premises type is printed in bold 1 and premises name in bold 2; every line after
            ' that uses the normal font.
            If varConfig_LICENCE_WORK.str_CONFIG_ObjectType <> "" Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_HEADER Then
                    API_PRINT_BOLD_1_Multiline_Centered(varConfig_LICENCE_WORK.str_CONFIG_ObjectType)
                Else
                    API_PRINT_BOLD_1_Multiline(varConfig_LICENCE_WORK.str_CONFIG_ObjectType)
                End If
            End If

            If varConfig_LICENCE_WORK.str_CONFIG_ObjectName <> "" Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_HEADER Then
                    API_PRINT_BOLD_2_Multiline_Centered(varConfig_LICENCE_WORK.str_CONFIG_ObjectName)
                Else
                    API_PRINT_BOLD_2_Multiline(varConfig_LICENCE_WORK.str_CONFIG_ObjectName)
                End If
            End If

            ' The premises address is printed only when it differs from the company address, so a
            ' shared address appears once, in the company block below. When all eight fields are
            ' empty, both strings are " ,  " and nothing is printed here.
            If strCOM_ADDRESS_PLACE <> strCOM_ADDRESS_PLACE_1 Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_HEADER Then
                    API_PRINT_NORMAL_Multiline_Centered(strCOM_ADDRESS_PLACE)
                Else
                    API_PRINT_NORMAL_Multiline(strCOM_ADDRESS_PLACE)
                End If
            End If

            If varConfig_LICENCE_WORK.str_CONFIG_CompanyName <> "" Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_HEADER Then
                    API_PRINT_NORMAL_Multiline_Centered(varConfig_LICENCE_WORK.str_CONFIG_CompanyName)
                Else
                    API_PRINT_NORMAL_Multiline(varConfig_LICENCE_WORK.str_CONFIG_CompanyName)
                End If
            End If

            ' Trimming spaces and commas removes the separators; with every company address field
            ' empty, " ,  " trims to an empty string and the line is skipped.
            If strCOM_ADDRESS_PLACE_1.Trim(" "c, ","c) <> "" Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_HEADER Then
                    API_PRINT_NORMAL_Multiline_Centered(strCOM_ADDRESS_PLACE_1)
                Else
                    API_PRINT_NORMAL_Multiline(strCOM_ADDRESS_PLACE_1)
                End If
            End If

            ' The OIB value is printed after its language label, separated by a space.
            If varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB <> "" Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_HEADER Then
                    API_PRINT_NORMAL_Multiline_Centered(mod_LANGUAGE.str_PRINT_OIB & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB)
                Else
                    API_PRINT_NORMAL_Multiline(mod_LANGUAGE.str_PRINT_OIB & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB)
                End If
            End If

            ' Owner, telephone and fax each need both their layout flag to be set and a non-empty
            ' value before anything is printed.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_HEADER_SHOW_COMPANY_VLASNIK Then
                If varConfig_LICENCE_WORK.str_CONFIG_CompanyDirector <> "" Then
                    If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_HEADER Then
                        API_PRINT_NORMAL_Multiline_Centered(mod_LANGUAGE.str_PRINT_VLASNIK & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyDirector)
                    Else
                        API_PRINT_NORMAL_Multiline(mod_LANGUAGE.str_PRINT_VLASNIK & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyDirector)
                    End If
                End If
            End If

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_HEADER_SHOW_COMPANY_TEL Then
                If varConfig_LICENCE_WORK.str_CONFIG_CompanyTel <> "" Then
                    If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_HEADER Then
                        API_PRINT_NORMAL_Multiline_Centered(mod_LANGUAGE.str_PRINT_TEL & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyTel)
                    Else
                        API_PRINT_NORMAL_Multiline(mod_LANGUAGE.str_PRINT_TEL & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyTel)
                    End If
                End If
            End If

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_HEADER_SHOW_COMPANY_FAX Then
                If varConfig_LICENCE_WORK.str_CONFIG_CompanyFax <> "" Then
                    If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_HEADER Then
                        API_PRINT_NORMAL_Multiline_Centered(mod_LANGUAGE.str_PRINT_FAX & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyFax)
                    Else
                        API_PRINT_NORMAL_Multiline(mod_LANGUAGE.str_PRINT_FAX & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyFax)
                    End If
                End If
            End If

            ' The two free header texts come last, in order, each skipped when empty.
            If varConfig_PRINT_OPTIONS.Config_TEXT_ZAGLAVLJE_1 <> "" Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_HEADER Then
                    API_PRINT_NORMAL_Multiline_Centered(varConfig_PRINT_OPTIONS.Config_TEXT_ZAGLAVLJE_1)
                Else
                    API_PRINT_NORMAL_Multiline(varConfig_PRINT_OPTIONS.Config_TEXT_ZAGLAVLJE_1)
                End If
            End If

            If varConfig_PRINT_OPTIONS.Config_TEXT_ZAGLAVLJE_2 <> "" Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_HEADER Then
                    API_PRINT_NORMAL_Multiline_Centered(varConfig_PRINT_OPTIONS.Config_TEXT_ZAGLAVLJE_2)
                Else
                    API_PRINT_NORMAL_Multiline(varConfig_PRINT_OPTIONS.Config_TEXT_ZAGLAVLJE_2)
                End If
            End If

            ' A blank line always ends the header, even when every optional line was skipped.
            API_PRINT_NORMAL_Enter()

        Catch ex As Exception
            ' The exception is only logged; the caller is not told that the header failed.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("474200037" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

End Class
