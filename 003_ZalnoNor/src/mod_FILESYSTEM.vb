Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO

Module mod_FILESYSTEM

    ''' <summary>
    ''' Returns one row per file directly inside in_dir, without searching subfolders. Rows are
    ''' numbered from 1 in the order Directory.GetFiles yields them.
    ''' </summary>
    Function modFile_GetFilesFromDirectory(ByVal in_dir As String, ByVal in_ext As String) As DataTable
        Dim dt_struct As DataTable = New DataTable("FileStruct")
        Dim column As DataColumn = New DataColumn("Number")
        Dim column1 As DataColumn = New DataColumn("FileNameFull")
        Dim column2 As DataColumn = New DataColumn("FileName")
        Dim column3 As DataColumn = New DataColumn("FileExt")
        Dim column4 As DataColumn = New DataColumn("FileFullPath")
        Dim column5 As DataColumn = New DataColumn("FileDate")
        column1.DataType = Type.[GetType]("System.String")
        column2.DataType = Type.[GetType]("System.String")
        column3.DataType = Type.[GetType]("System.String")
        column4.DataType = Type.[GetType]("System.String")
        column5.DataType = Type.[GetType]("System.String")

        dt_struct.Columns.Add(column)
        dt_struct.Columns.Add(column1)
        dt_struct.Columns.Add(column2)
        dt_struct.Columns.Add(column3)
        dt_struct.Columns.Add(column4)
        dt_struct.Columns.Add(column5)

        Dim filter_file As Boolean
        ' In VB, comparing Nothing with "" gives True, so a Nothing extension also turns filtering
        ' off and lists every file.
        If in_ext = "" Then
            filter_file = False
        Else
            filter_file = True
        End If

        Dim i As Integer = 1
        Try
            Dim fileName As String
            Dim fi As FileInfo
            Dim file_full_name As String
            Dim file_name_only As String
            Dim file_ext As String
            Dim file_full_path As String
            Dim file_creation_time As String

            For Each fileName In Directory.GetFiles(in_dir)
                fi = New FileInfo(fileName)

                file_full_name = fi.Name
                file_ext = fi.Extension

                ' Strips the extension from the name. "report.pdf" gives "report", and
                ' "archive.tar.gz" gives "archive.tar" because Extension holds only the part from
                ' the last dot.
                file_name_only = file_full_name.Substring(0, file_full_name.Length - file_ext.Length)

                file_full_path = fi.FullName

                'ovo vraca DateTime
                file_creation_time = fi.CreationTime

                'for special file extension
                If filter_file Then
                    ' This is an exact, case-sensitive match that includes the dot. ".pdf" matches
                    ' "a.pdf" but not "a.PDF", and "pdf" matches nothing. The counter advances
                    ' only for kept files, so the numbers stay consecutive.
                    If in_ext = file_ext Then
                        Dim row As DataRow = dt_struct.NewRow
                        row(0) = i
                        row(1) = file_full_name
                        row(2) = file_name_only
                        row(3) = file_ext
                        row(4) = file_full_path
                        row(5) = file_creation_time
                        dt_struct.Rows.Add(row)
                        i = i + 1
                    End If
                Else
                    'include all files
                    Dim row As DataRow = dt_struct.NewRow
                    row(0) = i
                    row(1) = file_full_name
                    row(2) = file_name_only
                    row(3) = file_ext
                    row(4) = file_full_path
                    row(5) = file_creation_time
                    dt_struct.Rows.Add(row)
                    i = i + 1
                End If
            Next fileName
            Return dt_struct
        Catch ex As Exception
            ' On a missing directory or any failure, the table built so far is returned, so the
            ' caller gets an empty or partial list instead of an error.
            Return dt_struct
        End Try
    End Function

    ''' <summary>
    ''' Lists the immediate subfolders of in_dir as name and full path, returned as a new table
    ''' sorted by folder name.
    ''' </summary>
    Function modFile_GetDirectoriesFromDirectory(ByVal in_dir As String) As DataTable

        Dim dt_struct As DataTable = New DataTable("DirStruct")
        Dim column1 As DataColumn = New DataColumn("FolderName")
        Dim column2 As DataColumn = New DataColumn("FolderNameFull")

        dt_struct.Columns.Add(column1)
        dt_struct.Columns.Add(column2)

        ' This is created outside the Try, so an invalid path such as an empty string raises to
        ' the caller. Failures while listing return Nothing rather than an empty table.
        Dim dirInfo As New DirectoryInfo(in_dir)

        Try
            Dim dir_name_only As String
            Dim dir_name_full As String

            For Each di As DirectoryInfo In dirInfo.GetDirectories

                dir_name_only = di.Name
                dir_name_full = di.FullName

                Dim row As DataRow = dt_struct.NewRow
                row(0) = dir_name_only
                row(1) = dir_name_full
                dt_struct.Rows.Add(row)
            Next

            'choose sorting
            Dim dv As DataView = dt_struct.DefaultView
            dv.Sort = "FolderName"
            ' ToTable copies the rows in the view's sort order into a new table.
            Dim sortedDT As DataTable = dv.ToTable()
            Return sortedDT
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Returns True both when the file was deleted and when it did not exist. It returns False only
    ''' when Delete throws, for example on a file in use or on denied access.
    ''' </summary>
    Function modFile_DeleteFile(ByVal full_path As String) As Boolean
        Try

            If File.Exists(full_path) = True Then
                File.Delete(full_path)
            End If
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes only the files directly in dir_name and leaves subfolders alone. It stops at the
    ''' first failure and returns False, with earlier files already gone; a missing directory also
    ''' gives False.
    ''' </summary>
    Function modFile_DeleteAllFilesInDirectory(ByVal dir_name As String) As Boolean

        Try

            Dim fileName As String
            Dim fi As FileInfo
            Dim file_full_path As String

            For Each fileName In Directory.GetFiles(dir_name)
                fi = New FileInfo(fileName)
                file_full_path = fi.FullName
                File.Delete(file_full_path)
            Next fileName

            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function

    Function modFile_DirectoryExist(ByVal dir_path As String) As Boolean
        Return System.IO.Directory.Exists(dir_path)
    End Function

    ''' <summary>
    ''' Returns True if the folder already existed or was created; CreateDirectory also creates any
    ''' missing parent folders.
    ''' </summary>
    Function modFile_DirectoryCreate(ByVal dir_path As String) As Boolean
        Try
            If System.IO.Directory.Exists(dir_path) = False Then
                System.IO.Directory.CreateDirectory(dir_path)
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Function modFile_FileExist(ByVal file_path As String) As Boolean
        Return System.IO.File.Exists(file_path)
    End Function

    ''' <summary>
    ''' Returns 0 both for an empty folder and for a missing or unreadable one.
    ''' </summary>
    Function modFile_GetNumberOfFiles(ByVal dir_name As String) As Integer

        Try

            Dim num_files As Integer = 0

            Dim fileName As String
            For Each fileName In Directory.GetFiles(dir_name)
                num_files = num_files + 1
            Next fileName
            Return num_files

        Catch ex As Exception
            Return 0
        End Try
    End Function

    Function modFile_Get_CreationTime(ByVal full_file_path As String) As DateTime

        Try
            Dim FileProperties As New System.IO.FileInfo(full_file_path)
            Dim bost As DateTime
            bost = FileProperties.CreationTime
            Return bost
        Catch ex As Exception
            ' Nothing for a DateTime is DateTime.MinValue. A missing file does not reach this
            ' branch, because FileInfo reports a fixed default time instead of throwing.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns the file name without folder or extension, so "C:\data\sales.xml" gives "sales". It
    ''' is not wrapped in Try, so an invalid path throws to the caller.
    ''' </summary>
    Function modFile_GetFileNameFromFullPath(ByVal full_path As String) As String

        Dim file_name_only As String
        Dim file_ext As String
        Dim file_full_path As String

        Dim fi As FileInfo = New FileInfo(full_path)

        file_full_path = fi.FullName
        file_name_only = fi.Name
        file_ext = fi.Extension

        Dim file_name As String
        file_name = file_name_only.Substring(0, file_name_only.Length - file_ext.Length)

        Return file_name
    End Function

    ''' <summary>
    ''' Same contract as modFile_DeleteFile: True when the file is gone or never existed, False when
    ''' deletion throws.
    ''' </summary>
    Function modFile_FileDelete(ByVal file_path As String) As Boolean
        Try
            If File.Exists(file_path) = True Then
                File.Delete(file_path)
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Function modFile_GetImage(ByVal path As String) As Image
        ' Reading all bytes first means the image does not hold the file open. The MemoryStream is
        ' left undisposed because an Image from FromStream needs its stream for as long as the
        ' image is used.
        Dim bytes() As Byte = File.ReadAllBytes(path)
        Dim streamImage As New MemoryStream(bytes)
        Dim img = Image.FromStream(streamImage)
        Return img
    End Function

    'serialization
    Function modFile_SaveObject_Serialized(ByVal in_object As Object, ByVal full_path As String) As Boolean
        Dim formatter As New BinaryFormatter
        ' FileMode.Create overwrites any existing file. Errors, including an object whose type is
        ' not serializable, are not caught, so True is returned only after a complete write.
        Using strm As New FileStream(full_path, FileMode.Create, FileAccess.Write)
            formatter.Serialize(strm, in_object)

            strm.Flush()
        End Using

        formatter = Nothing

        Return True
    End Function

    Function GetFileDirectoryFromFullPath(ByVal inPath As String)
        Dim dir_path As String = ""

        ' Returns the containing folder of an existing file, or "" when the file does not exist.
        If modFile_FileExist(inPath) Then
            Dim fi As New FileInfo(inPath)
            dir_path = fi.Directory.FullName
        End If

        Return dir_path
    End Function

    'deserialization
    Function modFile_GetObject_Deserialized(ByVal full_path As String) As Object
        Try

            ' Returns Nothing both for a missing file and for any read or deserialization failure.
            ' Callers must cast the result back to the type that was saved.
            If modFile_FileExist(full_path) = False Then
                Return Nothing
            End If

            Dim Result As Object
            Dim formatter As New BinaryFormatter
            Using stream As New FileStream(full_path, FileMode.Open, FileAccess.Read)
                Result = formatter.Deserialize(stream)
            End Using
            formatter = Nothing

            Return Result

        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    '---------------------------------------------------------------------------

    Function modFile_SaveDataTable_Serialized(ByVal in_object As DataSet, ByVal full_path As String) As Boolean
        ' WriteSchema embeds the table structure in the XML, so modFile_GetDataSet_Deserialized
        ' can rebuild column types rather than plain text. Errors are not caught.
        in_object.WriteXml(full_path, System.Data.XmlWriteMode.WriteSchema)
        Return True
    End Function

    Function modFile_GetDataSet_Deserialized(ByVal full_path As String) As DataSet

        Try
            Dim bDataSet As DataSet = New DataSet
            Using fs1 As New FileStream(full_path, FileMode.Open)
                Dim xmlSettings As New Xml.XmlReaderSettings()
                ' DTDs are refused and no resolver is used, so a file containing a DTD fails to
                ' load and the function returns Nothing.
                xmlSettings.DtdProcessing = Xml.DtdProcessing.Prohibit
                xmlSettings.XmlResolver = Nothing
                bDataSet.ReadXml(Xml.XmlReader.Create(fs1, xmlSettings))
            End Using

            Return bDataSet
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    Function modFile_GetFileContents(ByVal FullPath As String) As String

        ' StreamReader picks the encoding from a byte order mark and otherwise uses UTF-8. Errors
        ' such as a missing file reach the caller.
        Using objReader As New StreamReader(FullPath)
            Return objReader.ReadToEnd()
        End Using

    End Function

    Sub modFile_ClearAllContent_TXT(ByRef FileAddress As String)
        Try
            'obrisiti prvi red
            Dim List As New List(Of String)
            ' The path argument is never reassigned despite ByRef. Only the first line is removed
            ' and the rest rewritten. An empty file makes RemoveAt throw, and that error and a
            ' missing file are both swallowed, leaving the file unchanged.
            List.AddRange(IO.File.ReadAllLines(FileAddress))
            List.RemoveAt(0)   '''' assuming the only line you would remove is the first one
            IO.File.WriteAllLines(FileAddress, List.ToArray)
        Catch ex As Exception

        End Try
    End Sub

    Sub modFile_FileCreate_TXT(ByVal FileFullpath As String, ByVal message As String)

        Dim writer As StreamWriter = Nothing

        Try

            ' FileMode.Append creates the file if needed and writes at its end.
            ' FileShare.ReadWrite lets other handles read or write the file at the same time.
            Dim Stream As New FileStream(FileFullpath, IO.FileMode.Append, IO.FileAccess.Write, IO.FileShare.ReadWrite)
            writer = New StreamWriter(Stream)
            writer.WriteLine(message)
            writer.Flush()
            writer.Close()
            Stream.Close()

        Catch ex As Exception
            ' Closing the writer also closes its FileStream. If the FileStream constructor itself
            ' failed, writer is still Nothing and nothing is open.
            If writer IsNot Nothing Then writer.Close()
        End Try

    End Sub

End Module
