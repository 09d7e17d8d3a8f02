' Builds receipt output that goes either as text to a raw printer link (serial port, parallel port
' or an append-mode file) or onto a Windows print-driver page. The constructor prepares the
' parallel-port wrapper or the file stream, the open and close methods open and release the port
' in use, and every print call checks p_print_info.CurrentPRINTER_INTERFACE to choose between the
' PORT_ and WIN_DRIVER_ routines. The driver path draws on the PrintPageEventArgs stored in var_e
' and on the column rectangles, so StartPrivate_PRINTER_DRIVER_SET_ALL_CONFIG_PARAMS has to run
' for the page before any API_PRINT_ call. MAIN_PRINT_HEADER_NORMAL is one such caller: it turns
' configuration data into the header lines printed at the top of every document.
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports System.Text
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices


Partial Public Class cls_print_PRINTER_POS

    ''' <summary>
    ''' Prints the header in a fixed order: object type, object name, object address, company name,
    ''' company address, OIB, the optional owner, phone and fax lines, then two free header texts.
    ''' Each item prints only when it has a value, and it is centered or left-aligned according to
    ''' the one CENTERED_HEADER flag. A blank line follows the block.
    ''' </summary>
    Sub MAIN_PRINT_HEADER_NORMAL()
        '**********
        '**Ispis zaglavlja na svim dokumentima
        '**********
        Try
            Dim varObjekt_Address As String
            Dim varTrgovac_Address As String
            ' The address takes the form "street number, postcode place". When every part is empty
            ' the result is still " ,  " and not an empty string, so the emptiness test further
            ' down has to trim spaces and commas.
            varObjekt_Address = varConfig_LICENCE_WORK.str_CONFIG_ObjectAddress_Name + " " + _
                varConfig_LICENCE_WORK.str_CONFIG_ObjectAddress_Broj + ", " + _
                varConfig_LICENCE_WORK.str_CONFIG_ObjectPlace_PostanskiBroj + " " + _
                varConfig_LICENCE_WORK.str_CONFIG_ObjectPlace_Name

            varTrgovac_Address = varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Name + " " + _
            varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Broj + ", " + _
            varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_PostanskiBroj + " " + _
            varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_Name

            If varConfig_LICENCE_WORK.str_CONFIG_ObjectType <> "" Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_HEADER = True Then
                    API_PRINT_NORMAL_Multiline_Centered(varConfig_LICENCE_WORK.str_CONFIG_ObjectType)
                Else
                    API_PRINT_NORMAL_Multiline(varConfig_LICENCE_WORK.str_CONFIG_ObjectType)
                End If
            End If
            If varConfig_LICENCE_WORK.str_CONFIG_ObjectName <> "" Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_HEADER = True Then
                    API_PRINT_NORMAL_Multiline_Centered(varConfig_LICENCE_WORK.str_CONFIG_ObjectName)
                Else
                    API_PRINT_NORMAL_Multiline(varConfig_LICENCE_WORK.str_CONFIG_ObjectName)
                End If
            End If
            ' The object address prints only when it differs from the company address, so a shop
            ' at the company's own seat does not show its address twice. When both addresses are
            ' built entirely from empty parts they are equal and this line is skipped.
            If varObjekt_Address <> varTrgovac_Address Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_HEADER = True Then
                    API_PRINT_NORMAL_Multiline_Centered(varObjekt_Address)
                Else
                    API_PRINT_NORMAL_Multiline(varObjekt_Address)
                End If
            End If
            If varConfig_LICENCE_WORK.str_CONFIG_CompanyName <> "" Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_HEADER = True Then
                    API_PRINT_NORMAL_Multiline_Centered(varConfig_LICENCE_WORK.str_CONFIG_CompanyName)
                Else
                    API_PRINT_NORMAL_Multiline(varConfig_LICENCE_WORK.str_CONFIG_CompanyName)
                End If
            End If
            ' Trimming spaces and commas reduces an address built only from empty parts (" ,  ")
            ' to "", so no line made of separators alone is printed.
            If varTrgovac_Address.Trim(" "c, ","c) <> "" Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_HEADER = True Then
                    API_PRINT_NORMAL_Multiline_Centered(varTrgovac_Address)
                Else
                    API_PRINT_NORMAL_Multiline(varTrgovac_Address)
                End If
            End If
            If varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB <> "" Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_HEADER = True Then
                    API_PRINT_NORMAL_Multiline_Centered(str_PRINT_OIB & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB)
                Else
                    API_PRINT_NORMAL_Multiline(str_PRINT_OIB & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB)
                End If
            End If

            ' Owner, phone and fax lines each need both their SHOW flag and a non-empty value. A
            ' value that is set but has its flag off stays hidden.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_HEADER_SHOW_COMPANY_VLASNIK = True Then
                If varConfig_LICENCE_WORK.str_CONFIG_CompanyDirector <> "" Then
                    If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_HEADER = True Then
                        API_PRINT_NORMAL_Multiline_Centered(str_PRINT_VLASNIK & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyDirector)
                    Else
                        API_PRINT_NORMAL_Multiline(str_PRINT_VLASNIK & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyDirector)
                    End If
                End If
            End If
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_HEADER_SHOW_COMPANY_TEL = True Then
                If varConfig_LICENCE_WORK.str_CONFIG_CompanyTel <> "" Then
                    If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_HEADER = True Then
                        API_PRINT_NORMAL_Multiline_Centered(str_PRINT_TEL & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyTel)
                    Else
                        API_PRINT_NORMAL_Multiline(str_PRINT_TEL & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyTel)
                    End If
                End If
            End If
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_HEADER_SHOW_COMPANY_FAX = True Then
                If varConfig_LICENCE_WORK.str_CONFIG_CompanyFax <> "" Then
                    If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_HEADER = True Then
                        API_PRINT_NORMAL_Multiline_Centered(str_PRINT_FAX & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyFax)
                    Else
                        API_PRINT_NORMAL_Multiline(str_PRINT_FAX & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyFax)
                    End If
                End If
            End If
            ' The two free header texts come from the print options rather than the licence data
            ' and always follow the company details.
            If varConfig_PRINT_OPTIONS.Config_TEXT_ZAGLAVLJE_1 <> "" Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_HEADER = True Then
                    API_PRINT_NORMAL_Multiline_Centered(varConfig_PRINT_OPTIONS.Config_TEXT_ZAGLAVLJE_1)
                Else
                    API_PRINT_NORMAL_Multiline(varConfig_PRINT_OPTIONS.Config_TEXT_ZAGLAVLJE_1)
                End If
            End If
            If varConfig_PRINT_OPTIONS.Config_TEXT_ZAGLAVLJE_2 <> "" Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_HEADER = True Then
                    API_PRINT_NORMAL_Multiline_Centered(varConfig_PRINT_OPTIONS.Config_TEXT_ZAGLAVLJE_2)
                Else
                    API_PRINT_NORMAL_Multiline(varConfig_PRINT_OPTIONS.Config_TEXT_ZAGLAVLJE_2)
                End If
            End If

            ' This blank line separates the header from the document body that comes next.
            API_PRINT_NORMAL_Enter()

        Catch ex As Exception
            ' Any exception stops the header at that point, so lines already sent remain printed
            ' and the rest are skipped. The error is written to the log file with this fixed code
            ' and the exception text.
            mod_log_ErrorFileWrite("474243337" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the settings and prepares only the links that must exist before opening. For LPT the
    ''' wrapper gets "LPT" plus the port number, so port 1 gives "LPT1". For FILE the output file is
    ''' opened here. COM and DRIVER get nothing here, because the serial port is created in
    ''' StartOption_PRINT_INTERFACE_OPEN. A failure is logged, and the object is still constructed
    ''' without its link.
    ''' </summary>
    Sub New(inPrintInfo As cls_settings_printer_pos_racun)
        Try

            p_print_info = inPrintInfo

            Select Case p_print_info.CurrentPRINTER_INTERFACE
                Case Enum_PrintInterface.COM

                Case Enum_PrintInterface.LPT
                    p_paralel = New cls_print_LPT_API("LPT" & inPrintInfo.CurrentPRINTER_PORT.ToString)
                Case Enum_PrintInterface.FILE
                    ' FileMode.Append creates the file if it is missing and places writes at its
                    ' end, so each print adds to earlier output. FileShare.ReadWrite lets other
                    ' processes open the file while it is held.
                    p_Stream = New FileStream(app_directory + "\" + str_CONFIG_FILE_NAME_Print, FileMode.Append, FileAccess.Write, FileShare.ReadWrite)
                    p_StreamWriter = New StreamWriter(p_Stream)
                Case Enum_PrintInterface.DRIVER

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("474200001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the link before printing. For COM a new SerialPort is created on every call. FILE was
    ''' already opened in the constructor, and the DRIVER path needs no link. An open failure is
    ''' only logged, so later writes then meet a closed or missing port.
    ''' </summary>
    Private Sub StartOption_PRINT_INTERFACE_OPEN()
        Try

            Select Case p_print_info.CurrentPRINTER_INTERFACE
                Case Enum_PrintInterface.COM
                    p_serial = New SerialPort
                    ' Code page 852 is the DOS Central European code page. Strings passed to
                    ' SerialPort.Write are turned into bytes of that code page, so non-ASCII
                    ' letters reach the printer as single bytes.
                    p_serial.Encoding = System.Text.Encoding.GetEncoding(852)


                    ' The port name is "COM" plus the configured number, so port 3 gives "COM3".
                    ' The speed comes from the settings as well.
                    p_serial.PortName = "COM" & p_print_info.CurrentPRINTER_PORT.ToString
                    ' A 10000-byte write buffer can hold a whole receipt's text, so Write calls do
                    ' not wait for a slow printer to drain the buffer.
                    p_serial.WriteBufferSize = 10000
                    p_serial.BaudRate = p_print_info.CurrentPRINTER_PORT_SPEED
                    p_serial.RtsEnable = True
                    p_serial.Open()
                Case Enum_PrintInterface.LPT
                    p_paralel.Open()
                Case Enum_PrintInterface.FILE

                Case Enum_PrintInterface.DRIVER
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("474200002" & vbNewLine & ex.ToString)

        End Try


    End Sub


    ''' <summary>
    ''' Releases the link opened for printing. For FILE, closing the StreamWriter also closes the
    ''' FileStream under it. Errors, such as closing a port that never opened, are logged and not
    ''' rethrown.
    ''' </summary>
    Private Sub StartOption_PRINT_INTERFACE_CLOSE()
        Try

            Select Case p_print_info.CurrentPRINTER_INTERFACE
                Case Enum_PrintInterface.COM
                    p_serial.Close()
                Case Enum_PrintInterface.LPT
                    p_paralel.Close()
                Case Enum_PrintInterface.FILE
                    p_StreamWriter.Close()
                Case Enum_PrintInterface.DRIVER

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("474200003" & vbNewLine & ex.ToString)

        End Try

    End Sub


    ''' <summary>
    ''' var_PageMargins, var_DrawRectangle and var_Pen_Rectangle hold the defaults shown here.
    ''' Nothing in this file reads them or changes them.
    ''' </summary>
    Private var_PageMargins As Integer = 0


    Private var_DrawRectangle As Boolean = False
    Private var_Pen_Rectangle As Pen = Pens.Red

    Private Cur_Position_Y As Integer = 0


    ''' <summary>
    ''' Defaults that stay in use until StartPrivate_PRINTER_DRIVER_SET_ALL_CONFIG_PARAMS replaces
    ''' them from the settings or from the page.
    ''' </summary>
    Private v_Rect_PAPER_WIDTH As Integer = 100
    Private v_Rect_PAPER_LEFT As Integer = 0

    ''' <summary>
    ''' Column areas for the driver path. Only X and Width are set per page. Y and Height are left
    ''' at zero there.
    ''' </summary>
    Private v_Rect_FullLine As New RectangleF
    Private v_Rect_Left As New RectangleF
    Private v_Rect_Right As New RectangleF
    Private v_Rect_Left_Smart As New RectangleF
    Private v_Rect_Right_Smart As New RectangleF

    Private v_Rect_Left_Big As New RectangleF
    Private v_Rect_Right_Small As New RectangleF

    Private v_Rect_3Col_1 As New RectangleF
    Private v_Rect_3Col_2 As New RectangleF
    Private v_Rect_3Col_3 As New RectangleF

    Private v_Rect_4Col_1 As New RectangleF
    Private v_Rect_4Col_2 As New RectangleF
    Private v_Rect_4Col_3 As New RectangleF
    Private v_Rect_4Col_4 As New RectangleF

    Private v_Rect_4_Right_Col_1 As New RectangleF
    Private v_Rect_4_Right_Col_2 As New RectangleF
    Private v_Rect_4_Right_Col_3 As New RectangleF
    Private v_Rect_4_Right_Col_4 As New RectangleF

    Private v_Rect_Image As New RectangleF

    Private v_Rect_ImgAndText_Image As New RectangleF
    Private v_Rect_ImgAndText_Text As New RectangleF

    Dim strFormat_CENTERED As New StringFormat
    Dim strFormat_LEFT As New StringFormat
    Dim strFormat_RIGHT As New StringFormat


    ''' <summary>
    ''' Prepares the driver path for one page. It stores e for every later API_PRINT_ call, takes
    ''' the width and left edge from the custom settings or from the page's margin bounds, and
    ''' splits that width into the column rectangles. Example for width 280 and left 10: the unit is
    ''' 14, Left is 140 wide and Right starts at 150 with 140, Left_Big is 224 and Right_Small is
    ''' 56, 3Col is 140/70/70, 4Col is 140/42/42/56 and 4_Right is 98/56/56/70.
    ''' </summary>
    Private Sub StartPrivate_PRINTER_DRIVER_SET_ALL_CONFIG_PARAMS(e As System.Drawing.Printing.PrintPageEventArgs)
        var_e = e

        If p_print_info.WinCurrentPRINTER_Dimensions_Use_Custom = True Then
            v_Rect_PAPER_WIDTH = p_print_info.WinCurrentPRINTER_Dimensions_WIDTH
            v_Rect_PAPER_LEFT = p_print_info.WinCurrentPRINTER_Dimensions_LEFT_MARGIN
        Else
            v_Rect_PAPER_WIDTH = e.MarginBounds.Width
            v_Rect_PAPER_LEFT = e.MarginBounds.Left
        End If

        ' The unit is one twentieth of the paper width. CInt rounds halves to the nearest even
        ' number, so a width of 290 gives 14.5 and then 14. The fixed columns are whole multiples
        ' of this unit, and the last column of each layout takes whatever is left, so the row
        ' still ends exactly at the paper's right edge.
        Dim varWith_1Char As Integer = CInt(v_Rect_PAPER_WIDTH / 20)
        v_Rect_FullLine.X = v_Rect_PAPER_LEFT
        v_Rect_FullLine.Y = 0
        v_Rect_FullLine.Width = v_Rect_PAPER_WIDTH
        v_Rect_FullLine.Height = 0

        v_Rect_Left.X = v_Rect_PAPER_LEFT
        v_Rect_Left.Y = 0
        v_Rect_Left.Width = CInt(v_Rect_PAPER_WIDTH / 2)
        v_Rect_Left.Height = 0

        v_Rect_Right.X = v_Rect_PAPER_LEFT + v_Rect_Left.Width
        v_Rect_Right.Y = 0
        ' The right half's width is measured back from the right edge, not taken as a second half.
        ' So CInt rounding is absorbed: a width of 281 gives a left half of 140 (140.5 rounded to
        ' even) and a right half of 141.
        v_Rect_Right.Width = (v_Rect_PAPER_LEFT + v_Rect_PAPER_WIDTH) - v_Rect_Right.X
        v_Rect_Right.Height = 0

        v_Rect_Left_Smart.X = v_Rect_PAPER_LEFT
        v_Rect_Left_Smart.Y = 0
        v_Rect_Left_Smart.Width = CInt(v_Rect_PAPER_WIDTH / 2)
        v_Rect_Left_Smart.Height = 0

        ' With these values the Smart pair has the same geometry as the plain Left and Right pair,
        ' because it reuses v_Rect_Left.Width and v_Rect_Right.X.
        v_Rect_Right_Smart.X = v_Rect_PAPER_LEFT + v_Rect_Left.Width
        v_Rect_Right_Smart.Y = 0
        v_Rect_Right_Smart.Width = (v_Rect_PAPER_LEFT + v_Rect_PAPER_WIDTH) - v_Rect_Right.X
        v_Rect_Right_Smart.Height = 0

        v_Rect_Left_Big.X = v_Rect_PAPER_LEFT
        v_Rect_Left_Big.Y = 0
        v_Rect_Left_Big.Width = CInt(v_Rect_PAPER_WIDTH * 4 / 5)
        v_Rect_Left_Big.Height = 0

        v_Rect_Right_Small.X = v_Rect_PAPER_LEFT + v_Rect_Left_Big.Width
        v_Rect_Right_Small.Y = 0
        v_Rect_Right_Small.Width = (v_Rect_PAPER_LEFT + v_Rect_PAPER_WIDTH) - v_Rect_Right_Small.X
        v_Rect_Right_Small.Height = 0

        v_Rect_3Col_1.X = v_Rect_PAPER_LEFT
        v_Rect_3Col_1.Y = 0
        v_Rect_3Col_1.Width = 10 * varWith_1Char
        v_Rect_3Col_1.Height = 0

        v_Rect_3Col_2.X = v_Rect_PAPER_LEFT + v_Rect_3Col_1.Width
        v_Rect_3Col_2.Y = 0
        v_Rect_3Col_2.Width = 5 * varWith_1Char
        v_Rect_3Col_2.Height = 0


        ' The third column starts after the first two (10 and 5 units) and fills the remaining
        ' width.
        v_Rect_3Col_3.X = v_Rect_PAPER_LEFT + v_Rect_3Col_1.Width + v_Rect_3Col_2.Width
        v_Rect_3Col_3.Y = 0
        v_Rect_3Col_3.Width = v_Rect_PAPER_WIDTH - v_Rect_3Col_1.Width - v_Rect_3Col_2.Width
        v_Rect_3Col_3.Height = 0

        v_Rect_4Col_1.X = v_Rect_PAPER_LEFT
        v_Rect_4Col_1.Y = 0
        v_Rect_4Col_1.Width = 10 * varWith_1Char
        v_Rect_4Col_1.Height = 0

        v_Rect_4Col_2.X = v_Rect_PAPER_LEFT + v_Rect_4Col_1.Width
        v_Rect_4Col_2.Y = 0
        v_Rect_4Col_2.Width = 3 * varWith_1Char
        v_Rect_4Col_2.Height = 0


        v_Rect_4Col_3.X = v_Rect_PAPER_LEFT + v_Rect_4Col_1.Width + v_Rect_4Col_2.Width
        v_Rect_4Col_3.Y = 0
        v_Rect_4Col_3.Width = 3 * varWith_1Char
        v_Rect_4Col_3.Height = 0

        ' The fourth column starts after 10 + 3 + 3 units and takes the rest of the width.
        v_Rect_4Col_4.X = v_Rect_PAPER_LEFT + v_Rect_4Col_1.Width + v_Rect_4Col_2.Width + v_Rect_4Col_3.Width
        v_Rect_4Col_4.Y = 0
        v_Rect_4Col_4.Width = v_Rect_PAPER_WIDTH - v_Rect_4Col_1.Width - v_Rect_4Col_2.Width - v_Rect_4Col_3.Width
        v_Rect_4Col_4.Height = 0

        v_Rect_4_Right_Col_1.X = v_Rect_PAPER_LEFT
        v_Rect_4_Right_Col_1.Y = 0
        v_Rect_4_Right_Col_1.Width = 7 * varWith_1Char
        v_Rect_4_Right_Col_1.Height = 0

        v_Rect_4_Right_Col_2.X = v_Rect_PAPER_LEFT + v_Rect_4_Right_Col_1.Width
        v_Rect_4_Right_Col_2.Y = 0
        v_Rect_4_Right_Col_2.Width = 4 * varWith_1Char
        v_Rect_4_Right_Col_2.Height = 0

        v_Rect_4_Right_Col_3.X = v_Rect_PAPER_LEFT + v_Rect_4_Right_Col_1.Width + v_Rect_4_Right_Col_2.Width
        v_Rect_4_Right_Col_3.Y = 0
        v_Rect_4_Right_Col_3.Width = 4 * varWith_1Char
        v_Rect_4_Right_Col_3.Height = 0

        ' In this variant the first column is narrower (7 units), which leaves the last column
        ' wider for the right-hand values.
        v_Rect_4_Right_Col_4.X = v_Rect_PAPER_LEFT + v_Rect_4_Right_Col_1.Width + v_Rect_4_Right_Col_2.Width + v_Rect_4_Right_Col_3.Width
        v_Rect_4_Right_Col_4.Y = 0
        v_Rect_4_Right_Col_4.Width = v_Rect_PAPER_WIDTH - v_Rect_4_Right_Col_1.Width - v_Rect_4_Right_Col_2.Width - v_Rect_4_Right_Col_3.Width
        v_Rect_4_Right_Col_4.Height = 0

    End Sub

    ''' <summary>
    ''' Sends the printer's normal-text control sequence from the print settings over COM or LPT,
    ''' returning the printer to normal text. FILE and DRIVER output receive nothing.
    ''' </summary>
    Private Sub API_PRINT_RESET()
        Select Case p_print_info.CurrentPRINTER_INTERFACE
            Case Enum_PrintInterface.COM
                p_serial.Write(p_print_info.PrintSettingsObj.CONTROL_TextNormal)
            Case Enum_PrintInterface.LPT
                p_paralel.Write(p_print_info.PrintSettingsObj.CONTROL_TextNormal)
            Case Enum_PrintInterface.FILE
            Case Enum_PrintInterface.DRIVER
        End Select
    End Sub


    ''' <summary>
    ''' Sets the pattern the API_PRINT_ methods below follow: DRIVER draws with the stored var_e,
    ''' and every other interface writes through the matching PORT_ routine. The port branch then
    ''' adds PORT_PRINT_NORMAL_Enter so that each call ends its own text line.
    ''' </summary>
    Private Sub API_PRINT_NORMAL(PrintText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_NORMAL(var_e, PrintText)
        Else
            PORT_PRINT_NORMAL(PrintText)
            PORT_PRINT_NORMAL_Enter()
        End If

    End Sub
    Private Sub API_PRINT_NORMAL_Centered(PrintText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_NORMAL_Centered(var_e, PrintText)
        Else
            PORT_PRINT_NORMAL_Centered(PrintText)
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub

    Private Sub API_PRINT_NORMAL_RightAlign(PrintText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_NORMAL_RightAlign(var_e, PrintText)
        Else
            PORT_PRINT_NORMAL_RightAlign(PrintText)
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub

    Private Sub API_PRINT_NORMAL_Multiline(PrintText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_NORMAL_Multiline(var_e, PrintText)
        Else
            PORT_PRINT_NORMAL_Multiline(PrintText)
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub

    Private Sub API_PRINT_NORMAL_Multiline_Centered(PrintText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_NORMAL_Multiline_Centered(var_e, PrintText)
        Else
            PORT_PRINT_NORMAL_Multiline_Centered(PrintText)
            PORT_PRINT_NORMAL_Enter()
        End If

    End Sub

    Private Sub API_PRINT_NORMAL_LeftAndRight(LeftText As String, RightText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_NORMAL_LeftAndRight(var_e, LeftText, RightText)
        Else
            PORT_PRINT_NORMAL_LeftAndRight(LeftText, RightText)
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub

    Private Sub API_PRINT_NORMAL_LeftAndRight_RightAlign(LeftText As String, RightText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_NORMAL_LeftAndRight_RightAlign(var_e, LeftText, RightText)
        Else
            PORT_PRINT_NORMAL_LeftAndRight_RightAlign(LeftText, RightText)
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub


    ''' <summary>
    ''' Only the driver draws a "smart" layout. Port output falls back to the plain left-and-right
    ''' routine.
    ''' </summary>
    Private Sub API_PRINT_NORMAL_LeftAndRight_Smart(LeftText As String, RightText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_NORMAL_LeftAndRight_Smart(var_e, LeftText, RightText)
        Else
            PORT_PRINT_NORMAL_LeftAndRight(LeftText, RightText)
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub
    ''' <summary>
    ''' As with the smart variant, port output ignores the multi-line left handling and prints a
    ''' plain left-and-right line.
    ''' </summary>
    Private Sub API_PRINT_NORMAL_LeftAndRight_Smart_Multiline_Left(LeftText As String, RightText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_NORMAL_LeftAndRight_Smart_Multiline_Left(var_e, LeftText, RightText)
        Else
            PORT_PRINT_NORMAL_LeftAndRight(LeftText, RightText)
            PORT_PRINT_NORMAL_Enter()
        End If

    End Sub
    ''' <summary>
    ''' Ports use their own left-and-right multi-line routine. The driver wraps both sides.
    ''' </summary>
    Private Sub API_PRINT_NORMAL_LeftAndRight_Multiline_Both(LeftText As String, RightText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_NORMAL_LeftAndRight_Multiline_Both(var_e, LeftText, RightText)
        Else
            PORT_PRINT_NORMAL_LeftAndRight_Multiline(LeftText, RightText)
            PORT_PRINT_NORMAL_Enter()
        End If

    End Sub


    Private Sub API_PRINT_NORMAL_3_Columns(Col1Text As String, Col2Text As String, Col3Text As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_NORMAL_3_Columns(var_e, Col1Text, Col2Text, Col3Text)
        Else
            PORT_PRINT_NORMAL_3_Columns(Col1Text, Col2Text, Col3Text)
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub

    Private Sub API_PRINT_NORMAL_3_Columns_RightAlign(Col1Text As String, Col2Text As String, Col3Text As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_NORMAL_3_Columns_RightAlign(var_e, Col1Text, Col2Text, Col3Text)
        Else
            PORT_PRINT_NORMAL_3_Columns_RightAlign(Col1Text, Col2Text, Col3Text)
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub

    Private Sub API_PRINT_NORMAL_4_Columns(Col1Text As String, Col2Text As String, Col3Text As String, Col4Text As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_NORMAL_4_Columns(var_e, Col1Text, Col2Text, Col3Text, Col4Text)
        Else
            PORT_PRINT_NORMAL_4_Columns(Col1Text, Col2Text, Col3Text, Col4Text)
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub
    Private Sub API_PRINT_NORMAL_4_Columns_RightAlign(Col1Text As String, Col2Text As String, Col3Text As String, Col4Text As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_NORMAL_4_Columns_RightAlign(var_e, Col1Text, Col2Text, Col3Text, Col4Text)
        Else
            PORT_PRINT_NORMAL_4_Columns_RightAlign(Col1Text, Col2Text, Col3Text, Col4Text)
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub

    ''' <summary>
    ''' Draws a separator line across the full width, either on the driver page or as port output
    ''' followed by a line end.
    ''' </summary>
    Private Sub API_PRINT_NORMAL_Line_Full()
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_NORMAL_Line_Full(var_e)
        Else
            PORT_PRINT_NORMAL_Line_Full()
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub

    Private Sub API_PRINT_NORMAL_Line_Right()
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_NORMAL_Line_Right(var_e)
        Else
            PORT_PRINT_NORMAL_Line_Right()
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub

    ''' <summary>
    ''' This method emits only the line end, with no text, so it gives exactly one blank line. The
    ''' other wrappers already end their own lines.
    ''' </summary>
    Private Sub API_PRINT_NORMAL_Enter()
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_NORMAL_Enter(var_e)
        Else
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub

    ''' <summary>
    ''' The DRIVER branch is empty, so on a driver page this call does nothing. Ports get the feed
    ''' output and then a line end.
    ''' </summary>
    Private Sub API_PRINT_NORMAL_Enter_Feed()
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
        Else
            PORT_PRINT_NORMAL_Enter_Feed()
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub


    ''' <summary>
    ''' Prints bold text. Like the other wrappers, the port branch ends the line itself after the
    ''' text.
    ''' </summary>
    Private Sub API_PRINT_BOLD_1(PrintText As String)
        If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
            WIN_DRIVER_PRINT_BOLD_1(var_e, PrintText)
        Else
            PORT_PRINT_BOLD_1(PrintText)
            PORT_PRINT_NORMAL_Enter()
        End If
    End Sub

End Class
