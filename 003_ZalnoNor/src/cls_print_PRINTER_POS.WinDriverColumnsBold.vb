' Draws printed rows onto the page's Graphics surface from PrintPageEventArgs. Each routine places
' text in normal or bold fonts into preset column rectangles at the shared vertical cursor
' Cur_Position_Y, then moves that cursor down by the height the row used. Fixed-height rows take
' their height from measuring one line of the font. The multiline routines measure the text inside
' a layout box, draw only the characters that fit, and advance by the measured height. When
' var_DrawRectangle is True, each cell also gets an outline built through cls_print_RECTANGLE.
' Apart from the Smart routines, the code reads the rectangles' X and Width, the fonts, and the
' strFormat_* alignments without setting them, so they must be prepared before any of these calls.
Imports System.Drawing.Text

Partial Public Class cls_print_PRINTER_POS

    '-------------------------------------------------------- Fontovi


    '-------------------------------------------------------- Dokumenat

    ' kolone idu poravnate na desnu ivicu

    '-------------------------------------------------------- Aligmenti


    ' INFO: FULL LINIJA NORMAL
    Private Sub WIN_DRIVER_PRINT_NORMAL_LeftAndRight_Multiline_Both(ByVal e As Drawing.Printing.PrintPageEventArgs, ByVal LeftText As String, ByVal RightText As String)
        ' Both cells start at the same cursor Y. Each is measured and wrapped against its own
        ' column width, and the cursor then moves past whichever cell ends lower, so neither cell
        ' overlaps the next row.
        v_Rect_Left.Y = Cur_Position_Y
        v_Rect_Right.Y = Cur_Position_Y


        ' These hold the bottom edge of each cell and are compared at the end to choose the row
        ' height.
        Dim RectBottomLeft As Double = 0.0
        Dim RectBottomRight As Double = 0.0


        '== Leva kolona
        Dim drawFont_Left As Drawing.Font = v_Font_Normal


        ' Compute the Size for the area row.
        Dim dLayoutSize As New SizeF(v_Rect_Left.Width, e.MarginBounds.Height - drawFont_Left.GetHeight(e.Graphics))

        ' make trimming occur by character
        Dim drawFormat_Left As New StringFormat()
        drawFormat_Left.Trimming = StringTrimming.Character

        ' Variables for chars which will be printed and lines used
        Dim linesFilled_Left, charsFitted_Left As Integer
        Dim drawText_Left As String


        ' MeasureString wraps LeftText in a box as wide as the left column and one line shorter
        ' than the margin height. It reports through charsFitted_Left how many characters fit, and
        ' the returned height covers only the lines actually used.
        Dim stringSize_Left As System.Drawing.SizeF = e.Graphics.MeasureString(LeftText, v_Font_Normal, dLayoutSize, drawFormat_Left, charsFitted_Left, linesFilled_Left)
        ' Only the fitting prefix is drawn, so text too long for the box is cut off instead of
        ' running down the page. An empty LeftText yields zero characters and an empty draw.
        drawText_Left = LeftText.Substring(0, charsFitted_Left)

        ' The cell is exactly as tall as the measured text, so a value that wraps to two lines
        ' gets a two-line cell. The wrapping format is used only for measuring; the draw uses
        ' strFormat_LEFT.
        Dim rectangle_Left As New Drawing.RectangleF(v_Rect_Left.X, Cur_Position_Y, v_Rect_Left.Width, stringSize_Left.Height)
        e.Graphics.DrawString(drawText_Left, Me.v_Font_Normal, Drawing.Brushes.Black, rectangle_Left, strFormat_LEFT)
        RectBottomLeft = Cur_Position_Y + stringSize_Left.Height

        '== Desna kolona
        Dim drawFont_Right As Drawing.Font = v_Font_Normal


        ' Compute the Size for the area row.
        Dim dLayoutSize_Right As New SizeF(v_Rect_Right.Width, e.MarginBounds.Height - drawFont_Right.GetHeight(e.Graphics))

        ' make trimming occur by character
        Dim drawFormat_Right As New StringFormat()
        drawFormat_Right.Trimming = StringTrimming.Character

        ' Variables for chars which will be printed and lines used
        Dim linesFilled_Right, charsFitted_Right As Integer
        Dim drawText_Right As String


        ' The right text is measured the same way but against the right column width, so each side
        ' wraps independently of the other.
        Dim stringSize_Right As System.Drawing.SizeF = e.Graphics.MeasureString(RightText, v_Font_Normal, dLayoutSize_Right, drawFormat_Right, charsFitted_Right, linesFilled_Right)
        drawText_Right = RightText.Substring(0, charsFitted_Right)


        Dim rectangle_Right As New Drawing.RectangleF(v_Rect_Right.X, Cur_Position_Y, v_Rect_Right.Width, stringSize_Right.Height)
        e.Graphics.DrawString(drawText_Right, Me.v_Font_Normal, Drawing.Brushes.Black, rectangle_Right, strFormat_RIGHT)
        ' The right cell starts at the same Y as the left cell, so both bottoms are measured from
        ' the same origin.
        RectBottomRight = Cur_Position_Y + stringSize_Right.Height


        ' The outlines use the rectangles measured in this call, so each box shows exactly the
        ' height its own cell took.
        If var_DrawRectangle = True Then
            Dim Rec1 As New cls_print_RECTANGLE(rectangle_Left)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec1.DrawRec)

            Dim Rec2 As New cls_print_RECTANGLE(rectangle_Right)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec2.DrawRec)
        End If

        ' Worked example: with the cursor at 100, a left cell of two 18-unit lines and a right
        ' cell of one line give bottoms of 136 and 118, so the cursor becomes 136. On a tie the
        ' left bottom is taken, which is the same value.
        If RectBottomLeft < RectBottomRight Then
            Cur_Position_Y = RectBottomRight
        Else
            Cur_Position_Y = RectBottomLeft
        End If

    End Sub
    ''' <summary>
    ''' Draws one fixed-height row of three cells: the first left-aligned, the second and third
    ''' right-aligned within their preset rectangles. The row height is one normal-font line
    ''' measured from "X", whatever the texts contain, so the cursor always moves by exactly one
    ''' line.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_NORMAL_3_Columns(ByVal e As Drawing.Printing.PrintPageEventArgs, ByVal Col1Text As String, ByVal Col2Text As String, ByVal Col3Text As String)
        v_Rect_3Col_1.Y = Cur_Position_Y
        ' The Y and Height written here stay in the shared v_Rect_3Col_* rectangles until the next
        ' call that sets them, including calls from the right-aligned three-column routine.
        v_Rect_3Col_1.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        e.Graphics.DrawString(Col1Text, Me.v_Font_Normal, Drawing.Brushes.Black, v_Rect_3Col_1, strFormat_LEFT)

        v_Rect_3Col_2.Y = Cur_Position_Y
        v_Rect_3Col_2.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        e.Graphics.DrawString(Col2Text, Me.v_Font_Normal, Drawing.Brushes.Black, v_Rect_3Col_2, strFormat_RIGHT)

        v_Rect_3Col_3.Y = Cur_Position_Y
        v_Rect_3Col_3.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        e.Graphics.DrawString(Col3Text, Me.v_Font_Normal, Drawing.Brushes.Black, v_Rect_3Col_3, strFormat_RIGHT)

        If var_DrawRectangle = True Then
            Dim Rec1 As New cls_print_RECTANGLE(v_Rect_3Col_1)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec1.DrawRec)

            Dim Rec2 As New cls_print_RECTANGLE(v_Rect_3Col_2)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec2.DrawRec)

            Dim Rec3 As New cls_print_RECTANGLE(v_Rect_3Col_3)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec3.DrawRec)
        End If


        ' All three cells were given the same height, so column 1's height is the row height.
        Cur_Position_Y += v_Rect_3Col_1.Height
    End Sub

    ''' <summary>
    ''' Same rectangles, row height and cursor step as WIN_DRIVER_PRINT_NORMAL_3_Columns, except
    ''' that the first cell is right-aligned as well.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_NORMAL_3_Columns_RightAlign(ByVal e As Drawing.Printing.PrintPageEventArgs, ByVal Col1Text As String, ByVal Col2Text As String, ByVal Col3Text As String)
        v_Rect_3Col_1.Y = Cur_Position_Y
        v_Rect_3Col_1.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        e.Graphics.DrawString(Col1Text, Me.v_Font_Normal, Drawing.Brushes.Black, v_Rect_3Col_1, strFormat_RIGHT)

        v_Rect_3Col_2.Y = Cur_Position_Y
        v_Rect_3Col_2.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        e.Graphics.DrawString(Col2Text, Me.v_Font_Normal, System.Drawing.Brushes.Black, v_Rect_3Col_2, strFormat_RIGHT)

        v_Rect_3Col_3.Y = Cur_Position_Y
        v_Rect_3Col_3.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        e.Graphics.DrawString(Col3Text, Me.v_Font_Normal, Drawing.Brushes.Black, v_Rect_3Col_3, strFormat_RIGHT)

        If var_DrawRectangle = True Then
            Dim Rec1 As New cls_print_RECTANGLE(v_Rect_3Col_1)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec1.DrawRec)

            Dim Rec2 As New cls_print_RECTANGLE(v_Rect_3Col_2)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec2.DrawRec)

            Dim Rec3 As New cls_print_RECTANGLE(v_Rect_3Col_3)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec3.DrawRec)
        End If


        Cur_Position_Y += v_Rect_3Col_1.Height
    End Sub

    ''' <summary>
    ''' Draws a four-cell row on the v_Rect_4Col_* rectangles: the first cell left-aligned, the
    ''' other three right-aligned, all one normal-font line tall. The cursor advances by that single
    ''' line.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_NORMAL_4_Columns(ByVal e As Drawing.Printing.PrintPageEventArgs, ByVal Col1Text As String, ByVal Col2Text As String, ByVal Col3Text As String, ByVal Col4Text As String)
        v_Rect_4Col_1.Y = Cur_Position_Y
        v_Rect_4Col_1.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        e.Graphics.DrawString(Col1Text, Me.v_Font_Normal, Drawing.Brushes.Black, v_Rect_4Col_1, strFormat_LEFT)

        v_Rect_4Col_2.Y = Cur_Position_Y
        v_Rect_4Col_2.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        e.Graphics.DrawString(Col2Text, Me.v_Font_Normal, Drawing.Brushes.Black, v_Rect_4Col_2, strFormat_RIGHT)

        v_Rect_4Col_3.Y = Cur_Position_Y
        v_Rect_4Col_3.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        e.Graphics.DrawString(Col3Text, Me.v_Font_Normal, Drawing.Brushes.Black, v_Rect_4Col_3, strFormat_RIGHT)

        v_Rect_4Col_4.Y = Cur_Position_Y
        v_Rect_4Col_4.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        e.Graphics.DrawString(Col4Text, Me.v_Font_Normal, Drawing.Brushes.Black, v_Rect_4Col_4, strFormat_RIGHT)

        If var_DrawRectangle = True Then
            Dim Rec1 As New cls_print_RECTANGLE(v_Rect_4Col_1)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec1.DrawRec)

            Dim Rec2 As New cls_print_RECTANGLE(v_Rect_4Col_2)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec2.DrawRec)

            Dim Rec3 As New cls_print_RECTANGLE(v_Rect_4Col_3)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec3.DrawRec)

            Dim Rec4 As New cls_print_RECTANGLE(v_Rect_4Col_4)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec4.DrawRec)
        End If

        Cur_Position_Y += v_Rect_4Col_1.Height

    End Sub

    ''' <summary>
    ''' Draws four right-aligned cells on their own set of rectangles, v_Rect_4_Right_Col_*. Their
    ''' column positions can therefore be set apart from those of the left-led four-column row.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_NORMAL_4_Columns_RightAlign(ByVal e As Drawing.Printing.PrintPageEventArgs, ByVal Col1Text As String, ByVal Col2Text As String, ByVal Col3Text As String, ByVal Col4Text As String)
        v_Rect_4_Right_Col_1.Y = Cur_Position_Y
        v_Rect_4_Right_Col_1.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        e.Graphics.DrawString(Col1Text, Me.v_Font_Normal, Drawing.Brushes.Black, v_Rect_4_Right_Col_1, strFormat_RIGHT)

        v_Rect_4_Right_Col_2.Y = Cur_Position_Y
        v_Rect_4_Right_Col_2.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        e.Graphics.DrawString(Col2Text, Me.v_Font_Normal, Drawing.Brushes.Black, v_Rect_4_Right_Col_2, strFormat_RIGHT)

        v_Rect_4_Right_Col_3.Y = Cur_Position_Y
        v_Rect_4_Right_Col_3.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        e.Graphics.DrawString(Col3Text, Me.v_Font_Normal, Drawing.Brushes.Black, v_Rect_4_Right_Col_3, strFormat_RIGHT)

        v_Rect_4_Right_Col_4.Y = Cur_Position_Y
        v_Rect_4_Right_Col_4.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        e.Graphics.DrawString(Col4Text, Me.v_Font_Normal, Drawing.Brushes.Black, v_Rect_4_Right_Col_4, strFormat_RIGHT)

        If var_DrawRectangle = True Then
            Dim Rec1 As New cls_print_RECTANGLE(v_Rect_4_Right_Col_1)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec1.DrawRec)

            Dim Rec2 As New cls_print_RECTANGLE(v_Rect_4_Right_Col_2)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec2.DrawRec)

            Dim Rec3 As New cls_print_RECTANGLE(v_Rect_4_Right_Col_3)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec3.DrawRec)

            Dim Rec4 As New cls_print_RECTANGLE(v_Rect_4_Right_Col_4)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec4.DrawRec)
        End If

        Cur_Position_Y += v_Rect_4_Right_Col_1.Height

    End Sub


    ''' <summary>
    ''' Draws a rule across the paper at the current Y without moving the cursor, so the next row's
    ''' text starts at the same Y as the rule.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_NORMAL_Line_Full(ByVal e As Drawing.Printing.PrintPageEventArgs)
        v_Rect_FullLine.Y = Cur_Position_Y

        ' The rule runs from the paper's left edge for the width of the full-line rectangle. The Y
        ' stored in v_Rect_FullLine plays no part in where it is drawn.
        e.Graphics.DrawLine(Drawing.Pens.Black, CInt(v_Rect_PAPER_LEFT), Cur_Position_Y, (v_Rect_PAPER_LEFT + v_Rect_FullLine.Width), Cur_Position_Y)
    End Sub

    ''' <summary>
    ''' Draws a rule that ends at the paper's right edge and starts at half of that edge's X
    ''' coordinate. Example: paper left 10 and width 270 put the right edge at 280, so the rule runs
    ''' from 140 to 280. Like the full rule, it leaves the cursor where it is.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_NORMAL_Line_Right(ByVal e As Drawing.Printing.PrintPageEventArgs)
        v_Rect_FullLine.Y = Cur_Position_Y
        Dim Half_Line As Single = (v_Rect_PAPER_LEFT + v_Rect_FullLine.Width) / 2
        e.Graphics.DrawLine(Drawing.Pens.Black, Half_Line, Cur_Position_Y, (v_Rect_PAPER_LEFT + v_Rect_FullLine.Width), Cur_Position_Y)

    End Sub

    ''' <summary>
    ''' Produces a blank line by advancing the cursor one normal-font line. The space string and its
    ''' box are drawn only in outline mode, where the gap shows as an empty box.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_NORMAL_Enter(ByVal e As Drawing.Printing.PrintPageEventArgs)
        v_Rect_FullLine.Y = Cur_Position_Y
        v_Rect_FullLine.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
        If var_DrawRectangle = True Then
            e.Graphics.DrawString(" ", Me.v_Font_Normal, Drawing.Brushes.Black, v_Rect_FullLine, strFormat_LEFT)
            Dim Rec1 As New cls_print_RECTANGLE(v_Rect_FullLine)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec1.DrawRec)
        End If

        Cur_Position_Y += v_Rect_FullLine.Height
    End Sub

    ''' <summary>
    ''' Feeds as many blank lines as p_print_info.CurrentPRINTER_BR_PRAZNIH_LINIJA gives. A count of
    ''' 3 advances the cursor by three normal-font line heights, while zero or a negative count
    ''' never enters the loop and moves nothing.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_NORMAL_Enter_Feed(ByVal e As Drawing.Printing.PrintPageEventArgs)
        For i = 0 To p_print_info.CurrentPRINTER_BR_PRAZNIH_LINIJA - 1
            v_Rect_FullLine.Y = Cur_Position_Y
            v_Rect_FullLine.Height = e.Graphics.MeasureString("X", Me.v_Font_Normal).Height
            ' Unlike the single blank line, the space is drawn on every pass; the outline still
            ' appears only in outline mode.
            e.Graphics.DrawString(" ", Me.v_Font_Normal, Drawing.Brushes.Black, v_Rect_FullLine, strFormat_LEFT)
            If var_DrawRectangle = True Then
                Dim Rec1 As New cls_print_RECTANGLE(v_Rect_FullLine)
                e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec1.DrawRec)
            End If

            Cur_Position_Y += v_Rect_FullLine.Height
        Next

    End Sub

    ' INFO: FULL LINIJA BOLD 1
    Private Sub WIN_DRIVER_PRINT_BOLD_1(ByVal e As Drawing.Printing.PrintPageEventArgs, ByVal PrintText As String)
        ' Prints one bold-1 line in the full-line rectangle. Its height comes from measuring
        ' "Sample", so it is one line of this font regardless of PrintText, and the cursor
        ' advances by exactly that.
        v_Rect_FullLine.Y = Cur_Position_Y
        v_Rect_FullLine.Height = e.Graphics.MeasureString("Sample", Me.v_Font_Bold_1).Height
        e.Graphics.DrawString(PrintText, Me.v_Font_Bold_1, Drawing.Brushes.Black, v_Rect_FullLine, strFormat_LEFT)
        If var_DrawRectangle = True Then
            Dim Rec1 As New cls_print_RECTANGLE(v_Rect_FullLine)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec1.DrawRec)
        End If


        Cur_Position_Y += v_Rect_FullLine.Height
    End Sub

    ''' <summary>
    ''' Uses the same one-line height and cursor step as WIN_DRIVER_PRINT_BOLD_1, but centred
    ''' through strFormat_CENTERED.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_BOLD_1_Centered(ByVal e As Drawing.Printing.PrintPageEventArgs, ByVal InText As String)
        v_Rect_FullLine.Y = Cur_Position_Y
        v_Rect_FullLine.Height = e.Graphics.MeasureString("Sample", Me.v_Font_Bold_1).Height
        e.Graphics.DrawString(InText, Me.v_Font_Bold_1, Drawing.Brushes.Black, v_Rect_FullLine, strFormat_CENTERED)
        If var_DrawRectangle = True Then
            Dim Rec1 As New cls_print_RECTANGLE(v_Rect_FullLine)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec1.DrawRec)
        End If

        Cur_Position_Y += v_Rect_FullLine.Height
    End Sub

    ''' <summary>
    ''' Prints a right-aligned bold-1 line whose height is measured from "X". That is still a single
    ''' line of the same font, so the step matches the other bold-1 single lines.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_BOLD_1_RightAlign(ByVal e As Drawing.Printing.PrintPageEventArgs, ByVal InText As String)
        v_Rect_FullLine.Y = Cur_Position_Y
        v_Rect_FullLine.Height = e.Graphics.MeasureString("X", Me.v_Font_Bold_1).Height
        e.Graphics.DrawString(InText, Me.v_Font_Bold_1, Drawing.Brushes.Black, v_Rect_FullLine, strFormat_RIGHT)

        If var_DrawRectangle = True Then
            Dim Rec1 As New cls_print_RECTANGLE(v_Rect_FullLine)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec1.DrawRec)
        End If

        Cur_Position_Y += v_Rect_FullLine.Height
    End Sub
    ''' <summary>
    ''' Wraps PrintText in bold 1 across the full paper width and advances the cursor by however
    ''' many lines the text took. Any exception is caught and logged, and the cursor is then left
    ''' unmoved.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_BOLD_1_Multiline(ByVal e As Drawing.Printing.PrintPageEventArgs, ByVal PrintText As String)
        Try
            Dim drawFont As Drawing.Font = v_Font_Bold_1

            ' Compute the Size for the area row.
            Dim dLayoutSize As New Size(v_Rect_PAPER_WIDTH, e.MarginBounds.Height - drawFont.GetHeight(e.Graphics))

            ' make trimming occur by character
            Dim drawFormat As New StringFormat()
            drawFormat.Trimming = StringTrimming.Character

            ' Variables for chars which will be printed and lines used
            Dim linesFilled, charsFitted As Integer
            Dim drawText As String

            ' New Size takes whole numbers, so the paper width and the layout height (margin
            ' height less one bold-1 line) are converted to integers before measuring. charsFitted
            ' then reports how much of PrintText fits in that box.
            Dim stringSize As System.Drawing.SizeF = e.Graphics.MeasureString(PrintText, v_Font_Bold_1, dLayoutSize, drawFormat, charsFitted, linesFilled)
            ' Text longer than the box is cut to its fitting prefix. A Nothing PrintText raises an
            ' exception inside the Try, which sends control to the handler below.
            drawText = PrintText.Substring(0, charsFitted)
            Dim rectangle As New Drawing.RectangleF(CInt(v_Rect_PAPER_LEFT), Cur_Position_Y, CInt(v_Rect_PAPER_WIDTH), stringSize.Height)
            ' The draw uses the same character-trimming format as the measurement, so the lines
            ' break where the measurement placed them.
            e.Graphics.DrawString(drawText, Me.v_Font_Bold_1, Drawing.Brushes.Black, rectangle, drawFormat)

            If var_DrawRectangle = True Then
                Dim Rec1 As New cls_print_RECTANGLE(rectangle)
                e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec1.DrawRec)
            End If

            Cur_Position_Y += stringSize.Height

        Catch ex As Exception
            ' The cursor advance above is skipped on failure, so the next row prints where this
            ' one would have started. The exception text is logged under a fixed code.
            mod_log_ErrorFileWrite("45540000405" & vbNewLine & ex.ToString())

        End Try
    End Sub

    ''' <summary>
    ''' Centred wrapping variant: the text is measured with the character-trimming format but drawn
    ''' with strFormat_CENTERED, so the measured block is centred within the full-width box. The
    ''' cursor moves by the measured height only when no exception occurs.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_BOLD_1_Multiline_Centered(ByVal e As Drawing.Printing.PrintPageEventArgs, ByVal PrintText As String)
        Try
            Dim drawFont As Drawing.Font = v_Font_Normal

            ' Compute the Size for the area row.
            Dim dLayoutSize As New Size(v_Rect_PAPER_WIDTH, e.MarginBounds.Height - drawFont.GetHeight(e.Graphics))

            ' make trimming occur by character
            Dim drawFormat As New StringFormat()
            drawFormat.Trimming = StringTrimming.Character

            ' Variables for chars which will be printed and lines used
            Dim linesFilled, charsFitted As Integer
            Dim drawText As String

            Dim stringSize As System.Drawing.SizeF = e.Graphics.MeasureString(PrintText, v_Font_Bold_1, dLayoutSize, drawFormat, charsFitted, linesFilled)
            drawText = PrintText.Substring(0, charsFitted)
            Dim rectangle As New Drawing.RectangleF(CInt(v_Rect_PAPER_LEFT), Cur_Position_Y, CInt(v_Rect_PAPER_WIDTH), stringSize.Height)
            e.Graphics.DrawString(drawText, Me.v_Font_Bold_1, Drawing.Brushes.Black, rectangle, strFormat_CENTERED)

            If var_DrawRectangle = True Then
                Dim Rec1 As New cls_print_RECTANGLE(rectangle)
                e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec1.DrawRec)
            End If

            Cur_Position_Y += stringSize.Height

        Catch ex As Exception
            ' As in the other wrapping routines, a failure leaves the cursor in place and logs the
            ' exception under a fixed code.
            mod_log_ErrorFileWrite("45540000401" & vbNewLine & ex.ToString())

        End Try
    End Sub

    ''' <summary>
    ''' Prints bold-1 left and right cells on the shared v_Rect_Left and v_Rect_Right columns. The
    ''' right cell's height is measured from RightText itself, while the cursor advances by the left
    ''' cell's one-line height, measured from "Sample".
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_BOLD_1_LeftAndRight(ByVal e As Drawing.Printing.PrintPageEventArgs, ByVal LeftText As String, ByVal RightText As String)
        v_Rect_Left.Y = Cur_Position_Y
        v_Rect_Left.Height = e.Graphics.MeasureString("Sample", Me.v_Font_Bold_1).Height
        e.Graphics.DrawString(LeftText, Me.v_Font_Bold_1, Drawing.Brushes.Black, v_Rect_Left, strFormat_LEFT)

        v_Rect_Right.Y = Cur_Position_Y
        v_Rect_Right.Height = e.Graphics.MeasureString(RightText, Me.v_Font_Bold_1).Height
        e.Graphics.DrawString(RightText, Me.v_Font_Bold_1, Drawing.Brushes.Black, v_Rect_Right, strFormat_RIGHT)

        If var_DrawRectangle = True Then
            Dim Rec1 As New cls_print_RECTANGLE(v_Rect_Left)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec1.DrawRec)

            Dim Rec2 As New cls_print_RECTANGLE(v_Rect_Right)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec2.DrawRec)
        End If

        Cur_Position_Y += v_Rect_Left.Height
    End Sub


    ''' <summary>
    ''' Gives the right text exactly its measured width, flush against the paper's right edge, and
    ''' the rest of the width, less a 10-unit gap, to the left text. Example: paper left 0, width
    ''' 280 and a right text 60 wide give a right cell at X 220 and a left cell 210 wide.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_BOLD_1_LeftAndRight_Smart(ByVal e As Drawing.Printing.PrintPageEventArgs, ByVal LeftText As String, ByVal RightText As String)
        v_Rect_Right_Smart.Y = Cur_Position_Y
        v_Rect_Right_Smart.Height = e.Graphics.MeasureString("X", Me.v_Font_Bold_1).Height
        v_Rect_Right_Smart.Width = e.Graphics.MeasureString(RightText, Me.v_Font_Bold_1).Width
        v_Rect_Right_Smart.X = (v_Rect_PAPER_LEFT + v_Rect_PAPER_WIDTH) - v_Rect_Right_Smart.Width

        v_Rect_Left_Smart.X = v_Rect_PAPER_LEFT
        v_Rect_Left_Smart.Y = Cur_Position_Y
        v_Rect_Left_Smart.Width = v_Rect_PAPER_WIDTH - v_Rect_Right_Smart.Width - 10.0 ' filing space
        v_Rect_Left_Smart.Height = e.Graphics.MeasureString("X", Me.v_Font_Bold_1).Height

        ' Both cells are one bold-1 line tall, and the cursor moves by that one line after
        ' drawing.
        e.Graphics.DrawString(LeftText, Me.v_Font_Bold_1, Drawing.Brushes.Black, v_Rect_Left_Smart, strFormat_LEFT)
        e.Graphics.DrawString(RightText, Me.v_Font_Bold_1, Drawing.Brushes.Black, v_Rect_Right_Smart, strFormat_RIGHT)

        If var_DrawRectangle = True Then
            Dim Rec1 As New cls_print_RECTANGLE(v_Rect_Right_Smart)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec1.DrawRec)

            Dim Rec2 As New cls_print_RECTANGLE(v_Rect_Left_Smart)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec2.DrawRec)
        End If

        Cur_Position_Y += v_Rect_Left_Smart.Height
    End Sub
    ''' <summary>
    ''' Uses the same width split as the Smart row, but the left text wraps inside its share while
    ''' the right text stays one line at the top. The cursor moves by the left block's measured
    ''' height, so a left text wrapping to three lines makes a three-line row.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_BOLD_1_LeftAndRight_Smart_Multiline_Left(ByVal e As Drawing.Printing.PrintPageEventArgs, ByVal LeftText As String, ByVal RightText As String)
        v_Rect_Right_Smart.Y = Cur_Position_Y
        v_Rect_Right_Smart.Height = e.Graphics.MeasureString("X", Me.v_Font_Bold_1).Height
        v_Rect_Right_Smart.Width = e.Graphics.MeasureString(RightText, Me.v_Font_Bold_1).Width
        v_Rect_Right_Smart.X = (v_Rect_PAPER_LEFT + v_Rect_PAPER_WIDTH) - v_Rect_Right_Smart.Width

        v_Rect_Left_Smart.X = v_Rect_PAPER_LEFT
        v_Rect_Left_Smart.Y = Cur_Position_Y
        v_Rect_Left_Smart.Width = v_Rect_PAPER_WIDTH - v_Rect_Right_Smart.Width - 10.0
        v_Rect_Left_Smart.Height = e.Graphics.MeasureString("X", Me.v_Font_Bold_1).Height

        Dim drawFont_Left As Drawing.Font = v_Font_Bold_1
        ' The layout box is the left share's width by one bold-1 line less than the margin height,
        ' matching the other wrapping routines.
        Dim dLayoutSize As New SizeF(v_Rect_Left_Smart.Width, e.MarginBounds.Height - drawFont_Left.GetHeight(e.Graphics))

        Dim drawFormat_Left As New StringFormat()
        drawFormat_Left.Trimming = StringTrimming.Character

        ' Variables for chars which will be printed and lines used
        Dim linesFilled_Left, charsFitted_Left As Integer
        Dim drawText_Left As String

        Dim stringSize_Left As System.Drawing.SizeF = e.Graphics.MeasureString(LeftText, v_Font_Bold_1, dLayoutSize, drawFormat_Left, charsFitted_Left, linesFilled_Left)
        ' Only the characters that fit are drawn. This routine has no Try, so an exception here,
        ' such as one from a Nothing LeftText, passes to the caller with the cursor unmoved.
        drawText_Left = LeftText.Substring(0, charsFitted_Left)

        ' The left cell's height follows the wrapped text, not the one-line
        ' v_Rect_Left_Smart.Height set above. That one-line rectangle is not used to draw the left
        ' text.
        Dim rectangle_Left As New Drawing.RectangleF(v_Rect_Left_Smart.X, Cur_Position_Y, v_Rect_Left_Smart.Width, stringSize_Left.Height)
        e.Graphics.DrawString(drawText_Left, Me.v_Font_Bold_1, Drawing.Brushes.Black, rectangle_Left, drawFormat_Left)

        e.Graphics.DrawString(RightText, Me.v_Font_Bold_1, Drawing.Brushes.Black, v_Rect_Right_Smart, strFormat_RIGHT)

        If var_DrawRectangle = True Then
            Dim Rec1 As New cls_print_RECTANGLE(v_Rect_Right_Smart)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec1.DrawRec)

            ' The left outline uses the measured rectangle, so it encloses every wrapped line.
            Dim Rec2 As New cls_print_RECTANGLE(rectangle_Left)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec2.DrawRec)
        End If

        Cur_Position_Y += stringSize_Left.Height
    End Sub

    ' INFO: FULL LINIJA BOLD 2
    Private Sub WIN_DRIVER_PRINT_BOLD_2(ByVal e As Drawing.Printing.PrintPageEventArgs, ByVal PrintText As String)
        ' Bold-2 counterpart of WIN_DRIVER_PRINT_BOLD_1: one left-aligned line whose height is
        ' measured from "Sample" in v_Font_Bold_2, followed by a cursor advance of that height.
        v_Rect_FullLine.Y = Cur_Position_Y
        v_Rect_FullLine.Height = e.Graphics.MeasureString("Sample", Me.v_Font_Bold_2).Height
        e.Graphics.DrawString(PrintText, Me.v_Font_Bold_2, Drawing.Brushes.Black, v_Rect_FullLine, strFormat_LEFT)
        If var_DrawRectangle = True Then
            Dim Rec1 As New cls_print_RECTANGLE(v_Rect_FullLine)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec1.DrawRec)
        End If


        Cur_Position_Y += v_Rect_FullLine.Height
    End Sub

    ''' <summary>
    ''' Prints a centred bold-2 line with the same one-line height and cursor step as the
    ''' left-aligned bold-2 line.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_BOLD_2_Centered(ByVal e As Drawing.Printing.PrintPageEventArgs, ByVal InText As String)
        v_Rect_FullLine.Y = Cur_Position_Y
        v_Rect_FullLine.Height = e.Graphics.MeasureString("Sample", Me.v_Font_Bold_2).Height
        e.Graphics.DrawString(InText, Me.v_Font_Bold_2, Drawing.Brushes.Black, v_Rect_FullLine, strFormat_CENTERED)
        If var_DrawRectangle = True Then
            Dim Rec1 As New cls_print_RECTANGLE(v_Rect_FullLine)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec1.DrawRec)
        End If

        Cur_Position_Y += v_Rect_FullLine.Height
    End Sub

    ''' <summary>
    ''' Prints a right-aligned bold-2 line whose height is measured from "X" in the bold-2 font,
    ''' giving a single-line step.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_BOLD_2_RightAlign(ByVal e As Drawing.Printing.PrintPageEventArgs, ByVal InText As String)
        v_Rect_FullLine.Y = Cur_Position_Y
        v_Rect_FullLine.Height = e.Graphics.MeasureString("X", Me.v_Font_Bold_2).Height
        e.Graphics.DrawString(InText, Me.v_Font_Bold_2, Drawing.Brushes.Black, v_Rect_FullLine, strFormat_RIGHT)

        If var_DrawRectangle = True Then
            Dim Rec1 As New cls_print_RECTANGLE(v_Rect_FullLine)
            e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec1.DrawRec)
        End If


        Cur_Position_Y += v_Rect_FullLine.Height
    End Sub
    ''' <summary>
    ''' Bold-2 version of the wrapping routine. It measures against the paper width and the margin
    ''' height less one line, draws only the fitting prefix, and advances by the measured height. On
    ''' failure it logs the exception and leaves the cursor unmoved.
    ''' </summary>
    Private Sub WIN_DRIVER_PRINT_BOLD_2_Multiline(ByVal e As Drawing.Printing.PrintPageEventArgs, ByVal PrintText As String)
        Try
            Dim drawFont As Drawing.Font = v_Font_Bold_2

            ' Compute the Size for the area row.
            Dim dLayoutSize As New Size(v_Rect_PAPER_WIDTH, e.MarginBounds.Height - drawFont.GetHeight(e.Graphics))

            ' make trimming occur by character
            Dim drawFormat As New StringFormat()
            drawFormat.Trimming = StringTrimming.Character

            ' Variables for chars which will be printed and lines used
            Dim linesFilled, charsFitted As Integer
            Dim drawText As String

            ' charsFitted and the returned height both come from this measurement, so the
            ' truncation and the cursor step below agree with each other.
            Dim stringSize As System.Drawing.SizeF = e.Graphics.MeasureString(PrintText, v_Font_Bold_2, dLayoutSize, drawFormat, charsFitted, linesFilled)
            drawText = PrintText.Substring(0, charsFitted)
            Dim rectangle As New Drawing.RectangleF(CInt(v_Rect_PAPER_LEFT), Cur_Position_Y, CInt(v_Rect_PAPER_WIDTH), stringSize.Height)
            e.Graphics.DrawString(drawText, Me.v_Font_Bold_2, Drawing.Brushes.Black, rectangle, drawFormat)

            If var_DrawRectangle = True Then
                Dim Rec1 As New cls_print_RECTANGLE(rectangle)
                e.Graphics.DrawRectangle(Me.var_Pen_Rectangle, Rec1.DrawRec)
            End If

            Cur_Position_Y += stringSize.Height

        Catch ex As Exception
            mod_log_ErrorFileWrite("45540000405" & vbNewLine & ex.ToString())

        End Try
    End Sub


End Class
