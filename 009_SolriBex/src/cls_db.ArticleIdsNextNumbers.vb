' Resolves names, codes and rates to record ids, produces the next free raw-material code and the
' next offer number, and loads the initial goods receipt with its line items. Each lookup loads a
' whole list from a stored procedure, scans it in memory for the first matching row, and returns
' -1 when no row matches. Every method opens its own cls_db_API on
' Cur_DB_Settings.CONNECTION_STRING and clears Command. It sets SQL before InitializeCommand, adds
' parameters after it, then fills a DataSet or executes. The resource is disposed on both the
' success and failure paths, and errors are rethrown as a plain Exception.
Option Explicit On

Imports System.Data.SqlClient
Imports System.Data.SqlDbType

Partial Public Class cls_db


    'priv Cur settings

    'NEW
    Public Function DBase_Get_GRUPA_SIROVINA_ID_FROM_NAME(ByVal in_name As String) As Integer
        ' Each call opens a separate API object that is disposed before returning, so nothing is
        ' shared between calls or methods.
        Dim MyCON_DB_RESOURCE As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Dim RowCount As Integer
        Dim i As Integer
        Dim the_DS As DataSet

        Try
            ' -1 means no row matched; it is also what an empty result table gives, because the
            ' loop body never runs.
            Dim retval As Integer = -1

            the_DS = New DataSet
            ' Command is cleared and SQL is set before InitializeCommand; every method here does
            ' both before initialising.
            MyCON_DB_RESOURCE.Command = Nothing
            MyCON_DB_RESOURCE.SQL = "Osnovno_Get_GRUPE_SIROVINA"
            'indiekating that we will only read the data
            MyCON_DB_RESOURCE.InitializeCommand()
            MyCON_DB_RESOURCE.FillDataSet(the_DS, "list")


            ' Only the first table is scanned, and filtering happens in this loop rather than in
            ' the procedure, so the cost grows with the size of the whole list.
            RowCount = the_DS.Tables(0).Rows.Count
            For i = 0 To RowCount - 1
                ' Matching uses VB string equality on gs_name, and Exit For keeps the first match,
                ' so duplicate names resolve to the earliest row returned.
                If in_name = mod_convert_data_DB_To_APP_Get_TEXT(the_DS.Tables(0).Rows(i)("gs_name")) Then
                    retval = mod_convert_data_DB_To_APP_Get_TEXT(the_DS.Tables(0).Rows(i)("gs_id_pk"))
                    Exit For
                End If
            Next
            ' Dispose is called here and again in Catch because there is no Finally block;
            ' removing either call leaves the resource open on that path.
            MyCON_DB_RESOURCE.Dispose()
            Return retval

        Catch ex As Exception
            MyCON_DB_RESOURCE.Dispose()
            ' The new Exception keeps only Message and InnerException, so callers lose the
            ' original exception type and its stack trace.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    'NEW
    Public Function DBase_Get_MJESTO_IZDAVANJA_ID_FROM_NAME(ByVal in_name As String) As Integer
        Dim MyCON_DB_RESOURCE As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Dim RowCount As Integer
        Dim i As Integer
        Dim the_DS As DataSet

        Try
            ' Same -1 contract as the group lookup: returned for an empty list or when no row
            ' matches.
            Dim retval As Integer = -1

            the_DS = New DataSet
            MyCON_DB_RESOURCE.Command = Nothing
            MyCON_DB_RESOURCE.SQL = "Osnovno_Get_MJESTA_IZDAVANJA"
            'indiekating that we will only read the data
            MyCON_DB_RESOURCE.InitializeCommand()
            MyCON_DB_RESOURCE.FillDataSet(the_DS, "list")


            RowCount = the_DS.Tables(0).Rows.Count
            For i = 0 To RowCount - 1
                ' The match is made against mi_oznaka, not a name column, so the caller must pass
                ' that label exactly as stored.
                If in_name = mod_convert_data_DB_To_APP_Get_TEXT(the_DS.Tables(0).Rows(i)("mi_oznaka")) Then
                    retval = mod_convert_data_DB_To_APP_Get_TEXT(the_DS.Tables(0).Rows(i)("mi_id_pk"))
                    Exit For
                End If
            Next
            MyCON_DB_RESOURCE.Dispose()
            Return retval

        Catch ex As Exception
            MyCON_DB_RESOURCE.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    'NEW
    Public Function DBase_Get_PDV_ID_FROM_POSTOTAK(ByVal in_postotak As Double) As Integer
        Dim MyCON_DB_RESOURCE As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Dim RowCount As Integer
        Dim i As Integer
        Dim the_DS As DataSet

        Try
            ' -1 is returned when no row's rate equals the requested percentage.
            Dim retval As Integer = -1

            the_DS = New DataSet
            MyCON_DB_RESOURCE.Command = Nothing
            MyCON_DB_RESOURCE.SQL = "Osnovno_Get_GRUPE_PDV"
            'indiekating that we will only read the data
            MyCON_DB_RESOURCE.InitializeCommand()
            MyCON_DB_RESOURCE.FillDataSet(the_DS, "list")


            RowCount = the_DS.Tables(0).Rows.Count
            For i = 0 To RowCount - 1
                ' The Double argument is compared with gpdv_postotak after it passes through the
                ' integer converter. For example, 25.0 matches a stored 25, and only the first
                ' equal row is used.
                If in_postotak = mod_convert_data_DB_To_APP_Get_INTEGER(the_DS.Tables(0).Rows(i)("gpdv_postotak")) Then
                    retval = mod_convert_data_DB_To_APP_Get_INTEGER(the_DS.Tables(0).Rows(i)("gpdv_id_pk"))
                    Exit For
                End If
            Next
            MyCON_DB_RESOURCE.Dispose()
            Return retval

        Catch ex As Exception
            MyCON_DB_RESOURCE.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    'NEW
    Public Function DBase_Get_PNP_ID_FROM_POSTOTAK(ByVal in_postotak As Double) As Integer
        Dim MyCON_DB_RESOURCE As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Dim RowCount As Integer
        Dim i As Integer
        Dim the_DS As DataSet

        Try
            ' -1 is returned when no PNP group has the requested rate.
            Dim retval As Integer = -1

            the_DS = New DataSet
            MyCON_DB_RESOURCE.Command = Nothing
            MyCON_DB_RESOURCE.SQL = "Osnovno_Get_GRUPE_PNP"
            'indiekating that we will only read the data
            MyCON_DB_RESOURCE.InitializeCommand()
            MyCON_DB_RESOURCE.FillDataSet(the_DS, "list")


            RowCount = the_DS.Tables(0).Rows.Count
            For i = 0 To RowCount - 1
                ' Same rule as the PDV lookup, applied to gpnp_postotak: the first row whose
                ' converted rate equals the argument wins.
                If in_postotak = mod_convert_data_DB_To_APP_Get_INTEGER(the_DS.Tables(0).Rows(i)("gpnp_postotak")) Then
                    retval = mod_convert_data_DB_To_APP_Get_INTEGER(the_DS.Tables(0).Rows(i)("gpnp_id_pk"))
                    Exit For
                End If
            Next
            MyCON_DB_RESOURCE.Dispose()
            Return retval

        Catch ex As Exception
            MyCON_DB_RESOURCE.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    'NEW
    Public Function DBase_Get_ARTIKAL_ID_FROM_SIFRA(ByVal in_sifra As Integer) As Integer
        Dim MyCON_DB_RESOURCE As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Dim RowCount As Integer
        Dim i As Integer
        Dim the_DS As DataSet

        Try
            ' -1 is returned when no article has the given code.
            Dim retval As Integer = -1

            the_DS = New DataSet
            MyCON_DB_RESOURCE.Command = Nothing
            MyCON_DB_RESOURCE.SQL = "Osnovno_Get_ARTIKLI"
            'indiekating that we will only read the data
            MyCON_DB_RESOURCE.InitializeCommand()
            MyCON_DB_RESOURCE.FillDataSet(the_DS, "list")


            RowCount = the_DS.Tables(0).Rows.Count
            For i = 0 To RowCount - 1
                ' Compares integer codes; testing the parenthesised comparison against True gives
                ' the same result as testing it directly.
                If (in_sifra = mod_convert_data_DB_To_APP_Get_INTEGER(the_DS.Tables(0).Rows(i)("ar_sifra"))) = True Then
                    retval = mod_convert_data_DB_To_APP_Get_INTEGER(the_DS.Tables(0).Rows(i)("ar_id_pk"))
                    Exit For
                End If
            Next
            MyCON_DB_RESOURCE.Dispose()
            Return retval

        Catch ex As Exception
            MyCON_DB_RESOURCE.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


