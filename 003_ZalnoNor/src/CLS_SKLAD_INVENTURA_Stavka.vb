' Holds one line of a count: counted and recorded quantities, their difference, an average
' purchase price, derived financial values and a linked item object. The constructor only zeroes
' the numbers and sets both IDs to -1. Nothing here computes the derived values, so callers must
' keep them consistent.
Imports ZalnoNor.mod_LOG_ERRORS

Public Class cls_sklad_INVENTURA_Stavka

    Public Inventura_Stavka_ID As Integer
    Public Inventura_ID As Integer
    Public Kolicina_Zatecena As Double
    Public Kolicina_Blagajna As Double
    Public Kolicina_Razlika As Double
    Public ProsNabCijena As Double
    Public Fin_Stanje_Kasa As Double
    Public Fin_Stanje_Zateceno As Double
    Public Fin_Stanje_Razlika As Double
    Public Razlika_PovNak As Double

    Public SirObj As cls_osn_SIROVINA_Item

    ''' <summary>
    ''' Not set by the constructor, so it stays at DateTime's default until a caller assigns it.
    ''' </summary>
    Public Nadnevak As DateTime

    Sub New()
        Try

            Me.Inventura_Stavka_ID = -1
            Me.Inventura_ID = -1

            Me.Kolicina_Zatecena = 0
            Me.Kolicina_Blagajna = 0
            Me.Kolicina_Razlika = 0
            Me.ProsNabCijena = 0
            Me.Fin_Stanje_Kasa = 0
            Me.Fin_Stanje_Zateceno = 0
            Me.Fin_Stanje_Razlika = 0
            Me.Razlika_PovNak = 0

            ' Creating the linked object up front means SirObj is not Nothing after a successful
            ' construction.
            Me.SirObj = New cls_osn_SIROVINA_Item

        Catch ex As Exception
            mod_log_ErrorFileWrite("1030440046" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
