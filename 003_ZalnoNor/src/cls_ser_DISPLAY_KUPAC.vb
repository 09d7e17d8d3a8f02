' Drives a customer-facing character display over a serial port. The caller builds the object with
' a settings object, calls OpenPort, and then calls the public display methods. Each public method
' picks a private routine by the configured device-type name, and any unrecognised name falls back
' to the first device group. Text routines pad or cut each segment to a width taken from the
' settings, join the segments into one string, optionally pass it through letter correction, and
' then write cursor state, cursor-home and the text. Every write is skipped while the port is
' closed, and every exception is logged with a numeric code and swallowed, so no caller ever sees
' an error except through OpenPort's return value.
Imports System.IO.Ports

Public Class cls_ser_DISPLAY_KUPAC
    'Referenca na serijski port - mora biti PUB zbog eventova
    Public COM_Obj As SerialPort
    ''' <summary>
    ''' Supplies everything the class depends on: port number and speed, device-type name, column
    ''' widths, cursor and letter-correction flags, and the control sequences written before the
    ''' text.
    ''' </summary>
    Public SettignsObj As cls_settings_display_kupac

    'ova 2 moraju biti private zbog alociranja memorije
    Private ComPort As String = ""
    Private ComSpeed As Integer = 0

    ''' <summary>
    ''' Scratch buffers shared by all text routines. Each call overwrites them before use, so they
    ''' carry no meaning between calls.
    ''' </summary>
    Private UpText As String
    Private UpTextL As String
    Private UpTextR As String
    Private DownText As String
    Private DownTextL As String
    Private DownTextR As String
    Private PrintText As String

#Region "INIT"
    ''' <summary>
    ''' Only stores the settings and creates an unconfigured port. Port name and baud rate are not
    ''' applied until OpenPort, so settings changed before that call still take effect.
    ''' </summary>
    Public Sub New(ByVal settings_Obj As cls_settings_display_kupac)
        Try
            SettignsObj = settings_Obj

            COM_Obj = New SerialPort
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420016" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Returns an empty string on success and the exception message on failure. Callers test for ""
    ''' rather than for a Boolean, and this method does not write to the error log.
    ''' </summary>
    Public Function OpenPort() As String
        Try

            ' Builds the port name by prefixing the configured number, so a COM_Port of 3 becomes
            ' "COM3".
            COM_Obj.PortName = "COM" + SettignsObj.COM_Port.ToString
            COM_Obj.BaudRate = SettignsObj.COM_Speed
            COM_Obj.Open()
            OpenPort = ""
        Catch ex As Exception
            OpenPort = ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Returns True only when Close succeeds. On an exception the error is logged and the function
    ''' keeps its default value of False.
    ''' </summary>
    Public Function ClosePort() As Boolean
        Try
            COM_Obj.Close()
            ClosePort = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420000" + vbNewLine + ex.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Reports the port state without throwing; an exception is logged and reported as False.
    ''' </summary>
    Public Function COM_Port_Opened() As Boolean
        Try
            COM_Port_Opened = COM_Obj.IsOpen
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420001" + vbNewLine + ex.ToString)
            COM_Port_Opened = False
        End Try
    End Function

