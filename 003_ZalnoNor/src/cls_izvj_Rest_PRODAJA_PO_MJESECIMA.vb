' Turns a raw table of per-month sales rows into a fixed twelve-row summary for one year. The
' constructor does all the work: for each month 1 to 12 it asks GetRowBy_Month for the matching
' raw row, derives the base from that row's total and taxes, and adds the total to the yearly
' TOTAL field. Result_DTable and its default view Result_DView are ready once construction
' returns.
Imports System.Data.OleDb
Imports Infragistics.Documents.Excel


Public Class cls_izvj_Rest_PRODAJA_PO_MJESECIMA
    Public SelYear As Integer

    Public Result_DTable As DataTable
    Public Result_DView As DataView

    Public Raw_DTable As DataTable
    Public TOTAL As Double

    Sub New(ByVal in_DTable As DataTable, InYear As Integer)
        Me.Raw_DTable = in_DTable
        Me.SelYear = InYear

        Me.Result_DTable = New DataTable
        Me.Result_DTable.Columns.Add("rz_mjesec", System.Type.GetType("System.String"))
        Me.Result_DTable.Columns.Add("BR_RACUNA", System.Type.GetType("System.Int32"))
        Me.Result_DTable.Columns.Add("OSNOVICA", System.Type.GetType("System.Double"))
        Me.Result_DTable.Columns.Add("PNP", System.Type.GetType("System.Double"))
        Me.Result_DTable.Columns.Add("PDV", System.Type.GetType("System.Double"))
        Me.Result_DTable.Columns.Add("TOTAL", System.Type.GetType("System.Double"))

        TOTAL = 0


        Dim ii As Integer
        Dim iRow As DataRow

        For ii = 1 To 12
            iRow = GetRowBy_Month(ii)

            If iRow Is Nothing Then
                ' A month with no raw row still gets a zero row, so the result always holds twelve
                ' rows labelled month/year.
                Me.Result_DTable.Rows.Add(ii.ToString & "/" & SelYear, 0, 0, 0, 0, 0)
            Else

                Dim TMP_TOTAL As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(iRow("TOTAL"))
                Dim TMP_PDV As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(iRow("PDV"))
                Dim TMP_PNP As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(iRow("PNP"))

                ' The base is the total minus both taxes: TOTAL 125, PDV 20 and PNP 3 give 102.
                Dim TMP_OSNOVICA As Double = TMP_TOTAL - TMP_PDV - TMP_PNP

                Me.Result_DTable.Rows.Add(ii.ToString & "/" & SelYear, iRow("BR_RACUNA"), TMP_OSNOVICA, TMP_PNP, TMP_PDV, TMP_TOTAL)
                TOTAL += TMP_TOTAL
            End If

        Next

        Me.Result_DView = Result_DTable.DefaultView
    End Sub

    Private Function GetRowBy_Month(ByVal in_month As Integer) As DataRow
        Dim jj As Integer
        Dim L As Integer = Raw_DTable.Rows.Count

        For jj = 0 To L - 1
            Dim tmp_MJESEC As Integer = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(Raw_DTable.Rows(jj)("MJESEC")))

            ' The first row with this month wins; later rows for the same month are ignored.
            If (tmp_MJESEC = in_month) Then
                Return Raw_DTable.Rows(jj)
            End If
        Next

        Return Nothing
    End Function

End Class
