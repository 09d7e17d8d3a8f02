''' <summary>
''' Holds an order header and its item lines. IDs default to -1, strings to empty, and Nadnevak to
''' the creation time. The field initializer fills Stavke_DTable from Get_Empty_DataTable before the
''' constructor body runs, so New can point Stavke_DView at that table's DefaultView, and the view
''' shows the table's rows. Get_Empty_DataTable returns a fresh typed schema of nns_ item columns
''' plus joined si_, gs_name and sysk_name display columns. It is typed as Object, so callers must
''' cast the result.
''' </summary>
Public Class cls_man_nab_nalog_item
    Public ID As Integer = -1
    Public Broj As Integer = 0
    Public Nadnevak As DateTime = Now
    Public Konobar_ID As Integer = -1
    Public Konobar_Name As String = ""
    Public Dobavljac_ID As Integer = -1
    Public Dobavljac_Name As String = ""
    Public Dobavljac_Address As String = ""
    Public Dobavljac_Place As String = ""
    Public Dobavljac_OIB As String = ""
    Public Napomena As String = ""
    Public Stavke_DView As DataView
    Public Stavke_DTable As DataTable = DirectCast(Get_Empty_DataTable(), DataTable)

    Sub New()
        Stavke_DView = Stavke_DTable.DefaultView
    End Sub

    Public Function Get_Empty_DataTable() As Object

        Dim dt As New DataTable()

        dt.Columns.Add("nns_id_pk", System.Type.[GetType]("System.Int32"))
        dt.Columns.Add("nns_nabavni_nalog_id_fk", System.Type.[GetType]("System.Int32"))
        dt.Columns.Add("nns_sirovina_id_fk", System.Type.[GetType]("System.Int32"))
        dt.Columns.Add("nns_stanje_skladista", System.Type.[GetType]("System.Double"))
        dt.Columns.Add("nns_kolicina", System.Type.[GetType]("System.Double"))
        dt.Columns.Add("si_ime", System.Type.[GetType]("System.String"))
        dt.Columns.Add("si_jmj", System.Type.[GetType]("System.String"))
        dt.Columns.Add("si_sifra", System.Type.[GetType]("System.String"))
        dt.Columns.Add("si_grupa_fk", System.Type.[GetType]("System.Int32"))
        dt.Columns.Add("si_kategorija_fk", System.Type.[GetType]("System.Int32"))
        dt.Columns.Add("gs_name", System.Type.[GetType]("System.String"))
        dt.Columns.Add("sysk_name", System.Type.[GetType]("System.String"))

        Return dt
    End Function
End Class
