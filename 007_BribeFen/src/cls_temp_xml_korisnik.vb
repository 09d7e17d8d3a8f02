''' <summary>
''' Holds one user's setup values: site, company details, database connection and extra flags.
''' Get_Possible_ERROR checks the required ones in a fixed order. It returns the first matching
''' message in Croatian, or "" when the setup passes.
''' </summary>
Public Class cls_temp_xml_korisnik

    Public v_OBJEKT_type As String

    Public v_OBJEKT_naziv As String
    Public v_OBJEKT_adresa_naziv As String
    Public v_OBJEKT_adresa_broj As String
    Public v_OBJEKT_mjesto_postanski_broj As String
    Public v_OBJEKT_mjesto_naziv As String


    Public v_TVRTKA_naziv As String
    Public v_TVRTKA_adresa_naziv As String
    Public v_TVRTKA_adresa_broj As String
    Public v_TVRTKA_mjesto_postanski_broj As String
    Public v_TVRTKA_mjesto_naziv As String
    Public v_TVRTKA_OIB As String

    Public v_TVRTKA_vlasnik As String
    Public v_TVRTKA_IBAN As String
    Public v_TVRTKA_tel As String
    Public v_TVRTKA_fax As String

    Public v_DB_host As String
    Public v_DB_prefix As String
    Public v_DB_user As String
    Public v_DB_pswd As String

    Public chk_LIC_skladiste As Boolean = True


    Public v_ADD_u_pdv_u As Boolean = True
    Public v_ADD_napomena As String
    Public v_ADD_sifra_objekta As String
    Public v_ADD_posl_prostor As String
    Public v_ADD_Active As Boolean = True

    ''' <summary>
    ''' Checks the database fields first, then the company fields. Fields left as Nothing compare
    ''' equal to "", so they are reported as missing. The OIB is checked with mod_public_Is_OIB_OK
    ''' only after all the presence checks pass. Owner, IBAN, phone, fax, house number and the
    ''' v_OBJEKT fields are never checked.
    ''' </summary>
    Public Function Get_Possible_ERROR() As String

        If Me.v_DB_host = "" Then
            Return "Nije definirana adresa baze podataka."

        ElseIf Me.v_DB_prefix = "" Then
            Return "Nije definiran prefix baze podataka."
        ElseIf Me.v_DB_user = "" Then
            Return "Nije definiran korisnik baze podataka."
        ElseIf Me.v_DB_pswd = "" Then
            Return "Nije definirana šifra baze podataka."

        ElseIf Me.v_TVRTKA_naziv = "" Then
            Return "Nije definiran naziv tvrtke."
        ElseIf Me.v_TVRTKA_adresa_naziv = "" Then
            Return "Nije definirana adresa tvrtke."
        ElseIf Me.v_TVRTKA_mjesto_postanski_broj = "" Then
            Return "Nije definiran poštanski broj tvrtke."
        ElseIf Me.v_TVRTKA_mjesto_naziv = "" Then
            Return "Nije definirano mjesto tvrtke."
        ElseIf Me.v_TVRTKA_OIB = "" Then
            Return "Nije definiran OIB tvrtke."

        Else

            Dim _flag_OIB_OK As Boolean = mod_public_Is_OIB_OK(Me.v_TVRTKA_OIB)
            If _flag_OIB_OK = False Then
                Return "OIB tvrtke nije ispravan."
            End If
        End If


        ' Reaching this line means every check passed, and "" tells the caller there is no error.
        Return ""

    End Function


End Class
