' Lays out receipt content during a PrintPage callback and builds fixed-width text for
' character-based output. Each WIN_DRIVER_PRINT routine places its boxes between v_Rect_PAPER_LEFT
' and that edge plus v_Rect_PAPER_WIDTH, draws at the shared cursor Cur_Position_Y and then moves
' the cursor down by what it drew, so calls must run in the order the lines should appear. When
' var_DrawRectangle is True each routine also outlines its boxes with var_Pen_Rectangle. The
' TXT_FORMAT functions pad, truncate, center, join and word-wrap strings by character count, and
' cls_sklad_IZDATNICA_Item keeps document fields with totals summed from its row view.
Partial Public Class cls_print_PRINTER_POS

    ''' <summary>
    ''' Draws PrintText in bold as wrapped lines centered across the full paper width, keeping only
    ''' the characters that fit the measured box, then moves Cur_Position_Y below the block.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_BOLD_2_Multiline_Centered(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal PrintText As String)
        Try

            '-------------------------------------
            'this is now centered
            '--------------------------------------
            Dim charsFitted As Integer
            Dim linesFilled As Integer
            Dim var_PrintTextMultiline As String

            Dim var_StringFormat As New StringFormat
            ' The height limit is the whole margin area less one v_Font_Normal line and does not
            ' depend on Cur_Position_Y, so it only caps how much text is kept; it does not check
            ' that the block fits below the cursor.
            Dim proposedSize As New SizeF(v_Rect_PAPER_WIDTH, e.MarginBounds.Height - v_Font_Normal.GetHeight(e.Graphics))
            ' With character trimming, MeasureString reports in charsFitted how many leading
            ' characters fit inside proposedSize, and the next steps cut the text to that count.
            var_StringFormat.Trimming = StringTrimming.Character

            Dim actualSize As SizeF = e.Graphics.MeasureString(PrintText, v_Font_Bold_2, proposedSize, var_StringFormat, charsFitted, linesFilled)

            ' Characters past charsFitted are dropped; for example a 300-character string of which
            ' 240 fit prints only the first 240. charsFitted never exceeds the text length, so
            ' Substring stays within the string.
            var_PrintTextMultiline = PrintText.Substring(0, charsFitted)

            ' The box height is the measured height, so the outline and the cursor step match the
            ' lines actually laid out.
            Dim v_RECTANGLE_MULTILINE As New RectangleF(v_Rect_PAPER_LEFT, Cur_Position_Y, v_Rect_PAPER_WIDTH, actualSize.Height)
            e.Graphics.DrawString(var_PrintTextMultiline, v_Font_Bold_2, Brushes.Black, v_RECTANGLE_MULTILINE, strFormat_CENTERED)

            If var_DrawRectangle = True Then
                Dim v_RectFor_DrawRectangle As New cls_print_RECTANGLE(v_RECTANGLE_MULTILINE)
                e.Graphics.DrawRectangle(var_Pen_Rectangle, v_RectFor_DrawRectangle.DrawRec)
            End If

            ' Runs only when drawing succeeded; an exception above skips it and leaves the cursor
            ' where it was.
            Cur_Position_Y += actualSize.Height

        Catch ex As Exception
            ' Errors are logged and swallowed, so the caller goes on to print the next line.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45540000401" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Prints LeftText and RightText on one bold line in v_Rect_Left and v_Rect_Right; only Y and
    ''' Height are set here, so their X and Width come from whatever was last assigned to those
    ''' fields. There is no Try block, so a drawing error reaches the caller.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_BOLD_2_LeftAndRight(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal LeftText As String, ByVal RightText As String)

        v_Rect_Left.Y = Cur_Position_Y
        ' Measuring a fixed sample word gives one line of v_Font_Bold_2 height regardless of
        ' LeftText, which keeps the row height the same on every call.
        v_Rect_Left.Height = e.Graphics.MeasureString("Sample", v_Font_Bold_2).Height
        e.Graphics.DrawString(LeftText, v_Font_Bold_2, Brushes.Black, v_Rect_Left, strFormat_LEFT)

        v_Rect_Right.Y = Cur_Position_Y
        ' Unlike the left side, the right height comes from RightText itself, but the cursor step
        ' below uses only the left height.
        v_Rect_Right.Height = e.Graphics.MeasureString(RightText, v_Font_Bold_2).Height
        e.Graphics.DrawString(RightText, v_Font_Bold_2, Brushes.Black, v_Rect_Right, strFormat_RIGHT)

        If var_DrawRectangle = True Then
            Dim v_RectFor_DrawRectangle_Left As New cls_print_RECTANGLE(v_Rect_Left)
            e.Graphics.DrawRectangle(var_Pen_Rectangle, v_RectFor_DrawRectangle_Left.DrawRec)

            Dim v_RectFor_DrawRectangle_Right As New cls_print_RECTANGLE(v_Rect_Right)
            e.Graphics.DrawRectangle(var_Pen_Rectangle, v_RectFor_DrawRectangle_Right.DrawRec)
        End If

        ' Advances by one bold line, so a right text taller than that line is not reflected in the
        ' cursor.
        Cur_Position_Y += v_Rect_Left.Height
    End Sub

    ''' <summary>
    ''' Fits the right text to its own measured width, flush with the right paper edge, and gives
    ''' the left text all the remaining width less a 10-unit gap.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_BOLD_2_LeftAndRight_Smart(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal LeftText As String, ByVal RightText As String)

        v_Rect_Right_Smart.Y = Cur_Position_Y
        v_Rect_Right_Smart.Height = e.Graphics.MeasureString("X", v_Font_Bold_2).Height
        v_Rect_Right_Smart.Width = e.Graphics.MeasureString(RightText, v_Font_Bold_2).Width
        ' Example: paper left 10, width 280, right text 60 wide gives X = 10 + 280 - 60 = 230, so
        ' the right text ends exactly at the paper edge.
        v_Rect_Right_Smart.X = v_Rect_PAPER_LEFT + v_Rect_PAPER_WIDTH - v_Rect_Right_Smart.Width

        v_Rect_Left_Smart.X = v_Rect_PAPER_LEFT
        v_Rect_Left_Smart.Y = Cur_Position_Y
        ' Continuing the example, the left box is 280 - 60 - 10 = 210 wide; it shrinks as
        ' RightText grows and has no lower limit.
        v_Rect_Left_Smart.Width = v_Rect_PAPER_WIDTH - v_Rect_Right_Smart.Width - 10
        ' Both boxes are one line of v_Font_Bold_2 tall, measured from a single character.
        v_Rect_Left_Smart.Height = e.Graphics.MeasureString("X", v_Font_Bold_2).Height

        e.Graphics.DrawString(LeftText, v_Font_Bold_2, Brushes.Black, v_Rect_Left_Smart, strFormat_LEFT)
        e.Graphics.DrawString(RightText, v_Font_Bold_2, Brushes.Black, v_Rect_Right_Smart, strFormat_RIGHT)

        If var_DrawRectangle = True Then
            Dim v_RectFor_DrawRectangle_Right As New cls_print_RECTANGLE(v_Rect_Right_Smart)
            e.Graphics.DrawRectangle(var_Pen_Rectangle, v_RectFor_DrawRectangle_Right.DrawRec)

            Dim v_RectFor_DrawRectangle_Left As New cls_print_RECTANGLE(v_Rect_Left_Smart)
            e.Graphics.DrawRectangle(var_Pen_Rectangle, v_RectFor_DrawRectangle_Left.DrawRec)
        End If


        ' Always one line, since both texts were given single-line boxes.
        Cur_Position_Y += v_Rect_Left_Smart.Height
    End Sub

    ''' <summary>
    ''' Same column split as the _Smart routine, but the left text wraps inside its column and the
    ''' row grows to the wrapped height while the right text stays on the first line.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_BOLD_2_LeftAndRight_Smart_Multiline_Left(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal LeftText As String, ByVal RightText As String)

        v_Rect_Right_Smart.Y = Cur_Position_Y
        v_Rect_Right_Smart.Height = e.Graphics.MeasureString("X", v_Font_Bold_2).Height
        v_Rect_Right_Smart.Width = e.Graphics.MeasureString(RightText, v_Font_Bold_2).Width
        v_Rect_Right_Smart.X = v_Rect_PAPER_LEFT + v_Rect_PAPER_WIDTH - v_Rect_Right_Smart.Width

        v_Rect_Left_Smart.X = v_Rect_PAPER_LEFT
        v_Rect_Left_Smart.Y = Cur_Position_Y
        v_Rect_Left_Smart.Width = v_Rect_PAPER_WIDTH - v_Rect_Right_Smart.Width - 10
        v_Rect_Left_Smart.Height = e.Graphics.MeasureString("X", v_Font_Bold_2).Height

        Dim charsFitted As Integer
        Dim linesFilled As Integer
        Dim var_PrintTextMultiline As String

        Dim var_StringFormat As New StringFormat
        ' The wrap width is the left column width computed above, and the height cap is the margin
        ' area less one bold line.
        Dim proposedSize As New SizeF(v_Rect_Left_Smart.Width, e.MarginBounds.Height - v_Font_Bold_2.GetHeight(e.Graphics))
        var_StringFormat.Trimming = StringTrimming.Character

        Dim actualSize As SizeF = e.Graphics.MeasureString(LeftText, v_Font_Bold_2, proposedSize, var_StringFormat, charsFitted, linesFilled)

        var_PrintTextMultiline = LeftText.Substring(0, charsFitted)

        Dim v_RECTANGLE_MULTILINE As New RectangleF(v_Rect_Left_Smart.X, Cur_Position_Y, v_Rect_Left_Smart.Width, actualSize.Height)
        ' Draws with the same StringFormat used for measuring, so the wrap points match the
        ' charsFitted and height just measured.
        e.Graphics.DrawString(var_PrintTextMultiline, v_Font_Bold_2, Brushes.Black, v_RECTANGLE_MULTILINE, var_StringFormat)


        ' The right text keeps its single-line box at the top of the row.
        e.Graphics.DrawString(RightText, v_Font_Bold_2, Brushes.Black, v_Rect_Right_Smart, strFormat_RIGHT)

        If var_DrawRectangle = True Then
            Dim v_RectFor_DrawRectangle_Right As New cls_print_RECTANGLE(v_Rect_Right_Smart)
            e.Graphics.DrawRectangle(var_Pen_Rectangle, v_RectFor_DrawRectangle_Right.DrawRec)

            ' The outline uses the wrapped rectangle rather than v_Rect_Left_Smart, so it covers
            ' every left line.
            Dim v_RectFor_DrawRectangle_Left As New cls_print_RECTANGLE(v_RECTANGLE_MULTILINE)
            e.Graphics.DrawRectangle(var_Pen_Rectangle, v_RectFor_DrawRectangle_Left.DrawRec)
        End If

        ' Moves by the wrapped left height; for example three bold lines of 20 each move the
        ' cursor by 60 while the right text used only the first 20.
        Cur_Position_Y += actualSize.Height

    End Sub

    ''' <summary>
    ''' Draws inImage scaled to Img_Width by Img_Height; InPosition 1 is left, 2 centered, 3
    ''' right-aligned, and any other value falls back to left.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_IMAGE(ByVal e As System.Drawing.Printing.PrintPageEventArgs,
                                    ByVal inImage As Image, ByVal InPosition As Integer,
                                    ByVal Img_Width As Int32, ByVal Img_Height As Int32)


        Select Case InPosition
            Case 1
                v_Rect_Image.X = v_Rect_PAPER_LEFT
            Case 2
                ' Example: paper left 0, width 280, image 100 wide gives X = 0 + (280 - 100) / 2 =
                ' 90.
                v_Rect_Image.X = v_Rect_PAPER_LEFT + ((v_Rect_PAPER_WIDTH - Img_Width) / 2)
            Case 3
                v_Rect_Image.X = v_Rect_PAPER_LEFT + v_Rect_PAPER_WIDTH - Img_Width
            Case Else
                v_Rect_Image.X = v_Rect_PAPER_LEFT
        End Select
        v_Rect_Image.Width = Img_Width

        v_Rect_Image.Height = Img_Height

        v_Rect_Image.Y = Cur_Position_Y

        ' DrawImage with a destination rectangle stretches the image to that box, so the passed
        ' width and height decide the printed size rather than the image's own pixels.
        e.Graphics.DrawImage(inImage, v_Rect_Image)

        If var_DrawRectangle = True Then
            Dim v_RectFor_DrawRectangle_Image As New cls_print_RECTANGLE(v_Rect_Image)
            e.Graphics.DrawRectangle(var_Pen_Rectangle, v_RectFor_DrawRectangle_Image.DrawRec)
        End If
        ' The cursor moves by the requested height, not by the image's own height.
        Cur_Position_Y += Img_Height

    End Sub

    ''' <summary>
    ''' Places an image at the left (in_ImageAlign 1) or right (2) edge and prints inMultilineText
    ''' in v_Font_Normal in the column beside it, then moves the cursor below whichever of the two
    ''' ends lower.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_IMAGE_AND_TEXT(ByVal e As System.Drawing.Printing.PrintPageEventArgs,
                                               ByVal inMultilineText As String, ByVal inImage As Image,
                                               ByVal in_ImageAlign As Integer,
                                               ByVal Img_Width As Int32, ByVal Img_Height As Int32)

        ' Gap between the image and the text column.
        Dim v_Const_LeftDistance As Integer = 10

        '---------------------
        'PRINT IMAGE
        '---------------------
        Select Case in_ImageAlign
            Case 1
                v_Rect_ImgAndText_Image.X = v_Rect_PAPER_LEFT
            Case 2
                v_Rect_ImgAndText_Image.X = v_Rect_PAPER_LEFT + v_Rect_PAPER_WIDTH - Img_Width
            Case Else
                v_Rect_ImgAndText_Image.X = v_Rect_PAPER_LEFT
        End Select
        v_Rect_ImgAndText_Image.Width = Img_Width

        v_Rect_ImgAndText_Image.Height = Img_Height

        v_Rect_ImgAndText_Image.Y = Cur_Position_Y

        e.Graphics.DrawImage(inImage, v_Rect_ImgAndText_Image)

        Dim var_Next_Line_Y As Double
        ' Bottom of the image, kept so the cursor can be moved below it if the text ends higher.
        var_Next_Line_Y = Cur_Position_Y + Img_Height

        '-----------------------
        'PRINT TEXT
        '------------------------
        Select Case in_ImageAlign
            Case 1
                ' With the image on the left, the text starts after the image plus the gap.
                v_Rect_ImgAndText_Text.X = v_Rect_PAPER_LEFT + v_Rect_ImgAndText_Image.Width + v_Const_LeftDistance
            Case 2
                v_Rect_ImgAndText_Text.X = v_Rect_PAPER_LEFT
            Case Else
                v_Rect_ImgAndText_Text.X = v_Rect_PAPER_LEFT
        End Select
        ' The text column width is the paper width less the image and the gap for every alignment;
        ' for example 280 - 80 - 10 = 190.
        v_Rect_ImgAndText_Text.Width = v_Rect_PAPER_WIDTH - Img_Width - v_Const_LeftDistance
        v_Rect_ImgAndText_Text.Y = Cur_Position_Y


        '--------------------------------------------
        'PRINT MULTILINE STRING - START
        '--------------------------------------------

        Dim charsFitted As Integer
        Dim linesFilled As Integer
        Dim var_PrintTextMultiline As String

        Dim var_StringFormat As New StringFormat
        Dim proposedSize As New SizeF(v_Rect_ImgAndText_Text.Width, e.MarginBounds.Height - v_Font_Normal.GetHeight(e.Graphics))
        var_StringFormat.Trimming = StringTrimming.Character

        ' Measured in v_Font_Normal against the column width, so charsFitted and actualSize
        ' describe how the text wraps beside the image.
        Dim actualSize As SizeF = e.Graphics.MeasureString(inMultilineText, v_Font_Normal, proposedSize, var_StringFormat, charsFitted, linesFilled)

        var_PrintTextMultiline = inMultilineText.Substring(0, charsFitted)

        Dim v_RECTANGLE_MULTILINE As New RectangleF(v_Rect_ImgAndText_Text.X, Cur_Position_Y, v_Rect_ImgAndText_Text.Width, actualSize.Height)
        ' Drawn with the measuring StringFormat so the wrap matches the measurement.
        e.Graphics.DrawString(var_PrintTextMultiline, v_Font_Normal, Brushes.Black, v_RECTANGLE_MULTILINE, var_StringFormat)

        If var_DrawRectangle = True Then
            Dim v_RectFor_DrawRectangle_Image As New cls_print_RECTANGLE(v_Rect_ImgAndText_Image)
            e.Graphics.DrawRectangle(var_Pen_Rectangle, v_RectFor_DrawRectangle_Image.DrawRec)

            Dim v_RectFor_DrawRectangle_Text As New cls_print_RECTANGLE(v_RECTANGLE_MULTILINE)
            e.Graphics.DrawRectangle(var_Pen_Rectangle, v_RectFor_DrawRectangle_Text.DrawRec)

        End If

        '---------------------------------------------
        'ADD HEIGHT
        '----------------------------------------------
        Dim var_Next_Line_Y_After As Double
        var_Next_Line_Y_After = Cur_Position_Y + actualSize.Height
        ' Example: cursor 100 and image 80 high give 180; text 50 high gives 150, so the cursor
        ' goes to 180. Text 120 high would move it to 220.
        If var_Next_Line_Y_After < var_Next_Line_Y Then
            Cur_Position_Y = var_Next_Line_Y
        Else
            Cur_Position_Y = var_Next_Line_Y_After
        End If


    End Sub

    ''' <summary>
    ''' Returns in_string left-aligned in a field of TotalLength characters: longer text is cut to
    ''' TotalLength, shorter text gets trailing spaces. TotalLength is a String converted to a
    ''' number where used, so non-numeric text raises an error that is logged and yields "".
    ''' </summary>
    Private Function TXT_FORMAT_AddSpacesAfterText_ToString(ByVal in_string As String, _
                                                            ByVal TotalLength As String) As String

        Try
            '--------------------------
            'ZAMJENA ZA STR$(TEXT, LENGTH)
            '--------------------------

            Dim var_CustomSpacedString As String
            Dim var_StringLenght_Normal As Integer

            var_CustomSpacedString = ""

            var_StringLenght_Normal = in_string.Length

            If var_StringLenght_Normal > TotalLength Then

                var_CustomSpacedString = in_string.Substring(0, TotalLength)
            Else
                var_CustomSpacedString = in_string

                Dim var_Differnce As Integer
                Dim var_StringLenght_Max_VAR As Integer

                var_StringLenght_Max_VAR = TotalLength - 1
                ' The loop runs from 0 to this value inclusive, so it adds TotalLength - length
                ' spaces; for example "abc" with 8 gives 7 - 3 = 4, five passes and 8 characters.
                ' Equal length gives -1 and no spaces.
                var_Differnce = var_StringLenght_Max_VAR - in_string.Length

                Dim i As Integer
                For i = 0 To var_Differnce
                    var_CustomSpacedString = var_CustomSpacedString & " "
                Next

            End If

            Return var_CustomSpacedString

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("48420001" & vbCrLf & ex.ToString)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Right-aligned counterpart of the function above: same truncation, with the spaces added in
    ''' front.
    ''' </summary>
    Private Function TXT_FORMAT_AddSpacesBeforeText_ToString(ByVal in_string As String, _
                                                             ByVal TotalLength As String) As String
        Try
            '--------------------------
            'ZAMJENA ZA STR$(TEXT, LENGTH)
            '--------------------------

            Dim var_CustomSpacedString As String
            Dim var_StringLenght_Normal As Integer

            var_CustomSpacedString = ""

            var_StringLenght_Normal = in_string.Length

            If var_StringLenght_Normal > TotalLength Then

                var_CustomSpacedString = in_string.Substring(0, TotalLength)
            Else
                var_CustomSpacedString = in_string

                Dim var_Differnce As Integer

                ' As above, the inclusive loop adds TotalLength - length spaces; for example "42"
                ' with 6 gives 3, four passes and "    42".
                var_Differnce = TotalLength - in_string.Length - 1

                Dim i As Integer
                For i = 0 To var_Differnce
                    var_CustomSpacedString = " " & var_CustomSpacedString
                Next

            End If

            Return var_CustomSpacedString

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("48420002" & vbCrLf & ex.ToString)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Adds leading spaces only, so the result is shorter than TotalLength unless the text was cut;
    ''' text longer than TotalLength is truncated instead.
    ''' </summary>
    Private Function TXT_FORMAT_GetTextCentered(ByVal in_string As String, ByVal TotalLength As String) As String
        Try
            '--------------------------
            'ZAMJENA ZA STR$(TEXT, LENGTH)
            '--------------------------

            Dim var_CustomSpacedString As String
            Dim var_StringLenght_Normal As Integer

            var_CustomSpacedString = ""

            var_StringLenght_Normal = in_string.Length

            If var_StringLenght_Normal > TotalLength Then

                var_CustomSpacedString = in_string.Substring(0, TotalLength)
            Else

                Dim var_NR_Spaces_Before As Integer

                ' Storing the half in an Integer rounds half to even: total 10 and length 3 give
                ' 3.5, stored as 4; length 5 gives 2.5, stored as 2.
                var_NR_Spaces_Before = ((TotalLength - var_StringLenght_Normal) / 2)

                var_CustomSpacedString = in_string

                Dim i As Integer
                For i = 0 To var_NR_Spaces_Before - 1
                    var_CustomSpacedString = " " & var_CustomSpacedString
                Next

            End If

            Return var_CustomSpacedString

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("48420003" & vbCrLf & ex.ToString)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Returns a line of FullLineLength characters whose right half is dashes and whose left part
    ''' is spaces.
    ''' </summary>
    Private Function TXT_FORMAT_GetSemiLine_Right(ByVal FullLineLength As String) As String

        Try
            Dim var_SemiLine_String As String
            var_SemiLine_String = ""

            Dim var_semi_kolics As Integer
            ' Integer conversion rounds half to even, so 7 gives 3.5 stored as 4 dashes with 3
            ' spaces, and 5 gives 2.5 stored as 2 dashes with 3 spaces. Spaces take the remainder,
            ' so for a non-negative length spaces plus dashes equal FullLineLength.
            var_semi_kolics = FullLineLength / 2

            Dim var_NrSpaces As Integer
            var_NrSpaces = FullLineLength - var_semi_kolics

            Dim i As Integer

            For i = 0 To var_NrSpaces - 1
                var_SemiLine_String = var_SemiLine_String & " "
            Next

            For i = 0 To var_semi_kolics - 1

                var_SemiLine_String = var_SemiLine_String & "-"

            Next

            Return var_SemiLine_String

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("48420004" & vbCrLf & ex.ToString)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Returns FullLineLength dashes; zero or a negative length gives "".
    ''' </summary>
    Private Function TXT_FORMAT_GetFullLine(ByVal FullLineLength As String) As String
        Try
            Dim var_FullLine_String As String
            var_FullLine_String = ""

            Dim i As Integer

            For i = 0 To FullLineLength - 1

                var_FullLine_String = var_FullLine_String & "-"
            Next

            Return var_FullLine_String

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("48420005" & vbCrLf & ex.ToString)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Builds a line of in_TotalNr characters with in_Text1 at the left and in_Text2 at the right,
    ''' padding between them with spaces.
    ''' </summary>
    Private Function TXT_FORMAT_GetCombinedText_LeftAndRight(ByVal in_Text1 As String, ByVal in_Text2 As String, ByVal in_TotalNr As Int32) As String
        Try
            Dim var_Total_Length As Int32

            Dim var_Out_String As String

            var_Out_String = ""

            var_Total_Length = in_Text1.Length + in_Text2.Length

            If var_Total_Length = in_TotalNr Then
                var_Out_String = in_Text1 & in_Text2
            ElseIf var_Total_Length > in_TotalNr Then

                Dim var_new_text1 As String

                var_new_text1 = in_Text1 & in_Text2

                ' When both together are too long the joined text is cut from the end, so in_Text2
                ' loses its last characters first and vanishes entirely if in_Text1 alone reaches
                ' in_TotalNr.
                var_Out_String = var_new_text1.Substring(0, in_TotalNr)
            Else 'less
                Dim var_Differnce As Integer
                var_Differnce = in_TotalNr - var_Total_Length

                Dim i As Integer
                ' Example: "Total" and "12.50" with 20 give a difference of 10, so ten spaces
                ' follow "Total" and "12.50" ends at column 20.
                For i = 0 To var_Differnce - 1

                    in_Text1 = in_Text1 & " "
                Next
                var_Out_String = in_Text1 & in_Text2

            End If

            Return var_Out_String

        Catch ex As Exception
            ' A Nothing argument fails on .Length and ends here with "".
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("48420006" & vbCrLf & ex.ToString)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Joins the two names with mod_LANGUAGE.str_frmReportFin_Veznik between them when both are
    ''' present, otherwise returns whichever is non-empty, or "". VB string comparison treats
    ''' Nothing as "", so Nothing behaves like an empty name.
    ''' </summary>
    Private Function TXT_FORMAT_GetCombinedPorezName(ByVal in_PDVname As String, ByVal in_PNPname As String) As String
        Try
            Dim var_Out_String As String
            var_Out_String = ""

            If in_PDVname = "" And in_PNPname = "" Then
                var_Out_String = ""
            ElseIf in_PDVname <> "" And in_PNPname = "" Then
                var_Out_String = in_PDVname
            ElseIf in_PDVname = "" And in_PNPname <> "" Then
                var_Out_String = in_PNPname
            Else
                var_Out_String = in_PDVname & mod_LANGUAGE.str_frmReportFin_Veznik & in_PNPname
            End If

            Return var_Out_String

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("48420007" & vbCrLf & ex.ToString)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Builds one address line, choosing its form by whether the name and place are empty:
    ''' in_Adress_Number appears only with in_Adress_Name and in_PostanskiBroj only with in_Mjesto.
    ''' For example A, N, P and M give "A N, P M", and an empty place gives "A N".
    ''' </summary>
    Private Function TXT_FORMAT_GetCombinedNameWithComma(ByVal in_Adress_Name As String, ByVal in_Adress_Number As String, _
                                                         ByVal in_PostanskiBroj As String, ByVal in_Mjesto As String) As String
        Try
            Dim var_Out_String As String
            var_Out_String = ""

            If in_Adress_Name = "" And in_Mjesto = "" Then
                var_Out_String = ""
            ElseIf in_Adress_Name <> "" And in_Mjesto = "" Then
                var_Out_String = in_Adress_Name & " " & in_Adress_Number
            ElseIf in_Adress_Name = "" And in_Mjesto <> "" Then
                var_Out_String = in_PostanskiBroj & " " & in_Mjesto
            Else
                var_Out_String = in_Adress_Name & " " & in_Adress_Number & ", " & in_PostanskiBroj & " " & in_Mjesto
            End If

            Return var_Out_String

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("48420008" & vbCrLf & ex.ToString)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Word-wraps inText into lines of at most TotalCharNr - SpacesNr characters, each prefixed
    ''' with SpacesNr spaces, and returns them as an array.
    ''' </summary>
    Private Function TXT_FORMAT_GetTextForPrint_Multiline(ByVal inText As String, ByVal TotalCharNr As Int32, ByVal SpacesNr As Int32) As String()
        Dim i As Int32

        ' Splits on single spaces only, so repeated spaces produce empty words.
        Dim var_Words() As String = inText.Split(" "c)
        Dim var_WordsCount As Int32 = var_Words.Length

        Dim var_Spaces As String
        Dim var_CurLine As String
        Dim var_PrevLine As String
        Dim var_LineNr As Int32
        Dim var_Lines() As String

        For i = 0 To var_WordsCount - 1
            var_Words(i) = var_Words(i).Trim
        Next

        var_Spaces = ""
        For i = 0 To SpacesNr - 1
            var_Spaces = var_Spaces & " "
        Next

        var_CurLine = ""
        var_PrevLine = ""
        var_LineNr = 0
        var_Lines = Nothing

        For i = 0 To var_WordsCount - 1
            If var_CurLine = "" Then
                var_CurLine = var_Words(i)
            Else
                var_CurLine = var_CurLine & " " & var_Words(i)
            End If

            ' Adding the current word overflowed the width: the line built before it is emitted
            ' and the current word starts a new line.
            If var_CurLine.Length > TotalCharNr - SpacesNr Then
                var_CurLine = var_Words(i)

                ' A single word longer than the width is kept whole until it is emitted, then cut
                ' to the width here.
                If var_PrevLine.Length > TotalCharNr - SpacesNr Then
                    var_PrevLine = var_PrevLine.Substring(0, TotalCharNr - SpacesNr)
                End If

                ' On the first word the previous line is still empty, so an over-long first word
                ' does not emit an empty line.
                If var_PrevLine <> "" Then
                    ' The array grows by one slot per emitted line.
                    ReDim Preserve var_Lines(var_LineNr)
                    var_Lines(var_LineNr) = var_Spaces & var_PrevLine
                    var_LineNr += 1
                End If
            End If

            var_PrevLine = var_CurLine
        Next

        ' Emits the last line still held. Example: "aa bb cc" with 7 and 2 gives width 5 and
        ' returns "  aa bb" and "  cc".
        If var_CurLine <> "" Then
            If var_PrevLine.Length > TotalCharNr - SpacesNr Then
                var_PrevLine = var_PrevLine.Substring(0, TotalCharNr - SpacesNr)
            End If
            ReDim Preserve var_Lines(var_LineNr)
            var_Lines(var_LineNr) = var_Spaces & var_PrevLine
        End If

        ' Returns Nothing when no line was emitted, for example for empty inText, so callers must
        ' check before reading the array.
        Return var_Lines
    End Function

