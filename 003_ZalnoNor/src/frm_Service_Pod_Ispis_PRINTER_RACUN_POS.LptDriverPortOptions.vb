' Turns the inputs of the receipt-printer settings form into a cls_settings_printer_pos_racun, in
' one of two shapes. GetNewInsertedConfig_LPT fills the parallel-port side: printer identity,
' control sequences and character widths. GetNewInsertedConfig_DRIVER fills the Windows-driver
' side: printer name, fonts and strip dimensions. Each builder blanks the other side's fields with
' -1 or empty values. The StartOption_* pickers fill the form before a builder runs, and
' StartOption_PRINTER_TYPE sets SelectedPrinterRow, which decides whether the LPT builder reads a
' database row or copies CurPrintInfoObject. GetControlStringForPrinter turns typed control text
' into the characters sent to the printer.
Imports BluePOS.mod_CONSTANTS

Partial Public Class frm_Service_Pod_Ispis_PRINTER_RACUN_POS
    Inherits System.Windows.Forms.Form


    ' #######################################################################################################################################################

    Public Function GetNewInsertedConfig_LPT() As cls_settings_printer_pos_racun

        ' Builds a parallel-port configuration. Every Windows-driver field is blanked (empty
        ' names, -1 sizes, no custom dimensions), so no driver setting is carried into an LPT
        ' config. Any exception is logged and passed on, so no partly filled object is returned.
        Dim ReturnValue As New cls_settings_printer_pos_racun
        Try

            ReturnValue.CurrentPRINTER_INTERFACE = Enum_PrintInterface.LPT

            ' SelectedPrinterRow stays Nothing until StartOption_PRINTER_TYPE picks a printer
            ' type, so in that case the identity is carried over from the configuration being
            ' edited; otherwise it is read from the chosen grid row.
            If SelectedPrinterRow Is Nothing Then
                ReturnValue.CurrentPRINTER_ID = CurPrintInfoObject.CurrentPRINTER_ID
                ReturnValue.CurrentPRINTER_NAME = CurPrintInfoObject.CurrentPRINTER_NAME
                ReturnValue.CurrentPRINTER_OPIS = CurPrintInfoObject.CurrentPRINTER_OPIS
            Else
                ReturnValue.CurrentPRINTER_ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelectedPrinterRow.Cells("sypr_id_pk").Value)
                ReturnValue.CurrentPRINTER_NAME = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_name").Value)
                ReturnValue.CurrentPRINTER_OPIS = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_description").Value)
            End If

            ' CInt throws on an empty or non-numeric port, and the outer Catch logs that and
            ' rethrows it. The speed is stored as -1 whatever txt_port_speed holds.
            ReturnValue.CurrentPRINTER_PORT = CInt(txt_port_nr.Text)
            ReturnValue.CurrentPRINTER_PORT_SPEED = -1

            ' An empty delay means 0 ms. Any other text is converted implicitly on assignment, so
            ' non-numeric text throws to the outer Catch.
            If txt_kasnjenje_tiska.Text = "" Then
                ReturnValue.CurrentPRINTER_PrintDelay_ms = 0
            Else
                ReturnValue.CurrentPRINTER_PrintDelay_ms = txt_kasnjenje_tiska.Text
            End If

            ' An empty code page is stored as -1, the same value the DRIVER builder writes.
            If txt_kodna_stranica.Text = "" Then
                ReturnValue.CurrentPRINTER_KODNA_STRANICA = -1
            Else
                ReturnValue.CurrentPRINTER_KODNA_STRANICA = txt_kodna_stranica.Text
            End If

            ' The typed text is upper-cased before it is compared with str_D, so letter case does
            ' not matter on the input side; any other text gives False.
            If txt_SpecCharCorrection.Text.ToUpper = str_D Then ReturnValue.CurrentPRINTER_CORRECT_CHARS = True Else ReturnValue.CurrentPRINTER_CORRECT_CHARS = False

            ' This step has its own Try, so an unparsable blank-line count falls back to 0 instead
            ' of failing the whole configuration.
            Try
                If txt_BrojPraznihLinija.Text = "" Then ReturnValue.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0 Else ReturnValue.CurrentPRINTER_BR_PRAZNIH_LINIJA = txt_BrojPraznihLinija.Text
            Catch ex As Exception
                ReturnValue.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0
            End Try

            ReturnValue.WinCurrentPRINTER_Name = ""

            ReturnValue.WinCurrentPRINTER_FontNormal_NAME = ""
            ReturnValue.WinCurrentPRINTER_FontNormal_Size = -1

            ReturnValue.WinCurrentPRINTER_FontBold1_NAME = ""
            ReturnValue.WinCurrentPRINTER_FontBold1_Size = -1

            ReturnValue.WinCurrentPRINTER_FontBold2_NAME = ""
            ReturnValue.WinCurrentPRINTER_FontBold2_Size = -1

            ReturnValue.WinCurrentPRINTER_Dimensions_Use_Custom = False
            ReturnValue.WinCurrentPRINTER_Dimensions_LEFT_MARGIN = 0
            ReturnValue.WinCurrentPRINTER_Dimensions_WIDTH = 0

            ' Each control sequence is stored twice: CONTROL_* holds the decoded characters, and
            ' CONTROL_SOURCE_* holds the raw text as typed, so the readable form is kept next to
            ' the characters that are sent.
            If SelectedPrinterRow Is Nothing Then


                ReturnValue.PrintSettingsObj.CONTROL_TextNormal = CurPrintInfoObject.PrintSettingsObj.CONTROL_TextNormal
                ReturnValue.PrintSettingsObj.CONTROL_TextBold_1 = CurPrintInfoObject.PrintSettingsObj.CONTROL_TextBold_1
                ReturnValue.PrintSettingsObj.CONTROL_TextBold_2 = CurPrintInfoObject.PrintSettingsObj.CONTROL_TextBold_2
                ReturnValue.PrintSettingsObj.CONTROL_Ladica = CurPrintInfoObject.PrintSettingsObj.CONTROL_Ladica
                ReturnValue.PrintSettingsObj.CONTROL_Rezac = CurPrintInfoObject.PrintSettingsObj.CONTROL_Rezac


                ReturnValue.PrintSettingsObj.CONTROL_SOURCE_TextNormal = CurPrintInfoObject.PrintSettingsObj.CONTROL_SOURCE_TextNormal
                ReturnValue.PrintSettingsObj.CONTROL_SOURCE_TextBold_1 = CurPrintInfoObject.PrintSettingsObj.CONTROL_SOURCE_TextBold_1
                ReturnValue.PrintSettingsObj.CONTROL_SOURCE_TextBold_2 = CurPrintInfoObject.PrintSettingsObj.CONTROL_SOURCE_TextBold_2
                ReturnValue.PrintSettingsObj.CONTROL_SOURCE_Ladica = CurPrintInfoObject.PrintSettingsObj.CONTROL_SOURCE_Ladica
                ReturnValue.PrintSettingsObj.CONTROL_SOURCE_Rezac = CurPrintInfoObject.PrintSettingsObj.CONTROL_SOURCE_Rezac

            Else

                ' GetControlStringForPrinter returns "" when decoding fails, so a bad entry leaves
                ' CONTROL_* empty while CONTROL_SOURCE_* below still holds the text.
                ReturnValue.PrintSettingsObj.CONTROL_TextNormal = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_normal").Value))
                ReturnValue.PrintSettingsObj.CONTROL_TextBold_1 = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_bold_1").Value))
                ReturnValue.PrintSettingsObj.CONTROL_TextBold_2 = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_bold_2").Value))
                ReturnValue.PrintSettingsObj.CONTROL_Ladica = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_ladica").Value))
                ReturnValue.PrintSettingsObj.CONTROL_Rezac = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_rezac").Value))


                ReturnValue.PrintSettingsObj.CONTROL_SOURCE_TextNormal = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_normal").Value)
                ReturnValue.PrintSettingsObj.CONTROL_SOURCE_TextBold_1 = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_bold_1").Value)
                ReturnValue.PrintSettingsObj.CONTROL_SOURCE_TextBold_2 = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_bold_2").Value)
                ReturnValue.PrintSettingsObj.CONTROL_SOURCE_Ladica = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_ladica").Value)
                ReturnValue.PrintSettingsObj.CONTROL_SOURCE_Rezac = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_rezac").Value)


            End If

            ' Only three widths come from the printer row: sypr_N, sypr_B1 and sypr_B2 give total
            ' characters per line for the normal and two bold fonts. Every other width is derived
            ' from those totals.
            If SelectedPrinterRow Is Nothing Then

                ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER = CurPrintInfoObject.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER
                ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING
                ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING

                ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING
                ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING
                ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING

                ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_COL1_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_COL1_STRING
                ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING
                ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING
                ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING

                ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL1_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL1_STRING
                ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING
                ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING
                ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING

                ReturnValue.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER = CurPrintInfoObject.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER
                ReturnValue.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING
                ReturnValue.PrintSettingsObj.var_ChNr_BOLD_1_RIGHT_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_BOLD_1_RIGHT_STRING

                ReturnValue.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER = CurPrintInfoObject.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER
                ReturnValue.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING
                ReturnValue.PrintSettingsObj.var_ChNr_BOLD_2_RIGHT_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_BOLD_2_RIGHT_STRING
            Else
                ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER = mod_convert_data_DB_To_APP_Get_INTEGER(SelectedPrinterRow.Cells("sypr_N").Value)
                ' The right part is the total minus the stored left part, so the two always add up
                ' to the total. For example, 48 characters split into 24 and 24.
                ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING = ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 2
                ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING = ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING

                ' Three-column layout: column 3 gets 26% and column 2 gets 23%, and column 1 is
                ' computed last from the remainder, so the three sum to the total. With 100
                ' characters they are 51, 23 and 26.
                ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING = (26 * ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER) / 100
                ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING = (23 * ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER) / 100
                ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING = (ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING - ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING)

                ' Four-column layout with shares of 19%, 15% and 15% for columns 4, 3 and 2;
                ' column 1 takes what is left. With 100 characters that gives 51, 15, 15 and 19.
                ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING = (19 * ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER) / 100
                ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING = (15 * ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER) / 100
                ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING = (15 * ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER) / 100
                ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_COL1_STRING = (ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING - ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING - ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING)

                ' Second four-column layout, with shares of 25%, 20% and 20%. With 100 characters
                ' column 1 gets 100 - 20 - 20 - 25 = 35.
                ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING = (25 * ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER) / 100
                ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING = (20 * ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER) / 100
                ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING = (20 * ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER) / 100
                ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL1_STRING = (ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING - ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING - ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING)

                ' The bold fonts get only a left/right split and no column layouts. Their totals
                ' come from sypr_B1 and sypr_B2.
                ReturnValue.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER = mod_convert_data_DB_To_APP_Get_INTEGER(SelectedPrinterRow.Cells("sypr_B1").Value)
                ReturnValue.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING = ReturnValue.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER / 2
                ReturnValue.PrintSettingsObj.var_ChNr_BOLD_1_RIGHT_STRING = ReturnValue.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER - ReturnValue.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING

                ReturnValue.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER = mod_convert_data_DB_To_APP_Get_INTEGER(SelectedPrinterRow.Cells("sypr_B2").Value)
                ReturnValue.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING = ReturnValue.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER / 2
                ReturnValue.PrintSettingsObj.var_ChNr_BOLD_2_RIGHT_STRING = ReturnValue.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER - ReturnValue.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING
            End If

            Return ReturnValue

        Catch ex As Exception
            ' The error is passed on, so no partly filled settings reach the caller.
            mod_log_ErrorFileWrite("1200312" & vbNewLine & ex.ToString)
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Mirror of the LPT builder. It reads the Windows printer name, three fonts and optional strip
    ''' dimensions from the form. It sets the printer identity, port, code page, control strings and
    ''' every character width to -1 or empty, so no parallel-port setting is carried into a driver
    ''' configuration.
    ''' </summary>
    Public Function GetNewInsertedConfig_DRIVER() As cls_settings_printer_pos_racun

        Dim ReturnValue As New cls_settings_printer_pos_racun
        Try

            ReturnValue.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER

            ' The ID is always -1 and the name is empty, even if a printer type was picked with
            ' StartOption_PRINTER_TYPE; SelectedPrinterRow is not read here.
            ReturnValue.CurrentPRINTER_ID = -1
            ReturnValue.CurrentPRINTER_NAME = ""
            ReturnValue.CurrentPRINTER_OPIS = ""



            ReturnValue.CurrentPRINTER_PORT = -1
            ReturnValue.CurrentPRINTER_PORT_SPEED = -1

            ReturnValue.CurrentPRINTER_PrintDelay_ms = 0

            ReturnValue.CurrentPRINTER_KODNA_STRANICA = -1

            ReturnValue.CurrentPRINTER_CORRECT_CHARS = False
            ReturnValue.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0

            ReturnValue.WinCurrentPRINTER_Name = Me.txt_naziv_printera.Text.Trim

            ReturnValue.WinCurrentPRINTER_FontNormal_NAME = Me.txt_font_normal.Text.Trim
            ' CInt throws on an empty or non-numeric size. Choosing DRIVER in
            ' StartOption_INTERFACE_TYPE pre-fills these boxes, so they hold numbers unless the
            ' user clears them.
            ReturnValue.WinCurrentPRINTER_FontNormal_Size = CInt(Me.txt_size_font_normal.Text.Trim)

            ReturnValue.WinCurrentPRINTER_FontBold1_NAME = Me.txt_font_bold_1.Text.Trim
            ReturnValue.WinCurrentPRINTER_FontBold1_Size = CInt(Me.txt_size_font_bold_1.Text.Trim)

            ReturnValue.WinCurrentPRINTER_FontBold2_NAME = Me.txt_font_bold_2.Text.Trim
            ReturnValue.WinCurrentPRINTER_FontBold2_Size = CInt(Me.txt_size_font_bold_2.Text.Trim)

            ' Custom dimensions are used only when both margin and width are filled in. If either
            ' one is blank, both are stored as 0 and the flag is False.
            If Me.txt_lijeva_margina.Text.Trim <> "" And Me.txt_sirina_trake.Text.Trim <> "" Then
                ReturnValue.WinCurrentPRINTER_Dimensions_Use_Custom = True
                ReturnValue.WinCurrentPRINTER_Dimensions_LEFT_MARGIN = CInt(Me.txt_lijeva_margina.Text.Trim)
                ReturnValue.WinCurrentPRINTER_Dimensions_WIDTH = CInt(Me.txt_sirina_trake.Text.Trim)
            Else
                ReturnValue.WinCurrentPRINTER_Dimensions_Use_Custom = False
                ReturnValue.WinCurrentPRINTER_Dimensions_LEFT_MARGIN = 0
                ReturnValue.WinCurrentPRINTER_Dimensions_WIDTH = 0
            End If

            ReturnValue.PrintSettingsObj.CONTROL_TextNormal = ""
            ReturnValue.PrintSettingsObj.CONTROL_TextBold_1 = ""
            ReturnValue.PrintSettingsObj.CONTROL_TextBold_2 = ""
            ReturnValue.PrintSettingsObj.CONTROL_Ladica = ""
            ReturnValue.PrintSettingsObj.CONTROL_Rezac = ""


            ReturnValue.PrintSettingsObj.CONTROL_SOURCE_TextNormal = ""
            ReturnValue.PrintSettingsObj.CONTROL_SOURCE_TextBold_1 = ""
            ReturnValue.PrintSettingsObj.CONTROL_SOURCE_TextBold_2 = ""
            ReturnValue.PrintSettingsObj.CONTROL_SOURCE_Ladica = ""
            ReturnValue.PrintSettingsObj.CONTROL_SOURCE_Rezac = ""

            ' Every character-width field is -1, because none of the width arithmetic of the LPT
            ' builder applies to this interface.
            ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER = -1
            ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING = -1
            ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING = -1

            ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING = -1
            ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING = -1
            ReturnValue.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING = -1

            ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_COL1_STRING = -1
            ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING = -1
            ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING = -1
            ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING = -1

            ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL1_STRING = -1
            ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING = -1
            ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING = -1
            ReturnValue.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING = -1

            ReturnValue.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER = -1
            ReturnValue.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING = -1
            ReturnValue.PrintSettingsObj.var_ChNr_BOLD_1_RIGHT_STRING = -1

            ReturnValue.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER = -1
            ReturnValue.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING = -1
            ReturnValue.PrintSettingsObj.var_ChNr_BOLD_2_RIGHT_STRING = -1

            Return ReturnValue

        Catch ex As Exception
            ' A failure here is logged, and the object is returned as far as it was filled. The
            ' LPT builder rethrows instead, so a caller of this method gets a value even when a
            ' size or dimension did not parse.
            mod_log_ErrorFileWrite("1200312" & vbNewLine & ex.ToString)
            Return ReturnValue
        End Try

    End Function

    ''' <summary>
    ''' Decodes typed control text into raw characters. The text is split on "+", each part becomes
    ''' lower-case and trimmed, and a part written as chr(n) becomes the character with code n; any
    ''' other part is appended as it stands. For example, "CHR(27) + CHR(64)" gives the parts
    ''' "chr(27)" and "chr(64)", then "27" and "64", and finally a two-character string with codes
    ''' 27 and 64.
    ''' </summary>
    Public Function GetControlStringForPrinter(ByVal inString As String) As String
        Try
            Dim OutStr As String = ""
            ' Empty input returns "" before Split runs. The LPT builder relies on this for control
            ' columns that are left blank.
            If inString = "" Then
                Return ""
            End If
            Dim A As String() = Nothing

            ' "+" is always treated as a separator, so a literal plus sign cannot be part of the
            ' output.
            A = inString.Split("+"c)
            Dim I As Integer

            For I = 0 To A.Length - 1
                ' Lower-casing applies to plain-text parts too, so literal text is emitted in
                ' lower case.
                A(I) = A(I).ToLower.Trim
            Next

            For I = 0 To A.Length - 1
                If A(I).StartsWith("chr(") Then

                    ' The first four characters are removed, and then the last one. This assumes
                    ' the closing parenthesis is the final character after trimming; any other
                    ' trailing character reaches CInt and makes it throw.
                    A(I) = A(I).Remove(0, 4) 'remove CHR(
                    A(I) = A(I).Remove(A(I).Length - 1, 1) 'Remove )
                    ' A non-numeric code, or one that Chr rejects, throws here. The Catch then
                    ' returns "" for the whole input, not a partial string.
                    OutStr = OutStr & Chr(CInt(A(I)))

                Else
                    OutStr = OutStr & A(I)
                End If
            Next

            Return OutStr

        Catch ex As Exception
            Return ""
        End Try
    End Function


    ''' <summary>
    ''' Opens the small picker over PrinterTarget_DTable. On OK, the chosen interface name goes into
    ''' txt_sucelje; on cancel, nothing on the form changes.
    ''' </summary>
    Public Sub StartOption_INTERFACE_TYPE()
        Try
            Dim Forma As New frm_Pub_LIST_SELECT_SMALL
            Forma.enum_CurFormSelectListSmall = Enum_SelectListSmall.PRINT_INTERFACE
            Forma.SetData(PrinterTarget_DTable)
            Forma.ShowDialog()
            If Forma.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim CurrentINTERFACE_Const As Integer = CInt(Forma.sel_SortByRow.Cells("Interface_Const").Value) '21.10.2013
                Dim CurrentINTERFACE_name As String = CStr(Forma.sel_SortByRow.Cells("Interface_name").Value) '21.10.2013
                txt_sucelje.Text = CurrentINTERFACE_name


                'START 3.5.2018 - set defauls

                If CurrentINTERFACE_name.ToUpper = "DRIVER" Then

                    ' Choosing DRIVER (in any letter case) overwrites the font boxes with a
                    ' default font name and sizes 9, 12 and 14, the margin with 0 and the width
                    ' with 280, so the CInt calls in GetNewInsertedConfig_DRIVER find numbers.
                    ' Other interfaces leave these boxes as they are.
                    Me.txt_font_normal.Text = "Microsoft Sans Serif"
                    Me.txt_size_font_normal.Text = "9"

                    Me.txt_font_bold_1.Text = "Microsoft Sans Serif"
                    Me.txt_size_font_bold_1.Text = "12"

                    Me.txt_font_bold_2.Text = "Microsoft Sans Serif"
                    Me.txt_size_font_bold_2.Text = "14"

                    Me.txt_lijeva_margina.Text = "0"
                    Me.txt_sirina_trake.Text = "280"

                End If

                'END 3.5.2018 - set defauls


            End If
        Catch ex As Exception
            ' Picker failures are only logged. The form keeps whatever it showed before.
            mod_log_ErrorFileWrite("1200314" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the small picker over ComSpeed_DTable and writes the chosen speed into txt_port_speed,
    ''' with the integer converted implicitly to text. The LPT builder does not read this box.
    ''' </summary>
    Public Sub StartOption_COM_SPEED()
        Try
            Dim Forma As New frm_Pub_LIST_SELECT_SMALL
            Forma.enum_CurFormSelectListSmall = Enum_SelectListSmall.COM_PORT_SPEED
            Forma.SetData(ComSpeed_DTable)
            Forma.ShowDialog()
            If Forma.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim CurrentCOMS_SPEED As Integer = CInt(Forma.sel_SortByRow.Cells("COMspeed").Value)
                Me.txt_port_speed.Text = CurrentCOMS_SPEED
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("1200315" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the large picker over Printers_List.Lista_DView. On OK, the chosen row is stored in
    ''' SelectedPrinterRow and its name and description are shown.
    ''' </summary>
    Public Sub StartOption_PRINTER_TYPE()
        Try
            Dim Forma As New frm_Pub_LIST_SELECT_BIG
            Forma.enum_FormSelectBig = Enum_SelectListBig.PRINTERS
            Forma.SetData(Me.Printers_List.Lista_DView)
            Forma.ShowDialog()
            If Forma.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The row itself is kept, not just the values shown, because
                ' GetNewInsertedConfig_LPT later reads its ID, control-string and width cells.
                ' Once this is set, the LPT builder stops copying from CurPrintInfoObject.
                Me.SelectedPrinterRow = Forma.sel_Row
                Dim sypr_name As String = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_name").Value)
                Dim sypr_description As String = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_description").Value)
                Me.txt_tip.Text = sypr_name
                Me.lbl_printer_description.Text = sypr_description
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("1200316" & vbNewLine & ex.ToString)
        End Try

    End Sub

End Class
