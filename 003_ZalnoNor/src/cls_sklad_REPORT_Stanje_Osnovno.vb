Option Explicit On
Option Infer Off

Imports System.Security.Cryptography
Imports System.Math

''' <summary>
''' Builds the stock level of every raw material from six pre-queried tables. The totals come from
''' the tables passed in, and DateStart and DateEnd are only stored here.
''' </summary>
Public Class cls_sklad_REPORT_Stanje_Osnovno


    ''' <summary>
    ''' Nothing in the shown code reads DateStart or DateEnd after the constructor sets them.
    ''' </summary>
    Public DateStart As Date
    Public DateEnd As Date

    ''' <summary>
    ''' These six fields hold the DataSet's own table objects. The class only reads from them and
    ''' never changes their rows.
    ''' </summary>
    Public ResultList_SIROVINE As DataTable
    Public ResultList_PRIMKE As DataTable
    Public ResultList_IZDATNICE As DataTable
    Public ResultList_OTPIS As DataTable
    Public ResultList_UTROSAK As DataTable
    Public ResultList_INVENTURA As DataTable
    'CREATE
    Public ResultList_STANJE_SKLADISTA As DataTable
    ''' <summary>
    ''' This is the result table's DefaultView, so any sort or row filter set on it only changes
    ''' what the view exposes. The rows in ResultList_STANJE_SKLADISTA stay as they are.
    ''' </summary>
    Public ResultListDView_STANJE_SKLADISTA As DataView


    'SORT
    Public SortBy_Index As Integer = 0
    Public SortBy_Description As String = ""

    'Filter
    Public Filter_GrupaSirovina As String = ""
    Public Filter_KategorijaSirovina As String = ""
    Public Filter_Search_Text As String = ""


    Public Filter_Main_Index As Integer = 0
    Public Filter_Main_Description As String = ""

    ''' <summary>
    ''' The DataSet tables must arrive in this fixed order: raw materials, goods received, issues,
    ''' write-offs, consumption, inventory. Any exception is logged and swallowed, which can leave
    ''' the result table partly filled and the view Nothing.
    ''' </summary>
    Sub New(ByVal InDSet As DataSet, ByVal v_DateStart As Date, ByVal v_DateEnd As Date)
        Try
            Me.DateStart = v_DateStart
            Me.DateEnd = v_DateEnd

            ' If the DataSet has fewer than six tables, the index throws and the catch below logs
            ' it. Tables assigned before the failure stay set, but the result table and the view
            ' stay Nothing.
            Me.ResultList_SIROVINE = InDSet.Tables(0)
            Me.ResultList_PRIMKE = InDSet.Tables(1)
            Me.ResultList_IZDATNICE = InDSet.Tables(2)
            Me.ResultList_OTPIS = InDSet.Tables(3)
            Me.ResultList_UTROSAK = InDSet.Tables(4)
            Me.ResultList_INVENTURA = InDSet.Tables(5)

            ' The result table is created before any row is read, so a failure in the loop leaves
            ' the rows added so far in place.
            Me.ResultList_STANJE_SKLADISTA = New DataTable
            Me.ResultList_STANJE_SKLADISTA.Columns.Add("SirID", System.Type.GetType("System.Int32"))
            Me.ResultList_STANJE_SKLADISTA.Columns.Add("SirName", System.Type.GetType("System.String"))
            Me.ResultList_STANJE_SKLADISTA.Columns.Add("SirJMJ", System.Type.GetType("System.String"))
            Me.ResultList_STANJE_SKLADISTA.Columns.Add("SirKategorijaID", System.Type.GetType("System.Int32"))
            Me.ResultList_STANJE_SKLADISTA.Columns.Add("SirKategorijaName", System.Type.GetType("System.String"))
            Me.ResultList_STANJE_SKLADISTA.Columns.Add("SirGrupaID", System.Type.GetType("System.Int32"))
            Me.ResultList_STANJE_SKLADISTA.Columns.Add("SirGrupaName", System.Type.GetType("System.String"))
            Me.ResultList_STANJE_SKLADISTA.Columns.Add("SirMinKolicina", System.Type.GetType("System.Double"))

            ' The column order here must match the value order in Rows.Add below.
            Me.ResultList_STANJE_SKLADISTA.Columns.Add("KolicinaNaSkladistu", System.Type.GetType("System.Double"))

            ' These locals are reassigned on every pass, so no value carries over from one raw
            ' material to the next.
            Dim Sir_ID As Integer
            Dim Primka_Kolicina As Double
            Dim Izdatnice_Kolicina As Double
            Dim Otpis_Kolicina As Double
            Dim Utrosak_Kolicina As Double
            Dim Inventura_Kolicina As Double
            Dim StanjeKolicina As Double

            ' An empty raw material table gives -1, so the loop does not run and the report is
            ' empty.
            Dim My_RowCount As Integer = Me.ResultList_SIROVINE.Rows.Count() - 1
            For II As Integer = 0 To My_RowCount
                ' The key is converted through the shared helper so that it compares as an Integer
                ' against each lookup table's key column. That column has a different name in each
                ' table.
                Sir_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Me.ResultList_SIROVINE.Rows(II)("si_id_pk"))
                ' Each lookup scans its whole table, so the cost grows with raw materials times
                ' rows in each table.
                Primka_Kolicina = Me.Get_Primka_KOLICINA(Sir_ID)
                ' Each getter returns the quantity from the first matching row only, or 0 when
                ' none matches. Each lookup table therefore needs at most one row per raw
                ' material, holding that material's total.
                Izdatnice_Kolicina = Me.Get_Izdatnice_KOLICINA(Sir_ID)
                Otpis_Kolicina = Me.Get_Otpis_KOLICINA(Sir_ID)
                Utrosak_Kolicina = Me.Get_Utrosak_KOLICINA(Sir_ID)
                Inventura_Kolicina = Me.Get_Inventura_KOLICINA(Sir_ID)
                ' Example: received 10 plus inventory 2, minus issued 3, written off 0.5 and
                ' consumed 1.25, gives 7.25. The result is rounded to 4 decimals.
                StanjeKolicina = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Primka_Kolicina + Inventura_Kolicina - Izdatnice_Kolicina - Otpis_Kolicina - Utrosak_Kolicina, 4)

                ' Values are copied straight from the row, so nulls in the source stay as they
                ' are. Only the stock quantity is computed.
                Me.ResultList_STANJE_SKLADISTA.Rows.Add(Me.ResultList_SIROVINE.Rows(II)("si_id_pk"), _
                                                         Me.ResultList_SIROVINE.Rows(II)("si_ime"), _
                                                         Me.ResultList_SIROVINE.Rows(II)("si_jmj"), _
                                                         Me.ResultList_SIROVINE.Rows(II)("si_kategorija_fk"), _
                                                         Me.ResultList_SIROVINE.Rows(II)("sysk_name"), _
                                                         Me.ResultList_SIROVINE.Rows(II)("si_grupa_fk"), _
                                                         Me.ResultList_SIROVINE.Rows(II)("gs_name"), _
                                                         Me.ResultList_SIROVINE.Rows(II)("si_min_kolicina"), _
                                                         StanjeKolicina)
            Next

            ' The view is taken only after every row is added, so callers never see a half-built
            ' view from this constructor.
            Me.ResultListDView_STANJE_SKLADISTA = Me.ResultList_STANJE_SKLADISTA.DefaultView

        Catch ex As Exception
            ' The numeric code 220105 is written first, then the full exception text, so this
            ' failure can be told apart from others in the error log.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(CStr(220105) + vbNewLine + ex.ToString)
        End Try
    End Sub


    'PRIMKE
    Function Get_Primka_KOLICINA(ByVal SirID As Integer) As Double
        Try
            ' An empty table gives -1, so the loop is skipped and the method returns 0.
            Dim My_RowCount As Integer = Me.ResultList_PRIMKE.Rows.Count - 1

            For IDX As Integer = 0 To My_RowCount
                ' The first match ends the search, so any later row with the same raw material ID
                ' is ignored.
                If mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Me.ResultList_PRIMKE.Rows(IDX)("ps_si_id_fk")) = SirID Then
                    Get_Primka_KOLICINA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ResultList_PRIMKE.Rows(IDX)("PrimkeKolicina"))
                    Exit Function
                End If
            Next

            Get_Primka_KOLICINA = 0
        Catch ex As Exception
            ' Any exception, such as a missing column or a table that is Nothing, returns 0. The
            ' constructor then counts that movement as zero instead of stopping the report.
            Get_Primka_KOLICINA = 0
        End Try
    End Function

    ' OTPIS
    Function Get_Otpis_KOLICINA(ByVal SirID As Integer) As Double
        Try
            Dim My_RowCount As Integer = Me.ResultList_OTPIS.Rows.Count - 1

            For IDX As Integer = 0 To My_RowCount
                ' Write-off rows are matched on os_si_id_fk. The OtpisiKolicina value is
                ' subtracted by the constructor.
                If mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Me.ResultList_OTPIS.Rows(IDX)("os_si_id_fk")) = SirID Then
                    Get_Otpis_KOLICINA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ResultList_OTPIS.Rows(IDX)("OtpisiKolicina"))
                    Exit Function
                End If
            Next

            Get_Otpis_KOLICINA = 0
        Catch ex As Exception
            ' Returning 0 on failure means a broken write-off table makes stock look higher than
            ' it is, not lower.
            Get_Otpis_KOLICINA = 0
        End Try
    End Function


    'IZDATNICE
    Function Get_Izdatnice_KOLICINA(ByVal SirID As Integer) As Double
        Try
            Dim My_RowCount As Integer = Me.ResultList_IZDATNICE.Rows.Count - 1

            For IDX As Integer = 0 To My_RowCount
                ' Issue rows are matched on is_si_id_fk. A match returns IzdatniceKolicina as one
                ' total, which the constructor subtracts.
                If mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Me.ResultList_IZDATNICE.Rows(IDX)("is_si_id_fk")) = SirID Then
                    Get_Izdatnice_KOLICINA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ResultList_IZDATNICE.Rows(IDX)("IzdatniceKolicina"))
                    Exit Function
                End If
            Next

            Get_Izdatnice_KOLICINA = 0
        Catch ex As Exception
            ' On failure issues count as 0, so the reported stock does not drop for them.
            Get_Izdatnice_KOLICINA = 0
        End Try
    End Function
    ' Utrosak
    Function Get_Utrosak_KOLICINA(ByVal SirID As Integer) As Double
        Try
            Dim My_RowCount As Integer = Me.ResultList_UTROSAK.Rows.Count - 1

            For IDX As Integer = 0 To My_RowCount
                ' This lookup matches the consumption table's si_id_pk column, not a foreign key
                ' column like the other four. The consumption query must therefore return the raw
                ' material ID under that name.
                If mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Me.ResultList_UTROSAK.Rows(IDX)("si_id_pk")) = SirID Then
                    Get_Utrosak_KOLICINA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ResultList_UTROSAK.Rows(IDX)("UtrosakKolicina"))
                    Exit Function
                End If
            Next

            Get_Utrosak_KOLICINA = 0
        Catch ex As Exception
            ' On failure consumption counts as 0, which leaves the stock total higher by whatever
            ' was consumed.
            Get_Utrosak_KOLICINA = 0
        End Try
    End Function

    ' INVENTURA
    Function Get_Inventura_KOLICINA(ByVal SirID As Integer) As Double
        Try
            Dim My_RowCount As Integer = Me.ResultList_INVENTURA.Rows.Count - 1

            For IDX As Integer = 0 To My_RowCount
                ' Inventory rows are matched on ins_sir_id_fk. Their quantity is added to the
                ' goods received in the constructor's sum.
                If mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Me.ResultList_INVENTURA.Rows(IDX)("ins_sir_id_fk")) = SirID Then
                    Get_Inventura_KOLICINA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ResultList_INVENTURA.Rows(IDX)("InventuraKolicina"))
                    Exit Function
                End If
            Next

            ' With no inventory row for the material, the inventory part of the sum is 0. For
            ' example, goods received of 10 and issues of 3 then give stock of 7.
            Get_Inventura_KOLICINA = 0
        Catch ex As Exception
            ' On failure inventory counts as 0, so only the other four movements shape the result.
            Get_Inventura_KOLICINA = 0
        End Try
    End Function

End Class