End Class


''' <summary>
''' Holds one document's header fields and its item rows, with four totals that Recalculate_TOTAL
''' derives from SirovineList_DView.
''' </summary>
Public Class cls_sklad_IZDATNICA_Item
    Public ID As Int32
    Public Broj As Int32
    Public Time As DateTime
    Public MjestoOtpremeID As Int32
    Public MjestoOtpremeName As String

    Public Opis As String
    Public Napomena As String

    Public Proknjizeno As Boolean

    Public CreationTime As DateTime

    Public Count_POV_NAK As Double
    Public Count_OSNOVICA As Double
    Public Count_PDV As Double
    Public Count_TOTAL As Double

    Public SirovineList_DTable As DataTable
    Public SirovineList_DView As DataView

    ''' <summary>
    ''' Start at -1 and ""; nothing in this class reads them.
    ''' </summary>
    Public SortBy_Index As Int32 = -1
    Public SortBy_Description As String = ""

    Public Sub Recalculate_TOTAL()
        Try
            Dim i As Int32
            Dim VAR_Max_Records As Int32

            ' Counts rows of the view, so a filter on SirovineList_DView limits which rows are
            ' summed. If the view is Nothing the error comes here, before the reset, and the
            ' previous totals stay.
            VAR_Max_Records = SirovineList_DView.Count

            ' Totals are zeroed before summing so repeated calls do not accumulate.
            Count_POV_NAK = 0
            Count_OSNOVICA = 0
            Count_PDV = 0
            Count_TOTAL = 0

            For i = 0 To VAR_Max_Records - 1

                ' Each column value goes through mod_convert_data_DB_To_APP_Get_DOUBLE before
                ' adding; an error partway leaves partial, unrounded sums.
                Count_POV_NAK += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(SirovineList_DView.Item(i).Item("is_tot_pov_nak"))
                Count_OSNOVICA += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(SirovineList_DView.Item(i).Item("is_tot_osnovica"))
                Count_PDV += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(SirovineList_DView.Item(i).Item("is_tot_pdv"))
                Count_TOTAL += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(SirovineList_DView.Item(i).Item("is_tot_ukupno"))


            Next

            ' Rounding is applied once to each sum, not per row, so row fractions are kept until
            ' the end.
            Count_POV_NAK = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Count_POV_NAK, 2)
            Count_OSNOVICA = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Count_OSNOVICA, 2)
            Count_PDV = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Count_PDV, 2)
            Count_TOTAL = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Count_TOTAL, 2)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76577566657" & vbCrLf & ex.ToString)
        End Try
    End Sub


End Class
