' Stand-in for Microsoft SQL Server: the data folder that holds its databases list, the answers of
' its stored procedures and the rows of its tables (format in README.md).

'==========================================================================================
' One result set: typed columns and rows (text from a file, or values).
'==========================================================================================
Public Class ResultSet
    Public Columns As New List(Of TdsColumn)
    Public Rows As New List(Of Object())
End Class

'==========================================================================================
' The answer of a stored procedure, or the rows of a table, as a data file gives them.
'==========================================================================================
Public Class AnswerFile
    Public ReturnValue As Integer = 0
    Public Outputs As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Public ResultSets As New List(Of ResultSet)
    ' Column type names as written, per result set (kept to write a table file back).
    Public TypeNames As New List(Of String())
    Public Lines As New List(Of String)

    Public Shared Function Load(ByVal path As String) As AnswerFile
        Dim a As New AnswerFile()
        Dim names As String() = Nothing
        Dim types As String() = Nothing
        Dim rows As List(Of String()) = Nothing
        a.Lines.AddRange(File.ReadAllLines(path, Encoding.UTF8))
        Dim lineNo As Integer = 0
        For Each raw As String In a.Lines
            lineNo += 1
            Dim line As String = raw.Trim()
            If line = "" OrElse line.StartsWith("#") Then Continue For
            Dim sp As Integer = line.IndexOf(" "c)
            Dim key As String = If(sp < 0, line, line.Substring(0, sp)).ToUpperInvariant()
            Dim rest As String = If(sp < 0, "", raw.TrimStart().Substring(sp + 1))
            Select Case key
                Case "RETURN"
                    a.ReturnValue = Integer.Parse(rest.Trim(), CultureInfo.InvariantCulture)
                Case "OUTPUT"
                    Dim eq As Integer = rest.IndexOf("="c)
                    If eq < 0 Then Throw New FormatException(path & " line " & lineNo & ": OUTPUT @name = value")
                    Dim v As String = rest.Substring(eq + 1).Trim()
                    a.Outputs(rest.Substring(0, eq).Trim().TrimStart("@"c)) = If(v.ToUpperInvariant() = "NULL", Nothing, v)
                Case "RESULTSET"
                    a.Finish(names, types, rows)
                    names = Nothing
                Case "COLUMNS"
                    If names IsNot Nothing Then a.Finish(names, types, rows)
                    Dim cols As String() = SplitRow(rest)
                    names = New String(cols.Length - 1) {}
                    types = New String(cols.Length - 1) {}
                    For i As Integer = 0 To cols.Length - 1
                        Dim c As Integer = cols(i).LastIndexOf(":"c)
                        If c < 0 Then Throw New FormatException(path & " line " & lineNo & ": COLUMNS name:type|name:type")
                        names(i) = cols(i).Substring(0, c).Trim()
                        types(i) = cols(i).Substring(c + 1).Trim()
                    Next
                    rows = New List(Of String())()
                Case "ROW"
                    If names Is Nothing Then Throw New FormatException(path & " line " & lineNo & ": ROW before COLUMNS")
                    rows.Add(SplitRow(rest))
                Case Else
                    Throw New FormatException(path & " line " & lineNo & ": unknown line '" & line & "'")
            End Select
        Next
        a.Finish(names, types, rows)
        Return a
    End Function

    Private Sub Finish(ByVal names As String(), ByVal types As String(), ByVal rows As List(Of String()))
        If names Is Nothing Then Return
        Dim rs As New ResultSet()
        For i As Integer = 0 To names.Length - 1
            Dim idx As Integer = i
            Dim c As New TdsColumn()
            c.Name = names(i)
            c.Type = TdsType.FromName(types(i), rows.Select(Function(r) If(idx < r.Length, r(idx), Nothing)))
            rs.Columns.Add(c)
        Next
        For Each r As String() In rows
            Dim row(names.Length - 1) As Object
            For i As Integer = 0 To names.Length - 1
                row(i) = If(i < r.Length AndAlso r(i) IsNot Nothing, CObj(r(i)), DBNull.Value)
            Next
            rs.Rows.Add(row)
        Next
        ResultSets.Add(rs)
        TypeNames.Add(types)
    End Sub

    ' Splits "a|b\|c|NULL" into "a", "b|c", Nothing.
    Public Shared Function SplitRow(ByVal text As String) As String()
        Dim parts As New List(Of String)()
        Dim cur As New StringBuilder()
        Dim i As Integer = 0
        While i < text.Length
            If text(i) = "\"c AndAlso i + 1 < text.Length AndAlso text(i + 1) = "|"c Then
                cur.Append("|"c) : i += 2 : Continue While
            End If
            If text(i) = "|"c Then
                parts.Add(cur.ToString()) : cur.Clear()
            Else
                cur.Append(text(i))
            End If
            i += 1
        End While
        parts.Add(cur.ToString())
        Return parts.Select(Function(p) If(p.Trim().ToUpperInvariant() = "NULL", Nothing, p)).ToArray()
    End Function

    Public Shared Function JoinRow(ByVal row As Object()) As String
        Return String.Join("|", row.Select(Function(v) FormatValue(v).Replace("|", "\|")))
    End Function
