' Writes activity-history entries to the database when history tracking is switched on in
' configuration and the given kind of activity is enabled. mod_activity_INSERT_ACTIVITY checks the
' global switch, asks Is_Current_Konobar_Activity_Included for the per-kind flag, fills the shared
' log item with the user, time and messages, and passes it to the database insert. The current
' waiter and admin identities live in module fields that other code sets; -1 means no one is
' signed in. Errors are written to the error file and never reach the caller.
Imports System.Data.SqlClient


Module mod_LOG_POVIJEST_AKTIVNOSTI
    ''' <summary>
    ''' A single shared item is reused for every entry; each entry written sets its user, time,
    ''' name and description.
    ''' </summary>
    Public pub_LogItemObj As New cls_ser_POVIJEST_AKTIVNOSTI_Item

    ''' <summary>
    ''' Only the ID is tested when an entry is logged, so the ID and name must be set together; a
    ''' name left behind with the ID at -1 is ignored.
    ''' </summary>
    Public pub_act_Konobar_ID As Integer = -1
    Public pub_act_Konobar_Name As String = ""

    ''' <summary>
    ''' Used for the entry only when no waiter ID is set.
    ''' </summary>
    Public pub_act_Admin_ID As Integer = -1
    Public pub_act_Admin_Name As String = ""

    Public Sub mod_activity_INSERT_ACTIVITY(in_aktivnost_Enum As Enum_Info_AKTIVNOST_KONOBARA,
                                            in_main_message As String, in_description_message As String)
        Try
            ' When tracking is off, nothing is looked up or written.
            If varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Settings_PRACENJE_DA_NE = True Then

                ' CBool is needed because the lookup returns its Boolean boxed as Object.
                Dim includeInLog As Boolean = CBool(Is_Current_Konobar_Activity_Included(in_aktivnost_Enum))
                If includeInLog = True Then
                    ' The waiter's name wins when both a waiter and an admin are set. If neither
                    ' is set, Korisnik is left empty.
                    If pub_act_Konobar_ID <> -1 Then
                        pub_LogItemObj.Korisnik = pub_act_Konobar_Name
                    ElseIf pub_act_Admin_ID <> -1 Then
                        pub_LogItemObj.Korisnik = pub_act_Admin_Name
                    Else
                        pub_LogItemObj.Korisnik = ""
                    End If

                    ' Now is local machine time, taken at the moment of logging rather than when
                    ' the action happened.
                    pub_LogItemObj.CurrentTime = Now
                    pub_LogItemObj.Activity_Name = in_main_message
                    pub_LogItemObj.Activity_Description = in_description_message

                    ' User, time, name and description are set above on every call, so these four
                    ' fields never carry values over from an earlier entry.
                    var_DatabaseObject.DBase_Servis_Insert_ACTIVITY_LOG(pub_LogItemObj)
                End If
            End If

        Catch ex As Exception
            ' A failed check or insert is only written to the error file with this numeric tag, so
            ' the action being logged carries on.
            mod_log_ErrorFileWrite("5032081" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Maps each activity kind to its configuration flag. Kinds with no Case keep the default False
    ''' and are never logged until a Case is added. Several kinds read one shared flag and can only
    ''' be switched on or off together.
    ''' </summary>
    Public Function Is_Current_Konobar_Activity_Included(In_Enum_Info_AKTIVNOST_KONOBARA As Enum_Info_AKTIVNOST_KONOBARA) As Object
        Dim result As Boolean = False
        Select Case In_Enum_Info_AKTIVNOST_KONOBARA
            Case Enum_Info_AKTIVNOST_KONOBARA.KONOBAR_LOGIN
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_KONOBAR_LOGIN

            Case Enum_Info_AKTIVNOST_KONOBARA.KONOBAR_PREGLED_PROMETA
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_KONOBAR_PREGLED_PROMETA

            Case Enum_Info_AKTIVNOST_KONOBARA.KONOBAR_OTVORENI_RACUN_BRISANJE_STAVKE
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_KONOBAR_OTV_RACUN_BRISANJE_STAVKE

            Case Enum_Info_AKTIVNOST_KONOBARA.KONOBAR_OTVORENI_RACUN_BRISANJE_SVIH_STAVKI
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_KONOBAR_OTV_RACUN_BRISANJE_SVIH_STAVKI

            Case Enum_Info_AKTIVNOST_KONOBARA.KONOBAR_OTVORENI_RACUN_PREBACIVANJE_STAVKI_NA_STOL
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_KONOBAR_OTV_RACUN_PREBACIVANJE_STAVKI_NA_STOL

            Case Enum_Info_AKTIVNOST_KONOBARA.KONOBAR_NARUDZBA_PONOVNO_IZDAVANJE
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_KONOBAR_NARUDZBA_PONOVNO_IZDAVANJE

            Case Enum_Info_AKTIVNOST_KONOBARA.KONOBAR_NARUDZBA_ISPIS_UKUPNE
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_KONOBAR_NARUDZBA_ISPIS_UKUPNE
            '--------------------------------------------------------------------------------------

            Case Enum_Info_AKTIVNOST_KONOBARA.ADMIN_NARUDZBA_BRISANJE
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_ADMIN_NARUDZBA_BRISANJE

            Case Enum_Info_AKTIVNOST_KONOBARA.ADMIN_NARUDZBA_BRISANJE_SVE
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_ADMIN_NARUDZBA_BRISANJE_SVE

            Case Enum_Info_AKTIVNOST_KONOBARA.ADMIN_OTVORENI_RACUN_BRISANJE_STAVKA
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_ADMIN_OTVORENI_RACUN_BRISANJE_STAVKA

            Case Enum_Info_AKTIVNOST_KONOBARA.ADMIN_OTVORENI_RACUN_BRISANJE_SVE
                ' This kind reads the flag whose name ends in SVE1, not SVE.
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_ADMIN_OTVORENI_RACUN_BRISANJE_SVE1

            Case Enum_Info_AKTIVNOST_KONOBARA.ADMIN_KONZUMACIJA_BRISANJE
                ' Deleting one consumption item reads the flag named for a single item (STAVKA).
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_ADMIN_KONZUMACIJA_BRISANJE_STAVKA

            Case Enum_Info_AKTIVNOST_KONOBARA.ADMIN_KONZUMACIJA_BRISANJE_SVE
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_ADMIN_KONZUMACIJA_BRISANJE_SVE
            '-------------
            Case Enum_Info_AKTIVNOST_KONOBARA.ADMIN_ARTIKAL_UNOS
                ' Entering, changing and deleting an article share one flag.
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_ARTIKAL_UNOS_IZMJENA_BRISANJE
            Case Enum_Info_AKTIVNOST_KONOBARA.ADMIN_ARTIKAL_IZMJENA
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_ARTIKAL_UNOS_IZMJENA_BRISANJE
            Case Enum_Info_AKTIVNOST_KONOBARA.ADMIN_ARTIKAL_BRISANJE
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_ARTIKAL_UNOS_IZMJENA_BRISANJE
            '-------------
            Case Enum_Info_AKTIVNOST_KONOBARA.ADMIN_NORMATIV_IZMJENA
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_NORMATIV_IZMJENA

            Case Enum_Info_AKTIVNOST_KONOBARA.ADMIN_KONOBAR_UNOS
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_KONOBAR_UNOS
            '--------------------------------------------------------------------------------------

            Case Enum_Info_AKTIVNOST_KONOBARA.RACUN_ISPIS_POS
                ' POS and A4 printing share the one flag named for a later reprint.
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_RACUN_NAKNADNI_ISPIS
            Case Enum_Info_AKTIVNOST_KONOBARA.RACUN_ISPIS_A4
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_RACUN_NAKNADNI_ISPIS
            '--------------------------------------------------------------------------------------
            Case Enum_Info_AKTIVNOST_KONOBARA.SKLAD_INVENTURA_KNJIZENJE
                ' All three inventory operations share the same flag.
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_INVENTURE_RAD
            Case Enum_Info_AKTIVNOST_KONOBARA.SKLAD_INVENTURA_BRISANJE
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_INVENTURE_RAD
            Case Enum_Info_AKTIVNOST_KONOBARA.SKLAD_INVENTURA_IZMJENA
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_INVENTURE_RAD
            '--------------------------------------------------------------------------------------
            Case Enum_Info_AKTIVNOST_KONOBARA.SKLAD_OTPIS_KNJIZENJE
                ' All four write-off kinds, automatic included, read one flag.
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_OTPIS_RAD
            Case Enum_Info_AKTIVNOST_KONOBARA.SKLAD_OTPIS_BRISANJE
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_OTPIS_RAD
            Case Enum_Info_AKTIVNOST_KONOBARA.SKLAD_OTPIS_IZMJENA
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_OTPIS_RAD
            Case Enum_Info_AKTIVNOST_KONOBARA.SKLAD_OTPIS_AUTOMATSKI
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_OTPIS_RAD
            '--------------------------------------------------------------------------------------
            Case Enum_Info_AKTIVNOST_KONOBARA.SKLAD_IZDATNICA_KNJIZENJE
                ' All three issue-note operations share one flag.
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_IZDATNICE_RAD
            Case Enum_Info_AKTIVNOST_KONOBARA.SKLAD_IZDATNICA_BRISANJE
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_IZDATNICE_RAD
            Case Enum_Info_AKTIVNOST_KONOBARA.SKLAD_IZDATNICA_IZMJENA
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_IZDATNICE_RAD
            '--------------------------------------------------------------------------------------
            Case Enum_Info_AKTIVNOST_KONOBARA.SKLAD_PRIMKA_IZ_IZDATNICE
                ' All four receipt kinds read one flag, including a receipt made from an issue
                ' note.
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_PRIMKE_RAD
            Case Enum_Info_AKTIVNOST_KONOBARA.SKLAD_PRIMKA_KNJIZENJE
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_PRIMKE_RAD
            Case Enum_Info_AKTIVNOST_KONOBARA.SKLAD_PRIMKA_BRISANJE
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_PRIMKE_RAD
            Case Enum_Info_AKTIVNOST_KONOBARA.SKLAD_PRIMKA_IZMJENA
                result = varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_PRIMKE_RAD
            '--------------------------------------------------------------------------------------
        End Select

        Return result

    End Function

End Module