#Region "Legacy koda"
    'NEW
    Public Function DBase_Get_ARTIKAL_ID_FROM_NAME(ByVal in_name As String) As Integer
        Dim MyCON_DB_RESOURCE As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Dim RowCount As Integer
        Dim i As Integer
        Dim the_DS As DataSet

        Try
            ' -1 is returned when no article carries the name.
            Dim retval As Integer = -1

            the_DS = New DataSet
            MyCON_DB_RESOURCE.Command = Nothing
            ' Reads the same article list as the code lookup, but matches on ar_naziv instead of
            ' ar_sifra.
            MyCON_DB_RESOURCE.SQL = "Osnovno_Get_ARTIKLI"
            'indiekating that we will only read the data
            MyCON_DB_RESOURCE.InitializeCommand()
            MyCON_DB_RESOURCE.FillDataSet(the_DS, "list")


            RowCount = the_DS.Tables(0).Rows.Count
            For i = 0 To RowCount - 1
                ' The first article whose name matches wins, so duplicate names return the
                ' earliest row.
                If in_name = mod_convert_data_DB_To_APP_Get_TEXT(the_DS.Tables(0).Rows(i)("ar_naziv")) Then
                    retval = mod_convert_data_DB_To_APP_Get_TEXT(the_DS.Tables(0).Rows(i)("ar_id_pk"))
                    Exit For
                End If
            Next
            MyCON_DB_RESOURCE.Dispose()
            Return retval

        Catch ex As Exception
            MyCON_DB_RESOURCE.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
