''' <summary>
''' Converts prices between the untaxed and taxed form with a fixed fee, applies and removes rebates
''' and margins, and derives margins. Each result is rounded to four decimals with Math.Round's
''' default banker's rounding. Percentages are whole numbers, so 25 means 25%. The check function
''' calls both tax conversions to confirm that a VPC and an MPC agree.
''' </summary>
Module mod_KALKULACIJA_CIJENA



    Public Function mod_kalkulacija_cijena_Get_MPC_From_VPC(ByVal inVPC As Double, ByVal inPDVpostotak As Double, ByVal inPovNaknada As Double) As Double
        Dim retval As Double
        ' The fee is added after tax, so it is not taxed: VPC 100, tax 25 and fee 0.5 give 125.5.
        retval = inPovNaknada + inVPC * (100 + inPDVpostotak) / 100
        retval = Math.Round(retval, 4)
        Return retval
    End Function


    Public Function mod_kalkulacija_cijena_Get_VPC_From_MPC(ByVal inMPC As Double, ByVal inPDVpostotak As Double, ByVal inPovNaknada As Double) As Double
        Dim retval As Double
        ' This is the inverse of the MPC formula, with the fee removed first: (125.5 - 0.5) * 100
        ' / 125 = 100.
        retval = (inMPC - inPovNaknada) * 100 / (100 + inPDVpostotak)
        retval = Math.Round(retval, 4)
        Return retval
    End Function

    ' izracunavanje cijene sa rabatom
    Public Function mod_kalkulacija_cijena_Get_VPCsaRabatom_From_OsnovnaVPC(ByVal inVPC As Double, ByVal inRabat As Double) As Double
        Dim retval As Double
        ' VPC 200 with rabat 10 gives 180, and the next function turns 180 back into 200. A rabat
        ' of 100 makes that function divide by zero.
        retval = inVPC * (100 - inRabat) / 100
        retval = Math.Round(retval, 4)
        Return retval
    End Function

    ' izracunavanje osnovne cijene iz cijene sa rabatom
    Public Function mod_kalkulacija_cijena_Get_OsnovnaVPC_From_VPCsaRabatom(ByVal inVPC As Double, ByVal inRabat As Double) As Double
        Dim retval As Double
        retval = 100 * inVPC / (100 - inRabat)
        retval = Math.Round(retval, 4)
        Return retval
    End Function


    ' izracunavanje PRODAJNE_VPC 
    Public Function mod_kalkulacija_cijena_Get_Prodajna_VPC_From_Nabavna_VPC(ByVal in_nabavna_VPC As Double, ByVal in_zavisni_trosak As Double, ByVal in_marza As Double) As Double
        Dim retval As Double
        ' The extra cost is added before the margin is applied: (80 + 20) * 125 / 100 = 125.
        retval = (in_nabavna_VPC + in_zavisni_trosak) * (100 + in_marza) / 100
        retval = Math.Round(retval, 4)
        Return retval
    End Function


    Public Function mod_kalkulacija_cijena_Get_VPC_From_DOVPC(ByVal inDO_VPC As Double, ByVal inMarza As Double) As Double
        Dim retval As Double
        retval = inDO_VPC * (100 + inMarza) / 100
        retval = Math.Round(retval, 4)
        Return retval
    End Function

    Public Function mod_kalkulacija_cijena_Get_Marza_From_DOVPC_VPC(ByVal inDO_VPC As Double, ByVal in_VPC As Double) As Double
        Try
            ' A zero base returns -1 instead of dividing; otherwise a base of 80 and a VPC of 100
            ' give 25.
            If inDO_VPC = 0 Then
                Return -1
            End If
            Dim retval As Double
            retval = 100 * (in_VPC - inDO_VPC) / inDO_VPC
            retval = Math.Round(retval, 4)
            Return retval
        Catch ex As Exception
            Return -1
        End Try

    End Function

    Public Function mod_kalkulacija_cijena_Get_Check_MPC_VPC_Tax(ByVal in_VPC As Double, ByVal in_MPC As Double, ByVal intax As Double, ByVal inPovNaknada As Double) As Boolean
        Dim base_VPC As Double
        Dim base_MPC As Double

        ' Each price is rebuilt from the other and both are rounded to cents. With tax 25 and fee
        ' 0.5, VPC 100 and MPC 125.5 pass, MPC 125.52 fails by 0.02, and a gap of exactly 0.01
        ' still passes.
        base_VPC = mod_kalkulacija_cijena_Get_VPC_From_MPC(in_MPC, intax, inPovNaknada)
        base_MPC = mod_kalkulacija_cijena_Get_MPC_From_VPC(in_VPC, intax, inPovNaknada)

        base_VPC = Math.Round(base_VPC, 2)
        base_MPC = Math.Round(base_MPC, 2)

        Dim razlika_VPC As Double
        razlika_VPC = Math.Abs(Math.Round(in_VPC - base_VPC, 2))
        If razlika_VPC > 0.01 Then
            Return False
        End If


        Dim razlika_MPC As Double
        razlika_MPC = Math.Abs(Math.Round(in_MPC - base_MPC, 2))
        If razlika_MPC > 0.01 Then
            Return False
        End If

        Return True

    End Function

    ' RacunajMarzuRobe
    Public Function mod_kalkulacija_cijena_Get_Marza_From_VPC_VALUE(ByVal in_nabavna_VPC As Double, ByVal in_zavisni_trosak As Double, ByVal in_prodajna_VPC As Double) As Double
        Dim retval As Double
        retval = in_prodajna_VPC - in_nabavna_VPC - in_zavisni_trosak
        retval = Math.Round(retval, 4)
        Return retval
    End Function
    ' RacunajMarzuRobe
    Public Function mod_kalkulacija_cijena_Get_Marza_From_VPC_POSTOTAK(ByVal in_nabavna_VPC As Double, ByVal in_zavisni_trosak As Double, ByVal in_prodajna_VPC As Double) As Double
        Dim retval As Double
        Dim vpc As Double
        vpc = in_nabavna_VPC + in_zavisni_trosak
        ' The rounded sum only guards against zero, giving 0 for a cost base that rounds to zero
        ' at four decimals. The division uses the unrounded sum, so 80, 20 and 125 give 25.
        vpc = Math.Round(vpc, 4)
        If vpc <> 0 Then
            retval = 100 * (in_prodajna_VPC / (in_nabavna_VPC + in_zavisni_trosak)) - 100
            retval = Math.Round(retval, 4)
        Else
            retval = 0
        End If
        Return retval
    End Function
End Module
