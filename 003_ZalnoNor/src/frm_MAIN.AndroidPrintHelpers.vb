' Helpers on the main form for Android-side work: sizing the table layout area, printing bills and
' orders off the calling thread, and building fixed-width text lines for receipts. The line
' builders work together: centered, dashed and column rows rest on two padding helpers that pad or
' cut text to an exact width set by the AndroidPrint_Length_* values. Every helper catches its own
' exceptions and logs them with a fixed code. The text helpers then return an empty string instead
' of throwing.
Imports System.Data.SqlClient
Imports System.ServiceProcess
Imports ZalnoNor.cls_print_Formating

Partial Public Class frm_MAIN
    Inherits System.Windows.Forms.Form


    Private Sub mod_Android_Calculate_StoloviPanel_XY_MAX()
        Try
            ' Both maxima start at zero, so negative positions never lower them. An empty table
            ' leaves only the configured extra space.
            max_table_area_X = 0
            max_table_area_Y = 0

            Dim RowIndex, XCurrentPosition, YCurrentPosition As Integer
            For RowIndex = 0 To var_TeraseStoloviObj.Stolovi_Dtable.Rows.Count - 1
                XCurrentPosition = mod_convert_data_DB_To_APP_Get_INTEGER(var_TeraseStoloviObj.Stolovi_Dtable.Rows(RowIndex)("st_pos_x"))
                YCurrentPosition = mod_convert_data_DB_To_APP_Get_INTEGER(var_TeraseStoloviObj.Stolovi_Dtable.Rows(RowIndex)("st_pos_y"))

                If max_table_area_X < XCurrentPosition Then max_table_area_X = XCurrentPosition
                If max_table_area_Y < YCurrentPosition Then max_table_area_Y = YCurrentPosition
            Next

            ' Extra margin is added once, after the scan, so the area reaches past the furthest
            ' table. With a furthest X of 400 and an extra X of 50, the result is 450.
            max_table_area_X = max_table_area_X + varConfig_BLUEPOS_SERVER_SETTINGS.var_CONFIG_Client_Table_Space_Additional_X
            max_table_area_Y = max_table_area_Y + varConfig_BLUEPOS_SERVER_SETTINGS.var_CONFIG_Client_Table_Space_Additional_Y
        Catch ex As Exception
            mod_log_ErrorFileWrite("45322344422" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub mod_Android_PRINT_NewThread_RACUN(state As Object)
        Try
            Dim STTH_RACUN_Full As cls_main_RACUN
            ' The print setting is checked before the cast, so when printing is off the state
            ' object is never touched.
            If varConfig_ALLOW_RACUN_PRINT = False Then Exit Sub

            ' The Object parameter lets the caller hand over the bill as callback state. Any other
            ' type throws here and is only logged.
            STTH_RACUN_Full = DirectCast(state, cls_main_RACUN)
            Dim CLS_print_PRINTER_POS_Obj As New cls_print_PRINTER_POS(varConfig_PRINTER_ANDROID_POS)
            ' The catch keeps a failed print from escaping on a background thread, where an
            ' unhandled exception would end the process.
            CLS_print_PRINTER_POS_Obj.StartOption_MAIN_PRINT(Enum_PrintIndex.PRINT_PREGLEDI_TISAK_RACUNA_POS, STTH_RACUN_Full, Nothing, Nothing)
        Catch ex As Exception
            mod_log_ErrorFileWrite("402180430" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the bill printer, this path has no configuration gate. It prints whenever it is
    ''' called.
    ''' </summary>
    Private Sub mod_Android_PRINT_NewThread_NARUDZBA(state As Object)
        Try
            Dim STTH_NARUDZBA_Full As cls_man_NARUDZBA_Full
            STTH_NARUDZBA_Full = DirectCast(state, cls_man_NARUDZBA_Full)

            Dim CustomClass As New frm_Pub_PRINT_NARUDZBA(-1)
            ' The object and print index must be set before the start call below, which prints
            ' from them.
            CustomClass.SetPrintObjectAndIndex(STTH_NARUDZBA_Full, Enum_PrintIndex.PRINT_MANAG_NARUDZBA)
            CustomClass.StartOption_PRINT_NAR_NARUDZBA_MAIN()

        Catch ex As Exception
            mod_log_ErrorFileWrite("402180432" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

    Private Function API_AndroidPrint_GetTextCentered(in_string As String) As String
        Try
            Dim ReturnString As String = ""
            Dim TextLength As Integer = in_string.Length

            ' Longer text is cut to the line width with no padding.
            If TextLength > AndroidPrint_Length_FULL_LINE Then
                ReturnString = in_string.Substring(0, AndroidPrint_Length_FULL_LINE)
                Return ReturnString
            End If

            ' Integer "/" gives a Double, and assigning it to an Integer rounds to even. With a
            ' width of 32 and 5 characters, 27/2 = 13.5 becomes 14 leading spaces. Only the left
            ' side is padded.
            Dim DiffPosition As Integer = ((AndroidPrint_Length_FULL_LINE - TextLength) / 2)
            ReturnString = in_string

            Dim ForIndex As Integer
            For ForIndex = 0 To DiffPosition - 1
                ReturnString = " " & ReturnString
            Next

            Return ReturnString

        Catch ex As Exception
            mod_log_ErrorFileWrite("48420003" & Environment.NewLine & ex.ToString)
            Return ""
        End Try
    End Function

    Private Function API_AndroidPrint_GetFullLine() As String
        Try
            Dim ReturnString As String = ""
            Dim ForIndex As Integer

            ' Builds a dash separator exactly one print line long.
            For ForIndex = 0 To AndroidPrint_Length_FULL_LINE - 1
                ReturnString = ReturnString & "-"
            Next

            Return ReturnString

        Catch ex As Exception
            mod_log_ErrorFileWrite("48420005" & Environment.NewLine & ex.ToString)
            Return ""
        End Try
    End Function

    Private Function API_AndroidPrint_Get_LeftAndRight(LeftText As String, RightText As String) As String

        Dim TextLeft As String
        ' The left text is left-aligned and the right text right-aligned. The row is exactly LEFT
        ' plus RIGHT characters wide unless a helper fails and returns an empty part.
        TextLeft = API_AddSpacesAfterText_ToString(LeftText, AndroidPrint_Length_LEFT)

        Dim TextRight As String
        TextRight = API_AddSpacesBeforeText_ToString(RightText, AndroidPrint_Length_RIGHT)

        Dim ReturnStr As String = TextLeft & TextRight
        Return ReturnStr

    End Function

    Private Function API_AndroidPrint_Get_3_COLUMNS(Col1Text As String, Col2Text As String, Col3Text As String) As String

        Dim TextCol1 As String
        ' The first column is left-aligned. The other two are right-aligned, which suits amounts.
        TextCol1 = API_AddSpacesAfterText_ToString(Col1Text, AndroidPrint_Length_COL_1)

        Dim TextCol2 As String
        TextCol2 = API_AddSpacesBeforeText_ToString(Col2Text, AndroidPrint_Length_COL_2)

        Dim TextCol3 As String
        TextCol3 = API_AddSpacesBeforeText_ToString(Col3Text, AndroidPrint_Length_COL_3)

        Dim ReturnStr As String = TextCol1 & TextCol2 & TextCol3
        Return ReturnStr

    End Function

    Private Function API_AndroidPrint_Get_3_COLUMNS_RightAlign(Col1Text As String, Col2Text As String, Col3Text As String) As String

        Dim TextCol1 As String
        ' Same widths as the three-column row above, but every column is right-aligned.
        TextCol1 = API_AddSpacesBeforeText_ToString(Col1Text, AndroidPrint_Length_COL_1)

        Dim TextCol2 As String
        TextCol2 = API_AddSpacesBeforeText_ToString(Col2Text, AndroidPrint_Length_COL_2)

        Dim TextCol3 As String
        TextCol3 = API_AddSpacesBeforeText_ToString(Col3Text, AndroidPrint_Length_COL_3)

        Dim ReturnStr As String = TextCol1 & TextCol2 & TextCol3
        Return ReturnStr

    End Function


    '####################################################################################
    '########################                        ##################################
    '########################     Support FUnctions  ##################################
    '########################                        ##################################
    '####################################################################################

    Private Function API_AddSpacesAfterText_ToString(in_string As String, TotalLength As String) As String
        Try
            Dim ReturnString As String = ""
            ' TotalLength is declared as a String. The comparison, Substring and subtraction
            ' convert it to a number implicitly, so a non-numeric value throws and returns "".
            Dim TextLength = in_string.Length

            If TextLength > TotalLength Then
                ReturnString = in_string.Substring(0, TotalLength)
                Return ReturnString
            End If

            ReturnString = in_string

            Dim ForIndex As Integer
            ' The loop runs from 0 to RemainingSpace inclusive, adding TotalLength minus length
            ' spaces. For "ab" and width 5, RemainingSpace is 2, so 3 spaces give a result 5 long.
            ' When the text already fills the width, RemainingSpace is -1 and nothing is added.
            Dim RemainingSpace As Integer = (TotalLength - 1) - in_string.Length

            For ForIndex = 0 To RemainingSpace
                ReturnString = ReturnString & " "
            Next

            Return ReturnString

        Catch ex As Exception
            mod_log_ErrorFileWrite("48420001" & Environment.NewLine & ex.ToString)
            Return ""
        End Try
    End Function

    Private Function API_AddSpacesBeforeText_ToString(in_string As String, TotalLength As String) As String
        Try
            Dim ReturnString As String = ""
            Dim TextLength = in_string.Length

            If TextLength > TotalLength Then
                ReturnString = in_string.Substring(0, TotalLength)
                Return ReturnString
            End If

            ReturnString = in_string

            Dim ForIndex As Integer
            ' Mirrors the trailing-space helper, but puts the spaces in front, so the text ends at
            ' the right edge. For "7" and width 4, three spaces come before it.
            Dim RemainingSpace As Integer = (TotalLength - 1) - in_string.Length

            For ForIndex = 0 To RemainingSpace
                ReturnString = " " & ReturnString
            Next

            Return ReturnString

        Catch ex As Exception
            mod_log_ErrorFileWrite("48420002" & Environment.NewLine & ex.ToString)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Delegate shapes for callbacks that take a text argument, or no argument for the client list
    ''' update.
    ''' </summary>
    Public Delegate Sub Del_StartNewRemoteOrderBlink(BlinkText As String)
    Public Delegate Sub Del_StartRemoteMessage(MessageText As String)
    Public Delegate Sub Del_UpdateClientList()

End Class