#End Region

#Region "Legacy koda"
    'NEW
    Public Function DBase_Get_SIROVINA_ID_FROM_NAME(ByVal in_name As String) As Integer
        Dim MyCON_DB_RESOURCE As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Dim RowCount As Integer
        Dim i As Integer
        Dim the_DS As DataSet

        Try
            ' -1 is returned when no raw material has the name.
            Dim retval As Integer = -1

            the_DS = New DataSet
            MyCON_DB_RESOURCE.Command = Nothing
            MyCON_DB_RESOURCE.SQL = "Osnovno_Get_SIROVINE"
            'indiekating that we will only read the data
            MyCON_DB_RESOURCE.InitializeCommand()
            MyCON_DB_RESOURCE.FillDataSet(the_DS, "list")


            RowCount = the_DS.Tables(0).Rows.Count
            For i = 0 To RowCount - 1
                ' Matches on si_ime; the first equal row gives the id.
                If in_name = mod_convert_data_DB_To_APP_Get_TEXT(the_DS.Tables(0).Rows(i)("si_ime")) Then
                    retval = mod_convert_data_DB_To_APP_Get_TEXT(the_DS.Tables(0).Rows(i)("si_id_pk"))
                    Exit For
                End If
            Next
            MyCON_DB_RESOURCE.Dispose()
            Return retval

        Catch ex As Exception
            MyCON_DB_RESOURCE.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
