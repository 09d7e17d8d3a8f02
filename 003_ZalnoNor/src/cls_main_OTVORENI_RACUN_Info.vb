Imports System.Data.SqlClient

Public Class cls_main_OTVORENI_RACUN_Info

    Public ID As Integer
    Public Stol_ID As Integer
    Public Konobar_ID As Integer
    Public Is_Used As Boolean

    ''' <summary>
    ''' The empty constructor leaves the IDs at 0 and Is_Used at False.
    ''' </summary>
    Public Sub New()
    End Sub


End Class
