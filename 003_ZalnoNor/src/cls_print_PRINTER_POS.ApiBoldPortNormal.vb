' Takes a formatted print request and routes it to one of two paths based on
' p_print_info.CurrentPRINTER_INTERFACE: the Windows driver path (the WIN_DRIVER_* routines, which
' receive var_e) or the raw port path implemented in the second region. Every port writer follows
' the same steps. It optionally corrects characters, sleeps for the configured print delay, and
' pads or splits the text using widths from PrintSettingsObj. It then writes the result to
' p_serial, p_paralel or p_StreamWriter. v_FONT_INDEX is shared state recording the font mode last
' sent to a COM or LPT port, so the normal-text control sequence is only resent when the mode
' changed. The API wrappers call PORT_PRINT_NORMAL_Enter after each port write, but the driver
' path never does.
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.IO
Imports System.IO.Ports
Imports Microsoft.Win32
Partial Public Class cls_print_PRINTER_POS
    'settings for printing
    'physical printer interface:

#Region "WINDOWS PRINTING - BLOCK"

    ''' <summary>
    ''' The bold-1 and bold-2 wrappers below all share this shape. For DRIVER they pass var_e and
    ''' the text to the matching WIN_DRIVER routine. For any other interface (COM, LPT, FILE) they
    ''' call the matching PORT_PRINT_BOLD routine followed by PORT_PRINT_NORMAL_Enter. A caller
    ''' therefore gets the same call sequence regardless of which interface is configured.
    ''' </summary>
    Private Sub API_PRINT_BOLD_1_Centered(ByVal PrintText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_BOLD_1_Centered(var_e, PrintText)
        Else
            PORT_PRINT_BOLD_1_Centered(PrintText)
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub
    Private Sub API_PRINT_BOLD_1_RightAlign(ByVal PrintText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_BOLD_1_RightAlign(var_e, PrintText)
        Else
            PORT_PRINT_BOLD_1_RightAlign(PrintText)
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub
    Private Sub API_PRINT_BOLD_1_Multiline(ByVal PrintText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_BOLD_1_Multiline(var_e, PrintText)
        Else
            PORT_PRINT_BOLD_1_Multiline(PrintText)
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub
    Private Sub API_PRINT_BOLD_1_Multiline_Centered(ByVal PrintText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_BOLD_1_Multiline_Centered(var_e, PrintText)
        Else
            PORT_PRINT_BOLD_1_Multiline_Centered(PrintText)
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub
    ''' <summary>
    ''' Both strings are passed through unchanged. How they are laid out on one row is left to the
    ''' driver or port routine that is chosen.
    ''' </summary>
    Private Sub API_PRINT_BOLD_1_LeftAndRight(ByVal LeftText As String, ByVal RightText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_BOLD_1_LeftAndRight(var_e, LeftText, RightText)
        Else
            PORT_PRINT_BOLD_1_LeftAndRight(LeftText, RightText)
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub

    ''' <summary>
    ''' Only the driver path has a Smart variant. On ports this call uses the same
    ''' PORT_PRINT_BOLD_1_LeftAndRight as API_PRINT_BOLD_1_LeftAndRight, so port output is identical
    ''' for both calls.
    ''' </summary>
    Private Sub API_PRINT_BOLD_1_LeftAndRight_Smart(ByVal LeftText As String, ByVal RightText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_BOLD_1_LeftAndRight_Smart(var_e, LeftText, RightText)

        Else
            PORT_PRINT_BOLD_1_LeftAndRight(LeftText, RightText)
            PORT_PRINT_NORMAL_Enter()
        End If

    End Sub

    ''' <summary>
    ''' On ports this also uses plain PORT_PRINT_BOLD_1_LeftAndRight, so the left text gets no
    ''' multiline treatment there. Only the driver routine receives the Smart_Multiline_Left
    ''' handling.
    ''' </summary>
    Private Sub API_PRINT_BOLD_1_LeftAndRight_Smart_Multiline_Left(ByVal LeftText As String, ByVal RightText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_BOLD_1_LeftAndRight_Smart_Multiline_Left(var_e, LeftText, RightText)

        Else
            PORT_PRINT_BOLD_1_LeftAndRight(LeftText, RightText)
            PORT_PRINT_NORMAL_Enter()
        End If

    End Sub
    ''' <summary>
    ''' The bold-2 set mirrors the bold-1 set one to one, with each call going to the BOLD_2 routine
    ''' of the same suffix.
    ''' </summary>
    Private Sub API_PRINT_BOLD_2(ByVal PrintText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_BOLD_2(var_e, PrintText)
        Else
            PORT_PRINT_BOLD_2(PrintText)
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub
    Private Sub API_PRINT_BOLD_2_Centered(ByVal PrintText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_BOLD_2_Centered(var_e, PrintText)
        Else
            PORT_PRINT_BOLD_2_Centered(PrintText)
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub
    Private Sub API_PRINT_BOLD_2_RightAlign(ByVal PrintText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_BOLD_2_RightAlign(var_e, PrintText)
        Else
            PORT_PRINT_BOLD_2_RightAlign(PrintText)
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub
    Private Sub API_PRINT_BOLD_2_Multiline(ByVal PrintText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_BOLD_2_Multiline(var_e, PrintText)
        Else
            PORT_PRINT_BOLD_2_Multiline(PrintText)
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub
    Private Sub API_PRINT_BOLD_2_Multiline_Centered(ByVal PrintText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_BOLD_2_Multiline_Centered(var_e, PrintText)
        Else
            PORT_PRINT_BOLD_2_Multiline_Centered(PrintText)
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub
    Private Sub API_PRINT_BOLD_2_LeftAndRight(ByVal LeftText As String, ByVal RightText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_BOLD_2_LeftAndRight(var_e, LeftText, RightText)
        Else
            PORT_PRINT_BOLD_2_LeftAndRight(LeftText, RightText)
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub

    ''' <summary>
    ''' As with bold 1, the port branch falls back to PORT_PRINT_BOLD_2_LeftAndRight, so Smart and
    ''' non-Smart calls give the same port output.
    ''' </summary>
    Private Sub API_PRINT_BOLD_2_LeftAndRight_Smart(ByVal LeftText As String, ByVal RightText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_BOLD_2_LeftAndRight_Smart(var_e, LeftText, RightText)

        Else
            PORT_PRINT_BOLD_2_LeftAndRight(LeftText, RightText)
            PORT_PRINT_NORMAL_Enter()
        End If

    End Sub

    ''' <summary>
    ''' Only the driver path distinguishes this variant. On ports it prints exactly like
    ''' API_PRINT_BOLD_2_LeftAndRight.
    ''' </summary>
    Private Sub API_PRINT_BOLD_2_LeftAndRight_Smart_Multiline_Left(ByVal LeftText As String, ByVal RightText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_BOLD_2_LeftAndRight_Smart_Multiline_Left(var_e, LeftText, RightText)

        Else
            PORT_PRINT_BOLD_2_LeftAndRight(LeftText, RightText)
            PORT_PRINT_NORMAL_Enter()
        End If

    End Sub

    ''' <summary>
    ''' Only the DRIVER interface prints the image, along with its position and size arguments. For
    ''' COM, LPT and FILE the Else branch is empty, so this call writes nothing and does not call
    ''' PORT_PRINT_NORMAL_Enter.
    ''' </summary>
    Private Sub API_PRINT_IMAGE(ByVal inImage As System.Drawing.Image, ByVal InPosition As Integer, ByVal Img_Width As Integer, ByVal Img_Height As Integer)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_IMAGE(var_e, inImage, InPosition, Img_Width, Img_Height)
        Else

        End If
    End Sub
    ''' <summary>
    ''' The driver routine takes the text before the image, which is the reverse of this method's
    ''' parameter order. On port interfaces the image and the position and size values are dropped,
    ''' and only the text goes out through API_PRINT_NORMAL_Multiline.
    ''' </summary>
    Private Sub API_PRINT_IMAGE_AND_TEXT(ByVal inImage As System.Drawing.Image, ByVal inMultilineText As String, ByVal InPosition As Integer, ByVal Img_Width As Integer, ByVal Img_Height As Integer)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_IMAGE_AND_TEXT(var_e, inMultilineText, inImage, InPosition, Img_Width, Img_Height)
        Else
            API_PRINT_NORMAL_Multiline(inMultilineText)
        End If
    End Sub

    ''' <summary>
    ''' The DRIVER branch is empty, so this call has an effect only on port interfaces.
    ''' </summary>
    Private Sub API_PRINT_LADICA()
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
        Else
            PORT_PRINT_LADICA()
        End If
    End Sub
    ''' <summary>
    ''' Like API_PRINT_LADICA, this does nothing under DRIVER and calls the port routine for every
    ''' other interface.
    ''' </summary>
    Private Sub API_PRINT_REZAC()
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
        Else
            PORT_PRINT_REZAC()
        End If
    End Sub
#End Region

#Region "PORT PRINTING - BLOCK"


    ''' <summary>
    ''' For COM and LPT this sends the normal-text control sequence without updating v_FONT_INDEX.
    ''' If the index was already 1, later normal writes still skip the sequence, and if it was not,
    ''' the next normal write sends it again. FILE and DRIVER are listed but write nothing.
    ''' </summary>
    Private Sub PORT_PRINT_RESET()


        Select Case p_print_info.CurrentPRINTER_INTERFACE
            Case Enum_PrintInterface.COM
                p_serial.Write(p_print_info.PrintSettingsObj.CONTROL_TextNormal)
            Case Enum_PrintInterface.LPT
                p_paralel.Write(p_print_info.PrintSettingsObj.CONTROL_TextNormal)
            Case Enum_PrintInterface.FILE
            Case Enum_PrintInterface.DRIVER
        End Select

    End Sub
    'PRINT TEXT WITHOUT MODYFING THE ALIGNMENT 
    Private Sub PORT_PRINT_NORMAL(ByVal PrintText As String)
        ' Correction is applied to the text that is about to be written. Multiline callers
        ' therefore correct each wrapped line after it has been split, not before.
        If p_print_info.CurrentPRINTER_CORRECT_CHARS = True Then
            PrintText = mod_text_format_CORRECT_CROATIAN_LETTERS(PrintText)
        End If

        'INCLUDE PRINT_DELAY
        If p_print_info.CurrentPRINTER_PrintDelay_ms <> 0 Then System.Threading.Thread.Sleep(p_print_info.CurrentPRINTER_PrintDelay_ms)
        ' The delay runs before every write, including FILE output. A multiline call that yields N
        ' lines sleeps N times, so total time grows with the line count.
        Select Case p_print_info.CurrentPRINTER_INTERFACE

            Case Enum_PrintInterface.COM
                ' The value 1 marks normal mode as already active. If the previous write was in
                ' another mode, the control sequence is sent first and the index is set to 1, so
                ' consecutive normal writes send it only once. DRIVER has no Case here and
                ' produces no output.
                If v_FONT_INDEX <> 1 Then
                    v_FONT_INDEX = 1
                    p_serial.Write(p_print_info.PrintSettingsObj.CONTROL_TextNormal)
                End If
                p_serial.Write(PrintText)
            Case Enum_PrintInterface.LPT
                If v_FONT_INDEX <> 1 Then
                    v_FONT_INDEX = 1
                    p_paralel.Write(p_print_info.PrintSettingsObj.CONTROL_TextNormal)
                End If
                p_paralel.Write(PrintText)
            ' FILE output gets no control sequence and leaves v_FONT_INDEX untouched. Flushing
            ' after each piece means the file is up to date after every call, at the cost of one
            ' flush per write.
            Case Enum_PrintInterface.FILE
                p_StreamWriter.Write(PrintText)
                p_StreamWriter.Flush()

        End Select
    End Sub
    'PRINT NORMAL TEXT CENTERED
    Private Sub PORT_PRINT_NORMAL_Centered(ByVal InText As String)
        If p_print_info.CurrentPRINTER_CORRECT_CHARS = True Then
            InText = mod_text_format_CORRECT_CROATIAN_LETTERS(InText)
        End If
        'INCLUDE PRINT_DELAY
        If p_print_info.CurrentPRINTER_PrintDelay_ms <> 0 Then System.Threading.Thread.Sleep(p_print_info.CurrentPRINTER_PrintDelay_ms)

        Dim PrintText As String
        ' The full normal-mode row width, var_ChNr_NORMAL_TOTALNUMBER, is passed so that the
        ' centering is computed against the whole row. This happens after correction, so the width
        ' used is that of the corrected text.
        PrintText = TXT_FORMAT_GetTextCentered(InText, p_print_info.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER)

        Select Case p_print_info.CurrentPRINTER_INTERFACE
            Case Enum_PrintInterface.COM
                If v_FONT_INDEX <> 1 Then
                    v_FONT_INDEX = 1
                    p_serial.Write(p_print_info.PrintSettingsObj.CONTROL_TextNormal)
                End If
                p_serial.Write(PrintText)

            Case Enum_PrintInterface.LPT
                If v_FONT_INDEX <> 1 Then
                    v_FONT_INDEX = 1
                    p_paralel.Write(p_print_info.PrintSettingsObj.CONTROL_TextNormal)
                End If
                p_paralel.Write(PrintText)
            Case Enum_PrintInterface.FILE
                p_StreamWriter.Write(PrintText)
                p_StreamWriter.Flush()

        End Select
    End Sub
    'PRINT NORMAL TEXT ALIGNED RIGHT
    Private Sub PORT_PRINT_NORMAL_RightAlign(ByVal InText As String)
        If p_print_info.CurrentPRINTER_CORRECT_CHARS = True Then
            InText = mod_text_format_CORRECT_CROATIAN_LETTERS(InText)
        End If
        'INCLUDE PRINT_DELAY
        If p_print_info.CurrentPRINTER_PrintDelay_ms <> 0 Then System.Threading.Thread.Sleep(p_print_info.CurrentPRINTER_PrintDelay_ms)

        Dim PrintText As String
        ' Right alignment is done by passing the text and the full row width to the
        ' AddSpacesBeforeText helper. Nothing is appended after the text.
        PrintText = TXT_FORMAT_AddSpacesBeforeText_ToString(InText, p_print_info.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER)


        Select Case p_print_info.CurrentPRINTER_INTERFACE
            Case Enum_PrintInterface.COM
                If v_FONT_INDEX <> 1 Then
                    v_FONT_INDEX = 1
                    p_serial.Write(p_print_info.PrintSettingsObj.CONTROL_TextNormal)
                End If
                p_serial.Write(PrintText)

            Case Enum_PrintInterface.LPT
                If v_FONT_INDEX <> 1 Then
                    v_FONT_INDEX = 1
                    p_paralel.Write(p_print_info.PrintSettingsObj.CONTROL_TextNormal)
                End If
                p_paralel.Write(PrintText)

            Case Enum_PrintInterface.FILE
                p_StreamWriter.Write(PrintText)
                p_StreamWriter.Flush()

        End Select
    End Sub
    'USED FOR MULTILINE
    Private Sub PORT_PRINT_NORMAL_Multiline(ByVal PrintText As String)
        ' The text is wrapped to the full normal-row width. Each resulting line then goes through
        ' PORT_PRINT_NORMAL, which adds the correction and the delay per line.
        Dim Lines As String()
        'returns lines with fonts that have no formatting (for normal and condensed1 and condensed2...)
        Lines = TXT_FORMAT_GetTextForPrint_Multiline(PrintText, p_print_info.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER, 0)

        Dim i As Integer
        For i = 0 To Lines.Length - 1
            PORT_PRINT_NORMAL(Lines(i))
            ' Line breaks go only between lines, so the last line is left open and the caller
            ' decides what follows. For example, three lines give text, Enter, text, Enter, text.
            ' An empty array writes nothing.
            If (i <> (Lines.Length - 1)) Then PORT_PRINT_NORMAL_Enter()
        Next
    End Sub
    'USED FOR MULTILINE
    Private Sub PORT_PRINT_NORMAL_Multiline_Centered(ByVal PrintText As String)
        ' This wraps at the same width as PORT_PRINT_NORMAL_Multiline but writes each line through
        ' the centering writer, so every wrapped line is centered on its own.
        Dim Lines As String()
        'returns lines with fonts that have no formatting (for normal and condensed1 and condensed2...)
        Lines = TXT_FORMAT_GetTextForPrint_Multiline(PrintText, p_print_info.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER, 0)

        Dim i As Integer
        For i = 0 To Lines.Length - 1
            PORT_PRINT_NORMAL_Centered(Lines(i))
            If (i <> (Lines.Length - 1)) Then PORT_PRINT_NORMAL_Enter()
        Next
    End Sub

    ''' <summary>
    ''' This puts both texts on one row of var_ChNr_NORMAL_TOTALNUMBER characters. RightText is
    ''' written exactly as given, and the left part fills the remaining width.
    ''' </summary>
    Private Sub PORT_PRINT_NORMAL_LeftAndRight(ByVal LeftText As String, ByVal RightText As String)
        If p_print_info.CurrentPRINTER_CORRECT_CHARS = True Then
            LeftText = mod_text_format_CORRECT_CROATIAN_LETTERS(LeftText)
            RightText = mod_text_format_CORRECT_CROATIAN_LETTERS(RightText)
        End If
        'INCLUDE PRINT_DELAY
        If p_print_info.CurrentPRINTER_PrintDelay_ms <> 0 Then System.Threading.Thread.Sleep(p_print_info.CurrentPRINTER_PrintDelay_ms)
        Dim PrintText As String
        Dim RightPart As String
        RightPart = RightText
        Dim LeftPart As String
        ' The left width is the row width minus the length of the corrected RightText. For
        ' example, with a total of 40 and a right text of "12,50" (5 characters), the left text is
        ' padded to 35 and the row totals 40. Calling .Length means RightText must not be Nothing.
        LeftPart = TXT_FORMAT_AddSpacesAfterText_ToString(LeftText, p_print_info.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - RightText.Length)
        PrintText = LeftPart + RightPart

        Select Case p_print_info.CurrentPRINTER_INTERFACE
            Case Enum_PrintInterface.COM
                If v_FONT_INDEX <> 1 Then
                    v_FONT_INDEX = 1
                    p_serial.Write(p_print_info.PrintSettingsObj.CONTROL_TextNormal)
                End If
                p_serial.Write(PrintText)
            Case Enum_PrintInterface.LPT
                If v_FONT_INDEX <> 1 Then
                    v_FONT_INDEX = 1
                    p_paralel.Write(p_print_info.PrintSettingsObj.CONTROL_TextNormal)
                End If
                p_paralel.Write(PrintText)
            Case Enum_PrintInterface.FILE
                p_StreamWriter.Write(PrintText)
                p_StreamWriter.Flush()
        End Select

    End Sub

    ''' <summary>
    ''' Unlike PORT_PRINT_NORMAL_LeftAndRight, the widths here come from two separate settings
    ''' rather than from the length of RightText. Both parts go through AddSpacesBeforeText, so each
    ''' one is padded on its left within its own field.
    ''' </summary>
    Private Sub PORT_PRINT_NORMAL_LeftAndRight_RightAlign(ByVal LeftText As String, ByVal RightText As String)
        If p_print_info.CurrentPRINTER_CORRECT_CHARS = True Then
            LeftText = mod_text_format_CORRECT_CROATIAN_LETTERS(LeftText)
            RightText = mod_text_format_CORRECT_CROATIAN_LETTERS(RightText)
        End If
        'INCLUDE PRINT_DELAY
        If p_print_info.CurrentPRINTER_PrintDelay_ms <> 0 Then System.Threading.Thread.Sleep(p_print_info.CurrentPRINTER_PrintDelay_ms)
        Dim PrintText As String
        Dim LeftPart As String
        LeftPart = TXT_FORMAT_AddSpacesBeforeText_ToString(LeftText, p_print_info.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING)
        Dim RightPart As String
        RightPart = TXT_FORMAT_AddSpacesBeforeText_ToString(RightText, p_print_info.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING)
        PrintText = LeftPart + RightPart

        Select Case p_print_info.CurrentPRINTER_INTERFACE
            Case Enum_PrintInterface.COM
                If v_FONT_INDEX <> 1 Then
                    v_FONT_INDEX = 1
                    p_serial.Write(p_print_info.PrintSettingsObj.CONTROL_TextNormal)
                End If
                p_serial.Write(PrintText)
            Case Enum_PrintInterface.LPT
                If v_FONT_INDEX <> 1 Then
                    v_FONT_INDEX = 1
                    p_paralel.Write(p_print_info.PrintSettingsObj.CONTROL_TextNormal)
                End If
                p_paralel.Write(PrintText)
            Case Enum_PrintInterface.FILE
                p_StreamWriter.Write(PrintText)
                p_StreamWriter.Flush()
        End Select

    End Sub
    'USED FOR MULTILINE
    Private Sub PORT_PRINT_NORMAL_LeftAndRight_Multiline(ByVal LeftText As String, ByVal RightText As String)
        ' Each side is wrapped to its own column width, with left at var_ChNr_NORMAL_LEFT_STRING
        ' and right at var_ChNr_NORMAL_RIGHT_STRING. The third argument differs between the two
        ' calls, 0 for left and 2 for right.
        Dim LeftLines As String()
        'returns lines with fonts that have no formatting (for normal and condensed1 and condensed2...)
        LeftLines = TXT_FORMAT_GetTextForPrint_Multiline(LeftText, p_print_info.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING, 0)
        Dim RightLines As String()
        'returns lines with fonts that have no formatting (for normal and condensed1 and condensed2...)
        RightLines = TXT_FORMAT_GetTextForPrint_Multiline(RightText, p_print_info.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING, 2)
        Dim LenLeft As Integer = LeftLines.Length()
        Dim LenRight As Integer = RightLines.Length()
        Dim LenMax As Integer
        ' The row count is the larger of the two line counts, so the longer side decides how many
        ' rows are printed.
        If (LenLeft > LenRight) Then LenMax = LenLeft Else LenMax = LenRight

        Dim i As Integer
        Dim Row_left As String
        Dim Row_right As String
        For i = 0 To LenMax - 1
            Row_left = ""
            Row_right = ""
            ' When one side runs out of lines, that side is printed as an empty string. For
            ' example, 3 left lines and 1 right line print rows 2 and 3 with nothing on the right.
            If (i <= (LenLeft - 1)) Then Row_left = LeftLines(i)
            If (i <= (LenRight - 1)) Then Row_right = RightLines(i)
            ' Each row is laid out by PORT_PRINT_NORMAL_LeftAndRight, which pads the left text to
            ' the total width minus the length of the right text. The left column width from the
            ' wrap step is not reused for this.
            PORT_PRINT_NORMAL_LeftAndRight(Row_left, Row_right)
            'print enter:
            If (i <> (LenMax - 1)) Then
                ' As with the other multiline writers, no Enter follows the last row.
                PORT_PRINT_NORMAL_Enter()
            End If
        Next
    End Sub

    'USED FOR 3 COLUMNS: PRODUCT - QNT - PRICE
    Private Sub PORT_PRINT_NORMAL_3_Columns(ByVal Col1Text As String, ByVal Col2Text As String, ByVal Col3Text As String)
        If p_print_info.CurrentPRINTER_CORRECT_CHARS = True Then
            Col1Text = mod_text_format_CORRECT_CROATIAN_LETTERS(Col1Text)
            Col2Text = mod_text_format_CORRECT_CROATIAN_LETTERS(Col2Text)
            Col3Text = mod_text_format_CORRECT_CROATIAN_LETTERS(Col3Text)
        End If
        'INCLUDE PRINT_DELAY
        If p_print_info.CurrentPRINTER_PrintDelay_ms <> 0 Then System.Threading.Thread.Sleep(p_print_info.CurrentPRINTER_PrintDelay_ms)

        Dim PrintText As String

        Dim Col1 As String
        Dim Col2 As String
        Dim Col3 As String

        ' Column 1 is padded after the text, while columns 2 and 3 are padded before theirs,
        ' giving a left-aligned first column and right-aligned numeric columns. For example, with
        ' widths 20, 8 and 12, a row where every field fills its width is 40 characters long.
        Col1 = TXT_FORMAT_AddSpacesAfterText_ToString(Col1Text, p_print_info.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING)
        Col2 = TXT_FORMAT_AddSpacesBeforeText_ToString(Col2Text, p_print_info.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING)
        Col3 = TXT_FORMAT_AddSpacesBeforeText_ToString(Col3Text, p_print_info.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING)

        PrintText = Col1 + Col2 + Col3

        Select Case p_print_info.CurrentPRINTER_INTERFACE
            Case Enum_PrintInterface.COM
                If v_FONT_INDEX <> 1 Then
                    v_FONT_INDEX = 1
                    p_serial.Write(p_print_info.PrintSettingsObj.CONTROL_TextNormal)
                End If
                p_serial.Write(PrintText)
            Case Enum_PrintInterface.LPT
                If v_FONT_INDEX <> 1 Then
                    v_FONT_INDEX = 1
                    p_paralel.Write(p_print_info.PrintSettingsObj.CONTROL_TextNormal)
                End If
                p_paralel.Write(PrintText)
            Case Enum_PrintInterface.FILE
                p_StreamWriter.Write(PrintText)
                p_StreamWriter.Flush()
        End Select

    End Sub


    'USED FOR 3 COLUMNS: PRODUCT - QNT - PRICE
    Private Sub PORT_PRINT_NORMAL_3_Columns_RightAlign(ByVal Col1Text As String, ByVal Col2Text As String, ByVal Col3Text As String)
        If p_print_info.CurrentPRINTER_CORRECT_CHARS = True Then
            Col1Text = mod_text_format_CORRECT_CROATIAN_LETTERS(Col1Text)
            Col2Text = mod_text_format_CORRECT_CROATIAN_LETTERS(Col2Text)
            Col3Text = mod_text_format_CORRECT_CROATIAN_LETTERS(Col3Text)
        End If
        'INCLUDE PRINT_DELAY
        If p_print_info.CurrentPRINTER_PrintDelay_ms <> 0 Then System.Threading.Thread.Sleep(p_print_info.CurrentPRINTER_PrintDelay_ms)

        Dim PrintText As String
        Dim Col1 As String
        Dim Col2 As String
        Dim Col3 As String

        ' All three columns are padded before the text here, so the first column is also pushed to
        ' the right within its width. The same three width settings are used as in
        ' PORT_PRINT_NORMAL_3_Columns.
        Col1 = TXT_FORMAT_AddSpacesBeforeText_ToString(Col1Text, p_print_info.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING)
        Col2 = TXT_FORMAT_AddSpacesBeforeText_ToString(Col2Text, p_print_info.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING)
        Col3 = TXT_FORMAT_AddSpacesBeforeText_ToString(Col3Text, p_print_info.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING)

        PrintText = Col1 + Col2 + Col3

        Select Case p_print_info.CurrentPRINTER_INTERFACE
            Case Enum_PrintInterface.COM
                If v_FONT_INDEX <> 1 Then
                    v_FONT_INDEX = 1
                    p_serial.Write(p_print_info.PrintSettingsObj.CONTROL_TextNormal)
                End If
                p_serial.Write(PrintText)
            Case Enum_PrintInterface.LPT
                If v_FONT_INDEX <> 1 Then
                    v_FONT_INDEX = 1
                    p_paralel.Write(p_print_info.PrintSettingsObj.CONTROL_TextNormal)
                End If
                p_paralel.Write(PrintText)
            Case Enum_PrintInterface.FILE
                p_StreamWriter.Write(PrintText)
                p_StreamWriter.Flush()
        End Select
    End Sub
    'USED FOR 4 COLUMNS: PRODUCT - UNIT PRICE - QNT - PRICE
    Private Sub PORT_PRINT_NORMAL_4_Columns(ByVal Col1Text As String, ByVal Col2Text As String, ByVal Col3Text As String, ByVal Col4Text As String)
        If p_print_info.CurrentPRINTER_CORRECT_CHARS = True Then
            Col1Text = mod_text_format_CORRECT_CROATIAN_LETTERS(Col1Text)
            Col2Text = mod_text_format_CORRECT_CROATIAN_LETTERS(Col2Text)
            Col3Text = mod_text_format_CORRECT_CROATIAN_LETTERS(Col3Text)
            Col4Text = mod_text_format_CORRECT_CROATIAN_LETTERS(Col4Text)
        End If
        'INCLUDE PRINT_DELAY
        If p_print_info.CurrentPRINTER_PrintDelay_ms <> 0 Then System.Threading.Thread.Sleep(p_print_info.CurrentPRINTER_PrintDelay_ms)

        Dim PrintText As String

        Dim Col1 As String
        Dim Col2 As String
        Dim Col3 As String
        Dim Col4 As String

        ' The four-column layout uses its own var_ChNr4_NORMAL_COL* widths, independent of the
        ' three-column ones. Only column 1 is padded after its text.
        Col1 = TXT_FORMAT_AddSpacesAfterText_ToString(Col1Text, p_print_info.PrintSettingsObj.var_ChNr4_NORMAL_COL1_STRING)
        Col2 = TXT_FORMAT_AddSpacesBeforeText_ToString(Col2Text, p_print_info.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING)
        Col3 = TXT_FORMAT_AddSpacesBeforeText_ToString(Col3Text, p_print_info.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING)
        Col4 = TXT_FORMAT_AddSpacesBeforeText_ToString(Col4Text, p_print_info.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING)

        PrintText = Col1 + Col2 + Col3 + Col4

        Select Case p_print_info.CurrentPRINTER_INTERFACE
            Case Enum_PrintInterface.COM
                If v_FONT_INDEX <> 1 Then
                    v_FONT_INDEX = 1
                    p_serial.Write(p_print_info.PrintSettingsObj.CONTROL_TextNormal)
                End If
                p_serial.Write(PrintText)
            Case Enum_PrintInterface.LPT
                If v_FONT_INDEX <> 1 Then
                    v_FONT_INDEX = 1
                    p_paralel.Write(p_print_info.PrintSettingsObj.CONTROL_TextNormal)
                End If
                p_paralel.Write(PrintText)
            Case Enum_PrintInterface.FILE
                p_StreamWriter.Write(PrintText)
                p_StreamWriter.Flush()
        End Select

    End Sub
    'USED FOR 4 COLUMNS: PRODUCT - UNIT PRICE - QNT - PRICE
    Private Sub PORT_PRINT_NORMAL_4_Columns_RightAlign(ByVal Col1Text As String, ByVal Col2Text As String, ByVal Col3Text As String, ByVal Col4Text As String)
        If p_print_info.CurrentPRINTER_CORRECT_CHARS = True Then
            Col1Text = mod_text_format_CORRECT_CROATIAN_LETTERS(Col1Text)
            Col2Text = mod_text_format_CORRECT_CROATIAN_LETTERS(Col2Text)
            Col3Text = mod_text_format_CORRECT_CROATIAN_LETTERS(Col3Text)
            Col4Text = mod_text_format_CORRECT_CROATIAN_LETTERS(Col4Text)
        End If
        'INCLUDE PRINT_DELAY
        If p_print_info.CurrentPRINTER_PrintDelay_ms <> 0 Then System.Threading.Thread.Sleep(p_print_info.CurrentPRINTER_PrintDelay_ms)

        Dim PrintText As String

        Dim Col1 As String
        Dim Col2 As String
        Dim Col3 As String
        Dim Col4 As String

        ' Right-aligned four-column rows read a separate set of widths,
        ' var_ChNr4_NORMAL_RIGHT_COL*, so this layout can be tuned without affecting
        ' PORT_PRINT_NORMAL_4_Columns.
        Col1 = TXT_FORMAT_AddSpacesBeforeText_ToString(Col1Text, p_print_info.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL1_STRING)
        Col2 = TXT_FORMAT_AddSpacesBeforeText_ToString(Col2Text, p_print_info.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING)
        Col3 = TXT_FORMAT_AddSpacesBeforeText_ToString(Col3Text, p_print_info.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING)
        Col4 = TXT_FORMAT_AddSpacesBeforeText_ToString(Col4Text, p_print_info.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING)

        PrintText = Col1 + Col2 + Col3 + Col4

        Select Case p_print_info.CurrentPRINTER_INTERFACE
            Case Enum_PrintInterface.COM
                If v_FONT_INDEX <> 1 Then
                    v_FONT_INDEX = 1
                    p_serial.Write(p_print_info.PrintSettingsObj.CONTROL_TextNormal)
                End If
                p_serial.Write(PrintText)
            Case Enum_PrintInterface.LPT
                If v_FONT_INDEX <> 1 Then
                    v_FONT_INDEX = 1
                    p_paralel.Write(p_print_info.PrintSettingsObj.CONTROL_TextNormal)
                End If
                p_paralel.Write(PrintText)
            Case Enum_PrintInterface.FILE
                p_StreamWriter.Write(PrintText)
                p_StreamWriter.Flush()
        End Select
    End Sub
    'PRINT CONSECUTIVE CHARS ON WHOLE ROW
    Private Sub PORT_PRINT_NORMAL_Line_Full()
        'INCLUDE PRINT_DELAY
        If p_print_info.CurrentPRINTER_PrintDelay_ms <> 0 Then System.Threading.Thread.Sleep(p_print_info.CurrentPRINTER_PrintDelay_ms)

        Dim PrintText As String
        ' There is no character correction here because the line content comes entirely from
        ' TXT_FORMAT_GetFullLine, built for the full normal-row width. The delay and the mode
        ' check still apply as for any other normal write.
        PrintText = TXT_FORMAT_GetFullLine(p_print_info.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER)

        Select Case p_print_info.CurrentPRINTER_INTERFACE
            Case Enum_PrintInterface.COM
                If v_FONT_INDEX <> 1 Then
                    v_FONT_INDEX = 1
                    p_serial.Write(p_print_info.PrintSettingsObj.CONTROL_TextNormal)
                End If
                p_serial.Write(PrintText)
            Case Enum_PrintInterface.LPT
                If v_FONT_INDEX <> 1 Then
                    v_FONT_INDEX = 1
                    p_paralel.Write(p_print_info.PrintSettingsObj.CONTROL_TextNormal)
                End If
                p_paralel.Write(PrintText)
            Case Enum_PrintInterface.FILE
                p_StreamWriter.Write(PrintText)
                p_StreamWriter.Flush()

        End Select
    End Sub

#End Region

End Class
