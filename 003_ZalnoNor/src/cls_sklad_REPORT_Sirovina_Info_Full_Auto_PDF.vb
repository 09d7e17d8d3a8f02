''' <summary>
''' Holds a date range, a destination folder path and a DataTable.
''' </summary>
Public Class cls_sklad_REPORT_Sirovina_Info_Full_Auto_PDF

    Public Selected_Day_Start As Date
    Public Selected_Day_End As Date

    Public DestinationFolderPath As String

    Public SirovineDTable As DataTable

End Class
