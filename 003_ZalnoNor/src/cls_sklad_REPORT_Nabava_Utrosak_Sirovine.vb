' Builds a per-raw-material report of quantities and values taken in and used up between two
' dates. The constructor defines the result table's columns. AddItem appends one row per
' cls_sklad_REPORT_Sirovina_Info_Full, and Recalculate_Total_Values sums the two value columns
' over ResultDataView. Nothing here creates ResultDataView, so the caller must assign it before
' totals are recalculated. The date, filter and sort fields are only stored here, and nothing in
' this class applies them.
Imports BluePOS.mod_LOG_ERRORS
Imports BluePOS.mod_PUBLIC_FUNCTIONS
Imports BluePOS.mod_CONVERT_DATA

Public Class cls_sklad_REPORT_Nabava_Utrosak_Sirovine
    Public DateStart As Date
    Public DateEnd As Date


    ''' <summary>
    ''' Unrounded sums of vrijednost_nabavljeno and vrijednost_utroseno over the visible rows.
    ''' </summary>
    Public Total_FinVrijednostNabave As Double
    Public Total_UtrosenaFinVrijednost As Double

    Public ResultDataTable As DataTable
    Public ResultDataView As DataView
    Public SortBy_Index As Integer = 0
    Public SortBy_Description As String = ""

    Public Filter_GrupaSirovina As String = ""
    Public Filter_KategorijaSirovina As String = ""


    ''' <summary>
    ''' Column order matters: AddItem passes values by position, so any column added, removed or
    ''' moved here must be matched there.
    ''' </summary>
    Public Sub New(ByVal vStartDate As Date, ByVal vEndDate As Date)
        Try
            DateStart = vStartDate
            DateEnd = vEndDate
            ResultDataTable = New DataTable
            ResultDataTable.Columns.Add("si_id_pk", Type.GetType("System.Int32"))
            ResultDataTable.Columns.Add("si_ime", Type.GetType("System.String"))
            ResultDataTable.Columns.Add("si_jmj", Type.GetType("System.String"))
            ResultDataTable.Columns.Add("si_grupa_fk", Type.GetType("System.Int32"))
            ResultDataTable.Columns.Add("si_kategorija_fk", Type.GetType("System.Int32"))
            ResultDataTable.Columns.Add("si_min_kolicina", Type.GetType("System.Double"))
            ResultDataTable.Columns.Add("si_time_inserted", Type.GetType("System.DateTime"))
            ResultDataTable.Columns.Add("si_povratna_naknada", Type.GetType("System.Double"))
            ResultDataTable.Columns.Add("si_kalo", Type.GetType("System.Double"))
            ResultDataTable.Columns.Add("si_active", Type.GetType("System.Boolean"))
            ResultDataTable.Columns.Add("si_sifra", Type.GetType("System.String"))

            ' Filled from the item's group name and category name, after the raw-material columns.
            ResultDataTable.Columns.Add("gs_name", Type.GetType("System.String"))
            ResultDataTable.Columns.Add("sysk_name", Type.GetType("System.String"))
            ' The four kartica figures follow: inbound quantity and total, outbound quantity and
            ' total, then the average price.
            ResultDataTable.Columns.Add("kol_nabavljeno", Type.GetType("System.Double"))
            ResultDataTable.Columns.Add("vrijednost_nabavljeno", Type.GetType("System.Double"))
            ResultDataTable.Columns.Add("kol_utroseno", Type.GetType("System.Double"))
            ResultDataTable.Columns.Add("vrijednost_utroseno", Type.GetType("System.Double"))
            ResultDataTable.Columns.Add("ProsijecnaCijena", Type.GetType("System.Double"))
        Catch ex As Exception
            mod_log_ErrorFileWrite("7743001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' DataRowCollection.Add with a value list maps arguments to columns by position; a value that
    ''' does not convert to its column type throws, and the row is then not added.
    ''' </summary>
    Public Sub AddItem(ByVal in_NabUtrObj As cls_sklad_REPORT_Sirovina_Info_Full)
        Try
            ResultDataTable.Rows.Add(in_NabUtrObj.SirovinaObj.ID, in_NabUtrObj.SirovinaObj.Naziv, in_NabUtrObj.SirovinaObj.JMJ, in_NabUtrObj.SirovinaObj.GrupaSir_ID, in_NabUtrObj.SirovinaObj.Kategorija_ID, in_NabUtrObj.SirovinaObj.MinKolicina, in_NabUtrObj.SirovinaObj.VrijemeKreiranja, in_NabUtrObj.SirovinaObj.PovratnaNaknada, in_NabUtrObj.SirovinaObj.Kalo, in_NabUtrObj.SirovinaObj.Aktivan, in_NabUtrObj.SirovinaObj.Sifra, in_NabUtrObj.SirovinaObj.GrupaSir_Naziv, in_NabUtrObj.SirovinaObj.Kategorija_Naziv, in_NabUtrObj.v_kartica_Ulaz_KOLICINA, in_NabUtrObj.v_kartica_Ulaz_UKUPNO, in_NabUtrObj.v_kartica_Izlaz_KOLICINA, in_NabUtrObj.v_kartica_Izlaz_UKUPNO, in_NabUtrObj.v_kartica_CIJENA_PROSJECNA)

        Catch ex As Exception
            ' A Nothing item or SirovinaObj also ends here, logged with this code and skipped.
            mod_log_ErrorFileWrite("220104" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Resets both totals and adds up the visible rows of ResultDataView; unlike the write-off
    ''' totals, no rounding is applied.
    ''' </summary>
    Public Sub Recalculate_Total_Values()
        Try
            Dim i As Integer
            ' With ResultDataView still Nothing this throws before the reset, so the old totals
            ' remain.
            Dim iNum As Integer = ResultDataView.Count

            Total_FinVrijednostNabave = 0
            Total_UtrosenaFinVrijednost = 0

            For i = 0 To iNum - 1
                Total_FinVrijednostNabave += mod_convert_data_DB_To_APP_Get_DOUBLE(ResultDataView(i).Item("vrijednost_nabavljeno"))
                Total_UtrosenaFinVrijednost += mod_convert_data_DB_To_APP_Get_DOUBLE(ResultDataView(i).Item("vrijednost_utroseno"))
            Next

        Catch ex As Exception
            mod_log_ErrorFileWrite("220554" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