#End Region

    'NEW
    Public Function DBase_Get_SIROVINA_NEXT_SIFRA() As String
        ' Finds the lowest free code of the form S<n> with n starting at 1, by probing each
        ' candidate against every si_sifra in the list. For example, with S1, S2 and S4 stored, it
        ' tries S1 (taken), then S2 (taken), then S3 (free) and returns S3.
        Dim MyCON_DB_RESOURCE As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Dim RowCount As Integer
        Dim i As Integer
        Dim Temp_Sifra As String
        Dim FoundSifra As Boolean
        Dim t_index As Integer
        Dim RetVal As String
        Dim the_DS As DataSet

        Try

            the_DS = New DataSet
            MyCON_DB_RESOURCE.Command = Nothing
            MyCON_DB_RESOURCE.SQL = "Osnovno_Get_SIROVINE"
            'indiekating that we will only read the data
            MyCON_DB_RESOURCE.InitializeCommand()
            MyCON_DB_RESOURCE.FillDataSet(the_DS, "list")

            ' The list is loaded once; every candidate is checked against this snapshot, so a code
            ' added by someone else after the fill is not seen.
            RowCount = the_DS.Tables(0).Rows.Count

            'scan-aj naziv sirovine i vidi da li ga je pronašo
            t_index = 0
            ' This S0 value is overwritten before any check, because the loop increments first; S1
            ' is the smallest code that can be returned.
            RetVal = "S" & t_index.ToString
            ' The loop ends as soon as a candidate matches no stored code. With an empty list it
            ' ends on the first pass and returns S1.
            Do
                'inkrementiraj index
                t_index = t_index + 1
                'sada promjeni naziv sirovine sa novim indexom
                RetVal = "S" & t_index.ToString
                'aj sad sifre svih sirovina da vidima ga li ima u bazi
                FoundSifra = False
                For i = 0 To RowCount - 1
                    Temp_Sifra = mod_convert_data_DB_To_APP_Get_TEXT(the_DS.Tables(0).Rows(i)("si_sifra"))
                    ' Exact string comparison: a stored code such as S01 does not block S1.
                    If Temp_Sifra = RetVal Then
                        FoundSifra = True
                        Exit For
                    End If
                Next

                'AKO NEMA TOG NAZIVA U BAZI ONDA STO SE ČEKA, POZITIVNA KRITIČNA TOČKA U BAZI
            Loop Until FoundSifra = False


            'ON TREBA POSTOJATI JER JE VEĆ NEGDA KAD ČEKIRAN
            MyCON_DB_RESOURCE.Dispose()
            ' The code is only known to be free in the snapshot; nothing here reserves it in the
            ' database.
            Return RetVal

        Catch ex As Exception
            MyCON_DB_RESOURCE.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

#Region "Legacy koda"
    'NEW
    Public Function DBase_Get_STOL_ID_FROM_NUMBER(ByVal in_number As Integer) As Integer
        Dim MyCON_DB_RESOURCE As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Dim RowCount As Integer
        Dim i As Integer
        Dim the_DS As DataSet

        Try
            ' -1 is returned when no table has the number.
            Dim retval As Integer = -1

            the_DS = New DataSet
            MyCON_DB_RESOURCE.Command = Nothing
            MyCON_DB_RESOURCE.SQL = "Osnovno_Get_STOLOVI"
            'indiekating that we will only read the data
            MyCON_DB_RESOURCE.InitializeCommand()
            MyCON_DB_RESOURCE.FillDataSet(the_DS, "list")


            RowCount = the_DS.Tables(0).Rows.Count
            For i = 0 To RowCount - 1
                ' st_name goes through the integer converter and is compared with the number, so
                ' only tables whose names convert to that integer can match.
                If (in_number = mod_convert_data_DB_To_APP_Get_INTEGER(the_DS.Tables(0).Rows(i)("st_name"))) = True Then
                    retval = mod_convert_data_DB_To_APP_Get_INTEGER(the_DS.Tables(0).Rows(i)("st_id_pk"))
                    Exit For
                End If
            Next
            MyCON_DB_RESOURCE.Dispose()
            Return retval

        Catch ex As Exception
            MyCON_DB_RESOURCE.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
#End Region

