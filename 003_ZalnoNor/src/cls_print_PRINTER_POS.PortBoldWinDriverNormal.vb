' Sends receipt output to a POS printer in two ways: as raw text and control strings written to a
' serial port, a parallel port or a file, or as drawing on a Windows print page. The port methods
' share v_FONT_INDEX, the text mode last sent (1 normal, 2 bold 1, 3 bold 2), and write a mode's
' control string only when the mode changes. Alignment on the ports is done by padding strings to
' the per-mode character counts in PrintSettingsObj, and the Multiline variants split text and put
' line breaks only between pieces. The Windows driver methods share the vertical cursor
' Cur_Position_Y: each draws at it and then moves it down by the height it used, so calls must run
' top to bottom within one PrintPage event. Nothing here resets that cursor.
Imports Infragistics.Win.UltraWinEditors
Imports System.Management
Imports System.Drawing.Printing

Imports BluePOS.mod_CONSTANTS


Partial Public Class cls_print_PRINTER_POS
    '

    '

    '
    '
    '

    '
    Private Sub PORT_PRINT_NORMAL_Line_Right()
        'Napravi liniju od najdesnije pozicije do lijeve, sa znakom
        If Me.p_print_info.CurrentPRINTER_PrintDelay_ms <> 0 Then
            ' The optional per-printer delay blocks the calling thread before anything is built or
            ' written. A value of zero skips the pause.
            System.Threading.Thread.Sleep(Me.p_print_info.CurrentPRINTER_PrintDelay_ms)
        End If
        '
        Dim PrintText As String
        '
        PrintText = TXT_FORMAT_GetSemiLine_Right(Me.p_print_info.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER)
        '
        Select Case Me.p_print_info.CurrentPRINTER_INTERFACE
            ' The COM and LPT branches match except for the target port object. Only these two
            ' interfaces send control strings.
            Case Enum_PrintInterface.COM
                ' v_FONT_INDEX caches the mode already active on the printer. Because of it, a run
                ' of normal lines sends CONTROL_TextNormal once rather than before every line. Any
                ' code that changes the printer mode without updating this field would leave later
                ' lines in the wrong font.
                If Me.v_FONT_INDEX <> 1 Then
                    Me.v_FONT_INDEX = 1
                    'Postavljanje fonta na 'NORMAL'
                    Me.p_serial.Write(Me.p_print_info.PrintSettingsObj.CONTROL_TextNormal)
                End If
                'Ispis linije
                Me.p_serial.Write(PrintText)

            Case Enum_PrintInterface.LPT
                If Me.v_FONT_INDEX <> 1 Then
                    Me.v_FONT_INDEX = 1
                    'Postavljanje fonta na 'NORMAL'
                    Me.p_paralel.Write(Me.p_print_info.PrintSettingsObj.CONTROL_TextNormal)
                End If
                'Ispis linije
                Me.p_paralel.Write(PrintText)

            ' File output gets the padded text only: no control string, and v_FONT_INDEX is left
            ' unchanged. Each write is flushed at once, so the file holds everything printed so
            ' far.
            Case Enum_PrintInterface.FILE
                Me.p_StreamWriter.Write(PrintText)
                Me.p_StreamWriter.Flush()

        End Select
    End Sub
    ''' <summary>
    ''' Writes one line break with no delay and no mode change. The Multiline methods call it
    ''' between pieces, so the bold mode stays active and its control string is not sent again for
    ''' the next piece.
    ''' </summary>
    Private Sub PORT_PRINT_NORMAL_Enter()
        '
        Select Case Me.p_print_info.CurrentPRINTER_INTERFACE
            Case Enum_PrintInterface.COM
                'Ispis 'Enter'-a
                Me.p_serial.Write(vbCrLf)

            Case Enum_PrintInterface.LPT
                'Ispis 'Enter'-a
                Me.p_paralel.Write(vbCrLf)

            ' WriteLine("") writes the StreamWriter's own NewLine value, while the ports get a
            ' literal vbCrLf.
            Case Enum_PrintInterface.FILE
                'Ispis 'Enter'-a
                Me.p_StreamWriter.WriteLine("")
                Me.p_StreamWriter.Flush()

        End Select
    End Sub
    ''' <summary>
    ''' Feeds CurrentPRINTER_BR_PRAZNIH_LINIJA empty lines. On the ports it first switches back to
    ''' normal mode, so the lines are fed in normal line height.
    ''' </summary>
    Private Sub PORT_PRINT_NORMAL_Enter_Feed()
        If Me.p_print_info.CurrentPRINTER_PrintDelay_ms <> 0 Then
            System.Threading.Thread.Sleep(Me.p_print_info.CurrentPRINTER_PrintDelay_ms)
        End If
        '
        Dim I As Int32
        ' With a count of zero or less, the loops below run no times. The COM and LPT branches
        ' still send the normal-mode control string if another mode was active.
        Dim cur_retcount As Int32
        '
        cur_retcount = Me.p_print_info.CurrentPRINTER_BR_PRAZNIH_LINIJA

        Select Case Me.p_print_info.CurrentPRINTER_INTERFACE
            Case Enum_PrintInterface.COM
                If Me.v_FONT_INDEX <> 1 Then
                    Me.v_FONT_INDEX = 1
                    'Postavljanje fonta na 'NORMAL'
                    Me.p_serial.Write(Me.p_print_info.PrintSettingsObj.CONTROL_TextNormal)
                End If
                'Ispis 'Enter'-a
                For I = 0 To cur_retcount - 1
                    Me.p_serial.Write(vbCrLf)
                Next

            Case Enum_PrintInterface.LPT
                If Me.v_FONT_INDEX <> 1 Then
                    Me.v_FONT_INDEX = 1
                    'Postavljanje fonta na 'NORMAL'
                    Me.p_paralel.Write(Me.p_print_info.PrintSettingsObj.CONTROL_TextNormal)
                End If
                'Ispis 'Enter'-a
                For I = 0 To cur_retcount - 1
                    Me.p_paralel.Write(vbCrLf)
                Next

            Case Enum_PrintInterface.FILE
                'Ispis 'Enter'-a
                For I = 0 To cur_retcount - 1
                    Me.p_StreamWriter.WriteLine("")
                Next
                ' In the file case the writer is flushed once after all the line breaks rather
                ' than after each one.
                Me.p_StreamWriter.Flush()
        End Select
    End Sub


    '
    Private Sub PORT_PRINT_BOLD_1(ByVal PrintText As String)
        '
        If Me.p_print_info.CurrentPRINTER_CORRECT_CHARS Then
            ' When CurrentPRINTER_CORRECT_CHARS is set, the letter correction is applied before
            ' the interface is chosen, so file output is corrected as well.
            PrintText = mod_text_format_CORRECT_CROATIAN_LETTERS(PrintText)

        End If

        Select Case Me.p_print_info.CurrentPRINTER_INTERFACE
            ' Mode 2 is bold 1. The text is written without a trailing line break, so the caller
            ' decides where the line ends.
            Case Enum_PrintInterface.COM
                If Me.v_FONT_INDEX <> 2 Then
                    Me.v_FONT_INDEX = 2
                    'Postavljanje fonta na 'BOLD 1'
                    Me.p_serial.Write(Me.p_print_info.PrintSettingsObj.CONTROL_TextBold_1)
                End If
                'Ispis bold texta
                Me.p_serial.Write(PrintText)

            Case Enum_PrintInterface.LPT
                If Me.v_FONT_INDEX <> 2 Then
                    Me.v_FONT_INDEX = 2
                    'Postavljanje fonta na 'BOLD 1'
                    Me.p_paralel.Write(Me.p_print_info.PrintSettingsObj.CONTROL_TextBold_1)
                End If
                'Ispis bold texta
                Me.p_paralel.Write(PrintText)

            ' File output carries no formatting, so bold text in the file looks the same as normal
            ' text.
            Case Enum_PrintInterface.FILE
                'Ispis bold texta
                Me.p_StreamWriter.Write(PrintText)
                Me.p_StreamWriter.Flush()

        End Select
    End Sub
    ''' <summary>
    ''' Corrects letters first, then centres the text within var_ChNr_BOLD_1_TOTALNUMBER characters,
    ''' so centring works on the text that will actually be sent. The text is written with no line
    ''' break afterwards.
    ''' </summary>
    Private Sub PORT_PRINT_BOLD_1_Centered(ByVal InText As String)
        '
        If Me.p_print_info.CurrentPRINTER_CORRECT_CHARS Then
            InText = mod_text_format_CORRECT_CROATIAN_LETTERS(InText)

        End If
        '
        Dim PrintText As String
        '
        PrintText = TXT_FORMAT_GetTextCentered(InText, Me.p_print_info.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER)
        '
        Select Case Me.p_print_info.CurrentPRINTER_INTERFACE
            Case Enum_PrintInterface.COM
                If Me.v_FONT_INDEX <> 2 Then
                    Me.v_FONT_INDEX = 2
                    'Postavljanje fonta na 'BOLD 1'
                    Me.p_serial.Write(Me.p_print_info.PrintSettingsObj.CONTROL_TextBold_1)
                End If
                'Ispis bold texta
                Me.p_serial.Write(PrintText)

            Case Enum_PrintInterface.LPT
                If Me.v_FONT_INDEX <> 2 Then
                    Me.v_FONT_INDEX = 2
                    'Postavljanje fonta na 'BOLD 1'
                    Me.p_paralel.Write(Me.p_print_info.PrintSettingsObj.CONTROL_TextBold_1)
                End If
                'Ispis bold texta
                Me.p_paralel.Write(PrintText)

            Case Enum_PrintInterface.FILE
                'Ispis bold texta
                Me.p_StreamWriter.Write(PrintText)
                Me.p_StreamWriter.Flush()

        End Select
    End Sub
    ''' <summary>
    ''' Right-aligns text within the bold 1 width by padding spaces in front, then hands the padded
    ''' string to PORT_PRINT_BOLD_1 for the mode switch and output.
    ''' </summary>
    Private Sub PORT_PRINT_BOLD_1_RightAlign(ByVal InText As String)
        '
        If Me.p_print_info.CurrentPRINTER_CORRECT_CHARS Then
            InText = mod_text_format_CORRECT_CROATIAN_LETTERS(InText)

        End If
        '
        If Me.p_print_info.CurrentPRINTER_PrintDelay_ms <> 0 Then
            ' The delay sits here and not in PORT_PRINT_BOLD_1, so plain bold 1 writes have no
            ' pause while right-aligned ones do.
            System.Threading.Thread.Sleep(Me.p_print_info.CurrentPRINTER_PrintDelay_ms)
        End If
        '
        Dim PrintText As String
        '
        Dim TextLenght As Int32
        '
        TextLenght = Me.p_print_info.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER
        '
        PrintText = TXT_FORMAT_AddSpacesBeforeText_ToString(InText, TextLenght)
        '
        Me.PORT_PRINT_BOLD_1(PrintText)

    End Sub
    ''' <summary>
    ''' Splits the text into pieces that fit the bold 1 character width and prints each through
    ''' PORT_PRINT_BOLD_1. Letter correction happens per piece, after splitting.
    ''' </summary>
    Private Sub PORT_PRINT_BOLD_1_Multiline(ByVal PrintText As String)
        '
        Dim Arr() As String
        Dim I As Int32
        '
        Arr = TXT_FORMAT_GetTextForPrint_Multiline(PrintText, Me.p_print_info.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER, 0)
        '
        For I = 0 To Arr.Length - 1
            ' Each piece goes through PORT_PRINT_BOLD_1, which sends the bold 1 control string
            ' only for the first piece. PORT_PRINT_NORMAL_Enter does not change v_FONT_INDEX, so
            ' later pieces reuse the active mode.
            Me.PORT_PRINT_BOLD_1(Arr(I))
            ' No break follows the last piece. For example, three pieces give piece, break, piece,
            ' break, piece, and the caller ends the final line.
            If I <> Arr.Length - 1 Then
                Me.PORT_PRINT_NORMAL_Enter()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same split as PORT_PRINT_BOLD_1_Multiline, but each piece is centred on its own within the
    ''' bold 1 width.
    ''' </summary>
    Private Sub PORT_PRINT_BOLD_1_Multiline_Centered(ByVal PrintText As String)
        '
        Dim Arr() As String
        Dim I As Int32
        '
        Arr = TXT_FORMAT_GetTextForPrint_Multiline(PrintText, Me.p_print_info.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER, 0)
        '
        For I = 0 To Arr.Length - 1
            Me.PORT_PRINT_BOLD_1_Centered(Arr(I))
            If I <> Arr.Length - 1 Then
                Me.PORT_PRINT_NORMAL_Enter()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Builds one bold 1 line with LeftText at the start and RightText flush against the right edge
    ''' of var_ChNr_BOLD_1_TOTALNUMBER characters.
    ''' </summary>
    Private Sub PORT_PRINT_BOLD_1_LeftAndRight(ByVal LeftText As String, ByVal RightText As String)
        '
        If Me.p_print_info.CurrentPRINTER_CORRECT_CHARS Then
            LeftText = mod_text_format_CORRECT_CROATIAN_LETTERS(LeftText)
            RightText = mod_text_format_CORRECT_CROATIAN_LETTERS(RightText)

        End If
        '
        '
        Dim PrintText1 As String
        Dim PrintText2 As String
        Dim PrintText As String
        '
        PrintText2 = RightText
        ' The left part is padded to the full width minus the right text's length, measured after
        ' letter correction. For example, with a width of 24 and RightText "12,50" (5 characters),
        ' LeftText is padded to 19, giving 24 characters in total.
        ' TXT_FORMAT_AddSpacesAfterText_ToString decides what happens when LeftText is longer than
        ' the room left.
        PrintText1 = TXT_FORMAT_AddSpacesAfterText_ToString(LeftText, Me.p_print_info.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER - RightText.Length)
        '
        PrintText = PrintText1 & PrintText2
        '
        Select Case Me.p_print_info.CurrentPRINTER_INTERFACE
            Case Enum_PrintInterface.COM
                If Me.v_FONT_INDEX <> 2 Then
                    Me.v_FONT_INDEX = 2
                    'Postavljanje fonta na 'BOLD 1'
                    Me.p_serial.Write(Me.p_print_info.PrintSettingsObj.CONTROL_TextBold_1)
                End If
                'Ispis bold texta
                Me.p_serial.Write(PrintText)

            Case Enum_PrintInterface.LPT
                If Me.v_FONT_INDEX <> 2 Then
                    Me.v_FONT_INDEX = 2
                    'Postavljanje fonta na 'BOLD 1'
                    Me.p_paralel.Write(Me.p_print_info.PrintSettingsObj.CONTROL_TextBold_1)
                End If
                'Ispis bold texta
                Me.p_paralel.Write(PrintText)

            Case Enum_PrintInterface.FILE
                'Ispis bold texta
                Me.p_StreamWriter.Write(PrintText)
                Me.p_StreamWriter.Flush()

        End Select

    End Sub
    '
    Private Sub PORT_PRINT_BOLD_2(ByVal PrintText As String)
        '
        If Me.p_print_info.CurrentPRINTER_CORRECT_CHARS Then
            PrintText = mod_text_format_CORRECT_CROATIAN_LETTERS(PrintText)

        End If
        '
        Select Case Me.p_print_info.CurrentPRINTER_INTERFACE
            ' Mode 3 is bold 2. This mirrors PORT_PRINT_BOLD_1 but uses CONTROL_TextBold_2 and the
            ' same v_FONT_INDEX cache.
            Case Enum_PrintInterface.COM
                If Me.v_FONT_INDEX <> 3 Then
                    Me.v_FONT_INDEX = 3
                    'Postavljanje fonta na 'BOLD 2'
                    Me.p_serial.Write(Me.p_print_info.PrintSettingsObj.CONTROL_TextBold_2)
                End If
                'Ispis bold2 texta
                Me.p_serial.Write(PrintText)

            Case Enum_PrintInterface.LPT
                If Me.v_FONT_INDEX <> 3 Then
                    Me.v_FONT_INDEX = 3
                    'Postavljanje fonta na 'BOLD 2'
                    Me.p_paralel.Write(Me.p_print_info.PrintSettingsObj.CONTROL_TextBold_2)
                End If
                'Ispis bold2 texta
                Me.p_paralel.Write(PrintText)

            Case Enum_PrintInterface.FILE
                'Ispis bold2 texta
                Me.p_StreamWriter.Write(PrintText)
                Me.p_StreamWriter.Flush()

        End Select
    End Sub
    ''' <summary>
    ''' Centres within var_ChNr_BOLD_2_TOTALNUMBER, the bold 2 character count, after letter
    ''' correction.
    ''' </summary>
    Private Sub PORT_PRINT_BOLD_2_Centered(ByVal InText As String)
        '
        If Me.p_print_info.CurrentPRINTER_CORRECT_CHARS Then
            InText = mod_text_format_CORRECT_CROATIAN_LETTERS(InText)

        End If
        '
        Dim PrintText As String
        '
        PrintText = TXT_FORMAT_GetTextCentered(InText, Me.p_print_info.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER)
        '
        Select Case Me.p_print_info.CurrentPRINTER_INTERFACE
            Case Enum_PrintInterface.COM
                If Me.v_FONT_INDEX <> 3 Then
                    Me.v_FONT_INDEX = 3
                    'Postavljanje fonta na 'BOLD 2'
                    Me.p_serial.Write(Me.p_print_info.PrintSettingsObj.CONTROL_TextBold_2)
                End If
                'Ispis bold2 texta
                Me.p_serial.Write(PrintText)

            Case Enum_PrintInterface.LPT
                If Me.v_FONT_INDEX <> 3 Then
                    Me.v_FONT_INDEX = 3
                    'Postavljanje fonta na 'BOLD 2'
                    Me.p_paralel.Write(Me.p_print_info.PrintSettingsObj.CONTROL_TextBold_2)
                End If
                'Ispis bold2 texta
                Me.p_paralel.Write(PrintText)

            Case Enum_PrintInterface.FILE
                'Ispis bold2 texta
                Me.p_StreamWriter.Write(PrintText)
                Me.p_StreamWriter.Flush()

        End Select
    End Sub
    ''' <summary>
    ''' Pads spaces in front up to the bold 2 width, after the optional delay, then writes through
    ''' PORT_PRINT_BOLD_2.
    ''' </summary>
    Private Sub PORT_PRINT_BOLD_2_RightAlign(ByVal InText As String)
        '
        If Me.p_print_info.CurrentPRINTER_CORRECT_CHARS Then
            InText = mod_text_format_CORRECT_CROATIAN_LETTERS(InText)

        End If
        '
        If Me.p_print_info.CurrentPRINTER_PrintDelay_ms <> 0 Then
            System.Threading.Thread.Sleep(Me.p_print_info.CurrentPRINTER_PrintDelay_ms)
        End If
        '
        Dim PrintText As String
        '
        Dim TextLenght As Int32
        '
        TextLenght = Me.p_print_info.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER
        '
        PrintText = TXT_FORMAT_AddSpacesBeforeText_ToString(InText, TextLenght)
        '
        Me.PORT_PRINT_BOLD_2(PrintText)
    End Sub
    ''' <summary>
    ''' Splits the text at the bold 2 width and prints the pieces in bold 2, with normal line breaks
    ''' only between them.
    ''' </summary>
    Private Sub PORT_PRINT_BOLD_2_Multiline(ByVal PrintText As String)
        '
        Dim Arr() As String
        Dim I As Int32
        '
        Arr = TXT_FORMAT_GetTextForPrint_Multiline(PrintText, Me.p_print_info.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER, 0)
        '
        For I = 0 To Arr.Length - 1
            Me.PORT_PRINT_BOLD_2(Arr(I))
            If I <> Arr.Length - 1 Then
                Me.PORT_PRINT_NORMAL_Enter()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Each piece is centred separately within the bold 2 width, so lines of different lengths each
    ''' get their own centring.
    ''' </summary>
    Private Sub PORT_PRINT_BOLD_2_Multiline_Centered(ByVal PrintText As String)
        '
        Dim Arr() As String
        Dim I As Int32
        '
        Arr = TXT_FORMAT_GetTextForPrint_Multiline(PrintText, Me.p_print_info.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER, 0)
        '
        For I = 0 To Arr.Length - 1
            Me.PORT_PRINT_BOLD_2_Centered(Arr(I))
            If I <> Arr.Length - 1 Then
                Me.PORT_PRINT_NORMAL_Enter()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same layout as the bold 1 left-and-right line, using the bold 2 character count.
    ''' </summary>
    Private Sub PORT_PRINT_BOLD_2_LeftAndRight(ByVal LeftText As String, ByVal RightText As String)
        '
        If Me.p_print_info.CurrentPRINTER_CORRECT_CHARS Then
            LeftText = mod_text_format_CORRECT_CROATIAN_LETTERS(LeftText)
            RightText = mod_text_format_CORRECT_CROATIAN_LETTERS(RightText)

        End If
        '
        Dim PrintText1 As String
        Dim PrintText2 As String
        Dim PrintText As String
        '
        PrintText2 = RightText
        ' The right text's length after correction is subtracted from the bold 2 width, so the
        ' right text ends exactly at the last column when the left text fits.
        PrintText1 = TXT_FORMAT_AddSpacesAfterText_ToString(LeftText, Me.p_print_info.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER - RightText.Length)
        '
        PrintText = PrintText1 & PrintText2
        '
        Select Case Me.p_print_info.CurrentPRINTER_INTERFACE
            Case Enum_PrintInterface.COM
                If Me.v_FONT_INDEX <> 3 Then
                    Me.v_FONT_INDEX = 3
                    'Postavljanje fonta na 'BOLD 2'
                    Me.p_serial.Write(Me.p_print_info.PrintSettingsObj.CONTROL_TextBold_2)
                End If
                'Ispis bold2 texta
                Me.p_serial.Write(PrintText)

            Case Enum_PrintInterface.LPT
                If Me.v_FONT_INDEX <> 3 Then
                    Me.v_FONT_INDEX = 3
                    'Postavljanje fonta na 'BOLD 2'
                    Me.p_paralel.Write(Me.p_print_info.PrintSettingsObj.CONTROL_TextBold_2)
                End If
                'Ispis bold2 texta
                Me.p_paralel.Write(PrintText)

            Case Enum_PrintInterface.FILE
                'Ispis bold2 texta
                Me.p_StreamWriter.Write(PrintText)
                Me.p_StreamWriter.Flush()

        End Select

    End Sub

    'COMMON============================================================================================
    'POS PRINTERS
    Private Sub PORT_PRINT_LADICA()
        '
        If Me.p_print_info.CurrentPRINTER_PrintDelay_ms <> 0 Then
            ' The delay is applied even when no CONTROL_Ladica string is configured, because the
            ' empty check comes after it.
            System.Threading.Thread.Sleep(Me.p_print_info.CurrentPRINTER_PrintDelay_ms)
        End If
        '
        If Me.p_print_info.PrintSettingsObj.CONTROL_Ladica = "" Then
            ' An empty CONTROL_Ladica means nothing is configured to send, so the method returns
            ' without writing.
            Exit Sub
        End If
        '
        '
        Select Case Me.p_print_info.CurrentPRINTER_INTERFACE
            Case Enum_PrintInterface.COM
                Me.p_serial.Write(Me.p_print_info.PrintSettingsObj.CONTROL_Ladica)

            Case Enum_PrintInterface.LPT
                Me.p_paralel.Write(Me.p_print_info.PrintSettingsObj.CONTROL_Ladica)

            ' Nothing is written to a file for this command. v_FONT_INDEX is never touched by this
            ' method on any interface.
            Case Enum_PrintInterface.FILE
                'Nista

        End Select
    End Sub
    ''' <summary>
    ''' Same pattern as PORT_PRINT_LADICA: delay, return if CONTROL_Rezac is empty, otherwise write
    ''' it raw to COM or LPT.
    ''' </summary>
    Private Sub PORT_PRINT_REZAC()
        '
        If Me.p_print_info.CurrentPRINTER_PrintDelay_ms <> 0 Then
            System.Threading.Thread.Sleep(Me.p_print_info.CurrentPRINTER_PrintDelay_ms)
        End If
        '
        If Me.p_print_info.PrintSettingsObj.CONTROL_Rezac = "" Then
            ' An empty CONTROL_Rezac skips the write after the delay has already passed.
            Exit Sub
        End If
        '
        '
        Select Case Me.p_print_info.CurrentPRINTER_INTERFACE
            Case Enum_PrintInterface.COM
                Me.p_serial.Write(Me.p_print_info.PrintSettingsObj.CONTROL_Rezac)

            Case Enum_PrintInterface.LPT
                Me.p_paralel.Write(Me.p_print_info.PrintSettingsObj.CONTROL_Rezac)

            ' Nothing is written to a file for this command.
            Case Enum_PrintInterface.FILE
                'Nista

        End Select
    End Sub

    '=============================================================================================================================
    '------------------------------TYPICAL WINDOWS DRIVER-----------------------------------------------------------------------
    '=============================================================================================================================
    'WIN DRIVER
    Private Sub WIN_DRIVER_PRINT_NORMAL(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal PrintText As String)
        '
        Me.v_Rect_FullLine.Y = Me.Cur_Position_Y
        ' Line height is the measured height of "X" in the normal font, so every single-line call
        ' advances the cursor by the same amount whatever the text. X and Width of v_Rect_FullLine
        ' are not set here and must already hold the paper column.
        Me.v_Rect_FullLine.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        '
        e.Graphics.DrawString(PrintText, Me.v_Font_Normal, System.Drawing.Brushes.Black, Me.v_Rect_FullLine, Me.strFormat_LEFT)
        '
        If Me.var_DrawRectangle Then
            ' When var_DrawRectangle is set, the layout box is outlined, which shows where each
            ' line was placed.
            Dim DRec As ZalnoNor.cls_print_RECTANGLE
            DRec = New ZalnoNor.cls_print_RECTANGLE(Me.v_Rect_FullLine)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, DRec.DrawRec)
        End If
        '
        Me.Cur_Position_Y += Me.v_Rect_FullLine.Height
    End Sub
    ''' <summary>
    ''' Same as WIN_DRIVER_PRINT_NORMAL but aligned with strFormat_CENTERED inside the full-line
    ''' rectangle.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_NORMAL_Centered(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal InText As String)
        Me.v_Rect_FullLine.Y = Me.Cur_Position_Y
        Me.v_Rect_FullLine.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        '
        e.Graphics.DrawString(InText, Me.v_Font_Normal, System.Drawing.Brushes.Black, Me.v_Rect_FullLine, Me.strFormat_CENTERED)
        '
        If Me.var_DrawRectangle Then
            Dim DRec As ZalnoNor.cls_print_RECTANGLE
            DRec = New ZalnoNor.cls_print_RECTANGLE(Me.v_Rect_FullLine)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, DRec.DrawRec)
        End If
        '
        Me.Cur_Position_Y += Me.v_Rect_FullLine.Height
    End Sub
    ''' <summary>
    ''' Same as WIN_DRIVER_PRINT_NORMAL but aligned with strFormat_RIGHT, so the text ends at the
    ''' right edge of v_Rect_FullLine.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_NORMAL_RightAlign(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal InText As String)
        Me.v_Rect_FullLine.Y = Me.Cur_Position_Y
        Me.v_Rect_FullLine.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        '
        e.Graphics.DrawString(InText, Me.v_Font_Normal, System.Drawing.Brushes.Black, Me.v_Rect_FullLine, Me.strFormat_RIGHT)
        '
        If Me.var_DrawRectangle Then
            Dim DRec As ZalnoNor.cls_print_RECTANGLE
            DRec = New ZalnoNor.cls_print_RECTANGLE(Me.v_Rect_FullLine)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, DRec.DrawRec)
        End If
        '
        Me.Cur_Position_Y += Me.v_Rect_FullLine.Height
    End Sub
    ''' <summary>
    ''' Draws text that may wrap over several lines in the full paper width and moves the cursor
    ''' down by the measured height, not by one line.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_NORMAL_Multiline(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal PrintText As String)
        '
        Dim I As Int32
        Dim J As Int32
        Dim PrintString As String
        '
        Try
            '
            Dim PrintFormat As StringFormat = New StringFormat()
            ' The layout area is the paper width by the page margin height less one normal-font
            ' line. It caps how much text is measured as fitting.
            Dim LayoutSize As SizeF = New SizeF(Me.v_Rect_PAPER_WIDTH, e.MarginBounds.Height - Me.v_Font_Normal.GetHeight(e.Graphics))
            '
            PrintFormat.Trimming = StringTrimming.Character
            Dim PrintSize As SizeF = e.Graphics.MeasureString(PrintText, Me.v_Font_Normal, LayoutSize, PrintFormat, I, J)
            PrintString = PrintText.Substring(0, I)
            ' The draw rectangle starts at the paper's left edge and current cursor, and is
            ' exactly as tall as the measured text.
            Dim rectf As RectangleF = New RectangleF(Me.v_Rect_PAPER_LEFT, Me.Cur_Position_Y, Me.v_Rect_PAPER_WIDTH, PrintSize.Height)
            e.Graphics.DrawString(PrintString, Me.v_Font_Normal, System.Drawing.Brushes.Black, rectf, PrintFormat)
            '
            If Me.var_DrawRectangle Then
                Dim DRec As ZalnoNor.cls_print_RECTANGLE
                DRec = New ZalnoNor.cls_print_RECTANGLE(rectf)
                e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, DRec.DrawRec)
            End If
            '
            Me.Cur_Position_Y += PrintSize.Height
        Catch ex As Exception
            ' On any exception the error is logged with its code and Cur_Position_Y is left
            ' unchanged, so the next line draws at the same height.
            mod_log_ErrorFileWrite("45540000405" & vbNewLine & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Wraps and truncates the text the same way as WIN_DRIVER_PRINT_NORMAL_Multiline, then centres
    ''' it.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_NORMAL_Multiline_Centered(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal PrintText As String)
        '
        Dim I As Int32
        Dim J As Int32
        Dim PrintString As String
        '
        Try
            '
            Dim PrintFormat As StringFormat = New StringFormat()
            Dim LayoutSize As SizeF = New SizeF(Me.v_Rect_PAPER_WIDTH, e.MarginBounds.Height - Me.v_Font_Normal.GetHeight(e.Graphics))
            '
            PrintFormat.Trimming = StringTrimming.Character
            Dim PrintSize As SizeF = e.Graphics.MeasureString(PrintText, Me.v_Font_Normal, LayoutSize, PrintFormat, I, J)
            PrintString = PrintText.Substring(0, I)
            Dim rectf As RectangleF = New RectangleF(Me.v_Rect_PAPER_LEFT, Me.Cur_Position_Y, Me.v_Rect_PAPER_WIDTH, PrintSize.Height)
            ' Measuring used PrintFormat, while drawing uses strFormat_CENTERED. The wrapping at
            ' draw time follows that shared format.
            e.Graphics.DrawString(PrintString, Me.v_Font_Normal, System.Drawing.Brushes.Black, rectf, Me.strFormat_CENTERED)
            '
            If Me.var_DrawRectangle Then
                Dim DRec As ZalnoNor.cls_print_RECTANGLE
                DRec = New ZalnoNor.cls_print_RECTANGLE(rectf)
                e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, DRec.DrawRec)
            End If
            '
            Me.Cur_Position_Y += PrintSize.Height
        Catch ex As Exception
            ' The failure is logged under its own code. The cursor does not move.
            mod_log_ErrorFileWrite("45540000401" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Draws two texts on one line: LeftText left-aligned in v_Rect_Left and RightText
    ''' right-aligned in v_Rect_Right. Both rectangles' X and Width come from outside this method.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_NORMAL_LeftAndRight(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal LeftText As String, ByVal RightText As String)
        Me.v_Rect_Left.Y = Me.Cur_Position_Y
        Me.v_Rect_Left.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        '
        e.Graphics.DrawString(LeftText, Me.v_Font_Normal, System.Drawing.Brushes.Black, Me.v_Rect_Left, Me.strFormat_LEFT)
        '
        Me.v_Rect_Right.Y = Me.Cur_Position_Y
        ' Both rectangles get the same "X" line height, and the cursor advances once, by the left
        ' one's height.
        Me.v_Rect_Right.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        '
        e.Graphics.DrawString(RightText, Me.v_Font_Normal, System.Drawing.Brushes.Black, Me.v_Rect_Right, Me.strFormat_RIGHT)
        '
        If Me.var_DrawRectangle Then
            Dim DRec_Left As ZalnoNor.cls_print_RECTANGLE
            DRec_Left = New ZalnoNor.cls_print_RECTANGLE(Me.v_Rect_Left)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, DRec_Left.DrawRec)
            '
            Dim DRec_Right As ZalnoNor.cls_print_RECTANGLE
            DRec_Right = New ZalnoNor.cls_print_RECTANGLE(Me.v_Rect_Right)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, DRec_Right.DrawRec)
        End If
        '
        Me.Cur_Position_Y += Me.v_Rect_Left.Height
    End Sub
    ''' <summary>
    ''' Like WIN_DRIVER_PRINT_NORMAL_LeftAndRight, except LeftText is right-aligned inside its own
    ''' rectangle, so both texts end at their rectangles' right edges.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_NORMAL_LeftAndRight_RightAlign(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal LeftText As String, ByVal RightText As String)
        Me.v_Rect_Left.Y = Me.Cur_Position_Y
        Me.v_Rect_Left.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        '
        e.Graphics.DrawString(LeftText, Me.v_Font_Normal, System.Drawing.Brushes.Black, Me.v_Rect_Left, Me.strFormat_RIGHT)
        '
        Me.v_Rect_Right.Y = Me.Cur_Position_Y
        Me.v_Rect_Right.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        '
        e.Graphics.DrawString(RightText, Me.v_Font_Normal, System.Drawing.Brushes.Black, Me.v_Rect_Right, Me.strFormat_RIGHT)
        '
        If Me.var_DrawRectangle Then
            Dim DRec_Left As ZalnoNor.cls_print_RECTANGLE
            DRec_Left = New ZalnoNor.cls_print_RECTANGLE(Me.v_Rect_Left)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, DRec_Left.DrawRec)
            '
            Dim DRec_Right As ZalnoNor.cls_print_RECTANGLE
            DRec_Right = New ZalnoNor.cls_print_RECTANGLE(Me.v_Rect_Right)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, DRec_Right.DrawRec)
        End If
        '
        Me.Cur_Position_Y += Me.v_Rect_Left.Height
    End Sub
    ''' <summary>
    ''' Sizes the two columns from the right text: the right rectangle is exactly as wide as
    ''' RightText, and the left rectangle takes the rest of the paper width minus a gap.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_NORMAL_LeftAndRight_Smart(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal LeftText As String, ByVal RightText As String)
        Me.v_Rect_Right_Smart.Y = Me.Cur_Position_Y
        Me.v_Rect_Right_Smart.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        ' The right column's width is the measured width of RightText in the normal font, so a
        ' long amount takes space from the left text.
        Me.v_Rect_Right_Smart.Width = e.Graphics.MeasureString(RightText, Me.v_Font_Normal).Width
        ' The right rectangle is placed so its right edge meets the paper's right edge (PAPER_LEFT
        ' + PAPER_WIDTH).
        Me.v_Rect_Right_Smart.X = (Me.v_Rect_PAPER_LEFT + Me.v_Rect_PAPER_WIDTH) - Me.v_Rect_Right_Smart.Width
        '
        Me.v_Rect_Left_Smart.X = Me.v_Rect_PAPER_LEFT
        Me.v_Rect_Left_Smart.Y = Me.Cur_Position_Y
        ' The 10 units keep a gap between the columns. For example, with paper left 10, width 280
        ' and RightText measuring 60, the right box starts at 230 and the left box spans 210
        ' units, from 10 to 220.
        Me.v_Rect_Left_Smart.Width = (Me.v_Rect_PAPER_WIDTH - Me.v_Rect_Right_Smart.Width) - 10
        Me.v_Rect_Left_Smart.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        '
        e.Graphics.DrawString(LeftText, Me.v_Font_Normal, System.Drawing.Brushes.Black, Me.v_Rect_Left_Smart, Me.strFormat_LEFT)
        e.Graphics.DrawString(RightText, Me.v_Font_Normal, System.Drawing.Brushes.Black, Me.v_Rect_Right_Smart, Me.strFormat_RIGHT)
        '
        If Me.var_DrawRectangle Then
            Dim DRec_Right As ZalnoNor.cls_print_RECTANGLE
            DRec_Right = New ZalnoNor.cls_print_RECTANGLE(Me.v_Rect_Right_Smart)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, DRec_Right.DrawRec)
            '
            Dim DRec_Left As ZalnoNor.cls_print_RECTANGLE
            DRec_Left = New ZalnoNor.cls_print_RECTANGLE(Me.v_Rect_Left_Smart)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, DRec_Left.DrawRec)
        End If
        '
        Me.Cur_Position_Y += Me.v_Rect_Left_Smart.Height
    End Sub
    ''' <summary>
    ''' Lays out the columns as in WIN_DRIVER_PRINT_NORMAL_LeftAndRight_Smart, but lets LeftText
    ''' wrap over several lines inside the left column, while RightText stays on the first line.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_NORMAL_LeftAndRight_Smart_Multiline_Left(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal LeftText As String, ByVal RightText As String)
        Me.v_Rect_Right_Smart.Y = Me.Cur_Position_Y
        Me.v_Rect_Right_Smart.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        Me.v_Rect_Right_Smart.Width = e.Graphics.MeasureString(RightText, Me.v_Font_Normal).Width
        Me.v_Rect_Right_Smart.X = (Me.v_Rect_PAPER_LEFT + Me.v_Rect_PAPER_WIDTH) - Me.v_Rect_Right_Smart.Width
        '
        Me.v_Rect_Left_Smart.X = Me.v_Rect_PAPER_LEFT
        Me.v_Rect_Left_Smart.Y = Me.Cur_Position_Y
        Me.v_Rect_Left_Smart.Width = (Me.v_Rect_PAPER_WIDTH - Me.v_Rect_Right_Smart.Width) - 10
        Me.v_Rect_Left_Smart.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        '
        Dim I As Int32
        Dim J As Int32
        Dim PrintString As String
        '
        Dim PrintFormat As StringFormat = New StringFormat()
        ' Measuring is limited to the left column's width, so wrapping happens before the right
        ' text's area starts.
        Dim LayoutSize As SizeF = New SizeF(Me.v_Rect_Left_Smart.Width, e.MarginBounds.Height - Me.v_Font_Normal.GetHeight(e.Graphics))
        '
        PrintFormat.Trimming = StringTrimming.Character
        Dim PrintSize As SizeF = e.Graphics.MeasureString(LeftText, Me.v_Font_Normal, LayoutSize, PrintFormat, I, J)
        PrintString = LeftText.Substring(0, I)
        Dim rectf As RectangleF = New RectangleF(Me.v_Rect_Left_Smart.X, Me.Cur_Position_Y, Me.v_Rect_Left_Smart.Width, PrintSize.Height)
        ' The left text is drawn in a rectangle as tall as its wrapped height. The right text is
        ' then drawn in its one-line box at the same top Y.
        e.Graphics.DrawString(PrintString, Me.v_Font_Normal, System.Drawing.Brushes.Black, rectf, PrintFormat)
        '
        e.Graphics.DrawString(RightText, Me.v_Font_Normal, System.Drawing.Brushes.Black, Me.v_Rect_Right_Smart, Me.strFormat_RIGHT)
        '
        If Me.var_DrawRectangle Then
            Dim DRec_Right As ZalnoNor.cls_print_RECTANGLE
            DRec_Right = New ZalnoNor.cls_print_RECTANGLE(Me.v_Rect_Right_Smart)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, DRec_Right.DrawRec)
            '
            Dim DRec_Left As ZalnoNor.cls_print_RECTANGLE
            ' The left outline uses the wrapped rectangle, so it shows all the lines the left text
            ' took.
            DRec_Left = New ZalnoNor.cls_print_RECTANGLE(rectf)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, DRec_Left.DrawRec)
        End If
        '
        Me.Cur_Position_Y += PrintSize.Height
    End Sub
End Class