#End Region
#Region "PUBLIC FUNCTIONS"
    ''' <summary>
    ''' The first of the public dispatchers, all of which share one pattern: read the device-type
    ''' name from the settings, call the matching private routine, and log a failure of the dispatch
    ''' itself. Each private routine logs under the same code as its dispatcher, so the code alone
    ''' does not show which layer failed.
    ''' </summary>
    Public Sub DISPLAY_TEXT_UPDOWN(ByVal Text_Up As String, ByVal Text_Down As String)
        Try
            Select Case SettignsObj.Display_DeviceTypeName
                Case str_DISPLAY_KUPAC_BIXOLON_BCD_1100
                    SUB_BIXOLON_BCD_1100_DISPLAY_TEXT_UPDOWN(Text_Up, Text_Down)
                Case str_DISPLAY_KUPAC_BIXOLON_BCD_2000
                    SUB_BIXOLON_BCD_2000_DISPLAY_TEXT_UPDOWN(Text_Up, Text_Down)
                ' An unknown or empty device-type name is treated like the first device type
                ' rather than being rejected.
                Case Else
                    SUB_BIXOLON_BCD_1100_DISPLAY_TEXT_UPDOWN(Text_Up, Text_Down)
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420002" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Four-segment layout: each row is split into a left-aligned part and a right-aligned part,
    ''' with widths taken from the per-row settings.
    ''' </summary>
    Public Sub DISPLAY_TEXT_UP2DOWN2(ByVal Text_Up_Left As String, ByVal Text_Up_Right As String, ByVal Text_Down_Left As String, ByVal Text_Down_Right As String)
        Try
            Select Case SettignsObj.Display_DeviceTypeName
                Case str_DISPLAY_KUPAC_BIXOLON_BCD_1100
                    SUB_BIXOLON_BCD_1100_DISPLAY_TEXT_UP2DOWN2(Text_Up_Left, Text_Up_Right, Text_Down_Left, Text_Down_Right)
                Case str_DISPLAY_KUPAC_BIXOLON_BCD_2000
                    SUB_BIXOLON_BCD_2000_DISPLAY_TEXT_UP2DOWN2(Text_Up_Left, Text_Up_Right, Text_Down_Left, Text_Down_Right)
                Case Else
                    SUB_BIXOLON_BCD_1100_DISPLAY_TEXT_UP2DOWN2(Text_Up_Left, Text_Up_Right, Text_Down_Left, Text_Down_Right)
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420003" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Mixed layout: the upper row is split into left and right parts, and the lower row is one
    ''' left-aligned text of full width.
    ''' </summary>
    Public Sub DISPLAY_TEXT_UP2DOWN(ByVal Text_Up_Left As String, ByVal Text_Up_Right As String, ByVal Text_Down As String)
        Try
            Select Case SettignsObj.Display_DeviceTypeName
                Case str_DISPLAY_KUPAC_BIXOLON_BCD_1100
                    SUB_BIXOLON_BCD_1100_DISPLAY_TEXT_UP2DOWN(Text_Up_Left, Text_Up_Right, Text_Down)
                Case str_DISPLAY_KUPAC_BIXOLON_BCD_2000
                    SUB_BIXOLON_BCD_2000_DISPLAY_TEXT_UP2DOWN(Text_Up_Left, Text_Up_Right, Text_Down)
                Case Else
                    SUB_BIXOLON_BCD_1100_DISPLAY_TEXT_UP2DOWN(Text_Up_Left, Text_Up_Right, Text_Down)
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420004" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of DISPLAY_TEXT_UP2DOWN: a full-width upper row and a split lower row.
    ''' </summary>
    Public Sub DISPLAY_TEXT_UPDOWN2(ByVal Text_Up As String, ByVal Text_Down_Left As String, ByVal Text_Down_Right As String)
        Try
            Select Case SettignsObj.Display_DeviceTypeName
                Case str_DISPLAY_KUPAC_BIXOLON_BCD_1100
                    SUB_BIXOLON_BCD_1100_DISPLAY_TEXT_UPDOWN2(Text_Up, Text_Down_Left, Text_Down_Right)
                Case str_DISPLAY_KUPAC_BIXOLON_BCD_2000
                    SUB_BIXOLON_BCD_2000_DISPLAY_TEXT_UPDOWN2(Text_Up, Text_Down_Left, Text_Down_Right)
                Case Else
                    SUB_BIXOLON_BCD_1100_DISPLAY_TEXT_UPDOWN2(Text_Up, Text_Down_Left, Text_Down_Right)
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420005" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the screen through the device routine. That routine also re-sends the configured
    ''' cursor state.
    ''' </summary>
    Public Sub DISPLAY_CLEARALL()
        Try
            Select Case SettignsObj.Display_DeviceTypeName
                Case str_DISPLAY_KUPAC_BIXOLON_BCD_1100
                    SUB_BIXOLON_BCD_1100_DISPLAY_CLEARALL()
                Case str_DISPLAY_KUPAC_BIXOLON_BCD_2000
                    SUB_BIXOLON_BCD_2000_DISPLAY_CLEARALL()
                Case Else
                    SUB_BIXOLON_BCD_1100_DISPLAY_CLEARALL()
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420006" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the configured blink-on sequence and nothing else; the display content is left
    ''' unchanged.
    ''' </summary>
    Public Sub DISPLAY_BLINK_START()
        Try
            Select Case SettignsObj.Display_DeviceTypeName
                Case str_DISPLAY_KUPAC_BIXOLON_BCD_1100
                    SUB_BIXOLON_BCD_1100_DISPLAY_BLINK_START()
                Case str_DISPLAY_KUPAC_BIXOLON_BCD_2000
                    SUB_BIXOLON_BCD_2000_DISPLAY_BLINK_START()
                Case Else
                    SUB_BIXOLON_BCD_1100_DISPLAY_BLINK_START()
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420007" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Public Sub DISPLAY_BLINK_STOP()
        Try
            Select Case SettignsObj.Display_DeviceTypeName
                Case str_DISPLAY_KUPAC_BIXOLON_BCD_1100
                    SUB_BIXOLON_BCD_1100_DISPLAY_BLINK_STOP()
                Case str_DISPLAY_KUPAC_BIXOLON_BCD_2000
                    SUB_BIXOLON_BCD_2000_DISPLAY_BLINK_STOP()
                Case Else
                    SUB_BIXOLON_BCD_1100_DISPLAY_BLINK_STOP()
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420008" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The cursor state set here lasts only until the next text or clear call, because those calls
    ''' re-send the state taken from Display_ShowCursor.
    ''' </summary>
    Public Sub DISPLAY_CURSOR_SHOW()
        Try
            Select Case SettignsObj.Display_DeviceTypeName
                Case str_DISPLAY_KUPAC_BIXOLON_BCD_1100
                    SUB_BIXOLON_BCD_1100_DISPLAY_CURSOR_SHOW()
                Case str_DISPLAY_KUPAC_BIXOLON_BCD_2000
                    SUB_BIXOLON_BCD_2000_DISPLAY_CURSOR_SHOW()
                Case Else
                    SUB_BIXOLON_BCD_1100_DISPLAY_CURSOR_SHOW()
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420009" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Public Sub DISPLAY_CURSOR_HIDE()
        Try
            Select Case SettignsObj.Display_DeviceTypeName
                Case str_DISPLAY_KUPAC_BIXOLON_BCD_1100
                    SUB_BIXOLON_BCD_1100_DISPLAY_CURSOR_HIDE()
                Case str_DISPLAY_KUPAC_BIXOLON_BCD_2000
                    SUB_BIXOLON_BCD_2000_DISPLAY_CURSOR_HIDE()
                Case Else
                    SUB_BIXOLON_BCD_1100_DISPLAY_CURSOR_HIDE()
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420010" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region
#Region "BIXOLON BCD-1100"
    ''' <summary>
    ''' Two full-width rows. Each row is padded on the right to Display_NrOfChars_TOTAL, so a
    ''' previously longer text is overwritten by spaces rather than left behind.
    ''' </summary>
    Private Sub SUB_BIXOLON_BCD_1100_DISPLAY_TEXT_UPDOWN(ByVal Text_Up As String, ByVal Text_Down As String)
        Try
            ' A closed port makes the whole call a silent no-op; nothing is queued or logged.
            If COM_Obj.IsOpen Then
                ' With a width of 20, "TOTAL" becomes "TOTAL" followed by 15 spaces, and a
                ' 25-character text is cut to its first 20 characters.
                UpText = API_AddSpacesAfterText_ToString(Text_Up, SettignsObj.Display_NrOfChars_TOTAL)
                DownText = API_AddSpacesAfterText_ToString(Text_Down, SettignsObj.Display_NrOfChars_TOTAL)
                ' No line-break character is sent. The lower text begins right after the 'width'
                ' characters of the upper row, so the split between rows depends only on these
                ' character counts.
                PrintText = UpText + DownText

                ' Letter correction runs on the already padded string, so padding is counted on
                ' the uncorrected text.
                If SettignsObj.Display_CorrectCroatianLetters = True Then
                    PrintText = mod_text_format_CORRECT_CROATIAN_LETTERS(PrintText)
                End If

                ' The cursor state is re-asserted from the settings on every write, overriding any
                ' earlier DISPLAY_CURSOR_SHOW or DISPLAY_CURSOR_HIDE call.
                If SettignsObj.Display_ShowCursor = True Then
                    COM_Obj.Write(SettignsObj.CONTROL_Cursor_ON)
                Else
                    COM_Obj.Write(SettignsObj.CONTROL_Cursor_OFF)
                End If
                ' Homing before the text makes each update start from the first position and
                ' overwrite the previous screen instead of appending to it.
                COM_Obj.Write(SettignsObj.CONTROL_Cursor_Home)
                COM_Obj.Write(PrintText)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420002" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Each row is built from a left-aligned part and a right-aligned part. For example, with
    ''' widths 12 and 8, "Total" and "12,50" become "Total" plus 7 spaces, then 3 spaces plus
    ''' "12,50".
    ''' </summary>
    Private Sub SUB_BIXOLON_BCD_1100_DISPLAY_TEXT_UP2DOWN2(ByVal Text_Up_Left As String, ByVal Text_Up_Right As String, ByVal Text_Down_Left As String, ByVal Text_Down_Right As String)
        Try
            If COM_Obj.IsOpen Then

                UpTextL = API_AddSpacesAfterText_ToString(Text_Up_Left, SettignsObj.Display_NrOfChars_Line1_Left)
                ' Right alignment pads on the left, so amounts or similar values line up against
                ' the right edge of their segment.
                UpTextR = API_AddSpacesBeforeText_ToString(Text_Up_Right, SettignsObj.Display_NrOfChars_Line1_Right)

                DownTextL = API_AddSpacesAfterText_ToString(Text_Down_Left, SettignsObj.Display_NrOfChars_Line2_Left)
                DownTextR = API_AddSpacesBeforeText_ToString(Text_Down_Right, SettignsObj.Display_NrOfChars_Line2_Right)

                ' The four segments are sent as one string. The lower row starts where the upper
                ' segments end, so Line1_Left plus Line1_Right should cover one row for the lower
                ' text to land at the start of the second row.
                PrintText = UpTextL + UpTextR + DownTextL + DownTextR

                If SettignsObj.Display_CorrectCroatianLetters = True Then
                    PrintText = mod_text_format_CORRECT_CROATIAN_LETTERS(PrintText)
                End If

                If SettignsObj.Display_ShowCursor = True Then
                    COM_Obj.Write(SettignsObj.CONTROL_Cursor_ON)
                Else
                    COM_Obj.Write(SettignsObj.CONTROL_Cursor_OFF)
                End If
                COM_Obj.Write(SettignsObj.CONTROL_Cursor_Home)
                COM_Obj.Write(PrintText)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420003" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The upper row is split as in the four-segment routine, and the lower row is a single
    ''' left-aligned field padded to the full width.
    ''' </summary>
    Private Sub SUB_BIXOLON_BCD_1100_DISPLAY_TEXT_UP2DOWN(ByVal Text_Up_Left As String, ByVal Text_Up_Right As String, ByVal Text_Down As String)
        Try
            If COM_Obj.IsOpen Then
                UpTextL = API_AddSpacesAfterText_ToString(Text_Up_Left, SettignsObj.Display_NrOfChars_Line1_Left)
                UpTextR = API_AddSpacesBeforeText_ToString(Text_Up_Right, SettignsObj.Display_NrOfChars_Line1_Right)
                ' The full width is used here instead of the Line2 split widths, because the lower
                ' row is not divided.
                DownText = API_AddSpacesAfterText_ToString(Text_Down, SettignsObj.Display_NrOfChars_TOTAL)
                PrintText = UpTextL + UpTextR + DownText

                If SettignsObj.Display_CorrectCroatianLetters = True Then
                    PrintText = mod_text_format_CORRECT_CROATIAN_LETTERS(PrintText)
                End If

                If SettignsObj.Display_ShowCursor = True Then
                    COM_Obj.Write(SettignsObj.CONTROL_Cursor_ON)
                Else
                    COM_Obj.Write(SettignsObj.CONTROL_Cursor_OFF)
                End If
                COM_Obj.Write(SettignsObj.CONTROL_Cursor_Home)
                COM_Obj.Write(PrintText)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420004" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The upper row is one full-width field; the lower row is split into left-aligned and
    ''' right-aligned parts using the Line2 widths.
    ''' </summary>
    Private Sub SUB_BIXOLON_BCD_1100_DISPLAY_TEXT_UPDOWN2(ByVal Text_Up As String, ByVal Text_Down_Left As String, ByVal Text_Down_Right As String)
        Try
            If COM_Obj.IsOpen Then
                UpText = API_AddSpacesAfterText_ToString(Text_Up, SettignsObj.Display_NrOfChars_TOTAL)
                DownTextL = API_AddSpacesAfterText_ToString(Text_Down_Left, SettignsObj.Display_NrOfChars_Line2_Left)
                DownTextR = API_AddSpacesBeforeText_ToString(Text_Down_Right, SettignsObj.Display_NrOfChars_Line2_Right)
                PrintText = UpText + DownTextL + DownTextR

                If SettignsObj.Display_CorrectCroatianLetters = True Then
                    PrintText = mod_text_format_CORRECT_CROATIAN_LETTERS(PrintText)
                End If

                If SettignsObj.Display_ShowCursor = True Then
                    COM_Obj.Write(SettignsObj.CONTROL_Cursor_ON)
                Else
                    COM_Obj.Write(SettignsObj.CONTROL_Cursor_OFF)
                End If
                COM_Obj.Write(SettignsObj.CONTROL_Cursor_Home)
                COM_Obj.Write(PrintText)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420005" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Sends the cursor state and then the clear sequence. No home sequence is sent here; the next
    ''' text routine sends home itself.
    ''' </summary>
    Private Sub SUB_BIXOLON_BCD_1100_DISPLAY_CLEARALL()
        Try
            If COM_Obj.IsOpen Then
                If SettignsObj.Display_ShowCursor = True Then
                    COM_Obj.Write(SettignsObj.CONTROL_Cursor_ON)
                Else
                    COM_Obj.Write(SettignsObj.CONTROL_Cursor_OFF)
                End If
                ' The clear sequence comes from the settings, so what it does on the device
                ' depends on the configured bytes.
                COM_Obj.Write(SettignsObj.CONTROL_Text_Clear)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420006" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Only the configured blink-on sequence is sent. No text, cursor or home sequence goes with
    ''' it.
    ''' </summary>
    Private Sub SUB_BIXOLON_BCD_1100_DISPLAY_BLINK_START()
        Try
            If COM_Obj.IsOpen Then
                COM_Obj.Write(SettignsObj.CONTROL_Blink_ON)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420007" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Private Sub SUB_BIXOLON_BCD_1100_DISPLAY_BLINK_STOP()
        Try
            If COM_Obj.IsOpen Then
                COM_Obj.Write(SettignsObj.CONTROL_Blink_OFF)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420008" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the cursor-on sequence. The next text or clear call replaces it with the state
    ''' configured in the settings.
    ''' </summary>
    Private Sub SUB_BIXOLON_BCD_1100_DISPLAY_CURSOR_SHOW()
        Try
            If COM_Obj.IsOpen Then
                COM_Obj.Write(SettignsObj.CONTROL_Cursor_ON)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420009" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Private Sub SUB_BIXOLON_BCD_1100_DISPLAY_CURSOR_HIDE()
        Try
            If COM_Obj.IsOpen Then
                COM_Obj.Write(SettignsObj.CONTROL_Cursor_OFF)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420010" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region
