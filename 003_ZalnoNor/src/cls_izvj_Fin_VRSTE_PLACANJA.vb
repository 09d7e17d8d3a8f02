' Builds payment-type and tax recapitulation tables for a financial report out of DataTables that
' callers place in the public fields. Each Fill_ method walks a source table and passes its rows
' to a matching AddOrUpdate_ method. That method either adds the amounts to an existing summary
' row with the same key or appends a new row. The constructor creates the schemas of the tax-total
' table and the per-system-payment tax table, and nothing here clears them, so a repeated fill
' adds to earlier sums. The simple payment summary table is rebuilt on every fill, and the Get_
' functions read single figures back out of the filled tables.
Imports BluePOS.mod_PUBLIC_FUNCTIONS
Imports BluePOS.mod_CONVERT_DATA

Public Class cls_izvj_Fin_VRSTE_PLACANJA

    Public enum_PeriodType As mod_CONSTANTS.Enum_Period_Type
    Public SelectedDay As Date
    Public SelectedDay_Start As Date
    Public SelectedDay_End As Date
    Public Smjena_Naziv As String
    Public Smjena_DateStart As Date
    Public Smjena_DateEnd As Date

    ''' <summary>
    ''' One DataTable per payment name, built by Fill_DataSet_Rekapitulacija_PoSvakomNacinuPlacanja.
    ''' Each table's TableName is the payment's np_name.
    ''' </summary>
    Public RekapitulacijaPoreza_PoVrstamaPlacanja_DSet As DataSet
    ''' <summary>
    ''' Source rows with payment, system payment, tax IDs, names, percentages and amounts. It must
    ''' be set before the two Fill_ methods that walk it.
    ''' </summary>
    Public RekapitulacijaPoreza_PoVrstamaPlacanja_DTable As DataTable
    ''' <summary>
    ''' Running totals per sypl_id_pk, created in the constructor and filled by
    ''' AddOrUpdate_RekapitulacijaPoreza_PoVrstamaPlacanja_TOTAL_SYS.
    ''' </summary>
    Public RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable As DataTable
    ''' <summary>
    ''' Source rows for Fill_RekapitulacijaPoreza_Ukupno. Each row can carry one PDV tax and one PNP
    ''' tax.
    ''' </summary>
    Public RekapitulacijaPoreza_DTable As DataTable
    ''' <summary>
    ''' One row per distinct tax (ID, name and percentage), with summed base and tax. It is created
    ''' in the constructor and never emptied here.
    ''' </summary>
    Public RekapitulacijaPoreza_UKUPNO_DTable As DataTable
    Public RekapitulacijaPoreza_UKUPNO_DView As DataView
    ''' <summary>
    ''' Read only by Get_Total_By_Placanje_ID, which expects np_id_pk and TOTAL columns.
    ''' </summary>
    Public Promet_PO_NACINU_PLACANJA_MAIN_DTable As DataTable
    ''' <summary>
    ''' Source rows folded by np_category_fk into Promet_PO_NACINU_PLACANJA_SYS_DTable.
    ''' </summary>
    Public Promet_PO_NACINU_PLACANJA_DETAILS_DTable As DataTable
    Public Promet_PO_NACINU_PLACANJA_SYS_DTable As DataTable
    Public tot_TOTAL As Double
    Public tot_OSNOVICA As Double
    Public tot_PDV As Double
    Public tot_PNP As Double
    Public DnevniPolog As Double
    Public UkupnoUKasi As Double
    Public UkupanBrojRacuna As Integer = 0
    Public PocetniRacun As Integer = 0
    Public PocetniRacunFull As String
    Public ZavrsniRacun As Integer = 0
    Public ZavrsniRacunFull As String
    ''' <summary>
    ''' Scratch values for AddOrUpdateSysNaciniPlacanja, overwritten on each call. Methods that
    ''' declare same-named parameters or locals hide these fields and leave them untouched.
    ''' </summary>
    Private cur_SysPlacanje_ID As Integer
    Private cur_SysPlacanje_Name As String
    Private cur_TOTAL As Double
    Private cur_PDV As Double
    Private cur_PNP As Double
    Private in_SysPlacanje_ID As Integer
    Private in_SysPlacanje_Name As String
    Private in_TOTAL As Double
    Private in_PDV As Double
    Private in_PNP As Double
    Private PlacanjeExists As Boolean

    Public CurGrafDisplayType As mod_CONSTANTS.Enum_ChartType

    ''' <summary>
    ''' If building either schema throws, the error is only logged, and the table fields may stay
    ''' Nothing or lack columns for the later fills.
    ''' </summary>
    Public Sub New()
        Try
            RekapitulacijaPoreza_UKUPNO_DTable = New DataTable
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("ID", Type.GetType("System.Int32"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("name", Type.GetType("System.String"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("postotak", Type.GetType("System.Double"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("osnovica", Type.GetType("System.Double"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("porez", Type.GetType("System.Double"))

            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable = New DataTable
            ' Column order matters, because
            ' AddOrUpdate_RekapitulacijaPoreza_PoVrstamaPlacanja_TOTAL_SYS adds rows by position
            ' in exactly this order.
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("sypl_id_pk", Type.GetType("System.Int32"))
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("sypl_name_long", Type.GetType("System.String"))
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("rs_gpdv_id_fk", Type.GetType("System.Int32"))
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("rs_gpnp_id_fk", Type.GetType("System.Int32"))
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("gpdv_name", Type.GetType("System.String"))
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("gpnp_name", Type.GetType("System.String"))
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("TOTAL", Type.GetType("System.Double"))
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("PDV", Type.GetType("System.Double"))
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("PNP", Type.GetType("System.Double"))
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))

        Catch ex As Exception
            ' Each method logs its own numeric code with the exception text and then returns
            ' normally to the caller.
            mod_log_ErrorFileWrite("96904000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the payment summary from scratch on each call, so it never carries over earlier
    ''' totals. If the details table is Nothing, the loop throws, the error is logged, and the
    ''' summary stays empty.
    ''' </summary>
    Public Sub Fill_DataTable_PoNacinuPlacanja_SYS()
        Try
            Promet_PO_NACINU_PLACANJA_SYS_DTable = New DataTable
            Promet_PO_NACINU_PLACANJA_SYS_DTable.Columns.Add("np_category_fk", Type.GetType("System.Int32"))
            Promet_PO_NACINU_PLACANJA_SYS_DTable.Columns.Add("sypl_name_long", Type.GetType("System.String"))
            Promet_PO_NACINU_PLACANJA_SYS_DTable.Columns.Add("TOTAL", Type.GetType("System.Double"))

            Dim i As Integer
            For i = 0 To Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count - 1
                AddOrUpdateSysNaciniPlacanja(Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(i))
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite("96904001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Matches on np_category_fk only. The name stored is that of the first row seen for the
    ''' category, and later rows with other names just add to its TOTAL. Example: detail rows (1,
    ''' 10.00), (2, 0.00), (1, 5.50) give a single row for category 1 with 15.50; category 2 gets no
    ''' row.
    ''' </summary>
    Public Sub AddOrUpdateSysNaciniPlacanja(ByVal inRow As DataRow)
        Try
            Dim i As Integer
            Dim Count As Integer = Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count

            PlacanjeExists = False

            ' The input values go to class fields, not locals, so they stay readable after the
            ' call.
            in_SysPlacanje_ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Item("np_category_fk")))
            in_SysPlacanje_Name = CStr(mod_convert_data_DB_To_APP_Get_TEXT(inRow.Item("sypl_name_long")))
            in_TOTAL = CDbl(mod_convert_data_DB_To_APP_Get_DOUBLE(inRow.Item("TOTAL")))

            ' Count is taken before the loop. A row appended below is therefore never scanned in
            ' this call.
            For i = 0 To Count - 1
                cur_SysPlacanje_ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(i).Item("np_category_fk")))
                cur_SysPlacanje_Name = CStr(mod_convert_data_DB_To_APP_Get_TEXT(Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(i).Item("sypl_name_long")))
                cur_TOTAL = CDbl(mod_convert_data_DB_To_APP_Get_DOUBLE(Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(i).Item("TOTAL")))
                If in_SysPlacanje_ID = cur_SysPlacanje_ID Then
                    Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(i).Item("TOTAL") = cur_TOTAL + in_TOTAL
                    PlacanjeExists = True
                    ' Stops at the first match, because new rows are only appended when no match
                    ' exists, which keeps at most one row per category.
                    Exit For
                End If
            Next

            If PlacanjeExists = False Then
                'add placanje
                If in_TOTAL = 0 Then
                Else
                    ' Raw item values from the input row are stored, not the converted ones, so
                    ' DBNull values pass through unchanged.
                    Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Add(inRow.Item("np_category_fk"), inRow.Item("sypl_name_long"), inRow.Item("TOTAL"))
                End If
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("96904002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the source rows into per-payment tables without summing. Each source row becomes one
    ''' row in the table named after its np_name, so two IDs sharing a name land in one table. It
    ''' has no error handler, so exceptions reach the caller.
    ''' </summary>
    Public Sub Fill_DataSet_Rekapitulacija_PoSvakomNacinuPlacanja()
        ' A fresh DataSet on each call discards the tables built by the previous call.
        RekapitulacijaPoreza_PoVrstamaPlacanja_DSet = New DataSet
        Dim i As Integer

        Dim in_Placanje_ID As Integer
        Dim in_Placanje_Name As String
        Dim curPlacanje_DTable As DataTable

        For i = 0 To RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows.Count - 1
            in_Placanje_ID = CInt(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("np_id_pk"))
            in_Placanje_Name = CStr(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("np_name"))
            curPlacanje_DTable = GetNPRekap_DTable(in_Placanje_Name)
            ' Creating and registering the table only when the lookup fails keeps the table names
            ' unique inside the DataSet.
            If curPlacanje_DTable Is Nothing Then
                curPlacanje_DTable = GetEmptyRekap_DTable(in_Placanje_Name)
                RekapitulacijaPoreza_PoVrstamaPlacanja_DSet.Tables.Add(curPlacanje_DTable)
            Else
            End If

            ' Values are added by position and must follow the column order of
            ' GetEmptyRekap_DTable. Reordering either list puts amounts into the wrong columns or
            ' fails type conversion.
            curPlacanje_DTable.Rows.Add(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("gpdv_name"),
                                        RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("gpdv_postotak"),
                                        RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("rs_gpdv_id_fk"),
                                        RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("gpnp_name"),
                                        RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("gpnp_postotak"),
                                        RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("rs_gpnp_id_fk"),
                                        RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("OSNOVICA"),
                                        RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("PNP"),
                                        RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("PDV"),
                                        RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("TOTAL"))
        Next
    End Sub

    ''' <summary>
    ''' Gives every per-payment table the same schema, named after the payment so GetNPRekap_DTable
    ''' can find it later.
    ''' </summary>
    Public Function GetEmptyRekap_DTable(ByVal DTableName As String) As DataTable
        GetEmptyRekap_DTable = New DataTable
        GetEmptyRekap_DTable.TableName = DTableName

        GetEmptyRekap_DTable.Columns.Add("gpdv_name", Type.GetType("System.String"))
        GetEmptyRekap_DTable.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
        GetEmptyRekap_DTable.Columns.Add("rs_gpdv_id_fk", Type.GetType("System.Int32"))
        GetEmptyRekap_DTable.Columns.Add("gpnp_name", Type.GetType("System.String"))
        GetEmptyRekap_DTable.Columns.Add("gpnp_postotak", Type.GetType("System.Double"))
        GetEmptyRekap_DTable.Columns.Add("rs_gpnp_id_fk", Type.GetType("System.Int32"))
        GetEmptyRekap_DTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
        GetEmptyRekap_DTable.Columns.Add("PNP", Type.GetType("System.Double"))
        GetEmptyRekap_DTable.Columns.Add("PDV", Type.GetType("System.Double"))
        GetEmptyRekap_DTable.Columns.Add("TOTAL", Type.GetType("System.Double"))
    End Function

    ''' <summary>
    ''' Linear search by TableName that returns Nothing when no table matches. The DataSet must
    ''' already exist, which Fill_DataSet_Rekapitulacija_PoSvakomNacinuPlacanja ensures by creating
    ''' it first.
    ''' </summary>
    Public Function GetNPRekap_DTable(ByVal PlacanjeName As String) As DataTable
        GetNPRekap_DTable = Nothing

        Dim i As Integer
        Dim CurTableName As String

        For i = 0 To RekapitulacijaPoreza_PoVrstamaPlacanja_DSet.Tables.Count - 1
            CurTableName = RekapitulacijaPoreza_PoVrstamaPlacanja_DSet.Tables(i).TableName
            If CurTableName = PlacanjeName Then
                GetNPRekap_DTable = RekapitulacijaPoreza_PoVrstamaPlacanja_DSet.Tables(i)
                Return GetNPRekap_DTable
            End If
        Next

    End Function

    ''' <summary>
    ''' Each source row can add up to two entries: one for its PDV tax and one for its PNP tax. Both
    ''' are credited with the row's rounded OSNOVICA as their base. Example: a row with PDV ID 3 at
    ''' 25.00, PNP ID 7 at 3.00, OSNOVICA 80.00, PDV 20.00 and PNP 2.40 adds (3, 25, 80, 20) and (7,
    ''' 3, 80, 2.40). Calling this twice doubles every sum, because the target table is not cleared.
    ''' </summary>
    Public Sub Fill_RekapitulacijaPoreza_Ukupno()
        Try
            Dim i As Integer

            Dim PDV_IDstr As String
            Dim PNP_IDstr As String
            Dim PDV_Name As String
            Dim PNP_Name As String

            Dim PDV_PostotakDbl As Double
            Dim PNP_PostotakDbl As Double
            Dim PDV_OsnovicaDbl As Double
            Dim PNP_OsnovicaDbl As Double
            Dim PDV_PorezDbl As Double
            Dim PNP_PorezDbl As Double

            For i = 0 To RekapitulacijaPoreza_DTable.Rows.Count - 1
                ' The integer IDs are held in String variables. The comparisons with -1 below rely
                ' on Visual Basic converting between the two.
                PDV_IDstr = mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_DTable.Rows(i).Item("rs_gpdv_id_fk"))
                PNP_IDstr = mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_DTable.Rows(i).Item("rs_gpnp_id_fk"))
                PDV_Name = mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_DTable.Rows(i).Item("gpdv_name"))
                PNP_Name = mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_DTable.Rows(i).Item("gpnp_name"))

                ' Percentages are rounded to two places before they are used as part of the match
                ' key, so values from the database that differ only beyond two decimals merge into
                ' one row.
                PDV_PostotakDbl = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i).Item("gpdv_postotak")), 2)
                PNP_PostotakDbl = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i).Item("gpnp_postotak")), 2)
                PDV_PorezDbl = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i).Item("PDV")), 2)
                PNP_PorezDbl = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i).Item("PNP")), 2)
                PDV_OsnovicaDbl = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i).Item("OSNOVICA")), 2)
                PNP_OsnovicaDbl = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i).Item("TOTAL")), 2)

                ' A row whose tax ID reads -1 adds no entry for that tax. The other tax of the
                ' same row is still handled.
                If PDV_IDstr = -1 Then
                Else
                    AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(PDV_IDstr, PDV_Name, PDV_PostotakDbl, PDV_OsnovicaDbl, PDV_PorezDbl)
                End If
                If PNP_IDstr = -1 Then
                Else
                    AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(PNP_IDstr, PNP_Name, PNP_PostotakDbl, PDV_OsnovicaDbl, PNP_PorezDbl)
                End If

            Next
            ' Exposes the summed table through its default view for display. The view stays bound
            ' to the same table, so later changes show up in it.
            RekapitulacijaPoreza_UKUPNO_DView = RekapitulacijaPoreza_UKUPNO_DTable.DefaultView
        Catch ex As Exception
            mod_log_ErrorFileWrite("96904003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The key is the combination of ID, name and percentage. The same tax ID at two different
    ''' rates gives two rows. Every matching row is updated because the loop does not exit early,
    ''' but since new rows are added only on a miss, there is normally at most one match.
    ''' </summary>
    Public Sub AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(ByVal PorezID As Integer, ByVal PorezName As String, ByVal Postotak As Double, ByVal Osnovica As Double, ByVal Porez As Double)
        Try
            Dim i As Integer

            Dim cur_PorezID As Integer
            Dim cur_Osnovica As Double
            Dim cur_PorezName As String
            Dim cur_Postotak As Double
            Dim cur_Porez As Double

            Dim found As Boolean = False

            For i = 0 To RekapitulacijaPoreza_UKUPNO_DTable.Rows.Count - 1
                cur_PorezID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("ID")))
                cur_PorezName = CStr(mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("name")))
                cur_Postotak = CDbl(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("postotak")))
                cur_Osnovica = CDbl(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("osnovica")))
                cur_Porez = CDbl(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("porez")))

                ' Uses exact Double equality on the percentage, which works because the caller has
                ' already rounded both sides to two places.
                If cur_PorezID = PorezID And PorezName = cur_PorezName And Postotak = cur_Postotak Then
                    RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("osnovica") = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("osnovica")) + Osnovica
                    RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("porez") = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("porez")) + Porez
                    found = True
                End If
            Next
            If found = False Then
                ' A new row takes its ID and name through the app-to-database converters, while
                ' the amounts are stored as given.
                RekapitulacijaPoreza_UKUPNO_DTable.Rows.Add(mod_convert_data_APP_To_DB_Get_INTEGER(PorezID), mod_convert_data_APP_To_DB_Get_TEXT(PorezName), Postotak, Osnovica, Porez)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("96904004" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Folds the per-payment source rows into one row per system payment (sypl_id_pk), summing
    ''' TOTAL, PDV and PNP. Only the system payment key, amounts, tax IDs and tax names are passed
    ''' on. The rows accumulate in the constructor-created table across calls.
    ''' </summary>
    Public Sub Fill_DataTable_RekapitulacijaPoreza_PoVrstamaPlacanja_TOTAL_SYS()
        Try
            Dim i As Integer

            Dim TOTAL As Double
            Dim PDV As Double
            Dim PNP As Double
            Dim PDV_Postotak As Double
            Dim PNP_Postotak As Double
            Dim PDV_ID As Integer
            Dim PNP_ID As Integer
            Dim PDV_Name As String
            Dim PNP_Name As String
            Dim np_id_pk As Integer
            Dim np_name As String
            Dim sypl_id_pk As Integer
            Dim sypl_name_long As String


            For i = 0 To RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows.Count - 1
                TOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("TOTAL"))
                PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("PDV"))
                PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("PNP"))

                PDV_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("gpdv_postotak"))
                PNP_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("gpnp_postotak"))

                PDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("rs_gpdv_id_fk"))
                PNP_ID = mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("rs_gpnp_id_fk"))

                PDV_Name = mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("gpdv_name"))
                PNP_Name = mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("gpnp_name"))

                np_id_pk = mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("np_id_pk"))
                np_name = mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("np_name"))

                sypl_id_pk = mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("sypl_id_pk"))
                sypl_name_long = mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i).Item("sypl_name_long"))

                AddOrUpdate_RekapitulacijaPoreza_PoVrstamaPlacanja_TOTAL_SYS(sypl_id_pk, sypl_name_long, TOTAL, PDV, PNP, PDV_ID, PNP_ID, PDV_Name, PNP_Name)
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite("96904005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The parameters and the cur_ locals hide the same-named class fields, so the class-level
    ''' scratch fields are neither read nor written here.
    ''' </summary>
    Public Sub AddOrUpdate_RekapitulacijaPoreza_PoVrstamaPlacanja_TOTAL_SYS(ByVal in_SysPlacanjeID As Integer, ByVal in_SysPlacanjeName As String, ByVal in_TOTAL As Double, ByVal in_PDV As Double, ByVal in_PNP As Double, ByVal in_PDV_ID As Integer, ByVal in_PNP_ID As Integer, ByVal in_PDV_Name As String, ByVal in_PNP_Name As String)
        Try
            Dim i As Integer
            Dim cur_sypl_id_pk As Integer
            Dim cur_sypl_name_long As String
            Dim cur_TOTAL As Double
            Dim cur_PDV As Double
            Dim cur_PNP As Double
            Dim cur_OSNOVICA As Double
            Dim found As Boolean = False
            For i = 0 To RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows.Count - 1
                cur_sypl_id_pk = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(i).Item("sypl_id_pk")))
                cur_sypl_name_long = CStr(mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(i).Item("sypl_name_long")))
                cur_TOTAL = CDbl(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(i).Item("TOTAL")))
                cur_PDV = CDbl(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(i).Item("PDV")))
                cur_PNP = CDbl(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(i).Item("PNP")))
                ' The base is recomputed from the running totals rather than read from the stored
                ' OSNOVICA column. Example: an existing row with TOTAL 125, PDV 25 and PNP 0 gives
                ' 100. An incoming 50, 10, 0 then stores TOTAL 175, PDV 35 and OSNOVICA 140.
                cur_OSNOVICA = mod_public_ROUND_DOUBLE(cur_TOTAL - cur_PDV - cur_PNP, 2)

                ' Matches on sypl_id_pk alone. The tax IDs and names kept on a row are those of
                ' the first source row for that system payment.
                If cur_sypl_id_pk = in_SysPlacanjeID Then
                    RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(i).Item("PDV") = cur_PDV + in_PDV
                    RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(i).Item("PNP") = cur_PNP + in_PNP
                    RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(i).Item("TOTAL") = cur_TOTAL + in_TOTAL
                    ' Only this update path rounds, and it rounds only the previous base. A newly
                    ' added row stores TOTAL minus PDV minus PNP unrounded.
                    RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(i).Item("OSNOVICA") = cur_OSNOVICA + in_TOTAL - in_PDV - in_PNP
                    found = True
                End If
            Next

            If found = False Then
                'add placanje
                RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows.Add(in_SysPlacanjeID, in_SysPlacanjeName, in_PDV_ID, in_PNP_ID, in_PDV_Name, in_PNP_Name, in_TOTAL, in_PDV, in_PNP, in_TOTAL - in_PDV - in_PNP)
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("96904006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the TOTAL of the first row whose np_id_pk matches, or 0 when none does. It cannot
    ''' tell a missing payment apart from one whose total is zero.
    ''' </summary>
    Public Function Get_Total_By_Placanje_ID(ByVal in_placanje_ID As Integer) As Double
        Get_Total_By_Placanje_ID = 0
        Dim np_id_pk As Integer
        Dim TOTAL As Double
        For Each myRow As DataRow In Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows
            np_id_pk = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(myRow.Item("np_id_pk")))
            TOTAL = CDbl(mod_convert_data_DB_To_APP_Get_DOUBLE(myRow.Item("TOTAL")))
            If in_placanje_ID = np_id_pk Then
                Get_Total_By_Placanje_ID = TOTAL
                Exit Function
            End If
        Next

    End Function

    ''' <summary>
    ''' Sums OSNOVICA over all system payment rows except sypl_id_pk 5, then rounds the sum to two
    ''' places. An empty table gives 0. Example: rows (1, 100.00), (5, 30.00) and (2, 40.00) give
    ''' 140.00.
    ''' </summary>
    Public Function Get_Osnovica_BEZ_REPREZENTACIJA() As Double
        Get_Osnovica_BEZ_REPREZENTACIJA = 0
        Dim sypl_id_pk As Integer
        Dim OSNOVICA As Double
        For Each myRow As DataRow In RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows
            sypl_id_pk = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(myRow.Item("sypl_id_pk")))
            OSNOVICA = CDbl(mod_convert_data_DB_To_APP_Get_DOUBLE(myRow.Item("OSNOVICA")))
            ' Only the row whose key is exactly 5 is left out of the sum. Every other ID,
            ' including unknown ones, is added.
            If sypl_id_pk = 5 Then
            Else
                Get_Osnovica_BEZ_REPREZENTACIJA += OSNOVICA
            End If
        Next
        Get_Osnovica_BEZ_REPREZENTACIJA = mod_public_ROUND_DOUBLE(Get_Osnovica_BEZ_REPREZENTACIJA, 2)
    End Function

End Class