End Class

'==========================================================================================
' The folder: file look-up (names are matched without regard to case) and the databases list.
'==========================================================================================
Public Module mod_data_folder
    Public DataFolder As String
    Private ReadOnly FolderLock As New Object()

    Public Function FindFile(ByVal name As String) As String
        Dim exact As String = Path.Combine(DataFolder, name & ".txt")
        If File.Exists(exact) Then Return exact
        If Not Directory.Exists(DataFolder) Then Return Nothing
        For Each f As String In Directory.GetFiles(DataFolder, "*.txt")
            If String.Equals(Path.GetFileNameWithoutExtension(f), name, StringComparison.OrdinalIgnoreCase) Then Return f
        Next
        Return Nothing
    End Function

    Private ReadOnly Property DatabasesFile As String
        Get
            Return Path.Combine(DataFolder, "databases.txt")
        End Get
    End Property

    ' master, then the names in databases.txt.
    Public Function GetDatabases() As List(Of String)
        SyncLock FolderLock
            ' Only master stands for the system databases. A list built from this one, as
            ' sys.databases is, therefore lacks tempdb, model and msdb, which a real SQL Server
            ' always lists.
            Dim list As New List(Of String)({"master"})
            If File.Exists(DatabasesFile) Then
                For Each l As String In File.ReadAllLines(DatabasesFile, Encoding.UTF8)
                    Dim n As String = l.Trim()
                    If n <> "" AndAlso Not n.StartsWith("#") AndAlso Not list.Contains(n, StringComparer.OrdinalIgnoreCase) Then list.Add(n)
                Next
            End If
            Return list
        End SyncLock
    End Function

    ' The names sys.databases lists.
    Public Function ListedDatabases() As List(Of String)
        Return GetDatabases().Where(Function(d) d <> "*").ToList()
    End Function

    ' Without a databases.txt, or with a line '*' in it, every database name is taken.
    Public Function DatabaseExists(ByVal name As String) As Boolean
        ' Without databases.txt every name counts as existing, so a login naming any database
        ' succeeds. A real SQL Server fails a login to a database it does not have.
        If Not File.Exists(DatabasesFile) Then Return True
        Dim list As List(Of String) = GetDatabases()
        Return list.Contains("*") OrElse list.Contains(name, StringComparer.OrdinalIgnoreCase)
    End Function

    Public Function AddDatabase(ByVal name As String) As Boolean
        SyncLock FolderLock
            Dim list As List(Of String) = GetDatabases()
            If list.Contains(name, StringComparer.OrdinalIgnoreCase) Then Return False
            File.AppendAllText(DatabasesFile, name & Environment.NewLine, New UTF8Encoding(False))
            Return True
        End SyncLock
    End Function

    Public Function RemoveDatabase(ByVal name As String) As Boolean
        SyncLock FolderLock
            If name.ToLowerInvariant() = "master" OrElse Not File.Exists(DatabasesFile) Then Return False
            Dim lines As String() = File.ReadAllLines(DatabasesFile, Encoding.UTF8)
            Dim kept As String() = lines.Where(Function(l) Not String.Equals(l.Trim(), name, StringComparison.OrdinalIgnoreCase)).ToArray()
            If kept.Length = lines.Length Then Return False
            File.WriteAllLines(DatabasesFile, kept, New UTF8Encoding(False))
            Return True
        End SyncLock
    End Function

    ' Writes a table file back with new rows, keeping its other lines.
    Public Sub SaveTable(ByVal path As String, ByVal a As AnswerFile, ByVal rows As List(Of Object()))
        SyncLock FolderLock
            Dim outLines As New List(Of String)()
            For Each l As String In a.Lines
                If l.TrimStart().StartsWith("ROW ", StringComparison.OrdinalIgnoreCase) OrElse l.Trim().ToUpperInvariant() = "ROW" Then Continue For
                outLines.Add(l)
                If l.TrimStart().StartsWith("COLUMNS ", StringComparison.OrdinalIgnoreCase) Then
                    For Each r As Object() In rows
                        outLines.Add("ROW " & AnswerFile.JoinRow(r))
                    Next
                End If
            Next
            File.WriteAllLines(path, outLines, New UTF8Encoding(False))
        End SyncLock
    End Sub
End Module
