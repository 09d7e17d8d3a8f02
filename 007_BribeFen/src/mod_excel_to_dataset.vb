Imports System.Data.OleDb
Imports System.Windows.Forms

''' <summary>
''' Each import reads one named worksheet of an .xls workbook through the Jet 4.0 OLE DB provider.
''' That provider runs only in a 32-bit process and does not open .xlsx files.
''' </summary>
Public Module mod_excel_to_dataset


    ''' <summary>
    ''' Reads the ARTIKLI sheet. A missing file or sheet, or any other failure, shows the exception
    ''' text in a message box and returns Nothing, so callers must check for Nothing.
    ''' </summary>
    Function ImportExcell_ARTIKLI_ToDataSet(ByVal PathExcelFile As String) As DataSet
        Dim MyConnection As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection()

        Try

            'sets the connection to the worksheet
            MyConnection = New System.Data.OleDb.OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0; data source='" & PathExcelFile & " '; Extended Properties=Excel 8.0;")
            'sql statement to select the entire worksheet
            Dim myCommand As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter("select * from [ARTIKLI$]", MyConnection)
            'ds is the dataset populated with the worksheet
            myCommand.TableMappings.Add("Table", "Attendence")
            Dim ds As New DataSet
            ' Fill opens the connection itself and closes it again. The sheet lands in a table
            ' named Attendence because of the mapping, not ARTIKLI. With no HDR setting, Jet
            ' treats the first row as column names.
            myCommand.Fill(ds)
            'probably not needed
            MyConnection.Close()
            Return ds


        Catch ex As Exception
            ' If the connection string constructor threw, this is still the unopened first
            ' instance; Close on it does nothing.
            If Not MyConnection Is Nothing Then
                MyConnection.Close()
            End If
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function




    ''' <summary>
    ''' Same as the ARTIKLI import but reads the DOBAVLJACI sheet; the result table is still named
    ''' Attendence.
    ''' </summary>
    Function ImportExcell_DOBAVLJACI_ToDataSet(ByVal PathExcelFile As String) As DataSet
        Dim MyConnection As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection()

        Try

            'sets the connection to the worksheet
            MyConnection = New System.Data.OleDb.OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0; data source='" & PathExcelFile & " '; Extended Properties=Excel 8.0;")
            'sql statement to select the entire worksheet
            Dim myCommand As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter("select * from [DOBAVLJACI$]", MyConnection)
            'ds is the dataset populated with the worksheet
            myCommand.TableMappings.Add("Table", "Attendence")
            Dim ds As New DataSet
            myCommand.Fill(ds)

            'probably not needed
            MyConnection.Close()

            Return ds


        Catch ex As Exception
            If Not MyConnection Is Nothing Then
                MyConnection.Close()
            End If
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same as the ARTIKLI import but reads the DJELATNICI sheet, into a table named Attendence.
    ''' </summary>
    Function ImportExcell_DJELATNICI_ToDataSet(ByVal PathExcelFile As String) As DataSet
        Dim MyConnection As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection()

        Try

            'sets the connection to the worksheet
            MyConnection = New System.Data.OleDb.OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0; data source='" & PathExcelFile & " '; Extended Properties=Excel 8.0;")
            'sql statement to select the entire worksheet
            Dim myCommand As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter("select * from [DJELATNICI$]", MyConnection)
            'ds is the dataset populated with the worksheet
            myCommand.TableMappings.Add("Table", "Attendence")
            Dim ds As New DataSet
            myCommand.Fill(ds)

            'probably not needed
            MyConnection.Close()

            Return ds


        Catch ex As Exception
            If Not MyConnection Is Nothing Then
                MyConnection.Close()
            End If
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Same as the ARTIKLI import but reads the TVRTKE sheet, into a table named Attendence.
    ''' </summary>
    Function ImportExcell_TVRTKE_ToDataSet(ByVal PathExcelFile As String) As DataSet
        Dim MyConnection As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection()

        Try

            'sets the connection to the worksheet
            MyConnection = New System.Data.OleDb.OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0; data source='" & PathExcelFile & " '; Extended Properties=Excel 8.0;")
            'sql statement to select the entire worksheet
            Dim myCommand As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter("select * from [TVRTKE$]", MyConnection)
            'ds is the dataset populated with the worksheet
            myCommand.TableMappings.Add("Table", "Attendence")
            Dim ds As New DataSet
            myCommand.Fill(ds)

            'probably not needed
            MyConnection.Close()

            Return ds


        Catch ex As Exception
            If Not MyConnection Is Nothing Then
                MyConnection.Close()
            End If
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same as the ARTIKLI import but reads the KONOBARI sheet (waiters); the result table is named
    ''' Attendence.
    ''' </summary>
    Function ImportExcell_KONOBARI_ToDataSet(ByVal PathExcelFile As String) As DataSet
        Dim MyConnection As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection()
        Try
            MyConnection = New System.Data.OleDb.OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0; data source='" & PathExcelFile & " '; Extended Properties=Excel 8.0;")
            Dim myCommand As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter("select * from [KONOBARI$]", MyConnection)
            myCommand.TableMappings.Add("Table", "Attendence")
            Dim ds As New DataSet
            myCommand.Fill(ds)
            MyConnection.Close()
            Return ds
        Catch ex As Exception
            If Not MyConnection Is Nothing Then
                MyConnection.Close()
            End If
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same as the ARTIKLI import but reads the SIROVINE sheet (raw materials); the result table is named
    ''' Attendence.
    ''' </summary>
    Function ImportExcell_SIROVINE_ToDataSet(ByVal PathExcelFile As String) As DataSet
        Dim MyConnection As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection()
        Try
            MyConnection = New System.Data.OleDb.OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0; data source='" & PathExcelFile & " '; Extended Properties=Excel 8.0;")
            Dim myCommand As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter("select * from [SIROVINE$]", MyConnection)
            myCommand.TableMappings.Add("Table", "Attendence")
            Dim ds As New DataSet
            myCommand.Fill(ds)
            MyConnection.Close()
            Return ds
        Catch ex As Exception
            If Not MyConnection Is Nothing Then
                MyConnection.Close()
            End If
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same as the ARTIKLI import but reads the NORMATIVI sheet (recipes); the result table is named
    ''' Attendence.
    ''' </summary>
    Function ImportExcell_NORMATIVI_ToDataSet(ByVal PathExcelFile As String) As DataSet
        Dim MyConnection As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection()
        Try
            MyConnection = New System.Data.OleDb.OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0; data source='" & PathExcelFile & " '; Extended Properties=Excel 8.0;")
            Dim myCommand As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter("select * from [NORMATIVI$]", MyConnection)
            myCommand.TableMappings.Add("Table", "Attendence")
            Dim ds As New DataSet
            myCommand.Fill(ds)
            MyConnection.Close()
            Return ds
        Catch ex As Exception
            If Not MyConnection Is Nothing Then
                MyConnection.Close()
            End If
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

End Module
