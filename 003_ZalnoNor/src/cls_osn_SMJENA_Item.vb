''' <summary>
''' One shift definition, with its start and end times.
''' </summary>
Public Class cls_osn_SMJENA_Item
    Public ID As Int32
    Public Naziv As String
    Public Vrijeme_Start As Date
    Public Vrijeme_End As Date
End Class
