''' <summary>
''' Serializable settings for one printer in two sets: an ID, name, interface, port, speed, delay
''' and further numeric and Boolean options, and a Windows printer name with three fonts and page
''' dimensions. Because the class is marked Serializable, the nested cls_print_SETTINGS object must
''' also be serializable for the whole object to serialize.
''' </summary>
<Serializable()> Public Class cls_settings_printer_pos_racun

        Public CurrentPRINTER_ID As Integer
        Public CurrentPRINTER_NAME As String
        Public CurrentPRINTER_OPIS As String
        Public CurrentPRINTER_INTERFACE As Enum_PrintInterface
        Public CurrentPRINTER_PORT As Integer
        Public CurrentPRINTER_PORT_SPEED As Integer
        Public CurrentPRINTER_PrintDelay_ms As Integer
        Public CurrentPRINTER_KODNA_STRANICA As Integer
        Public CurrentPRINTER_CORRECT_CHARS As Boolean
        Public CurrentPRINTER_BR_PRAZNIH_LINIJA As Integer

        Public WinCurrentPRINTER_Name As String = ""
        ''' <summary>
        ''' The defaults give fonts of size 9, 12 and 14, with custom dimensions switched on, a left
        ''' margin of 0 and a width of 280.
        ''' </summary>
        Public WinCurrentPRINTER_FontNormal_NAME As String = "Microsoft Sans Serif"
        Public WinCurrentPRINTER_FontNormal_Size As Integer = 9

        Public WinCurrentPRINTER_FontBold1_NAME As String = "Microsoft Sans Serif"
        Public WinCurrentPRINTER_FontBold1_Size As Integer = 12

        Public WinCurrentPRINTER_FontBold2_NAME As String = "Microsoft Sans Serif"
        Public WinCurrentPRINTER_FontBold2_Size As Integer = 14

        Public WinCurrentPRINTER_Dimensions_Use_Custom As Boolean = True
        Public WinCurrentPRINTER_Dimensions_LEFT_MARGIN As Integer = 0
        Public WinCurrentPRINTER_Dimensions_WIDTH As Integer = 280

        Public PrintSettingsObj As New cls_print_SETTINGS

    End Class
