Option Explicit On
Option Strict On

Public Module mod_public
    ''' <summary>
    ''' Returns True when the draw falls in 0 to 19 of the 0 to 99 range, so about one call in five.
    ''' </summary>
    Public Function mod_public_Use_R1_R2() As Boolean
        Try
            Dim tmp_Random As Integer = RandomClass.Next(0, 100)

            If tmp_Random < 20 Then Return True

            Return False

        Catch ex As Exception

            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return False

        End Try

    End Function
    ''' <summary>
    ''' Builds a one-line summary with two spaces between fields. JMJ, GrupaPica, PDV and PNP are
    ''' left out when empty. If an exception occurs, including when inObj is Nothing, the text built
    ''' so far is returned.
    ''' </summary>
    Public Function mod_public_GetArtikalDescriptionString(ByVal inObj As cls_osn_artikal) As String
        Dim tmp_Str As String = ""

        Try
            tmp_Str &= "Naziv:" & inObj.Naziv & "  "
            tmp_Str &= "Šifra:" & inObj.SIFRA & "  "

            If inObj.JMJ <> "" Then
                tmp_Str &= "JMJ:" & inObj.JMJ & "  "
            End If

            ' For example, 1234.5 becomes "1,234.50", with group and decimal separators taken from
            ' the current culture.
            tmp_Str &= "Cijena:" & inObj.Cijena.ToString("####,##0.00") & "  "
            tmp_Str &= "Kat.:" & inObj.Kategorija_Naziv & "  "

            If inObj.GrupaPica_Naziv <> "" Then
                tmp_Str &= "Grupa pića:" & inObj.GrupaPica_Naziv & "  "
            End If

            If inObj.PDV_Naziv <> "" Then
                tmp_Str &= inObj.PDV_Naziv & "  "
            End If
            ' PNP is the last field, so no separator follows it.
            If inObj.PNP_Naziv <> "" Then
                tmp_Str &= inObj.PNP_Naziv
            End If

            Return tmp_Str
        Catch ex As Exception
            Return tmp_Str
        End Try

    End Function
    ''' <summary>
    ''' Any exception returns False instead of reaching the caller, including a Nothing input or a
    ''' character that CInt cannot convert.
    ''' </summary>
    Public Function mod_public_Is_OIB_OK(ByVal inOIB As String) As Boolean
        Try

            'kontrola duljine
            If inOIB.Length <> 11 Then Return False

            '1.kontrola znamenki
            Dim tmp_lNum As Long

            ' TryParse rejects most non-digits early, but each character is still converted one at
            ' a time below.
            If Long.TryParse(inOIB, tmp_lNum) = False Then
                Return False
            End If

            Dim tmp_kont_zbroj As Integer = 10
            Dim tmp_kont As Integer ' kontrolni broj

            ' Startna vrijednost je 10
            ' Za svaku znamenku OIB-a:
            '1. zbroji startnu vrijednost i znamenku OIB-a.
            '2. ostatak tog zbroja pri dijeljenju sa 10 je međuzbroj
            '   Ako je međuzbroj jednak nuli, zamijeni ga brojem 10
            '   Svaki međuzbroj pomnoži sa 2
            '3. troznamenkasti produkt dijeli se brojem 11
            '   Ostatak tog dijeljenja oduzima se od broja 11. 
            '   Razlika je startna vrijednost - kontrolna znamenka (REZULTAT). 
            '   Ako je razlika broj 10, kontrolna znamenka (REZULTAT) je 0. 


            For i As Short = 0 To 9
                tmp_kont_zbroj += CInt(inOIB.Substring(i, 1)) ' zbroji startnu vrijednost i trenutnu znamenku 
                tmp_kont_zbroj = tmp_kont_zbroj Mod 10  ' ostatak pri djeljenju sa 10
                If tmp_kont_zbroj = 0 Then tmp_kont_zbroj = 10 ' test za zamijenu sa 10
                tmp_kont_zbroj *= 2
                ' After this step the value is always between 1 and 10, because the doubled value
                ' (2 to 20) is never a multiple of 11. Example: starting at 10 with digit 3 gives
                ' 13, then 3, then 6, then 6.
                tmp_kont_zbroj = tmp_kont_zbroj Mod 11
            Next

            tmp_kont = 11 - tmp_kont_zbroj
            ' A sum of 1 gives 10, which maps to 0, so the check digit is always between 0 and 9.
            If tmp_kont = 10 Then tmp_kont = 0

            ' Tako dobivena kontrolna znamenka treba odgovarati onoj koja je uz isto mjesto u OIB-u
            If tmp_kont = CInt(inOIB.Substring(10, 1)) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception

            Return False

        End Try
    End Function
    ''' <summary>
    ''' Only these ten letters are replaced and all other characters pass through. On an exception,
    ''' such as a Nothing input, an empty string is returned.
    ''' </summary>
    Public Function mod_public_API_CorrectCroatianLetters(ByVal inString As String) As String
        Try
            Dim tmp_str As String = inString

            tmp_str = tmp_str.Replace("š", "s")
            tmp_str = tmp_str.Replace("đ", "d")
            tmp_str = tmp_str.Replace("č", "c")
            tmp_str = tmp_str.Replace("ć", "c")
            tmp_str = tmp_str.Replace("ž", "z")

            tmp_str = tmp_str.Replace("Š", "S")
            tmp_str = tmp_str.Replace("Đ", "D")
            tmp_str = tmp_str.Replace("Č", "C")
            tmp_str = tmp_str.Replace("Ć", "C")
            tmp_str = tmp_str.Replace("Ž", "Z")

            Return tmp_str

        Catch ex As Exception

            Return ""

        End Try

    End Function
    ''' <summary>
    ''' The parts are compared in order and the first difference decides. Example: new 5.2.9 against
    ''' current 5.3.1 gives NEW_LOWER_THEN_OLD. There is no Try block, so a Nothing argument throws
    ''' to the caller.
    ''' </summary>
    Public Function mod_public_Check_CURRENT_And_NEW_PROGRAM_VERSION(ByVal in_Lic_Current As cls_service_version_info, ByVal in_Lic_New As cls_service_version_info) As mod_constants.Enum_Program_Version_Compare

        If in_Lic_New.version_number_1 < in_Lic_Current.version_number_1 Then Return mod_constants.Enum_Program_Version_Compare.NEW_LOWER_THEN_OLD
        If in_Lic_New.version_number_1 > in_Lic_Current.version_number_1 Then Return mod_constants.Enum_Program_Version_Compare.NEW_BIGGER_THEN_OLD

        If in_Lic_New.version_number_2 < in_Lic_Current.version_number_2 Then Return mod_constants.Enum_Program_Version_Compare.NEW_LOWER_THEN_OLD
        If in_Lic_New.version_number_2 > in_Lic_Current.version_number_2 Then Return mod_constants.Enum_Program_Version_Compare.NEW_BIGGER_THEN_OLD

        If in_Lic_New.version_number_3 < in_Lic_Current.version_number_3 Then Return mod_constants.Enum_Program_Version_Compare.NEW_LOWER_THEN_OLD
        If in_Lic_New.version_number_3 > in_Lic_Current.version_number_3 Then Return mod_constants.Enum_Program_Version_Compare.NEW_BIGGER_THEN_OLD

        Return mod_constants.Enum_Program_Version_Compare.NEW_EQUAL_OLD
      
    End Function

End Module

Public Module mod_public_variables

    ''' <summary>
    ''' The startup label shows this text unchanged, trailing dot included.
    ''' </summary>
    Public var_Pub_VERZIJA As String = "5.3.1."
    Public var_Pub_DB_Settings As cls_settings_dbase
    ''' <summary>
    ''' This single shared instance is used for all random draws, such as the one in
    ''' mod_public_Use_R1_R2.
    ''' </summary>
    Public RandomClass As New Random
    Public MemFrm_SelectDay As New frm_pub_SELECT_DAY
    Public MemFrm_SelectPeriod As New frm_pub_SELECT_PERIOD
    Public MemFrm_GeneratorRacuna_EDIT As New frm_TestPodaci_GENERATOR_RACUNA_EDIT
    Public memfrm_frmMain As frm_pub_M_A_I_N
    ''' <summary>
    ''' The SOURCE_DEST_OK marks of the external stock list: the raw material is found in the
    ''' destination database, or it is not.
    ''' </summary>
    Public str_SIR_OK As String = "OK"
    Public str_SIR_ERROR As String = "ERROR"

End Module