#Region "BIXOLON BCD-2000"
    ''' <summary>
    ''' The second device group repeats the first group's sequence step for step: pad, join,
    ''' optional letter correction, cursor state, home, text. Only the dispatch by device-type name
    ''' separates the two groups.
    ''' </summary>
    Private Sub SUB_BIXOLON_BCD_2000_DISPLAY_TEXT_UPDOWN(ByVal Text_Up As String, ByVal Text_Down As String)
        Try
            If COM_Obj.IsOpen Then
                UpText = API_AddSpacesAfterText_ToString(Text_Up, SettignsObj.Display_NrOfChars_TOTAL)
                DownText = API_AddSpacesAfterText_ToString(Text_Down, SettignsObj.Display_NrOfChars_TOTAL)
                PrintText = UpText + DownText

                If SettignsObj.Display_CorrectCroatianLetters = True Then
                    PrintText = mod_text_format_CORRECT_CROATIAN_LETTERS(PrintText)
                End If

                If SettignsObj.Display_ShowCursor = True Then
                    COM_Obj.Write(SettignsObj.CONTROL_Cursor_ON)
                Else
                    COM_Obj.Write(SettignsObj.CONTROL_Cursor_OFF)
                End If
                COM_Obj.Write(SettignsObj.CONTROL_Cursor_Home)
                COM_Obj.Write(PrintText)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420002" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same four-segment layout as the first group, using the same Line1 and Line2 width settings.
    ''' </summary>
    Private Sub SUB_BIXOLON_BCD_2000_DISPLAY_TEXT_UP2DOWN2(ByVal Text_Up_Left As String, ByVal Text_Up_Right As String, ByVal Text_Down_Left As String, ByVal Text_Down_Right As String)
        Try
            If COM_Obj.IsOpen Then

                UpTextL = API_AddSpacesAfterText_ToString(Text_Up_Left, SettignsObj.Display_NrOfChars_Line1_Left)
                UpTextR = API_AddSpacesBeforeText_ToString(Text_Up_Right, SettignsObj.Display_NrOfChars_Line1_Right)

                DownTextL = API_AddSpacesAfterText_ToString(Text_Down_Left, SettignsObj.Display_NrOfChars_Line2_Left)
                DownTextR = API_AddSpacesBeforeText_ToString(Text_Down_Right, SettignsObj.Display_NrOfChars_Line2_Right)

                PrintText = UpTextL + UpTextR + DownTextL + DownTextR

                If SettignsObj.Display_CorrectCroatianLetters = True Then
                    PrintText = mod_text_format_CORRECT_CROATIAN_LETTERS(PrintText)
                End If

                If SettignsObj.Display_ShowCursor = True Then
                    COM_Obj.Write(SettignsObj.CONTROL_Cursor_ON)
                Else
                    COM_Obj.Write(SettignsObj.CONTROL_Cursor_OFF)
                End If
                COM_Obj.Write(SettignsObj.CONTROL_Cursor_Home)
                COM_Obj.Write(PrintText)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420003" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Upper row split into left and right parts, lower row full width; the row sizing rules match
    ''' the first group.
    ''' </summary>
    Private Sub SUB_BIXOLON_BCD_2000_DISPLAY_TEXT_UP2DOWN(ByVal Text_Up_Left As String, ByVal Text_Up_Right As String, ByVal Text_Down As String)
        Try
            If COM_Obj.IsOpen Then
                UpTextL = API_AddSpacesAfterText_ToString(Text_Up_Left, SettignsObj.Display_NrOfChars_Line1_Left)
                UpTextR = API_AddSpacesBeforeText_ToString(Text_Up_Right, SettignsObj.Display_NrOfChars_Line1_Right)
                DownText = API_AddSpacesAfterText_ToString(Text_Down, SettignsObj.Display_NrOfChars_TOTAL)
                PrintText = UpTextL + UpTextR + DownText

                If SettignsObj.Display_CorrectCroatianLetters = True Then
                    PrintText = mod_text_format_CORRECT_CROATIAN_LETTERS(PrintText)
                End If

                If SettignsObj.Display_ShowCursor = True Then
                    COM_Obj.Write(SettignsObj.CONTROL_Cursor_ON)
                Else
                    COM_Obj.Write(SettignsObj.CONTROL_Cursor_OFF)
                End If
                COM_Obj.Write(SettignsObj.CONTROL_Cursor_Home)
                COM_Obj.Write(PrintText)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420004" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Full-width upper row with a split lower row, built exactly as in the first group.
    ''' </summary>
    Private Sub SUB_BIXOLON_BCD_2000_DISPLAY_TEXT_UPDOWN2(ByVal Text_Up As String, ByVal Text_Down_Left As String, ByVal Text_Down_Right As String)
        Try
            If COM_Obj.IsOpen Then
                UpText = API_AddSpacesAfterText_ToString(Text_Up, SettignsObj.Display_NrOfChars_TOTAL)
                DownTextL = API_AddSpacesAfterText_ToString(Text_Down_Left, SettignsObj.Display_NrOfChars_Line2_Left)
                DownTextR = API_AddSpacesBeforeText_ToString(Text_Down_Right, SettignsObj.Display_NrOfChars_Line2_Right)
                PrintText = UpText + DownTextL + DownTextR

                If SettignsObj.Display_CorrectCroatianLetters = True Then
                    PrintText = mod_text_format_CORRECT_CROATIAN_LETTERS(PrintText)
                End If

                If SettignsObj.Display_ShowCursor = True Then
                    COM_Obj.Write(SettignsObj.CONTROL_Cursor_ON)
                Else
                    COM_Obj.Write(SettignsObj.CONTROL_Cursor_OFF)
                End If
                COM_Obj.Write(SettignsObj.CONTROL_Cursor_Home)
                COM_Obj.Write(PrintText)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420005" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Cursor state followed by the clear sequence, with no homing, as in the first group.
    ''' </summary>
    Private Sub SUB_BIXOLON_BCD_2000_DISPLAY_CLEARALL()
        Try
            If COM_Obj.IsOpen Then
                If SettignsObj.Display_ShowCursor = True Then
                    COM_Obj.Write(SettignsObj.CONTROL_Cursor_ON)
                Else
                    COM_Obj.Write(SettignsObj.CONTROL_Cursor_OFF)
                End If
                COM_Obj.Write(SettignsObj.CONTROL_Text_Clear)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420006" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Blink, cursor-show and cursor-hide in this group each send a single configured sequence from
    ''' the settings.
    ''' </summary>
    Private Sub SUB_BIXOLON_BCD_2000_DISPLAY_BLINK_START()
        Try
            If COM_Obj.IsOpen Then
                COM_Obj.Write(SettignsObj.CONTROL_Blink_ON)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420007" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Private Sub SUB_BIXOLON_BCD_2000_DISPLAY_BLINK_STOP()
        Try
            If COM_Obj.IsOpen Then
                COM_Obj.Write(SettignsObj.CONTROL_Blink_OFF)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420008" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Like the first group, the cursor state set here lasts only until the next text or clear call
    ''' re-sends the configured state.
    ''' </summary>
    Private Sub SUB_BIXOLON_BCD_2000_DISPLAY_CURSOR_SHOW()
        Try
            If COM_Obj.IsOpen Then
                COM_Obj.Write(SettignsObj.CONTROL_Cursor_ON)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420009" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Private Sub SUB_BIXOLON_BCD_2000_DISPLAY_CURSOR_HIDE()
        Try
            If COM_Obj.IsOpen Then
                COM_Obj.Write(SettignsObj.CONTROL_Cursor_OFF)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420010" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

