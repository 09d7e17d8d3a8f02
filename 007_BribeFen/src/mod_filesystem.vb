' Lists, deletes and checks files through System.IO. The listing function reads only the top level
' of a directory and returns a five-column String DataTable named FileStruct. The delete functions
' walk the same top-level listing and remove either matching files or all files. The existence
' checks wrap Directory.Exists and File.Exists, and the last function uses the file check before
' resolving a file's folder.
Imports System.IO
Imports System.Diagnostics.FileVersionInfo
Module mod_filesystem

    Function GetFilesFromDirectory(ByVal in_dir As String, ByVal in_ext1 As String, ByVal in_ext2 As String) As DataTable
        Dim table As New DataTable("FileStruct")
        Dim column As DataColumn
        Dim row As DataRow


        ' Create new DataColumn, set DataType, ColumnName
        ' and add to DataTable.    
        column = New DataColumn("FileNameFull")
        column.DataType = System.Type.GetType("System.String")
        table.Columns.Add(column)

        column = New DataColumn("FileName")
        column.DataType = System.Type.GetType("System.String")
        table.Columns.Add(column)

        column = New DataColumn("FileExt")
        column.DataType = System.Type.GetType("System.String")
        table.Columns.Add(column)

        column = New DataColumn("FileFullPath")
        column.DataType = System.Type.GetType("System.String")
        table.Columns.Add(column)

        column = New DataColumn("FileDate")
        column.DataType = System.Type.GetType("System.String")
        table.Columns.Add(column)

        ' vars
        Dim fileEntries() As String
        Dim fullFilename As String, fileName As String, fileExt As String, fullPath As String, creTime As String
        Dim useExtFilter As Boolean = False

        ' An empty or Nothing in_ext1 turns filtering off, because VB string equality treats
        ' Nothing as empty; in_ext2 is only consulted when in_ext1 is set.
        If in_ext1 = "" Then
            useExtFilter = False
        Else
            useExtFilter = True
        End If

        ' Directory.GetFiles lists files only, without subfolders, and throws if the directory
        ' does not exist.
        fileEntries = Directory.GetFiles(in_dir)
        Dim fileEntry As String
        For Each fileEntry In fileEntries
            Dim fInfoAuf = New FileInfo(fileEntry)
            fullFilename = fInfoAuf.Name
            fileExt = fInfoAuf.Extension
            ' FileInfo.Extension includes the leading dot, so report.xls gives FileName report and
            ' FileExt .xls, and filters must be passed as .xls rather than xls.
            fileName = fullFilename.Substring(0, fullFilename.Length - fileExt.Length)
            fullPath = fInfoAuf.FullName
            ' CreationTime is a DateTime converted to text here, so FileDate holds a
            ' culture-formatted string rather than a sortable date.
            creTime = fInfoAuf.CreationTime
            If useExtFilter Then
                ' The comparison ignores case. If in_ext2 is empty, files with no extension also
                ' match, since their Extension is an empty string, and a Nothing in_ext2 throws on
                ' ToUpper.
                If in_ext1.ToUpper = fileExt.ToUpper Or in_ext2.ToUpper = fileExt.ToUpper Then
                    row = table.NewRow()
                    row(0) = fullFilename
                    row(1) = fileName
                    row(2) = fileExt
                    row(3) = fullPath
                    row(4) = creTime
                    table.Rows.Add(row)
                End If
            Else
                row = table.NewRow()
                row(0) = fullFilename
                row(1) = fileName
                row(2) = fileExt
                row(3) = fullPath
                row(4) = creTime
                table.Rows.Add(row)
            End If

        Next
        Return table
    End Function

    Function DeleteFilesInDirectory(ByVal dir_name As String, ByVal in_file As String) As Boolean
        Dim fileEntries() As String
        Dim fullFilename As String, fileName As String, fileExt As String, fullPath As String

        fileEntries = Directory.GetFiles(dir_name)
        Dim fileEntry As String
        For Each fileEntry In fileEntries
            Dim fInfoAuf = New FileInfo(fileEntry)
            fullPath = fInfoAuf.FullName
            fullFilename = fInfoAuf.Name
            fileExt = fInfoAuf.Extension
            fileName = fullFilename.Substring(0, fullFilename.Length - fileExt.Length)
            ' Every file whose name without extension equals in_file is deleted, so in_file report
            ' removes both report.xls and report.txt.
            If fileName = in_file Then
                File.Delete(fullPath)
            End If
        Next
    End Function

    Function DeleteAllFilesInDirectory(ByVal dir_name As String, ByVal in_file As String) As Boolean
        Dim fileEntries() As String
        Dim fullPath As String
        fileEntries = Directory.GetFiles(dir_name)
        Dim fileEntry As String
        For Each fileEntry In fileEntries
            Dim fInfoAuf = New FileInfo(fileEntry)
            fullPath = fInfoAuf.FullName
            ' Every top-level file is removed, while subfolders and their contents are left in
            ' place.
            File.Delete(fullPath)
        Next
    End Function

    Function DirectoryExist(ByVal dir_path As String) As Boolean
        If Not IO.Directory.Exists(dir_path) Then ' ako direktorij ne postoji izadji
            Return False
        Else ' ako direktorij postoji
            Return True
        End If
    End Function
    Function FileExist(ByVal file_path As String) As Boolean
        If Not IO.File.Exists(file_path) Then ' ako datoteka ne postoji izadji
            Return False
        Else ' ako datoteka postoji
            Return True
        End If
    End Function
    Function GetFileDirectoryFromFullPath(ByVal inPath As String)
        Dim azurFilePath As String = ""
        ' Returns an empty string when the file does not exist, so a path that does not yet point
        ' at a file yields no folder.
        If FileExist(inPath) Then
            Dim azurFileInfo As New FileInfo(inPath)
            azurFilePath = azurFileInfo.Directory.FullName
        End If
        Return azurFilePath
    End Function
End Module