#Region "Legacy koda"
    'NEW
    Public Function DBase_Get_NORMATIV_ID_FROM_ARTIKAL_AND_SIROVINA(ByVal in_artikal_ID As Integer, _
                                                                    ByVal in_sirovina_ID As Integer) As Integer

        ' Combines a database filter with an in-memory one. The procedure gets the article id as
        ' @ARTICAL_ID, and the rows it returns are then searched for the raw-material id.
        Dim MyCON_DB_RESOURCE As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Dim RowCount As Integer
        Dim i As Integer
        Dim the_DS As DataSet

        Try
            ' -1 is returned when no returned norm row has the raw material.
            Dim retval As Integer = -1

            the_DS = New DataSet
            MyCON_DB_RESOURCE.Command = Nothing
            MyCON_DB_RESOURCE.SQL = "Osnovno_Get_NORMATIVI"
            'indiekating that we will only read the data
            MyCON_DB_RESOURCE.InitializeCommand()

            'PODESI PARAMETRE
            MyCON_DB_RESOURCE.AddParameter("@ARTICAL_ID", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(in_artikal_ID))
            'PODESI PARAMETRE

            'NISAM SIG DA LI JE TO UPOTRIJEBJENO ILI NE U SJIHOVOj FUNKCIJI
            MyCON_DB_RESOURCE.FillDataSet(the_DS, "list")

            RowCount = the_DS.Tables(0).Rows.Count
            For i = 0 To RowCount - 1
                ' The raw-material filter is applied here on no_sirovina_id_fk, and the first
                ' matching norm row's no_id_pk becomes the result.
                If in_sirovina_ID = mod_convert_data_DB_To_APP_Get_INTEGER(the_DS.Tables(0).Rows(i)("no_sirovina_id_fk")) Then
                    retval = mod_convert_data_DB_To_APP_Get_TEXT(the_DS.Tables(0).Rows(i)("no_id_pk"))
                    Exit For
                End If
            Next
            MyCON_DB_RESOURCE.Dispose()
            Return retval
        Catch ex As Exception
            MyCON_DB_RESOURCE.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try


    End Function
