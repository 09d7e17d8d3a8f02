' Copies supplier rows from the first table of a DataSet, identified by fixed Croatian column
' headers, into a new ten-column DataTable. The constructor reads each of nine text cells through
' mod_convert_data, trims it and converts it back for storage. It then adds the row by position to
' the table from Get_DOBAVLJACI_DataTable. Nothing is caught, so a missing header or a conversion
' failure stops the constructor with the original error.
Imports System.Exception
Public Class cls_excel_dobavljaci

    ''' <summary>
    ''' Same table object as InDSet.Tables(0); the loop reads it through the With block rather than
    ''' through this field.
    ''' </summary>
    Public DTable_RAW As DataTable
    Public DTable_DOBAVLJACI As DataTable

    Public Sub New(ByVal InDSet As DataSet)

        Me.DTable_RAW = InDSet.Tables(0)
        Me.DTable_DOBAVLJACI = Me.Get_DOBAVLJACI_DataTable

        With InDSet.Tables(0)

            Dim Count_table1 As Integer = .Rows.Count


            For i As Integer = 0 To Count_table1 - 1 Step 1

                ' Every row gets -1 in SIMU_ID; the nine values that follow must stay in the same
                ' order as the do_ columns they fill.
                Me.DTable_DOBAVLJACI.Rows.Add(-1,
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(
                                             mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(.Rows(i).Item("SIFRA DOBAVLJACA")).Trim),
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(
                                             mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(.Rows(i).Item("NAZIV DOBAVLJACA")).Trim),
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(
                                             mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(.Rows(i).Item("ADRESA DOBAVLJACA")).Trim),
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(
                                             mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(.Rows(i).Item("MJESTO DOBAVLJACA")).Trim),
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(
                                             mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(.Rows(i).Item("OIB")).Trim),
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(
                                             mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(.Rows(i).Item("ZIRO RACUN")).Trim),
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(
                                             mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(.Rows(i).Item("TEL")).Trim),
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(
                                             mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(.Rows(i).Item("DRZAVA")).Trim),
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(
                                             mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(.Rows(i).Item("POREZNI BROJ")).Trim))

            Next

        End With


    End Sub


    ''' <summary>
    ''' The column order here defines the positional mapping used by Rows.Add in the constructor.
    ''' After SIMU_ID, the columns take SIFRA, NAZIV, ADRESA, MJESTO, OIB, ZIRO RACUN, TEL, DRZAVA
    ''' and POREZNI BROJ in turn.
    ''' </summary>
    Public Function Get_DOBAVLJACI_DataTable() As DataTable
        Dim TempTable As New DataTable

        TempTable.Columns.Add("SIMU_ID", Type.GetType("System.Int32"))
        TempTable.Columns.Add("do_sifra", Type.GetType("System.String"))
        TempTable.Columns.Add("do_name", Type.GetType("System.String"))
        TempTable.Columns.Add("do_adresa", Type.GetType("System.String"))
        TempTable.Columns.Add("do_mjesto", Type.GetType("System.String"))
        TempTable.Columns.Add("do_oib", Type.GetType("System.String"))
        TempTable.Columns.Add("do_ziro_racun", Type.GetType("System.String"))
        TempTable.Columns.Add("do_tel", Type.GetType("System.String"))
        TempTable.Columns.Add("do_state", Type.GetType("System.String"))
        TempTable.Columns.Add("do_porezni_broj", Type.GetType("System.String"))

        Return TempTable
    End Function



End Class
