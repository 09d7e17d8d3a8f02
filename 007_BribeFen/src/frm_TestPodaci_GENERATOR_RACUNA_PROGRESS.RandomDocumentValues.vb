' Produces random but plausible values for generated test documents: purchase prices, whether an
' article goes on a document, descriptions and notes, a dispatch-place ID, issued quantities,
' counted stock and changed prices, for the PRIMKA, IZDATNICA, INVENTURA and ZPC groups. Each
' function draws one number from the shared RandomClass and walks ascending thresholds, so the
' chance of each branch is the width of its range over the draw's range (Next's upper bound is
' exclusive). The functions keep no state between calls and can be called in any order, but the
' dispatch-place lookup needs Current_MAIN_object.DataTable_Mj_Otpreme to be filled first. On an
' exception each shows the message in an error box and returns a fallback (0, -1, False or empty).
Partial Public Class frm_TestPodaci_GENERATOR_RACUNA_PROGRESS
    Inherits System.Windows.Forms.Form

    Private Function Api_Function_PRIMKA_Get_NabavnaCijena(ByVal in_Prodajna_VPC) As Integer
        Try
            ' The draw is 1..99, so the first branch covers 9 values and the last 20; both return
            ' half the price, so halving has 29 of 99 chances. For a selling price of 200 the
            ' results are 100, 110, 115, 120 or 130.
            Dim rondomBroj As Integer = RandomClass.Next(1, 100)
            If (rondomBroj < 10) Then
                ' The untyped parameter is divided as a Double and the result is narrowed to
                ' Integer by rounding half to even, so 25 gives 12, not 13.
                Return in_Prodajna_VPC / 2
            ElseIf (rondomBroj < 20) Then
                Return (in_Prodajna_VPC / 2) * 1.1
            ElseIf (rondomBroj < 40) Then
                Return (in_Prodajna_VPC / 2) * 1.15
            ElseIf (rondomBroj < 60) Then
                Return (in_Prodajna_VPC / 2) * 1.2
            ElseIf (rondomBroj < 80) Then
                Return (in_Prodajna_VPC / 2) * 1.3
            Else
                Return in_Prodajna_VPC / 2
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End Try
    End Function

    Private Function Api_Function_IZDATNICA_Is_Artikal_to_Add() As Boolean
        Try
            ' Values 0..19 out of 0..99 give True, so an article is picked about 20% of the time.
            Dim rondomBroj As Integer = RandomClass.Next(0, 100)
            If (rondomBroj < 20) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
    Private Function Api_Function_IZDATNICA_Get_Opis() As String
        Try
            ' With a 1..99 draw, an empty description comes from 1..9 and 70..99, 39 of 99 values;
            ' each of the six texts has 10.
            Dim rondomBroj As Integer = RandomClass.Next(1, 100)
            If (rondomBroj < 10) Then
                Return ""
            ElseIf (rondomBroj < 20) Then
                Return "Izdavanje robe u drugi objekat."
            ElseIf (rondomBroj < 30) Then
                Return "Izdavanje robe radi cateringa."
            ElseIf (rondomBroj < 40) Then
                Return "Izdavanje robe radi prodaje."
            ElseIf (rondomBroj < 50) Then
                Return "Izdavanje robe radi međuskladišta."
            ElseIf (rondomBroj < 60) Then
                Return "Izdavanje robe za izvanrednu prodaju."
            ElseIf (rondomBroj < 70) Then
                Return "Izdavanje robe radi posebne ponude."
            ElseIf (rondomBroj < 80) Then
                Return ""
            ElseIf (rondomBroj < 90) Then
                Return ""
            Else
                Return ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ""
        End Try
    End Function
    Private Function Api_Function_IZDATNICA_Get_Napomena() As String
        Try
            ' Each of the seven notes gets exactly 10% of the 0..99 draw; the remaining 30% return
            ' an empty note.
            Dim rondomBroj As Integer = RandomClass.Next(0, 100)
            If (rondomBroj < 10) Then
                Return "Izdatnica zbog privatne zabave."
            ElseIf (rondomBroj < 20) Then
                Return "Izdatnica zbog švedskog stola za posebnu večer."
            ElseIf (rondomBroj < 30) Then
                Return "Usklađivanje skladišta zbog preraspodjele artikala."
            ElseIf (rondomBroj < 40) Then
                Return "Izdatnica za dostavu u drugi objekat."
            ElseIf (rondomBroj < 50) Then
                Return "Izdatnica za privatnu zabavu."
            ElseIf (rondomBroj < 60) Then
                Return "Izdatnica za maturalnu večer."
            ElseIf (rondomBroj < 70) Then
                Return "Izdatnica za posebnu prodaju."
            ElseIf (rondomBroj < 80) Then
                Return ""
            ElseIf (rondomBroj < 90) Then
                Return ""
            Else
                Return ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ""
        End Try
    End Function
    Private Function Api_Function_IZDATNICA_Get_MjestoOtpreme_ID() As Integer
        Try
            Dim NumberOfRecords As Integer = Current_MAIN_object.DataTable_Mj_Otpreme.Rows.Count
            ' Next returns an index from 0 up to Count - 1. With an empty table it returns 0, the
            ' row access throws, and the catch returns -1, which a caller must treat as no place.
            Dim RND_number_of_record As Integer = RandomClass.Next(0, NumberOfRecords)
            ' The mo_id_pk cell is converted to Integer; a non-numeric or DBNull value throws and
            ' also ends in -1.
            Dim Return_ID As Integer = Current_MAIN_object.DataTable_Mj_Otpreme.Rows(RND_number_of_record).Item("mo_id_pk")
            Return Return_ID
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return -1
        End Try
    End Function
    Private Function Api_Function_IZDATNICA_Get_IzdanaKolicina(ByVal in_kolicina_stanje As Double) As Integer
        Try
            ' The divisor grows from 4 to 12 in steps of ten draw values, so larger issues are
            ' rarer than small ones; /12 has both of the last two branches, 20 of 99 values.
            Dim rondomBroj As Integer = RandomClass.Next(1, 100)

            If (rondomBroj < 10) Then
                ' The quotient is rounded to Integer, so stock of 100 gives 25 here and 8 in the
                ' /12 branch; stock below 2 can give 0.
                Return in_kolicina_stanje / 4
            ElseIf (rondomBroj < 20) Then
                Return in_kolicina_stanje / 5
            ElseIf (rondomBroj < 30) Then
                Return in_kolicina_stanje / 6
            ElseIf (rondomBroj < 40) Then
                Return in_kolicina_stanje / 7
            ElseIf (rondomBroj < 50) Then
                Return in_kolicina_stanje / 8
            ElseIf (rondomBroj < 60) Then
                Return in_kolicina_stanje / 9
            ElseIf (rondomBroj < 70) Then
                Return in_kolicina_stanje / 10
            ElseIf (rondomBroj < 80) Then
                Return in_kolicina_stanje / 11
            ElseIf (rondomBroj < 90) Then
                Return in_kolicina_stanje / 12
            Else
                Return in_kolicina_stanje / 12
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End Try
    End Function

    Private Function Api_Function_INVENTURA_Get_Napomena() As String
        Try
            ' The same stock-check text is returned for 0..9, 30..39 and 60..69, making it 30%
            ' likely; 80..99 give an empty note.
            Dim rondomBroj As Integer = RandomClass.Next(0, 100)
            If (rondomBroj < 10) Then
                Return "Inventura zbog provjere stanja skladišta."
            ElseIf (rondomBroj < 20) Then
                Return "Kontrola rada djelatnika."
            ElseIf (rondomBroj < 30) Then
                Return "Provjera za knjigovođu."
            ElseIf (rondomBroj < 40) Then
                Return "Inventura zbog provjere stanja skladišta."
            ElseIf (rondomBroj < 50) Then
                Return "Kontrola nabave i utroška artikala."
            ElseIf (rondomBroj < 60) Then
                Return "usklađivanje stanja skladišta."
            ElseIf (rondomBroj < 70) Then
                Return "Inventura zbog provjere stanja skladišta."
            ElseIf (rondomBroj < 80) Then
                Return "Rutinska provjera skladišta."
            ElseIf (rondomBroj < 90) Then
                Return ""
            Else
                Return ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ""
        End Try
    End Function
    Private Function Api_Function_INVENTURA_Is_Artikal_to_Add() As Boolean
        Try
            ' 0..69 of 0..99 gives True, so about 70% of articles go on the count.
            Dim rondomBroj As Integer = RandomClass.Next(0, 100)
            If (rondomBroj < 70) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Function Api_Function_INVENTURA_Get_Zateceno_Stanje(ByVal in_KolicinaBlagajna As Double) As Integer
        Try
            ' 1..59 change the stock by -10%, -15%, -20%, -25%, +10% or +20%; 60..99, 40 of 99
            ' values, keep it as is.
            Dim rondomBroj As Integer = RandomClass.Next(1, 100)
            If (rondomBroj < 10) Then
                ' The product is rounded half to even into an Integer: for 10 the branches give 9,
                ' 8 (8.5), 8, 8 (7.5), 11, 12 or 10.
                Return in_KolicinaBlagajna * 0.9
            ElseIf (rondomBroj < 20) Then
                Return in_KolicinaBlagajna * 0.85
            ElseIf (rondomBroj < 30) Then
                Return in_KolicinaBlagajna * 0.8
            ElseIf (rondomBroj < 40) Then
                Return in_KolicinaBlagajna * 0.75
            ElseIf (rondomBroj < 50) Then
                Return in_KolicinaBlagajna * 1.1
            ElseIf (rondomBroj < 60) Then
                Return in_KolicinaBlagajna * 1.2
            Else
                Return in_KolicinaBlagajna
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End Try
    End Function

    Private Function Api_Function_ZPC_Is_Artikal_to_Add() As Boolean
        Try
            ' As for the count, about 70% of articles are picked for a price change.
            Dim rondomBroj As Integer = RandomClass.Next(0, 100)
            If (rondomBroj < 70) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
    Private Function Api_Function_ZPC_Get_Napomena() As String
        Try
            ' The five reasons take 10% each; the other half of the draws return an empty note.
            Dim rondomBroj As Integer = RandomClass.Next(0, 100)
            If (rondomBroj < 10) Then
                Return "Izmjena cijena zbog starih zaliha."
            ElseIf (rondomBroj < 20) Then
                Return "Izmjena cijena Black Friday."
            ElseIf (rondomBroj < 30) Then
                Return "Izmjena cijena zbog izmjene poreza."
            ElseIf (rondomBroj < 40) Then
                Return "Izmjena cijena određenih artikala."
            ElseIf (rondomBroj < 50) Then
                Return "Izmjena cijena test."
            Else
                Return ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ""
        End Try
    End Function
    Private Function Api_Function_ZPC_Get_New_Cijena(ByVal in_curCijena As Double) As String
        Try
            ' 0..39 lower the price by 2%, 4%, 5% or 10% and 40..79 raise it by 5%, 10%, 15% or
            ' 20%, 10% each; 80..99 raise it by 30%.
            Dim rondomBroj As Integer = RandomClass.Next(0, 100)
            If (rondomBroj < 10) Then
                ' The Double product is implicitly converted to the declared String return, so the
                ' text follows the current culture's number format and is not rounded.
                Return in_curCijena * 0.98
            ElseIf (rondomBroj < 20) Then
                Return in_curCijena * 0.96
            ElseIf (rondomBroj < 30) Then
                Return in_curCijena * 0.95
            ElseIf (rondomBroj < 40) Then
                Return in_curCijena * 0.9
            ElseIf (rondomBroj < 50) Then
                Return in_curCijena * 1.05
            ElseIf (rondomBroj < 60) Then
                Return in_curCijena * 1.1
            ElseIf (rondomBroj < 70) Then
                Return in_curCijena * 1.15
            ElseIf (rondomBroj < 80) Then
                Return in_curCijena * 1.2
            Else
                Return in_curCijena * 1.3
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The empty string is the failure value here, unlike the 0 used by the numeric
            ' functions.
            Return ""
        End Try
    End Function

End Class
