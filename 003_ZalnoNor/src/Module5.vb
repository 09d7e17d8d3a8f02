''' <summary>
''' Holds shared helpers for naming raw materials and for checking unsigned fiscal records. The next
''' raw-material code comes from scanning every existing code, taking the largest number after
''' stripping S/s characters, and adding one. A supplier name is reduced to an uppercase prefix of
''' at most three characters. The fiscal description reads the module-level
''' CurObj_NepotpisaniRacuni_Info, and compares the oldest pending age against the ban threshold
''' field.
''' </summary>
Public Module Module5

    ''' <summary>
    ''' Snapshot of counts and largest hour differences for unsigned receipts, tips and e-receipts;
    ''' when it is Nothing, the description function returns an empty string.
    ''' </summary>
    Public CurObj_NepotpisaniRacuni_Info As cls_fis_NEPOTPISANI_RACUNI_INFO

    ''' <summary>
    ''' Returns "S" plus one more than the highest number found in si_sifra. For example, the codes
    ''' S3, 7 and s12 give S13. On an outer failure it logs the error and returns an empty string.
    ''' </summary>
    Public Function mod_public_Get_NEXT_SIROVINA_SIFRA() As String


        Try


            Dim ListaSirovina As cls_osn_SIROVINA_List = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(New cls_osn_SIROVINA_List)

            Dim i As Integer, m_NextSifra As Integer = 0
            Dim m_StrthisSifra As String, m_intThisSifra As Integer

            ' An empty table starts the sequence at S1.
            If ListaSirovina.Lista_DTable.Rows.Count = 0 Then
                Return "S1"
            End If

            For i = 0 To ListaSirovina.Lista_DTable.Rows.Count - 1

                ' A code that is still not a number after stripping makes CInt throw. The empty
                ' Catch skips that row, so one bad code such as "AB" does not stop the scan.
                Try
                    m_StrthisSifra = mod_convert_data_DB_To_APP_Get_TEXT(ListaSirovina.Lista_DTable.Rows(i)("si_sifra"))

                    If IsNumeric(m_StrthisSifra) Then

                        m_intThisSifra = CInt(m_StrthisSifra)

                        If m_NextSifra < m_intThisSifra Then
                            m_NextSifra = m_intThisSifra
                        End If

                    Else

                        ' Removes every S or s anywhere in the code, not only a prefix, so "S1S2"
                        ' is read as 12.
                        Dim m_replaced As String = m_StrthisSifra.Replace("S", "")
                        m_replaced = m_replaced.Replace("s", "")

                        m_intThisSifra = CInt(m_replaced)

                        If m_NextSifra < m_intThisSifra Then
                            m_NextSifra = m_intThisSifra
                        End If

                    End If


                Catch ex As Exception

                End Try


            Next

            ' If every row was skipped, m_NextSifra is still 0 and the result is S1.
            m_NextSifra = m_NextSifra + 1

            Return "S" & m_NextSifra.ToString

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652700005" & vbNewLine & ex.ToString)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Removes spaces and the characters . , &amp; - / \, uppercases the rest and keeps at most
    ''' three characters. For example, "a.b. Co" becomes "ABCO" and then "ABC". Shorter names are
    ''' returned whole and may be empty. A Nothing argument throws on the first Replace.
    ''' </summary>
    Public Function Get_Sifra_Prefix_EXTERNA_SIRVINA(ByVal in_dobavljac_name As String) As String

        Dim temp_sifra_prefix As String = in_dobavljac_name

        temp_sifra_prefix = temp_sifra_prefix.Replace(" ", "")
        temp_sifra_prefix = temp_sifra_prefix.Replace(".", "")
        temp_sifra_prefix = temp_sifra_prefix.Replace(",", "")
        temp_sifra_prefix = temp_sifra_prefix.Replace("&", "")
        temp_sifra_prefix = temp_sifra_prefix.Replace("-", "")
        temp_sifra_prefix = temp_sifra_prefix.Replace("/", "")
        temp_sifra_prefix = temp_sifra_prefix.Replace("\", "")
        temp_sifra_prefix = temp_sifra_prefix.ToUpper

        If temp_sifra_prefix.Length > 3 Then
            temp_sifra_prefix = temp_sifra_prefix.Substring(0, 3)
        End If

        Return temp_sifra_prefix

    End Function

    ''' <summary>
    ''' Hour thresholds; in this module only the ZABRANA value is read, by the check below.
    ''' </summary>
    Public PubVar_NEFISK_RACUNI_COUNT_SATI_POPUP As Integer = 36
    Public PubVar_NEFISK_RACUNI_COUNT_SATI_ZABRANA As Integer = 46
    Public Flag_Nefisk_racuni_WARNING_MsgBox As Boolean = False


    Public Function FiskInfo_Get_BrojSatiNefiskaliziranihRacuna_Description() As String
        Dim m_retVal As String = ""
        Dim m_max_sati As Integer = 0

        If CurObj_NepotpisaniRacuni_Info IsNot Nothing Then


            ' A category contributes its oldest age only when its count is non-zero, so an hour
            ' value left on an empty category is ignored.
            If CurObj_NepotpisaniRacuni_Info.Nepotpisani_Racuni_COUNT <> 0 Then
                m_max_sati = CurObj_NepotpisaniRacuni_Info.Nepotpisani_Racuni_TOP_Sati_Razlika
            End If
            If CurObj_NepotpisaniRacuni_Info.Nepotpisane_Napojnice_COUNT <> 0 Then
                If CurObj_NepotpisaniRacuni_Info.Nepotpisane_Napojnice_TOP_Sati_Razlika > m_max_sati Then m_max_sati = CurObj_NepotpisaniRacuni_Info.Nepotpisane_Napojnice_TOP_Sati_Razlika
            End If
            If CurObj_NepotpisaniRacuni_Info.Nepotpisani_ERacuni_COUNT <> 0 Then
                If CurObj_NepotpisaniRacuni_Info.Nepotpisani_ERacuni_TOP_Sati_Razlika > m_max_sati Then m_max_sati = CurObj_NepotpisaniRacuni_Info.Nepotpisani_ERacuni_TOP_Sati_Razlika
            End If


        End If

        ' The comparison is strictly greater than. With the threshold at 46, a maximum of 46 hours
        ' returns empty and 47 returns the blocking message.
        If m_max_sati > PubVar_NEFISK_RACUNI_COUNT_SATI_ZABRANA Then
            m_retVal = "Akcija zaključka računa nije dozvoljena jer je potrebno obaviti postupak naknadne fiskalizacije! Postoje računi, napojnice ili ERačuni koji nisu fiskalizirani u roku od 48 sati!"
        End If


        Return m_retVal
    End Function


End Module
