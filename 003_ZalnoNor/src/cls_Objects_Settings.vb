' Defines three data holders: a palette of skin colors, a record of before/after values for a
' bill, and a serializable list of order-printer settings. The printer settings class keeps two
' collections in step by position: PrinterInfoArrayList holds the full printer info objects, and
' PrintersList holds one display row per object in the same order. Printer_Add, Printer_Update and
' Printer_Remove change both collections together and keep the PosIndex column equal to each row's
' position. The description column is built by GetPrinterDescription, which picks one builder per
' printer interface and joins localized labels from mod_LANGUAGE with the printer's values.
Imports System.Windows.Forms.ScrollBar
Imports System.IO

''' <summary>
''' Skin palette made only of public Color fields, with no logic of its own. Each field holds the
''' Color default, Color.Empty, until it is set. Fields ending in _1 and _2 come in pairs for one
''' element; nothing here says how the two colors are combined.
''' </summary>
Public Class cls_skins_USER_CONTROLS

    Public Main_Panel_BackColor_1 As Color
    Public Main_Panel_BackColor_2 As Color

    Public Main_Panel2_BackColor_1 As Color
    Public Main_Panel2_BackColor_2 As Color

    Public Labels_ForeColor_Static As Color
    Public Labels_ForeColor_Static_2 As Color
    Public Labels_ForeColor_Static_3 As Color
    
    Public Labels_ForeColor_Main As Color
    Public Labels_ForeColor_Popust As Color
    Public Labels_ForeColor_Error As Color
    Public Labels_ForeColor_F_Options As Color

    Public Grid_Color As Color
    Public Grid_ColHeaderBackColor As Color
    Public Grid_ColHeaderForeColor As Color
    Public Grid_RowBackColor As Color
    Public Grid_RowForeColor As Color
    Public Grid_RowAlterBackColor As Color
    Public Grid_RowAlterForeColor As Color
    Public Grid_RowSelectedBackColor As Color
    Public Grid_RowSelectedForeColor As Color
    Public Grid_RowOrderedForeColor As Color
    Public Grid_RowOrderedBackColor As Color

    Public Grid_RowSelected_OrderedForeColor As Color
    Public Grid_RowSelected_OrderedbackColor As Color

    Public Grid_Scroolbar_ForeColor As Color

    Public Grid_PC_ColHeaderBackColor As Color
    Public Grid_PC_ColHeaderBackColor2 As Color
    Public Grid_PC_ColHeaderForeColor As Color
    Public Grid_PC_RowBackColor As Color
    Public Grid_PC_RowForeColor As Color
    Public Grid_PC_RowBorderColor As Color
    Public Grid_PC_CellBorderColor As Color
    Public Grid_PC_RowSelectedBackColor_1 As Color
    Public Grid_PC_RowSelectedBackColor_2 As Color
    Public Grid_PC_RowSelectedForeColor As Color
    Public Grid_PC_AddRowSelectedBackColor_1 As Color
    Public Grid_PC_AddRowSelectedBackColor_2 As Color
    Public Grid_PC_AddRowSelectedForeColor As Color
    Public Grid_PC_CellSelectedBackColor_1 As Color
    Public Grid_PC_CellSelectedBackColor_2 As Color
    Public Grid_PC_CellSelectedForeColor As Color
    Public Grid_PC_RowOrderedForeColor As Color
    Public Grid_PC_RowOrderedBackColor As Color
    Public Grid_PC_Scroolbar_ForeColor As Color


    Public Utab_Ter_Panel_BackColor As Color
    Public Utab_Ter_Button_BackColor_1 As Color
    Public Utab_Ter_Button_BackColor_2 As Color
    Public Utab_Ter_Button_ForeColor As Color
    Public Utab_Ter_Button_BackColorActive_1 As Color
    Public Utab_Ter_Button_BackColorActive_2 As Color
    Public Utab_Ter_Button_ForeColorActive As Color

    Public Btn_Ter_Stolovi_ForeColor As Color
    Public Btn_Ter_Stolovi_ForeColorPressed As Color
    Public Btn_Ter_Stolovi_ForeColorCurKonobar As Color
    Public Btn_Ter_Stolovi_ForeColorDisabled As Color

    Public Btn_BackColor_1 As Color
    Public Btn_BackColor_2 As Color
    Public Btn_ForeColor As Color
    Public Btn_BackColorPressed_1 As Color
    Public Btn_BackColorPressed_2 As Color
    Public Btn_ForeColorPressed As Color
    Public Btn_MainKonobar_BackColor_1 As Color
    Public Btn_MainKonobar_BackColor_2 As Color
    Public Btn_MainKonobar_ForeColor As Color
    Public Btn_MainKonobar_BackColorPressed_1 As Color
    Public Btn_MainKonobar_BackColorPressed_2 As Color
    Public Btn_MainKonobar_ForeColorPressed As Color

    'TOUCH
    Public TouchArtikli_Panel_BackColor As Color

    Public TouchGrupa_Btn_BackColor_1 As Color
    Public TouchGrupa_Btn_BackColor_2 As Color
    Public TouchGrupa_Btn_ForeColor As Color
    Public TouchGrupa_Btn_BackColorActive_1 As Color
    Public TouchGrupa_Btn_BackColorActive_2 As Color
    Public TouchGrupa_Btn_ForeColorActive As Color

    Public Btn_Artikli_BackColor_1 As Color
    Public Btn_Artikli_BackColor_2 As Color
    Public Btn_Artikli_ForeColor As Color
    Public Btn_Artikli_BackColorPressed_1 As Color
    Public Btn_Artikli_BackColorPressed_2 As Color
    Public Btn_Artikli_ForeColorPressed As Color

    Public Panel_Iznosi_BackColor_1 As Color
    Public Panel_Iznosi_BackColor_2 As Color
    Public Panel_Iznosi_ForeColor As Color
    Public Panel_Iznosi_ForeColor_Static As Color
    Public Panel_Iznosi_ForeColor_Discount As Color

    Public Panel_Bottom_ForeColor As Color
    Public Panel_Bottom_ForeColor_Static As Color
    Public Panel_Bottom_ForeColor_PleaseWait As Color

    Public TextBox_ForeColor As Color
    Public TextBox_BackColor As Color

    Public AdminGroupBoxes_ForeColor As Color
    Public Btn_Admin_BackColor_1 As Color
    Public Btn_Admin_BackColor_2 As Color
    Public Btn_Admin_ForeColor As Color
    Public Btn_Admin_BackColorPressed_1 As Color
    Public Btn_Admin_BackColorPressed_2 As Color
    Public Btn_Admin_ForeColorPressed As Color
    Public Btn_Admin_BackColorDisabled_1 As Color
    Public Btn_Admin_BackColorDisabled_2 As Color
    Public Btn_Admin_ForeColorDisabled As Color
    Public Btn_Admin_BackColorGotFocus_1 As Color
    Public Btn_Admin_BackColorGotFocus_2 As Color
    Public Btn_Admin_ForeColorGotFocus As Color
    Public Btn_Admin_BackColorGotFocusDisabled_1 As Color
    Public Btn_Admin_BackColorGotFocusDisabled_2 As Color
    Public Btn_Admin_ForeColorGotFocusDisabled As Color

    Public Toolbar_BackColor As Color
    Public Toolbar_ForeColor As Color
    Public Toolbar_HotTrack_BackColor As Color
    Public Toolbar_HotTrack_BackColor2 As Color
    Public Toolbar_HotTrack_ForeColor As Color
    Public Toolbar_IconArea_BackColor As Color

    Public Btn_VK_uc_BackColor_1 As Color
    Public Btn_VK_uc_BackColor_2 As Color
    Public Btn_VK_uc_ForeColor As Color
    Public Btn_VK_uc_BackColorPressed_1 As Color
    Public Btn_VK_uc_BackColorPressed_2 As Color
    Public Btn_VK_uc_ForeColorPressed As Color

    Public lbl_RemoteOrder_Blink_ForeColor1 As Color
    Public lbl_RemoteOrder_Blink_ForeColor2 As Color

End Class

''' <summary>
''' Plain record with no logic. Integer fields start at 0, Boolean fields at False, and the String
''' and DataTable fields at Nothing until they are assigned. The _before/_after pairs hold two
''' states of the same values (ID, Kon_ID, Use) side by side; Napomena has only a before value.
''' </summary>
Public Class cls_main_RACUN_Init
    Public Query_Kon_ID As Integer
    Public Query_Stol_ID As Integer
    Public Query_Update_Konobar As Boolean
    Public ID_before As Integer
    Public ID_after As Integer
    Public Kon_ID_before As Integer
    Public Kon_ID_after As Integer
    Public Use_before As Boolean
    Public Use_after As Boolean
    Public Napomena_before As String
    Public StavkeRacunaDTable As DataTable ' dtable hold the StavkeRacunaRowID, StavkeRacuna ID, ExportID, Query (Insert, Update, Delete)