#Region "SERIAL COMMUNICATION"
    ''' <summary>
    ''' Left-aligns the text in a field of TotalLength characters. The width arrives as a String, so
    ''' a numeric setting passed in is converted implicitly; a non-numeric value throws and ends in
    ''' the catch.
    ''' </summary>
    Function API_AddSpacesAfterText_ToString(ByVal in_string As String, ByVal TotalLength As String) As String
        Try
            Dim vrati As String = ""
            ' Nothing in the input is checked; a Nothing input throws here and the function
            ' returns "".
            Dim x As Integer = in_string.Length
            ' Text longer than the field is cut from the right, keeping its first TotalLength
            ' characters.
            If x > CType(TotalLength, Double) Then
                vrati = in_string.Substring(0, CType(TotalLength, Integer))
            Else
                vrati = in_string
                ' br2 is one less than the number of spaces needed, because the loop below runs
                ' from 0 to br2 inclusive. For "ABC" with width 8, br2 = 8 - 1 - 3 = 4, so 5
                ' spaces are added and the result has 8 characters.
                Dim br2 As Integer = CInt(CType(TotalLength, Double) - 1) - in_string.Length
                Dim a As Integer
                ' When the text already fills the field exactly, br2 is -1 and the loop does not
                ' run, so the text is returned unchanged.
                For a = 0 To br2
                    vrati = vrati & " "
                Next
            End If

            API_AddSpacesAfterText_ToString = vrati
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420012" + vbNewLine + ex.ToString)
            ' On any failure the segment becomes empty, so the display gets a shorter string and
            ' the following segments shift left instead of the update failing.
            API_AddSpacesAfterText_ToString = ""
        End Try
    End Function
    ''' <summary>
    ''' Right-aligns the text in a field of TotalLength characters. Truncation and failure handling
    ''' are the same as in the left-aligning version.
    ''' </summary>
    Function API_AddSpacesBeforeText_ToString(ByVal in_string As String, ByVal TotalLength As String) As String
        Try
            Dim vrati As String = ""
            Dim x As Integer = in_string.Length
            If x > CType(TotalLength, Double) Then
                vrati = in_string.Substring(0, CType(TotalLength, Integer))
            Else
                vrati = in_string
                ' Same count as in the left-aligning version. For "12,50" with width 10, br2 = 10
                ' - 5 - 1 = 4, so 5 spaces are added.
                Dim br2 As Integer = CInt(CType(TotalLength, Double) - in_string.Length - 1)
                Dim a As Integer
                ' Spaces are prepended one at a time, which pushes the text against the right edge
                ' of the field.
                For a = 0 To br2
                    vrati = " " & vrati
                Next
            End If

            API_AddSpacesBeforeText_ToString = vrati
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("23420013" + vbNewLine + ex.ToString)
            API_AddSpacesBeforeText_ToString = ""
        End Try
    End Function
#End Region
End Class
