''' <summary>
''' Holds an externally sourced receipt: supplier data, several dates, four money totals, notes and
''' status, plus its item lines in Stavke_DTable. Recalculate_TOTALS rebuilds the four totals from
''' the item rows. Stavke_DView is not assigned here and stays Nothing until a caller sets it.
''' </summary>
Public Class cls_sklad_primka_external
    Public ID As Integer
    Public Source As String
    Public dob_naziv As String
    Public dob_adresa As String
    Public dob_mjesto As String
    Public dob_oib As String
    Public dob_iban As String
    Public broj As String
    Public datum As Date
    Public datum_dospijeca As Date
    Public datum_knjizenja As Date
    Public datum_isporuke As Date
    Public Ukupno_VPC As Double
    Public Ukupno_PDV As Double
    Public Ukupno_POV_NAK As Double
    Public Ukupno_MPC As Double
    Public note_1 As String
    Public note_2 As String
    Public note_3 As String
    Public note_4 As String
    Public Status As String
    Public Napomena As String
    ''' <summary>
    ''' The empty table comes from the shared helper and must have the pes_uk_VPC, pes_uk_PDV,
    ''' pes_uk_POV_NAK and pes_uk_MPC columns that Recalculate_TOTALS reads.
    ''' </summary>
    Public Stavke_DTable As DataTable = DirectCast(mod_datatables_empty.mod_datatables_empty_Get_PRIMKA_EXTERNAL_STAVKE(), DataTable)
    Public Stavke_DView As DataView

    ''' <summary>
    ''' Totals are reset, summed over every row and rounded to 2 places only after summing; lines of
    ''' 3.333, 3.333 and 3.334 give 10. Any exception is swallowed, leaving totals at whatever had
    ''' been summed so far.
    ''' </summary>
    Public Sub Recalculate_TOTALS()
        Try
            Me.Ukupno_VPC = 0.0
            Me.Ukupno_PDV = 0.0
            Me.Ukupno_POV_NAK = 0.0
            Me.Ukupno_MPC = 0.0

            For Each contactRow As DataRow In Me.Stavke_DTable.Rows
                Me.Ukupno_VPC += mod_convert.mod_convert_data_DB_To_APP_Get_DOUBLE(contactRow.Item("pes_uk_VPC"))
                Me.Ukupno_PDV += mod_convert.mod_convert_data_DB_To_APP_Get_DOUBLE(contactRow.Item("pes_uk_PDV"))
                Me.Ukupno_POV_NAK += mod_convert.mod_convert_data_DB_To_APP_Get_DOUBLE(contactRow.Item("pes_uk_POV_NAK"))
                Me.Ukupno_MPC += mod_convert.mod_convert_data_DB_To_APP_Get_DOUBLE(contactRow.Item("pes_uk_MPC"))
            Next

            Me.Ukupno_VPC = Math.Round(Me.Ukupno_VPC, 2)
            Me.Ukupno_PDV = Math.Round(Me.Ukupno_PDV, 2)
            Me.Ukupno_POV_NAK = Math.Round(Me.Ukupno_POV_NAK, 2)
            Me.Ukupno_MPC = Math.Round(Me.Ukupno_MPC, 2)
        Catch ex As Exception
        End Try
    End Sub
End Class
