' Holds one ponuda in memory: header data, the client company's address and tax details, the line
' items in a table with a view over it, and the money totals, plus one helper that reads the PDV
' total.
Option Strict Off
Option Explicit On

''' <summary>
''' Class holding all aplication information about Ponuda
''' </summary>
''' <remarks></remarks>
Public Class cls_man_PONUDA_Item

    Public ID As Integer = -1
    Public Broj As Integer = 0
    ''' <summary>
    ''' Now is read when the object is created, so a new item is dated at construction time, not
    ''' when it is saved.
    ''' </summary>
    Public Nadnevak As Date = Now

    Public Djelatnik_ID As Integer = -1
    Public Djelatnik_Name As String = ""

    Public Tvrtka_ID As Integer = -1
    Public Tvrtka_Name As String = ""
    Public Tvrtka_Address_Name As String = ""
    Public Tvrtka_Address_Number As String = ""
    Public Tvrtka_Mjesto_Name As String = ""
    Public Tvrtka_Mjesto_PostanskiBroj As Integer = -1
    Public Tvrtka_Drzava As String = ""
    Public Tvrtka_OIB As String = ""
    Public Tvrtka_Porezni_broj As String = ""

    Public Narucitelj_ID As Integer = -1
    Public Narucitelj_Name As String = ""

    Public Napomena As String = ""
    Public Status As Boolean = False

    ''' <summary>
    ''' Field initializers run in declaration order, so the table exists before the view on the next
    ''' line is taken from it; replacing the table later leaves that view on the old table.
    ''' </summary>
    Public Stavke_Ponuda_DTable As DataTable = mod_datatables_empty_Get_PONUDA_STAVKE()
    Public Stavke_Ponuda_DView As DataView = Stavke_Ponuda_DTable.DefaultView

    Public Tot_Osnovica As Double = 0
    Public Tot_PovNak As Double = 0
    Public Tot_PDV As Double = 0
    Public Tot_Ukupno As Double = 0
    Public Tot_Bez_Popusta As Double = 0
    Public Popust As Double = 0

    ''' <summary>
    ''' Rounds Tot_PDV to two decimals first, so 0.004 counts as no PDV (False) while 0.01 or -0.02
    ''' gives True.
    ''' </summary>
    Public Function Is_Ponuda_U_SUSTAVU_PDV() As Boolean

        If System.Math.Round(Me.Tot_PDV, 2) = 0 Then
            Return (False)
        Else
            Return (True)
        End If

    End Function

End Class
