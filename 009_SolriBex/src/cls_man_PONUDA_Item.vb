' Holds one PONUDA in memory: number, date, waiter, company details, note, a table of item rows
' with a view over it, and summed amounts. The constructor sets blanks, zeros or -1 markers and
' creates an empty item table. Is_Ponuda_U_SUSTAVU_PDV reads only Tot_PDV, so the totals must be
' filled before that check.
Option Explicit On
Option Strict On

Public Class cls_man_PONUDA_Item

    Public ID As Integer
    Public Broj As Integer
    Public Nadnevak As Date
    'Konobar
    Public Konobar_ID As Integer
    Public Konobar_Name As String

    'Tvrtka
    Public Tvrtka_ID As Integer
    Public Tvrtka_Name As String
    Public Tvrtka_Address_Name As String
    Public Tvrtka_Address_Number As String
    Public Tvrtka_Mjesto_Name As String
    ''' <summary>
    ''' -1 marks an unset postal number, and the constructor sets it again.
    ''' </summary>
    Public Tvrtka_Mjesto_PostanskiBroj As Integer = -1
    Public Tvrtka_OIB As String
    Public Napomena As String
    'Stavke
    Public Stavke_Ponuda_DView As DataView
    Public Stavke_Ponuda_DTable As DataTable
    'Sume
    Public Tot_Osnovica As Double
    Public Tot_PNP As Double
    Public Tot_PDV As Double
    Public Tot_Ukupno As Double
    Public Tot_Bez_Popusta As Double
    Public Popust As Double

    Public Sub New()

        Me.ID = -1
        Me.Broj = 0
        Me.Nadnevak = Now()

        Me.Konobar_ID = -1
        Me.Konobar_Name = ""

        Me.Tvrtka_ID = -1
        Me.Tvrtka_Name = ""
        Me.Tvrtka_Address_Name = ""
        Me.Tvrtka_Address_Number = ""
        Me.Tvrtka_Mjesto_Name = ""
        Me.Tvrtka_Mjesto_PostanskiBroj = -1
        Me.Tvrtka_OIB = ""

        Me.Napomena = ""

        Me.Stavke_Ponuda_DTable = CType(mod_datatables_empty_Get_PONUDA_STAVKE(), DataTable)
        ' DefaultView shares the table's rows, so rows added to the table show through the view.
        Me.Stavke_Ponuda_DView = Me.Stavke_Ponuda_DTable.DefaultView

        Me.Tot_Osnovica = 0
        Me.Tot_PNP = 0
        Me.Tot_PDV = 0
        Me.Tot_Ukupno = 0
        Me.Tot_Bez_Popusta = 0

        Me.Popust = 0

    End Sub


    Public Function Is_Ponuda_U_SUSTAVU_PDV() As Boolean

        ' Rounding to two decimals means 0.004 counts as zero and gives False, while 0.01 or a
        ' negative total such as -0.02 gives True.
        If Math.Round(Me.Tot_PDV, 2) <> 0 Then

            Is_Ponuda_U_SUSTAVU_PDV = True
        Else

            Is_Ponuda_U_SUSTAVU_PDV = False
        End If


    End Function

End Class
