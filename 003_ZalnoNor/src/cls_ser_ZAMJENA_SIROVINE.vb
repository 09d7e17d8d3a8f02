''' <summary>
''' Holds a current and a new raw-material item plus four quantities, each with its own include
''' flag, and checks whether the included quantities add up to a non-zero total.
''' </summary>
Public Class cls_ser_ZAMJENA_SIROVINE

    Public Obj_Sirovina_CURRENT As cls_osn_SIROVINA_Item
    Public Obj_Sirovina_NEW As cls_osn_SIROVINA_Item

    Public var_kolicina_primke As Double
    Public var_kolicina_izdatnice As Double
    Public var_kolicina_otpisi As Double
    Public var_kolicina_inventure As Double

    Public var_Include_primke As Boolean
    Public var_Include_izdatnice As Boolean
    Public var_Include_otpisi As Boolean
    Public var_Include_inventure As Boolean

    ''' <summary>
    ''' Returns True only when the flagged quantities, summed and rounded, are non-zero; the sum
    ''' itself is not kept. Opposite quantities cancel, so 5 and -5 give False.
    ''' </summary>
    Public Function Get_Kolicine_Za_Zamjenu_UKUPNO() As Boolean
        Dim var_TMP_sum As Double = 0.0

        If var_Include_primke = True Then
            var_TMP_sum = var_TMP_sum + var_kolicina_primke
        End If

        If var_Include_izdatnice = True Then
            var_TMP_sum = var_TMP_sum + var_kolicina_izdatnice
        End If

        If var_Include_otpisi = True Then
            var_TMP_sum = var_TMP_sum + var_kolicina_otpisi
        End If

        If var_Include_inventure = True Then
            var_TMP_sum = var_TMP_sum + var_kolicina_inventure
        End If

        ' Rounding to three decimals turns tiny residues such as 0.0004 into zero.
        var_TMP_sum = Math.Round(var_TMP_sum, 3)

        If var_TMP_sum = 0.0 Then
            Return False
        Else
            Return True
        End If
    End Function



End Class
