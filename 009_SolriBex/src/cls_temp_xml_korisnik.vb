''' <summary>
''' Holds a client's settings as plain public fields: the business premises, the company details,
''' the database connection and licence flags. Get_Possible_ERROR validates the database and company
''' fields in a fixed order. It returns the Croatian message for the first missing value, or for an
''' invalid OIB, and an empty string when everything passes.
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

    ''' <summary>
    ''' Defaults apply until a caller overwrites them: only the warehouse licence and the Active
    ''' flag start enabled.
    ''' </summary>
    Public chk_LIC_stolovi As Boolean = False
    Public chk_LIC_skladiste As Boolean = True
    Public chk_LIC_narudzbe As Boolean = False

    Public v_ADD_u_pdv_u As Boolean = True
    Public v_ADD_napomena As String

    Public v_ADD_sifra_objekta As String
    Public v_ADD_posl_prostor As String

    Public v_ADD_Active As Boolean = True

    Public Function Get_Possible_ERROR() As String
        '   Glavna
        If v_DB_host = "" Then
            Return "Nije definirana adresa baze podataka."
        End If

        If v_DB_prefix = "" Then
            Return "Nije definiran prefix baze podataka."
        End If

        If v_DB_user = "" Then
            Return "Nije definiran korisnik baze podataka."
        End If

        If v_DB_pswd = "" Then
            Return "Nije definirana šifra baze podataka."
        End If

        If v_TVRTKA_naziv = "" Then
            Return "Nije definiran naziv tvrtke."
        End If

        If v_TVRTKA_adresa_naziv = "" Then
            Return "Nije definirana adresa tvrtke."
        End If

        If v_TVRTKA_mjesto_postanski_broj = "" Then
            Return "Nije definiran poštanski broj tvrtke."
        End If

        If v_TVRTKA_mjesto_naziv = "" Then
            Return "Nije definirano mjesto tvrtke."
        End If

        If v_TVRTKA_OIB = "" Then
            Return "Nije definiran OIB tvrtke."
        End If

        ' Runs only after the OIB is known to be non-empty; the check itself is delegated to
        ' mod_public_Is_OIB_OK.
        Dim var_is_OIB_OK As Boolean = mod_public_Is_OIB_OK(v_TVRTKA_OIB)
        If var_is_OIB_OK = False Then
            Return "OIB tvrtke nije ispravan."
        End If

        ' The premises fields, street number, owner, IBAN, phone and fax are never checked, so
        ' they can stay empty.
        Return ""
    End Function

End Class