End Class

''' <summary>
''' Marked Serializable so formatter-based serialization can persist the whole object. Every object
''' placed in PrinterInfoArrayList must also be serializable for that to succeed.
''' </summary>
<Serializable()> _
Public Class cls_settings_printer_pos_narudzba
    ''' <summary>
    ''' Row i of this table describes item i of PrinterInfoArrayList. The two collections are linked
    ''' only by position, so both must always be changed together.
    ''' </summary>
    Public PrintersList As DataTable ' DTABLE - ima kolone ArrayList_Index, MjIzdavajna ID, MjIzdavanja NAME,    Printer Interface, Printer Interface Desc.
    ''' <summary>
    ''' Holds cls_settings_printer_pos_racun objects in the same order as the rows of PrintersList.
    ''' </summary>
    Public PrinterInfoArrayList As New ArrayList

    ''' <summary>
    ''' Starts with an empty six-column table and an empty list. An exception is logged with a
    ''' numeric tag rather than thrown to the caller.
    ''' </summary>
    Public Sub New()
        Try
            PrintersList = GetEmptyPrinters_DTable()
            PrinterInfoArrayList = New ArrayList
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("419078000" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Appends a printer to the end of both collections. The new row's PosIndex is the table's row
    ''' count read before the row is added. For example, with two printers already stored, the count
    ''' is 2, so the row gets PosIndex 2, which is the same index the ArrayList gave the new item.
    ''' </summary>
    Public Sub Printer_Add(ByVal MjIzdavanjaID As Integer, ByVal MjIzdavanjaName As String, ByVal NewPrinterInfo As cls_settings_printer_pos_racun)
        Try
            PrinterInfoArrayList.Add(NewPrinterInfo)
            'DTABLE - ima kolone ArrayList_Index, MjIzdavajna ID, MjIzdavanja NAME,    Printer Interface, Printer Interface Desc.

            Dim PrintIndex As Integer = PrintersList.Rows.Count
            ' Both the label and the description are derived from NewPrinterInfo and stored in the
            ' row, so the row reflects the printer's settings as they are at this moment.
            Dim printer_interface_string As String = GetSuceljeName_ByConstant(NewPrinterInfo.CurrentPRINTER_INTERFACE)
            Dim printer_info As String = GetPrinterDescription(NewPrinterInfo)
            ' Values are passed in column order, so this order must match GetEmptyPrinters_DTable:
            ' PosIndex, MjIzdavanja_ID, MjIzdavanja_Name, Printer_Interface,
            ' Printer_InterfaceString, Print_DescriptionAll.
            PrintersList.Rows.Add(PrintIndex, MjIzdavanjaID, MjIzdavanjaName, _
                                  NewPrinterInfo.CurrentPRINTER_INTERFACE, _
                                  printer_interface_string, printer_info)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("419078001" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Replaces the printer at an existing position in both collections. PosIndex must be between 0
    ''' and Count - 1. An index out of range throws at the ArrayList assignment before the table is
    ''' touched, and the exception is logged.
    ''' </summary>
    Public Sub Printer_Update(ByVal PosIndex As Integer, ByVal MjIzdavanjaID As Integer, ByVal MjIzdavanjaName As String, ByVal NewPrinterInfo As cls_settings_printer_pos_racun)

        Try
            PrinterInfoArrayList(PosIndex) = NewPrinterInfo

            Dim printer_interface_string As String = GetSuceljeName_ByConstant(NewPrinterInfo.CurrentPRINTER_INTERFACE)
            Dim printer_info As String = GetPrinterDescription(NewPrinterInfo)

            ' Cells are addressed by column ordinal 0 to 5, which follows the table layout.
            ' Writing PosIndex back into column 0 keeps that column equal to the row's position.
            PrintersList.Rows(PosIndex)(0) = PosIndex
            PrintersList.Rows(PosIndex)(1) = MjIzdavanjaID
            PrintersList.Rows(PosIndex)(2) = MjIzdavanjaName
            PrintersList.Rows(PosIndex)(3) = NewPrinterInfo.CurrentPRINTER_INTERFACE
            PrintersList.Rows(PosIndex)(4) = printer_interface_string
            PrintersList.Rows(PosIndex)(5) = printer_info


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("419078001" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Removes a printer from both collections and then renumbers the rows that moved up.
    ''' </summary>
    Public Sub Printer_Remove(ByVal PosIndex As Integer)

        Try
            PrinterInfoArrayList.RemoveAt(PosIndex)
            PrintersList.Rows.RemoveAt(PosIndex)
            ' Only rows at PosIndex and later changed position, so renumbering starts there. For
            ' example, with rows 0,1,2,3, removing 1 leaves PosIndex values 0,2,3; the loop
            ' rewrites rows 1 and 2 so the values become 0,1,2. When the last row is removed, the
            ' loop runs from Count to Count - 1 and does nothing.
            For i As Integer = PosIndex To PrintersList.Rows.Count - 1
                PrintersList.Rows(i)(0) = i
            Next

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("419078002" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the six-column schema used by PrintersList; column types are resolved by name through
    ''' Type.GetType. Printer_Add and Printer_Update fill the columns by position, so the order of
    ''' these Add calls is part of that contract.
    ''' </summary>
    Public Function GetEmptyPrinters_DTable() As DataTable
        Dim new_DTable As New DataTable
        Try

            'ima kolone ArrayList_Index, MjIzdavajna ID, MjIzdavanja NAME,    Printer Interface, Printer Interface Desc.
            new_DTable.Columns.Add("PosIndex", Type.GetType("System.Int32"))
            new_DTable.Columns.Add("MjIzdavanja_ID", Type.GetType("System.Int32"))
            new_DTable.Columns.Add("MjIzdavanja_Name", Type.GetType("System.String"))
            new_DTable.Columns.Add("Printer_Interface", Type.GetType("System.Int32"))
            new_DTable.Columns.Add("Printer_InterfaceString", Type.GetType("System.String"))
            new_DTable.Columns.Add("Print_DescriptionAll", Type.GetType("System.String"))

            Return new_DTable

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("419078003" & vbNewLine & ex.ToString)
            ' Returns the table even after a failure, so it may hold fewer than six columns.
            Return new_DTable
        End Try

    End Function

    ''' <summary>
    ''' Turns the numeric interface code stored in a row into the localized label from mod_LANGUAGE.
    ''' Any code other than the four listed cases, or an exception, gives an empty string.
    ''' </summary>
    Function GetSuceljeName_ByConstant(ByVal inConstant As Integer) As String
        Try
            Select Case inConstant

                Case 10 '"COM Port"
                    Return mod_LANGUAGE.str_COM
                Case 20 '"LPT Port"
                    Return mod_LANGUAGE.str_LPT
                Case 30 '"Datoteka"
                    Return mod_LANGUAGE.str_DATOTEKA
                Case 40 '"Win Driver"
                    Return mod_LANGUAGE.str_DRIVER
                Case Else
                    Return ""
            End Select


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("419078005" & vbNewLine & ex.ToString)
            Return ""
        End Try


    End Function

    ''' <summary>
    ''' Linear search that returns the position of the first row whose MjIzdavanja_ID equals
    ''' inMjIzdID. Exit For makes the first match win when IDs are duplicated. The result is -1 when
    ''' the table is empty, when nothing matches, or when an exception occurs.
    ''' </summary>
    Function GetPrinterIndex_By_MjIzdID(ByVal inMjIzdID As Integer) As Integer
        Try
            Dim MjIzdID As Integer
            Dim index_ret As Integer = -1

            For i As Integer = 0 To PrintersList.Rows.Count - 1

                ' The cell is read as an Object and converted through the shared DB-to-app integer
                ' helper before it is compared.
                MjIzdID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(PrintersList.Rows(i)("MjIzdavanja_ID"))

                If MjIzdID = inMjIzdID Then
                    index_ret = i
                    Exit For
                End If
            Next

            Return index_ret

        Catch ex As Exception
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' Chooses a description builder from the printer's interface. A value outside the four
    ''' Enum_PrintInterface cases matches none of them and leaves the result as an empty string.
    ''' </summary>
    Function GetPrinterDescription(in_PrinterInfo As cls_settings_printer_pos_racun) As String
        Dim ret_string As String = ""

        Try
            Select Case in_PrinterInfo.CurrentPRINTER_INTERFACE
                Case Enum_PrintInterface.COM
                    ret_string = GetPrinterDescription_COM(in_PrinterInfo)
                Case Enum_PrintInterface.LPT
                    ret_string = GetPrinterDescription_LPT(in_PrinterInfo)
                Case Enum_PrintInterface.FILE
                    ret_string = GetPrinterDescription_DATOTEKA(in_PrinterInfo)
                Case Enum_PrintInterface.DRIVER
                    ret_string = GetPrinterDescription_DRIVER(in_PrinterInfo)
            End Select

            Return ret_string

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("419078004" & vbNewLine & ex.ToString)
            Return ret_string
        End Try

    End Function

    ''' <summary>
    ''' The file interface is described only by its localized label; no printer settings are
    ''' included.
    ''' </summary>
    Function GetPrinterDescription_DATOTEKA(in_PrinterInfo As cls_settings_printer_pos_racun) As String
        Dim ret_string As String = ""

        Try
            ret_string = mod_LANGUAGE.str_DATOTEKA
            Return ret_string

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4190783345" & vbNewLine & ex.ToString)
            Return ret_string
        End Try

    End Function

    ''' <summary>
    ''' Builds the text as a run of "label: value,   " segments: printer name, COM port, speed,
    ''' print delay, code page, blank line count and character correction, then a closing "." after
    ''' the last separator. If a step throws, the text built so far is returned.
    ''' </summary>
    Function GetPrinterDescription_COM(in_PrinterInfo As cls_settings_printer_pos_racun) As String
        Dim ret_string As String = ""

        Try
            ' COM, Port
            ret_string &= mod_LANGUAGE.str_narpr_PRINTER & ": "
            ret_string &= in_PrinterInfo.CurrentPRINTER_NAME & ",   "

            ret_string &= mod_LANGUAGE.str_COM & ": " & in_PrinterInfo.CurrentPRINTER_PORT & ",   "

            ' Brzina, Korekcija
            ret_string &= in_PrinterInfo.CurrentPRINTER_PORT_SPEED & ", "

            ' CurrentPRINTER_PrintDelay_ms
            ret_string &= mod_LANGUAGE.str_narpr_KASNJENJE & ": " & in_PrinterInfo.CurrentPRINTER_PrintDelay_ms & ",   "

            ' Kodna Stranica, Broj prazni linija
            ret_string &= mod_LANGUAGE.str_narpr_KODNA_STRANICA & ": " & in_PrinterInfo.CurrentPRINTER_KODNA_STRANICA & ",   "

            ret_string &= mod_LANGUAGE.str_narpr_BR_PRAZNIH_LINIJA & ": " & in_PrinterInfo.CurrentPRINTER_BR_PRAZNIH_LINIJA & ",   "

            ' The Boolean setting is shown as the localized str_DA or str_NE text, not as
            ' True/False.
            If in_PrinterInfo.CurrentPRINTER_CORRECT_CHARS Then
                ret_string &= mod_LANGUAGE.str_narpr_KOREKCIJA_SLOVA & ": " & mod_LANGUAGE.str_DA & ",   "
            Else
                ret_string &= mod_LANGUAGE.str_narpr_KOREKCIJA_SLOVA & ": " & mod_LANGUAGE.str_NE & ",   "
            End If

            ret_string &= "."

            Return ret_string

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4190783346" & vbNewLine & ex.ToString)
            Return ret_string
        End Try

    End Function

    ''' <summary>
    ''' Same layout as the COM description, but without the speed and print delay segments. The port
    ''' is labelled with the LPT text instead of the COM text.
    ''' </summary>
    Function GetPrinterDescription_LPT(in_PrinterInfo As cls_settings_printer_pos_racun) As String
        Dim ret_string As String = ""

        Try
            ' COM, Port
            ret_string &= mod_LANGUAGE.str_narpr_PRINTER & ": "
            ret_string &= in_PrinterInfo.CurrentPRINTER_NAME & ",   "

            ' LPT, Port
            ret_string &= mod_LANGUAGE.str_LPT & ": " & in_PrinterInfo.CurrentPRINTER_PORT & ",   "

            ' Kodna Stranica, Broj prazni linija
            ret_string &= mod_LANGUAGE.str_narpr_KODNA_STRANICA & ": " & in_PrinterInfo.CurrentPRINTER_KODNA_STRANICA & ",   "

            ret_string &= mod_LANGUAGE.str_narpr_BR_PRAZNIH_LINIJA & ": " & in_PrinterInfo.CurrentPRINTER_BR_PRAZNIH_LINIJA & ",   "

            If in_PrinterInfo.CurrentPRINTER_CORRECT_CHARS Then
                ret_string &= mod_LANGUAGE.str_narpr_KOREKCIJA_SLOVA & ": " & mod_LANGUAGE.str_DA & ",   "
            Else
                ret_string &= mod_LANGUAGE.str_narpr_KOREKCIJA_SLOVA & ": " & mod_LANGUAGE.str_NE & ",   "
            End If

            ret_string &= "."

            Return ret_string

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4190783347" & vbNewLine & ex.ToString)
            Return ret_string
        End Try

    End Function

    ''' <summary>
    ''' Describes a Windows-driver printer from the WinCurrentPRINTER_* fields: printer name, then
    ''' name and size for the normal, bold 1 and bold 2 fonts. After that come the shared blank-line
    ''' and character-correction settings, and finally the paper dimensions.
    ''' </summary>
    Function GetPrinterDescription_DRIVER(in_PrinterInfo As cls_settings_printer_pos_racun) As String
        Dim ret_string As String = ""

        Try
            'Print Driver, Font's
            ret_string &= mod_LANGUAGE.str_narpr_PRINTER & ": "
            ret_string &= in_PrinterInfo.WinCurrentPRINTER_Name & ",   "

            ret_string &= mod_LANGUAGE.str_narpr_FONT_NORMAL_NAME & ": " & in_PrinterInfo.WinCurrentPRINTER_FontNormal_NAME & ",   "
            ret_string &= mod_LANGUAGE.str_narpr_FONT_NORMAL_SIZE & ": " & in_PrinterInfo.WinCurrentPRINTER_FontNormal_Size & ",   "

            ret_string &= mod_LANGUAGE.str_narpr_FONT_BOLD_1_NAME & ": " & in_PrinterInfo.WinCurrentPRINTER_FontBold1_NAME & ",   "
            ret_string &= mod_LANGUAGE.str_narpr_FONT_BOLD_1_SIZE & ": " & in_PrinterInfo.WinCurrentPRINTER_FontBold1_Size & ",   "

            ret_string &= mod_LANGUAGE.str_narpr_FONT_BOLD_2_NAME & ": " & in_PrinterInfo.WinCurrentPRINTER_FontBold2_NAME & ",   "
            ret_string &= mod_LANGUAGE.str_narpr_FONT_BOLD_2_SIZE & ": " & in_PrinterInfo.WinCurrentPRINTER_FontBold2_Size & ",   "

            ret_string &= mod_LANGUAGE.str_narpr_BR_PRAZNIH_LINIJA & ": " & in_PrinterInfo.CurrentPRINTER_BR_PRAZNIH_LINIJA & ",   "
            If in_PrinterInfo.CurrentPRINTER_CORRECT_CHARS Then
                ret_string &= mod_LANGUAGE.str_narpr_KOREKCIJA_SLOVA & ": " & mod_LANGUAGE.str_DA & ",   "
            Else
                ret_string &= mod_LANGUAGE.str_narpr_KOREKCIJA_SLOVA & ": " & mod_LANGUAGE.str_NE & ",   "
            End If

            ' When WinCurrentPRINTER_Dimensions_Use_Custom is True, the str_narpr_PREDEFINIRANO
            ' label is appended with the left margin and paper width in parentheses. Otherwise
            ' only the str_narpr_DRIVER_DIMENZIJE label is appended.
            If (in_PrinterInfo.WinCurrentPRINTER_Dimensions_Use_Custom) Then
                ret_string &= mod_LANGUAGE.str_narpr_DIMENZIJE_PAPIRA & ": " & mod_LANGUAGE.str_narpr_PREDEFINIRANO & " (" & mod_LANGUAGE.str_narpr_LIJEVA_MARGINA & ": " & in_PrinterInfo.WinCurrentPRINTER_Dimensions_LEFT_MARGIN.ToString & ", " & mod_LANGUAGE.str_narpr_SIRINA_PAPIRA & ": " & in_PrinterInfo.WinCurrentPRINTER_Dimensions_WIDTH.ToString & ")"
            Else
                ret_string &= mod_LANGUAGE.str_narpr_DIMENZIJE_PAPIRA & ": " & mod_LANGUAGE.str_narpr_DRIVER_DIMENZIJE
            End If

            ' The dimensions segment ends without a separator, so the period follows it directly.
            ret_string &= "."

            Return ret_string

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4190783348" & vbNewLine & ex.ToString)
            Return ret_string
        End Try

    End Function

End Class
