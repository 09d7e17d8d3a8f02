Imports System.Data.SqlClient
Imports System.Data.EntityClient

''' <summary>
''' Tag object for a table button. IDs default to -1 and the position to 0,0 until they are set.
''' </summary>
Public Class cls_osn_TERASA_Btn_Tag_Stol

    Public v_StolID As Int32 = -1
    Public v_StolName As Int32 = -1
    Public v_StolDescription As String = ""
    Public v_posX As Int32 = 0
    Public v_posY As Int32 = 0
    Public v_StolShape As Int32 = 0
    Public v_TerasaID As Int32 = -1

End Class

''' <summary>
''' Tag object for a terasa button, holding its ID and Naziv.
''' </summary>
Public Class cls_osn_TERASA_Btn_Tag_Terasa
    Public ID As Int32 = -1
    Public Naziv As String = ""
End Class