#End Region


    Public Function DBase_Get_PONUDA_NEXT_BROJ() As Integer


        Dim MyCON_DB_RESOURCE As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try

            Dim the_DS As DataSet = New DataSet

            ' SQL is set before Command is cleared here, the reverse of the other methods; both
            ' still happen before InitializeCommand.
            MyCON_DB_RESOURCE.SQL = "Management_Get_PONUDA_BROJ_NEXT"
            MyCON_DB_RESOURCE.Command = Nothing
            MyCON_DB_RESOURCE.InitializeCommand()

            'PODESI PARAMETRE
            MyCON_DB_RESOURCE.AddParameter_Output("@RetVal", SqlDbType.Int, 12, System.DBNull.Value)
            'PODESI PARAMETRE
            'NISAM SIG DA LI JE TO UPOTRIJEBJENO ILI NE U SJIHOVOj FUNKCIJI
            MyCON_DB_RESOURCE.ExecuteStoredProcedure()

            Dim nextBroj As Integer
            ' A NULL output turns into -1, the same not-found value the lookups use.
            If MyCON_DB_RESOURCE.Command.Parameters("@RetVal").Value IsNot System.DBNull.Value Then
                nextBroj = CType(MyCON_DB_RESOURCE.Command.Parameters("@RetVal").Value, Integer)
            Else
                nextBroj = -1
            End If

            MyCON_DB_RESOURCE.Dispose()
            Return nextBroj
        Catch ex As Exception
            MyCON_DB_RESOURCE.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try


    End Function

    ''' <summary>
    ''' Builds the receipt the procedure returns: the header from the first table, and the lines
    ''' from the second, with five computed price columns added. It sums the line totals and returns
    ''' header-minus-lines offsets that show whether the stored header agrees with its lines.
    ''' </summary>
    Public Function DBase_Skladiste_Get_PRIMKA_INIT() As cls_sklad_primka

        Dim PrimkaGLOBAL As cls_sklad_primka

        Dim MyCON_DB_RESOURCE As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Dim ds As DataSet


        Dim RowCount As Integer
        Dim i As Integer
        Dim RetVal As Integer

        Dim RABAT_IZNOS As Double
        Dim RABAT_UKUPNO As Double
        Dim PDV_IZNOS As Double
        Dim BRUTO_JED_CIJENA As Double
        Dim NABAVLJENA_KOLICINA As Double

        Dim NETTO_JED_CIJENA As Double
        Dim RABAT_POSTOTAK As Double
        Dim PDV_POSTOTAK As Double
        Try

            ' A fresh object on each call; the line table it receives is the DataSet's own second
            ' table, not a copy.
            PrimkaGLOBAL = New cls_sklad_primka


            ds = New DataSet
            MyCON_DB_RESOURCE.Command = Nothing
            MyCON_DB_RESOURCE.SQL = "Skladiste_Get_INIT_PRIMKA"
            'indiekating that we will only read the data
            MyCON_DB_RESOURCE.InitializeCommand()

            'PARAM
            MyCON_DB_RESOURCE.AddParameter_Output("@RetVal", System.Data.SqlDbType.Int, 16, System.DBNull.Value)
            'PARAM

            MyCON_DB_RESOURCE.FillDataSet(ds, "primka_info")

            'retrieve the output values
            If MyCON_DB_RESOURCE.Command.Parameters("@RetVal").Value IsNot System.DBNull.Value Then
                ' The output value is read after FillDataSet, once the procedure has run; NULL
                ' gives -1.
                RetVal = CType(MyCON_DB_RESOURCE.Command.Parameters("@RetVal").Value, Integer)
            Else
                RetVal = -1
            End If
            'retrieve the output values

            'AKO IMA REDOVA
            If ds.Tables(0).Rows.Count <> 0 Then
                ' Only the first header row is read; any further rows in the first table are
                ' ignored.
                PrimkaGLOBAL.ID = mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(0).Rows(0)("pr_id_pk"))
                PrimkaGLOBAL.RedniBrojUSistemu = mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(0).Rows(0)("pr_sys_broj"))
                PrimkaGLOBAL.Broj = mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("pr_broj"))
                PrimkaGLOBAL.Time = mod_convert_data_DB_To_APP_Get_DATE(ds.Tables(0).Rows(0)("pr_datum"))
                PrimkaGLOBAL.Time_Knjizenja = mod_convert_data_DB_To_APP_Get_DATE(ds.Tables(0).Rows(0)("pr_datum_knjizenja"))
                PrimkaGLOBAL.Time_Dospijece = mod_convert_data_DB_To_APP_Get_DATE(ds.Tables(0).Rows(0)("pr_datum_dospijeca"))
                PrimkaGLOBAL.CreationTime = mod_convert_data_DB_To_APP_Get_DATE(ds.Tables(0).Rows(0)("pr_time_created"))
                PrimkaGLOBAL.Iznos_Netto = mod_convert_data_DB_To_APP_Get_DOUBLE(ds.Tables(0).Rows(0)("pr_osnovica"))
                PrimkaGLOBAL.Iznos_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(ds.Tables(0).Rows(0)("pr_pdv"))
                PrimkaGLOBAL.Iznos_Total = mod_convert_data_DB_To_APP_Get_DOUBLE(ds.Tables(0).Rows(0)("pr_ukupno"))
                PrimkaGLOBAL.Napomena = mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("pr_napomena"))
                PrimkaGLOBAL.Proknjizeno = CType(mod_convert_data_DB_To_APP_Get_BOOLEAN(ds.Tables(0).Rows(0)("pr_proknjizeno")), Boolean)
                'AKO NEMA ZAPISA, OVO VRIJEDI I ZA PRVU PRIMKU KAD NEMA REDOVA...
            Else
                ' With no header row, the receipt is marked unsaved with ID -1, and the
                ' procedure's output value becomes its system sequence number.
                PrimkaGLOBAL.ID = -1
                PrimkaGLOBAL.RedniBrojUSistemu = RetVal
                PrimkaGLOBAL.Broj = ""
                PrimkaGLOBAL.Time = Nothing
                PrimkaGLOBAL.Time_Knjizenja = Nothing
                PrimkaGLOBAL.Time_Dospijece = Nothing
                PrimkaGLOBAL.CreationTime = Nothing
                ' Zero header amounts here make each offset below equal to the negative of the
                ' line sums.
                PrimkaGLOBAL.Iznos_Netto = 0
                PrimkaGLOBAL.Iznos_PDV = 0
                PrimkaGLOBAL.Iznos_Total = 0
                PrimkaGLOBAL.Napomena = ""
                PrimkaGLOBAL.Proknjizeno = False
            End If


            'on treba uraditi da popuni sve rednove DataTablein
            'kroz šta bude prolazio ručno popuni te kalkulirane cijene.

            PrimkaGLOBAL.SirovineList_DTable = ds.Tables(1)
            'definiraj nove kolone koje ćemo popuniti u rednovima primke.
            PrimkaGLOBAL.SirovineList_DTable.Columns.Add("ps_added_rabat_iznos", Type.GetType("System.Double"))
            ' The five computed columns are added to the line table, so they also appear in
            ' ds.Tables(1). The totals loop further down relies on this, because it reads
            ' ps_added_rabat_ukupno from that table.
            PrimkaGLOBAL.SirovineList_DTable.Columns.Add("ps_added_rabat_ukupno", Type.GetType("System.Double"))
            PrimkaGLOBAL.SirovineList_DTable.Columns.Add("ps_added_jed_nab_cijena_neto", Type.GetType("System.Double"))
            PrimkaGLOBAL.SirovineList_DTable.Columns.Add("ps_added_jed_pdv", Type.GetType("System.Double"))
            PrimkaGLOBAL.SirovineList_DTable.Columns.Add("ps_added_jed_nab_cijena_bruto", Type.GetType("System.Double"))


            'NA OSNOVU OSNOVNE CIJENE SIROVINE izračunati ostatak



            'retrieve reresults
            'RELOOP FOR THE EFFECTS
            Dim roundCount As Integer
            ' With no lines the loop does not run, and all sums stay 0.
            roundCount = PrimkaGLOBAL.SirovineList_DTable.Rows.Count

            For i = 0 To roundCount - 1
                NETTO_JED_CIJENA = mod_convert_data_DB_To_APP_Get_DOUBLE(PrimkaGLOBAL.SirovineList_DTable.Rows(i)("ps_si_cijena_osnovna_netto"))
                NABAVLJENA_KOLICINA = mod_convert_data_DB_To_APP_Get_DOUBLE(PrimkaGLOBAL.SirovineList_DTable.Rows(i)("ps_si_nabavljena_kolicina"))
                PDV_POSTOTAK = mod_convert_data_DB_To_APP_Get_DOUBLE(PrimkaGLOBAL.SirovineList_DTable.Rows(i)("gpdv_postotak"))
                RABAT_POSTOTAK = mod_convert_data_DB_To_APP_Get_DOUBLE(PrimkaGLOBAL.SirovineList_DTable.Rows(i)("ps_rabat_postotak"))


                ' The unit discount is rounded to two decimals, half away from zero. Example: a
                ' net price of 10.00 at 15% gives 1.50.
                RABAT_IZNOS = System.Math.Round(NETTO_JED_CIJENA * RABAT_POSTOTAK / 100, 2, System.MidpointRounding.AwayFromZero) 'ZAOKRUZAVAJ TOTAL AMOUNTE

                ' The line discount is the rounded unit discount times the quantity, with no
                ' further rounding: 1.50 × 4 = 6.00.
                RABAT_UKUPNO = RABAT_IZNOS * NABAVLJENA_KOLICINA

                ' The discounted unit price is net minus the unit discount: 10.00 − 1.50 = 8.50.
                ' This is the base the VAT below is taken on.
                BRUTO_JED_CIJENA = NETTO_JED_CIJENA - RABAT_IZNOS

                ' VAT is taken on the discounted price and rounded half away from zero, as the
                ' discount is. Example: 8.50 at 25% is 2.125, which becomes 2.13.
                PDV_IZNOS = System.Math.Round(BRUTO_JED_CIJENA * PDV_POSTOTAK / 100, 2, System.MidpointRounding.AwayFromZero)

                PrimkaGLOBAL.SirovineList_DTable.Rows(i)("ps_added_rabat_iznos") = RABAT_IZNOS
                PrimkaGLOBAL.SirovineList_DTable.Rows(i)("ps_added_rabat_ukupno") = RABAT_UKUPNO
                ' The column named ..._neto stores the discounted unit price, not the original net
                ' price read above.
                PrimkaGLOBAL.SirovineList_DTable.Rows(i)("ps_added_jed_nab_cijena_neto") = BRUTO_JED_CIJENA
                PrimkaGLOBAL.SirovineList_DTable.Rows(i)("ps_added_jed_pdv") = PDV_IZNOS
                ' The gross unit price is the discounted net plus rounded VAT, so 8.50 + 2.13 =
                ' 10.63 in the example.
                PrimkaGLOBAL.SirovineList_DTable.Rows(i)("ps_added_jed_nab_cijena_bruto") = BRUTO_JED_CIJENA + PDV_IZNOS
            Next
            'RELOOP FOR THE EFFECTS


            'MOGAO SI IZVADIT AMO SAMO POJEDINE iznose a ne u petlji koju ti treba da sumiraš


            Dim Temp_Iznos_Count_Rabat As Double = 0
            ' Starts at 0 and is summed below, but it is never copied onto the receipt.
            Dim Temp_Iznos_Count_Povratna_Naknada As Double = 0
            Dim Temp_Iznos_Count_Netto As Double = 0
            Dim Temp_Iznos_Count_PDV As Double = 0
            Dim Temp_Iznos_Count_Total As Double = 0


            'sumiraj iznose
            RowCount = ds.Tables(1).Rows.Count
            ' Apart from the discount, the sums use the per-line total columns supplied by the
            ' procedure, not the unit prices computed above.
            For i = 0 To RowCount - 1
                Temp_Iznos_Count_Povratna_Naknada = Temp_Iznos_Count_Povratna_Naknada + mod_convert_data_DB_To_APP_Get_DOUBLE(ds.Tables(1).Rows(i).Item("ps_tot_povratna_naknada"))
                ' Reads the computed discount column through ds.Tables(1); this works only because
                ' that column was added to the same table object.
                Temp_Iznos_Count_Rabat = Temp_Iznos_Count_Rabat + mod_convert_data_DB_To_APP_Get_DOUBLE(ds.Tables(1).Rows(i).Item("ps_added_rabat_ukupno"))


                Temp_Iznos_Count_Netto = Temp_Iznos_Count_Netto + mod_convert_data_DB_To_APP_Get_DOUBLE(ds.Tables(1).Rows(i).Item("ps_tot_osnovica"))
                Temp_Iznos_Count_PDV = Temp_Iznos_Count_PDV + mod_convert_data_DB_To_APP_Get_DOUBLE(ds.Tables(1).Rows(i).Item("ps_tot_pdv"))
                Temp_Iznos_Count_Total = Temp_Iznos_Count_Total + mod_convert_data_DB_To_APP_Get_DOUBLE(ds.Tables(1).Rows(i).Item("ps_tot_ukupno"))

            Next


            ' The line sums are stored alongside the header amounts so the offsets can compare
            ' them.
            PrimkaGLOBAL.Iznos_Count_Rabat = Temp_Iznos_Count_Rabat
            PrimkaGLOBAL.Iznos_Count_Netto = Temp_Iznos_Count_Netto
            PrimkaGLOBAL.Iznos_Count_PDV = Temp_Iznos_Count_PDV
            PrimkaGLOBAL.Iznos_Count_Total = Temp_Iznos_Count_Total


            'NA OSNOVU OVE SUME POSTAVI I ISNOSE KOJE NAM DAJU BILO KAKVU KONTROLU
            PrimkaGLOBAL.Iznos_Offset_Netto = PrimkaGLOBAL.Iznos_Netto - PrimkaGLOBAL.Iznos_Count_Netto
            ' Like the net offset above, the VAT and total offsets are the header amount minus the
            ' line sum. Zero means they agree; for example, a header of 100.00 against lines
            ' summing to 99.98 gives 0.02.
            PrimkaGLOBAL.Iznos_Offset_PDV = PrimkaGLOBAL.Iznos_PDV - PrimkaGLOBAL.Iznos_Count_PDV
            PrimkaGLOBAL.Iznos_Offset_Total = PrimkaGLOBAL.Iznos_Total - PrimkaGLOBAL.Iznos_Count_Total
            'retrieve reresults



            PrimkaGLOBAL.SirovineList_DView = PrimkaGLOBAL.SirovineList_DTable.DefaultView

            MyCON_DB_RESOURCE.Dispose()
            Return PrimkaGLOBAL

        Catch ex As Exception
            ' Disposed on failure as well, since no Finally block exists.
            MyCON_DB_RESOURCE.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


End Class
