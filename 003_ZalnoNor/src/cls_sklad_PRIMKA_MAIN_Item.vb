''' <summary>
''' Holds a document's header amounts, its supplier record and a table of line rows, and builds a
''' per-tax-rate summary of those lines. Rekapitulacija_Poreza_RECALCULATE replaces
''' RekapitulacijaPoreza_DTable with an empty five-column table. It then passes each row visible
''' through SirovineList_DView, in view order, to the private helper. The helper either adds that
''' row's base and tax to the summary row with the same tax id or appends a new summary row.
''' SirovineList_DView must be assigned before recalculating, or the For Each throws.
''' </summary>
Public Class cls_sklad_PRIMKA_MAIN_Item

    Public ID As Integer
    Public RedniBrojUSistemu As Integer
    Public Broj As String
    ''' <summary>
    ''' Created together with the object, so Dobavljac starts as an empty item rather than Nothing.
    ''' </summary>
    Public Dobavljac As New cls_osn_DOBAVLJAC_Item
    Public Time As Date
    Public Time_Knjizenja As Date
    Public Time_Dospijece As Date
    Public CreationTime As Date

    Public Iznos_PovratnaNaknada As Double
    Public Iznos_Netto As Double
    Public Iznos_PDV As Double
    Public Iznos_Total As Double

    Public Iznos_Count_Rabat As Double
    Public Iznos_Count_PovratnaNaknada As Double
    Public Iznos_Count_Netto As Double
    Public Iznos_Count_PDV As Double
    Public Iznos_Count_Total As Double

    Public Iznos_Offset_PovratnaNaknada As Double
    Public Iznos_Offset_Netto As Double
    Public Iznos_Offset_PDV As Double
    Public Iznos_Offset_Total As Double

    Public Napomena As String

    Public Proknjizeno As Boolean

    Public SirovineList_DTable As DataTable
    Public SirovineList_DView As DataView

    Public SortBy_Index As Integer = -1
    Public SortBy_Description As String = ""

    ''' <summary>
    ''' Stays Nothing until Rekapitulacija_Poreza_RECALCULATE runs; afterwards it holds one row per
    ''' distinct ps_pdv_id_fk, with summed base and tax.
    ''' </summary>
    Public RekapitulacijaPoreza_DTable As DataTable

    Sub Rekapitulacija_Poreza_RECALCULATE()

        ' A fresh table on every call keeps repeated recalculations from adding onto earlier
        ' totals.
        Me.RekapitulacijaPoreza_DTable = New DataTable

        ' Column order matters, because the helper's Rows.Add passes values by position in this
        ' order.
        Me.RekapitulacijaPoreza_DTable.Columns.Add("gpdv_id_pk", Type.GetType("System.Int32"))
        Me.RekapitulacijaPoreza_DTable.Columns.Add("gpdv_name", Type.GetType("System.String"))
        Me.RekapitulacijaPoreza_DTable.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
        Me.RekapitulacijaPoreza_DTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
        Me.RekapitulacijaPoreza_DTable.Columns.Add("PDV", Type.GetType("System.Double"))

        ' Enumerating the view, not the table, means rows hidden by the view's filter are left out
        ' of the summary.
        For Each oDataRowView As DataRowView In Me.SirovineList_DView

            Rekapitulacija_Poreza_ADD_OR_UPDATE_ITEM(oDataRowView)

        Next

    End Sub

    Private Sub Rekapitulacija_Poreza_ADD_OR_UPDATE_ITEM(in_DRow_View As DataRowView)

        Dim tmp0 As Integer

        ' The count is taken once before the loop, which is fine because the loop itself never
        ' adds rows.
        Dim tmp1 As Integer = Me.RekapitulacijaPoreza_DTable.Rows.Count

        Dim IsPDVDefined As Boolean = False

        Dim gpdv_id_pk As Integer = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(in_DRow_View("ps_pdv_id_fk")))
        Dim gpdv_name As String = mod_convert_data_DB_To_APP_Get_TEXT(in_DRow_View("gpdv_name"))
        Dim gpdv_postotak As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_DRow_View("gpdv_postotak"))

        Dim ps_OSNOVICA As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_DRow_View("ps_tot_osnovica"))
        Dim ps_PDV As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_DRow_View("ps_tot_pdv"))

        Dim rekapit_pdv_gpdv_id_pk As Integer
        Dim rekapit_pdv_gpdv_name As String
        Dim rekapit_pdv_gpdv_postotak As Double

        Dim rekapit_pdv_ps_OSNOVICA As Double
        Dim rekapit_pdv_ps_PDV As Double

        ' Linear search by tax id; on an empty table the range 0 To -1 runs no iterations, so the
        ' first line is always appended.
        For tmp0 = 0 To tmp1 - 1

            rekapit_pdv_gpdv_id_pk = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(Me.RekapitulacijaPoreza_DTable.Rows(tmp0).Item("gpdv_id_pk")))
            rekapit_pdv_gpdv_name = mod_convert_data_DB_To_APP_Get_TEXT(Me.RekapitulacijaPoreza_DTable.Rows(tmp0).Item("gpdv_name"))
            rekapit_pdv_gpdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.RekapitulacijaPoreza_DTable.Rows(tmp0).Item("gpdv_postotak"))

            rekapit_pdv_ps_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.RekapitulacijaPoreza_DTable.Rows(tmp0).Item("OSNOVICA"))
            rekapit_pdv_ps_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.RekapitulacijaPoreza_DTable.Rows(tmp0).Item("PDV"))

            ' Rows match on tax id alone, so name and percentage stay as stored from the first
            ' line with that id.
            If rekapit_pdv_gpdv_id_pk = gpdv_id_pk Then

                ' For example, two lines with id 2, base 100 and tax 25, then base 40 and tax 10,
                ' leave one summary row with base 140 and tax 35.
                Me.RekapitulacijaPoreza_DTable.Rows(tmp0).Item("OSNOVICA") = rekapit_pdv_ps_OSNOVICA + ps_OSNOVICA
                Me.RekapitulacijaPoreza_DTable.Rows(tmp0).Item("PDV") = rekapit_pdv_ps_PDV + ps_PDV

                IsPDVDefined = True

                ' Stopping at the first match is enough, because this method never creates two
                ' rows with the same id.
                Exit For

            End If

        Next

        If IsPDVDefined = False Then

            ' The raw view values are stored here, not the converted locals, while later matches
            ' re-read them through the converters before summing.
            Me.RekapitulacijaPoreza_DTable.Rows.Add( _
                 in_DRow_View.Item("ps_pdv_id_fk"), _
                 in_DRow_View.Item("gpdv_name"), _
                 in_DRow_View.Item("gpdv_postotak"), _
                 in_DRow_View.Item("ps_tot_osnovica"), _
                 in_DRow_View.Item("ps_tot_pdv") _
                 )

        End If

    End Sub

End Class
