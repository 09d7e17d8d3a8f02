' Stand-in for Microsoft SQL Server: the SQL text it takes (the forms the suite sends), answered
' from its data folder. Anything else gets the error SQL Server gives for text it can't parse.

'==========================================================================================
Public Class SqlText
    '==========================================================================================
    Private ReadOnly Conn As TdsConnection
    ''' <summary>
    ''' Values belongs to the instance and is never cleared, so a variable declared in one Run call
    ''' or GO batch stays set for later ones, whereas in SQL Server a variable lasts only to the end
    ''' of its batch.
    ''' </summary>
    Private ReadOnly Values As Dictionary(Of String, Object)
    Private CurrentDb As String

    Private Const NamePattern As String = "(?:\[[^\]]+\]|[\w@#$]+)"
    Private Const ObjectPattern As String = "((?:" & NamePattern & "\s*\.\s*){0,3}" & NamePattern & ")"
    Private Const Opts As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline

    Public Sub New(ByVal inConn As TdsConnection, ByVal inValues As Dictionary(Of String, Object))
        Conn = inConn
        Values = If(inValues, New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase))
    End Sub

    Public Function Run(ByVal text As String) As Outcome
        Dim o As New Outcome()
        CurrentDb = Conn.Database
        For Each stmt As String In SplitStatements(StripComments(text))
            RunOne(stmt, o)
            If o.HasError Then Exit For
        Next
        If CurrentDb <> Conn.Database Then o.NewDatabase = CurrentDb
        Return o
    End Function

    '---------------------------------------------------------------------------------------------
    ' Text helpers.
    '---------------------------------------------------------------------------------------------
    Private Shared Function StripComments(ByVal text As String) As String
        Return Regex.Replace(text, "('(?:[^']|'')*')|--[^\r\n]*|/\*.*?\*/", Function(m) If(m.Groups(1).Success, m.Value, " "), RegexOptions.Singleline)
    End Function

    ' Splits on ';' and on GO lines, outside quotes, brackets and parentheses.
    Private Shared Function SplitStatements(ByVal text As String) As List(Of String)
        Dim list As New List(Of String)()
        ' GO lines are treated here as batch ends, whereas SQL Server itself does not take GO
        ' (only client tools such as sqlcmd treat it as a separator); a repeat count such as "GO
        ' 5" does not match this pattern.
        For Each batch As String In Regex.Split(text, "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
            Dim parts As List(Of String) = SplitOutside(batch, ";"c)
            ' A ';' inside BEGIN ... END ("IF ... BEGIN DROP TRIGGER x; END") doesn't end the statement.
            Dim j As Integer = 0
            Do While j < parts.Count - 1
                If OpenBlocks(parts(j)) > 0 Then
                    parts(j) = parts(j) & ";" & parts(j + 1)
                    parts.RemoveAt(j + 1)
                Else
                    j += 1
                End If
            Loop
            For i As Integer = 0 To parts.Count - 1
                ' A procedure, trigger, function or view runs to the end of its batch.
                If Regex.IsMatch(parts(i), "^\s*(CREATE|ALTER)\s+(OR\s+ALTER\s+)?(PROC|PROCEDURE|TRIGGER|FUNCTION|VIEW)\b", Opts) Then
                    list.Add(String.Join(";", parts.Skip(i)))
                    Exit For
                End If
                list.AddRange(SplitAtKeywords(parts(i)))
            Next
        Next
        Return list.Select(Function(s) s.Trim()).Where(Function(s) s <> "").ToList()
    End Function

    ' T-SQL needs no separator between statements ("DELETE FROM A DELETE FROM B", "INSERT ...
    ' VALUES (...) SELECT SCOPE_IDENTITY()"): a new statement starts at a statement keyword at the
    ' top level, outside BEGIN/CASE ... END, unless the statement being read takes that word.
    Private Shared Function SplitAtKeywords(ByVal text As String) As List(Of String)
        Dim masked As String = Mask(text)
        Dim pieces As New List(Of String)()
        Dim start As Integer = 0
        Dim block As Integer = 0
        Dim sawEnd As Boolean = False
        Dim prev As String = ""
        Dim words As MatchCollection = Regex.Matches(masked, "\b[A-Za-z_]+\b")
        For n As Integer = 0 To words.Count - 1
            Dim m As Match = words(n)
            Dim w As String = m.Value.ToUpperInvariant()
            Dim nextWord As String = If(n + 1 < words.Count, words(n + 1).Value.ToUpperInvariant(), "")
            Dim cur As String = masked.Substring(start, m.Index - start).Trim()
            Dim first As String = Regex.Match(cur, "^\w+").Value.ToUpperInvariant()
            Dim split As Boolean = False
            If block = 0 AndAlso cur <> "" AndAlso Not (first = "IF" AndAlso Not sawEnd) AndAlso
               Not {"FOR", "AFTER", "OF", "OR", "UNION", "ALL", "EXCEPT", "INTERSECT"}.Contains(prev) AndAlso
               Not (prev = "ON" AndAlso (w = "DELETE" OrElse w = "UPDATE")) Then
                Select Case w
                    Case "DELETE", "INSERT", "UPDATE", "TRUNCATE", "BACKUP", "USE", "DECLARE", "PRINT", "DBCC", "IF", "CREATE"
                        split = first <> "CREATE" OrElse w = "CREATE"
                    Case "DROP", "ALTER"
                        split = first <> "ALTER"
                    Case "EXEC", "EXECUTE"
                        split = first <> "INSERT"
                    Case "SELECT"
                        split = first <> "INSERT" OrElse Regex.IsMatch(cur, "\bVALUES\b", Opts)
                    Case "SET"
                        split = first <> "UPDATE" AndAlso first <> "ALTER" AndAlso first <> "CREATE"
                End Select
            End If
            If split Then
                pieces.Add(text.Substring(start, m.Index - start))
                start = m.Index
                sawEnd = False
            End If
            Select Case w
                Case "BEGIN"
                    If nextWord <> "TRAN" AndAlso nextWord <> "TRANSACTION" Then block += 1
                Case "CASE"
                    block += 1
                Case "END"
                    block = Math.Max(0, block - 1)
                    If block = 0 Then sawEnd = True
            End Select
            prev = w
        Next
        pieces.Add(text.Substring(start))
        Return pieces
    End Function

    ' BEGIN (not BEGIN TRAN) and CASE less END, at the top level of the text.
    Private Shared Function OpenBlocks(ByVal text As String) As Integer
        Dim n As Integer = 0
        For Each m As Match In Regex.Matches(Mask(text), "\b(BEGIN|CASE|END)\b(?!\s+TRAN)", RegexOptions.IgnoreCase)
            n += If(m.Value.ToUpperInvariant() = "END", -1, 1)
        Next
        Return n
    End Function

    Private Shared Function SplitOutside(ByVal text As String, ByVal sep As Char) As List(Of String)
        Dim parts As New List(Of String)()
        Dim depth As Integer = 0
        Dim inQuote As Boolean = False
        Dim inBracket As Boolean = False
        Dim start As Integer = 0
        For i As Integer = 0 To text.Length - 1
            Dim c As Char = text(i)
            If inQuote Then
                If c = "'"c Then inQuote = False
            ElseIf inBracket Then
                If c = "]"c Then inBracket = False
            ElseIf c = "'"c Then
                inQuote = True
            ElseIf c = "["c Then
                inBracket = True
            ElseIf c = "("c Then
                depth += 1
            ElseIf c = ")"c Then
                depth -= 1
            ElseIf c = sep AndAlso depth = 0 Then
                parts.Add(text.Substring(start, i - start))
                start = i + 1
            End If
        Next
        parts.Add(text.Substring(start))
        Return parts
    End Function

    Private Shared Function Unquote(ByVal name As String) As String
        Return name.Trim().Trim("["c, "]"c)
    End Function

    ' The last part of a (db.schema.)name, unquoted.
    Private Shared Function ObjectName(ByVal name As String) As String
        Return TdsConnection.ProcedureName(name)
    End Function

    ' A literal or parameter: 'text', N'text', number, NULL, @param; else the text itself.
    Private Function Literal(ByVal text As String) As Object
        Dim t As String = text.Trim()
        Dim m As Match = Regex.Match(t, "^N?'((?:[^']|'')*)'$", Opts)
        If m.Success Then Return m.Groups(1).Value.Replace("''", "'")
        If t.ToUpperInvariant() = "NULL" Then Return DBNull.Value
        If t.StartsWith("@") Then
            Dim v As Object = Nothing
            If Values.TryGetValue(t.TrimStart("@"c), v) Then Return v
            Throw New SqlError(137, 2, 15, "Must declare the scalar variable """ & t & """.")
        End If
        If t.StartsWith("(") AndAlso t.EndsWith(")") Then Return Literal(t.Substring(1, t.Length - 2))
        Dim d As Decimal
        If Decimal.TryParse(t, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return d
        Return t
    End Function

    Private Class SqlError
        Inherits Exception
        Public Msg As SqlMessage
        Public Sub New(ByVal number As Integer, ByVal state As Integer, ByVal severity As Integer, ByVal text As String)
            MyBase.New(text)
            Msg = New SqlMessage(number, state, severity, text)
        End Sub
    End Class

    '---------------------------------------------------------------------------------------------
    ' One statement.
    '---------------------------------------------------------------------------------------------
    Private Sub RunOne(ByVal stmt As String, ByVal o As Outcome)
        Try
            Dim m As Match
            m = Regex.Match(stmt, "^USE\s+(" & NamePattern & ")$", Opts)
            If m.Success Then
                Dim db As String = Unquote(m.Groups(1).Value)
                If Not DatabaseExists(db) Then Throw New SqlError(911, 1, 16, "Database '" & db & "' does not exist. Make sure that the name is entered correctly.")
                CurrentDb = db
                o.Messages.Add(New SqlMessage(5701, 1, 0, "Changed database context to '" & db & "'."))
                Return
            End If
            ' Variables of the batch: DECLARE @v type, ...; SET @v = value | @@IDENTITY; SELECT @v = col FROM t
            ' [WHERE ...] (the last row's value; none leaves it as it was); IF @v IS [NOT] NULL BEGIN ... END.
            m = Regex.Match(stmt, "^DECLARE\s+(.*)$", Opts)
            If m.Success Then
                For Each decl As String In SplitOutside(m.Groups(1).Value, ","c)
                    ' Any initializer, as in "DECLARE @v int = 5", is ignored and the variable is
                    ' set to NULL, whereas SQL Server assigns the given value.
                    Values(Regex.Match(decl.Trim(), "^@(\w+)").Groups(1).Value) = DBNull.Value
                Next
                Return
            End If
            m = Regex.Match(stmt, "^SET\s+@(\w+)\s*=\s*(.+)$", Opts)
            If m.Success Then
                Dim expr As String = m.Groups(2).Value.Trim()
                If Regex.IsMatch(expr, "^(@@IDENTITY|SCOPE_IDENTITY\(\s*\))$", Opts) Then
                    Values(m.Groups(1).Value) = If(Conn.LastIdentity.HasValue, CObj(CDec(Conn.LastIdentity.Value)), DBNull.Value)
                Else
                    Values(m.Groups(1).Value) = Literal(expr)
                End If
                Return
            End If
            m = Regex.Match(stmt, "^SELECT\s+@(\w+)\s*=\s*(" & NamePattern & ")\s+FROM\s+" & ObjectPattern & "(?:\s+WHERE\s+(.*))?$", Opts)
            If m.Success Then
                Dim path As String = Nothing
                Dim rs As ResultSet = LoadTable(ObjectName(m.Groups(3).Value), path).ResultSets(0)
                Dim k As Integer = ColumnIndex(rs, m.Groups(2).Value)
                For Each r As Object() In Filter(rs, m.Groups(4).Value, True)
                    Values(m.Groups(1).Value) = r(k)
                Next
                Return
            End If
            m = Regex.Match(stmt, "^IF\s+@(\w+)\s+IS\s+(NOT\s+)?NULL\s+BEGIN\s+(.*)\s+END$", Opts)
            If m.Success Then
                Dim isNull As Boolean = Literal("@" & m.Groups(1).Value) Is DBNull.Value
                If isNull <> m.Groups(2).Success Then
                    For Each inner As String In SplitStatements(m.Groups(3).Value)
                        RunOne(inner, o)
                        If o.HasError Then Return
                    Next
                End If
                Return
            End If
            ' These are accepted and do nothing. SET options change no setting, and ROLLBACK
            ' undoes no change already written to the table files. PRINT sends no message, whereas
            ' SQL Server returns the printed text as an informational message.
            If Regex.IsMatch(stmt, "^(SET\s|BEGIN\s+TRAN|COMMIT\b|ROLLBACK\b|PRINT\s)", Opts) Then Return

            m = Regex.Match(stmt, "^CREATE\s+DATABASE\s+(" & NamePattern & ")(\s.*)?$", Opts)
            If m.Success Then
                Dim db As String = Unquote(m.Groups(1).Value)
                If Not AddDatabase(db) Then Throw New SqlError(1801, 3, 16, "Database '" & db & "' already exists. Choose a different database name.")
                Return
            End If
            m = Regex.Match(stmt, "^DROP\s+DATABASE\s+(IF\s+EXISTS\s+)?(.+)$", Opts)
            If m.Success Then
                For Each n As String In m.Groups(2).Value.Split(","c)
                    Dim db As String = Unquote(n)
                    If Not RemoveDatabase(db) AndAlso Not m.Groups(1).Success Then
                        Throw New SqlError(3701, 1, 11, "Cannot drop the database '" & db & "', because it does not exist or you do not have permission.")
                    End If
                    ' Dropping the database in use succeeds here and moves the context to master,
                    ' whereas SQL Server refuses to drop a database the session is using.
                    If String.Equals(db, CurrentDb, StringComparison.OrdinalIgnoreCase) Then CurrentDb = "master"
                Next
                Return
            End If
            m = Regex.Match(stmt, "^BACKUP\s+(DATABASE|LOG)\s+(" & NamePattern & ")\s+TO\s+DISK\s*=\s*(N?'(?:[^']|'')*'|@\w+)(?:\s+WITH\s+(.*))?$", Opts)
            If m.Success Then
                Backup(m.Groups(1).Value.ToUpperInvariant(), Unquote(CStr(Literal(m.Groups(2).Value))), CStr(Literal(m.Groups(3).Value)), m.Groups(4).Value, o)
                Return
            End If
            m = Regex.Match(stmt, "^EXEC(?:UTE)?\s+(?:@\w+\s*=\s*)?" & ObjectPattern & "(\s+.*)?$", Opts)
            If m.Success Then
                ' The argument text after the name is ignored and the answer comes from the
                ' procedure's file alone, whereas SQL Server passes the arguments to the
                ' procedure.
                Dim r As Outcome = TdsConnection.RunProcedure(ObjectName(m.Groups(1).Value))
                o.Sets.AddRange(r.Sets)
                o.Messages.AddRange(r.Messages)
                Return
            End If
            m = Regex.Match(stmt, "^SELECT\s+(?:DISTINCT\s+)?(?:TOP\s*\(?\s*(\d+)\s*\)?\s+)?(.*?)\s+FROM\s+(.*)$", Opts)
            If m.Success Then
                ' DISTINCT is matched but never applied, so duplicate rows stay. SelectFrom cuts
                ' off ORDER BY and HAVING without reading them, so rows come in file order and
                ' groups are not filtered. SQL Server removes duplicates, sorts the rows and
                ' applies HAVING.
                Dim top As Integer = If(m.Groups(1).Success, Integer.Parse(m.Groups(1).Value), -1)
                SelectFrom(m.Groups(3).Value, m.Groups(2).Value, top, o)
                Return
            End If
            m = Regex.Match(stmt, "^SELECT\s+(.*)$", Opts)
            If m.Success AndAlso Not Regex.IsMatch(m.Groups(1).Value, "\bFROM\b", Opts) Then
                SelectValues(m.Groups(1).Value, o)
                Return
            End If
            If Not RunTableStatement(stmt, o) Then
                Dim first As String = Regex.Match(stmt, "^\S+").Value
                Throw New SqlError(102, 1, 15, "Incorrect syntax near '" & first & "'.")
            End If
        Catch ex As SqlError
            o.Messages.Add(ex.Msg)
        End Try
    End Sub

    '---------------------------------------------------------------------------------------------
    ' BACKUP DATABASE [x] TO DISK = 'path' [WITH DIFFERENTIAL, ...]: writes a plain file at path
    ' that says what it is (database, kind, time, options).
    '---------------------------------------------------------------------------------------------
    Private Sub Backup(ByVal what As String, ByVal db As String, ByVal diskPath As String, ByVal withText As String, ByVal o As Outcome)
        Dim cmd As String = "BACKUP " & what
        If Not DatabaseExists(db) Then
            o.Messages.Add(New SqlMessage(911, 11, 16, "Database '" & db & "' does not exist. Make sure that the name is entered correctly."))
            Throw New SqlError(3013, 1, 16, cmd & " is terminating abnormally.")
        End If
        Dim isDiff As Boolean = Regex.IsMatch(withText, "\bDIFFERENTIAL\b", Opts)
        Dim kind As String = If(what = "LOG", "LOG", If(isDiff, "DIFFERENTIAL", "FULL"))
        Dim localPath As String = diskPath
        If Path.DirectorySeparatorChar = "/"c Then localPath = localPath.Replace("\"c, "/"c)
        Try
            Dim dir As String = Path.GetDirectoryName(Path.GetFullPath(localPath))
            If Not Directory.Exists(dir) Then Throw New DirectoryNotFoundException()
            Dim sb As New StringBuilder()
            sb.AppendLine("SQL Server stand-in backup")
            sb.AppendLine("Database: " & db)
            sb.AppendLine("Kind: " & kind)
            sb.AppendLine("Time: " & DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture))
            sb.AppendLine("Options: " & withText.Trim())
            Dim append As Boolean = Not Regex.IsMatch(withText, "\b(INIT|FORMAT)\b", Opts)
            Using sw As New StreamWriter(localPath, append, New UTF8Encoding(False))
                sw.Write(sb.ToString())
            End Using
        Catch ex As Exception When TypeOf ex IsNot SqlError
            o.Messages.Add(New SqlMessage(3201, 1, 16, "Cannot open backup device '" & diskPath & "'. Operating system error 3(The system cannot find the path specified.)."))
            Throw New SqlError(3013, 1, 16, cmd & " is terminating abnormally.")
        End Try
        ' The file written above is a short text note, not a backup SQL Server could restore, and
        ' the pages, seconds and speed in these messages are fixed values rather than measured
        ' ones.
        o.Messages.Add(New SqlMessage(4035, 1, 0, "Processed 1 pages for database '" & db & "', file '" & db & "' on file 1."))
        o.Messages.Add(New SqlMessage(3014, 1, 0, cmd & If(isDiff, " WITH DIFFERENTIAL", "") & " successfully processed 1 pages in 0.001 seconds (8.000 MB/sec)."))
    End Sub

    '---------------------------------------------------------------------------------------------
    ' SELECT ... FROM sys.databases (the databases list) or FROM <table> (its data file).
    '---------------------------------------------------------------------------------------------
    Private Function LoadTable(ByVal table As String, ByRef path As String) As AnswerFile
        path = FindFile(table)
        If path Is Nothing Then Throw New SqlError(208, 1, 16, "Invalid object name '" & table & "'.")
        Try
            Dim a As AnswerFile = AnswerFile.Load(path)
            If a.ResultSets.Count = 0 Then Throw New FormatException(path & ": no COLUMNS line")
            Return a
        Catch ex As FormatException
            Throw New SqlError(50000, 1, 16, "SQL Server stand-in: " & ex.Message)
        End Try
    End Function

    ' The rows of one table (file or sys.databases), its columns qualified by alias or name. A
    ' table-valued function (args given) answers from its file as a procedure does, its @param
    ' arguments picking a "<function>@<param>=<value>.txt"; no file is error 208 as for a table.
    Private Function TableRows(ByVal source As String, ByVal qualifier As String, Optional ByVal args As Group = Nothing) As ResultSet
        Dim rs As New ResultSet()
        Dim table As String = ObjectName(source)
        If Regex.IsMatch(source, "(^|\.)\s*\[?(sys\s*\]?\s*\.\s*\[?databases|sysdatabases)\]?$", Opts) Then
            rs.Columns.Add(New TdsColumn() With {.Name = "name", .Type = TdsType.Make(&HE7, 256)})
            rs.Columns.Add(New TdsColumn() With {.Name = "database_id", .Type = TdsType.Make(&H26, 4)})
            ' database_id here counts 1, 2, ... in the order ListedDatabases gives, so ids shift
            ' after a drop, and only name and database_id are returned. SQL Server keeps each
            ' database's own id and its sys.databases has many more columns.
            Dim id As Integer = 0
            For Each db As String In ListedDatabases()
                id += 1
                rs.Rows.Add(New Object() {db, id})
            Next
        ElseIf Regex.IsMatch(source, "^\[?sys\]?\s*\.\s*\[?triggers\]?$", Opts) AndAlso FindFile(TriggersFile) Is Nothing Then
            ' No trigger made yet.
            rs.Columns.Add(New TdsColumn() With {.Name = "name", .Type = TdsType.Make(&HE7, 256)})
        Else
            ' sys.<view> is the file "sys.<view>.txt".
            If Regex.IsMatch(source, "^\[?sys\]?\s*\.", Opts) Then table = "sys." & table
            Dim p As String = Nothing
            Dim src As ResultSet
            If args IsNot Nothing AndAlso args.Success Then
                Dim r As Outcome = TdsConnection.RunProcedure(table, SplitOutside(args.Value, ","c).Where(Function(a) a.Trim().StartsWith("@")).Select(Function(a) New TdsConnection.RpcParam() With {.Name = a.Trim(), .Value = Literal(a)}).ToList())
                If r.HasError Then Throw New SqlError(50000, 1, 16, r.Messages(0).Text)
                If r.Sets.Count = 0 Then Throw New SqlError(208, 1, 16, "Invalid object name '" & table & "'.")
                src = r.Sets(0)
            Else
                src = LoadTable(table, p).ResultSets(0)
            End If
            For Each c As TdsColumn In src.Columns
                rs.Columns.Add(New TdsColumn() With {.Name = c.Name, .Type = c.Type})
            Next
            rs.Rows.AddRange(src.Rows)
        End If
        For Each c As TdsColumn In rs.Columns
            c.Qualifier = If(qualifier <> "", qualifier, table)
        Next
        Return rs
    End Function

    ' Text with quoted strings, bracketed names and parenthesized parts blanked out, so keywords
    ' found in it are at the top level (positions stay those of the text).
    Private Shared Function Mask(ByVal text As String) As String
        Dim sb As New StringBuilder(text)
        Dim depth As Integer = 0
        Dim quote As Char = ChrW(0)
        For i As Integer = 0 To text.Length - 1
            Dim c As Char = text(i)
            If quote <> ChrW(0) Then
                If c = quote Then quote = ChrW(0)
                sb(i) = "_"c
            ElseIf c = "'"c Then
                quote = "'"c : sb(i) = "_"c
            ElseIf c = "["c Then
                quote = "]"c : sb(i) = "_"c
            ElseIf c = "("c Then
                depth += 1
                If depth > 1 Then sb(i) = "_"c
            ElseIf c = ")"c Then
                depth -= 1
                If depth > 0 Then sb(i) = "_"c
            ElseIf depth > 0 Then
                sb(i) = "_"c
            End If
        Next
        Return sb.ToString()
    End Function

    ' SELECT [TOP n] list FROM t [alias] {[LEFT|RIGHT|FULL|INNER] [OUTER] JOIN u [alias] ON a.x = b.y [AND ...]}
    ' [WHERE ...] [GROUP BY ...] [ORDER BY ...]
    Private Sub SelectFrom(ByVal rest As String, ByVal selectList As String, ByVal top As Integer, ByVal o As Outcome)
        Dim masked As String = Mask(rest)
        Dim tail As Match = Regex.Match(masked, "\s+(WHERE|GROUP\s+BY|HAVING|ORDER\s+BY|OPTION)\b", Opts)
        Dim fromText As String = If(tail.Success, rest.Substring(0, tail.Index), rest)
        Dim where As String = ""
        If tail.Success AndAlso tail.Groups(1).Value.ToUpperInvariant() = "WHERE" Then
            Dim after As String = rest.Substring(tail.Index + tail.Length)
            Dim stop_ As Match = Regex.Match(Mask(after), "\s+(GROUP\s+BY|HAVING|ORDER\s+BY|OPTION)\b", Opts)
            where = If(stop_.Success, after.Substring(0, stop_.Index), after)
        End If
        Const TableRef As String = "\s*" & ObjectPattern & "(?:\s*\((?<args>[^)]*)\))?(?:\s+(?:AS\s+)?(?!(?:LEFT|RIGHT|INNER|FULL|CROSS|OUTER|JOIN|ON|WITH)\b)(\w+))?(?:\s+WITH\s*\([^)]*\))?"
        Dim fm As Match = Regex.Match(fromText, "^" & TableRef, Opts)
        If Not fm.Success Then Throw New SqlError(102, 1, 15, "Incorrect syntax near '" & fromText.Trim() & "'.")
        Dim rs As ResultSet = TableRows(fm.Groups(1).Value, Unquote(fm.Groups(2).Value), fm.Groups("args"))
        Dim pos As Integer = fm.Length
        Dim jr As New Regex("\G\s*(LEFT|RIGHT|FULL|INNER)?\s*(?:OUTER\s+)?JOIN" & TableRef & "\s+ON\s+(.*?)(?=\s+(?:LEFT|RIGHT|FULL|INNER|JOIN)\b|\s*$)", Opts)
        Do While pos < fromText.Length AndAlso fromText.Substring(pos).Trim() <> ""
            Dim jm As Match = jr.Match(fromText, pos)
            If Not jm.Success Then Throw New SqlError(102, 1, 15, "Incorrect syntax near '" & fromText.Substring(pos).Trim() & "'.")
            rs = Join(rs, TableRows(jm.Groups(2).Value, Unquote(jm.Groups(3).Value), jm.Groups("args")), jm.Groups(1).Value.ToUpperInvariant(), jm.Groups(4).Value)
            pos = jm.Index + jm.Length
        Loop

        Dim rows As List(Of Object()) = Filter(rs, where, False)
        Dim result As New ResultSet()
        Dim items As List(Of String) = SplitOutside(selectList, ","c).Select(Function(i) i.Trim()).ToList()
        ' Columns, t.*, COUNT(*|1|col) and CASE WHEN col = value THEN 'a' ELSE 'b' END, each with
        ' [AS] alias: those values in that order, one row a group with GROUP BY or COUNT.
        Const ColRef As String = "(?:" & NamePattern & "\.){0,2}" & NamePattern
        Const Str As String = "N?'(?:[^']|'')*'"
        Dim itemRe As New Regex("^(?:(?<all>(?:" & NamePattern & "\.)?\*)|(?<col>" & ColRef & ")|COUNT\s*\(\s*(?:\*|1|(?<cnt>" & ColRef & "))\s*\)|" &
                                "CASE\s+WHEN\s+(?<when>" & ColRef & ")\s*=\s*(?<val>\S+?)\s+THEN\s+(?<then>" & Str & ")\s+ELSE\s+(?<else>" & Str & ")\s+END)" &
                                "(?:(?:\s*\bAS\s+|\s+)(?<alias>" & NamePattern & "|'[^']*'))?$", Opts)
        If items.All(Function(i) itemRe.IsMatch(i)) Then
            Dim getters As New List(Of Func(Of List(Of Object()), Object))()
            Dim grouped As Boolean = False
            For Each item As String In items
                Dim mm As Match = itemRe.Match(item)
                Dim name As String = Unquote(mm.Groups("alias").Value).Trim("'"c)
                If mm.Groups("all").Success Then
                    Dim q As String = Unquote(mm.Groups("all").Value.TrimEnd("*"c).TrimEnd("."c))
                    For k As Integer = 0 To rs.Columns.Count - 1
                        If q = "" OrElse String.Equals(rs.Columns(k).Qualifier, q, StringComparison.OrdinalIgnoreCase) Then
                            Dim kk As Integer = k
                            getters.Add(Function(g) g(0)(kk))
                            result.Columns.Add(rs.Columns(k))
                        End If
                    Next
                ElseIf mm.Groups("col").Success Then
                    Dim k As Integer = ColumnIndex(rs, mm.Groups("col").Value)
                    getters.Add(Function(g) g(0)(k))
                    result.Columns.Add(New TdsColumn() With {.Name = If(name <> "", name, rs.Columns(k).Name), .Type = rs.Columns(k).Type})
                ElseIf mm.Groups("when").Success Then
                    Dim k As Integer = ColumnIndex(rs, mm.Groups("when").Value)
                    Dim v As Object = Literal(mm.Groups("val").Value)
                    Dim a As Object = Literal(mm.Groups("then").Value)
                    Dim b As Object = Literal(mm.Groups("else").Value)
                    getters.Add(Function(g) If(SameValue(g(0)(k), v), a, b))
                    result.Columns.Add(New TdsColumn() With {.Name = name, .Type = TdsType.FromName("nvarchar", {CStr(a), CStr(b)})})
                Else
                    ' COUNT(*) counts the rows, COUNT(col) the values that are not NULL.
                    Dim k As Integer = If(mm.Groups("cnt").Success, ColumnIndex(rs, mm.Groups("cnt").Value), -1)
                    getters.Add(Function(g) g.Where(Function(r) k < 0 OrElse r(k) IsNot DBNull.Value).Count())
                    result.Columns.Add(New TdsColumn() With {.Name = name, .Type = TdsType.Make(&H26, 4)})
                    grouped = True
                End If
            Next
            ' Groups: by the GROUP BY columns; without them, all rows are one group (COUNT alone).
            Dim groups As List(Of List(Of Object()))
            Dim gm As Match = Regex.Match(masked, "\sGROUP\s+BY\s+(.*?)(?=\s+(?:HAVING|ORDER\s+BY|OPTION)\b|\s*$)", Opts)
            If gm.Success Then
                Dim keys As List(Of Integer) = SplitOutside(rest.Substring(gm.Groups(1).Index, gm.Groups(1).Length), ","c).Select(Function(c) ColumnIndex(rs, c)).ToList()
                groups = rows.GroupBy(Function(r) String.Join("|", keys.Select(Function(k) FormatValue(r(k)).ToUpperInvariant()))).Select(Function(g) g.ToList()).ToList()
            ElseIf grouped Then
                groups = New List(Of List(Of Object())) From {rows}
            Else
                groups = rows.Select(Function(r) New List(Of Object()) From {r}).ToList()
            End If
            If top >= 0 Then groups = groups.Take(top).ToList()
            For Each g As List(Of Object()) In groups
                result.Rows.Add(getters.Select(Function(f) f(g)).ToArray())
            Next
        Else
            ' Expressions the stand-in doesn't compute: every column of the tables.
            result.Columns.AddRange(rs.Columns)
            result.Rows.AddRange(If(top >= 0, rows.Take(top), rows))
        End If
        o.Sets.Add(result)
    End Sub

    ' Joins two tables on "a.x = b.y [AND ...]".
    Private Function Join(ByVal left As ResultSet, ByVal right As ResultSet, ByVal kind As String, ByVal onText As String) As ResultSet
        Dim rs As New ResultSet()
        rs.Columns.AddRange(left.Columns)
        rs.Columns.AddRange(right.Columns)
        Dim conds As New List(Of Integer())()
        For Each part As String In Regex.Split(onText.Trim().Trim("("c, ")"c), "\s+AND\s+", Opts)
            Dim m As Match = Regex.Match(part.Trim(), "^\(?\s*(\S+)\s*=\s*(\S+?)\s*\)?$", Opts)
            If Not m.Success Then Throw New SqlError(102, 1, 15, "Incorrect syntax near '" & part.Trim() & "'.")
            conds.Add(New Integer() {ColumnIndex(rs, m.Groups(1).Value), ColumnIndex(rs, m.Groups(2).Value)})
        Next
        Dim nullsL(left.Columns.Count - 1) As Object
        Dim nullsR(right.Columns.Count - 1) As Object
        For i As Integer = 0 To nullsL.Length - 1 : nullsL(i) = DBNull.Value : Next
        For i As Integer = 0 To nullsR.Length - 1 : nullsR(i) = DBNull.Value : Next
        Dim usedRight As New HashSet(Of Integer)()
        For Each l As Object() In left.Rows
            Dim found As Boolean = False
            For ri As Integer = 0 To right.Rows.Count - 1
                Dim row As Object() = l.Concat(right.Rows(ri)).ToArray()
                If conds.All(Function(c) SameValue(row(c(0)), row(c(1)))) Then
                    rs.Rows.Add(row)
                    found = True
                    usedRight.Add(ri)
                End If
            Next
            If Not found AndAlso (kind = "LEFT" OrElse kind = "FULL") Then rs.Rows.Add(l.Concat(nullsR).ToArray())
        Next
        If kind = "RIGHT" OrElse kind = "FULL" Then
            For ri As Integer = 0 To right.Rows.Count - 1
                If Not usedRight.Contains(ri) Then rs.Rows.Add(nullsL.Concat(right.Rows(ri)).ToArray())
            Next
        End If
        Return rs
    End Function

    ' A condition's start in Filter: an optional "(", then the column, maybe with its table ("t.col").
    Private Const FilterColumnStart As String = "^\(?\s*((?:" & NamePattern & "\.)?" & NamePattern & ")"

    ' Rows that meet "col = value [AND col = value ...]", or one of such lists joined by OR; a
    ' condition may also be "NOT col = value" or "col IS NULL". Another condition: every row for a
    ' SELECT; an error where rows would change (UPDATE, DELETE).
    Private Function Filter(ByVal rs As ResultSet, ByVal where As String, ByVal strict As Boolean) As List(Of Object())
        If String.IsNullOrWhiteSpace(where) Then Return rs.Rows.ToList()
        Dim anyOf As New List(Of List(Of Func(Of Object(), Boolean)))()
        For Each disjunct As String In Regex.Split(where, "\s+OR\s+", Opts)
            Dim allOf As New List(Of Func(Of Object(), Boolean))()
            For Each part As String In Regex.Split(disjunct, "\s+AND\s+", Opts)
                Dim n As Match = Regex.Match(part.Trim(), FilterColumnStart & "\s+IS\s+NULL\s*\)?$", Opts)
                If n.Success Then
                    Dim ni As Integer = ColumnIndex(rs, n.Groups(1).Value)
                    allOf.Add(Function(r) r(ni) Is DBNull.Value)
                    Continue For
                End If
                ' NOT col = value: true where the value differs and is not NULL (NOT unknown is unknown).
                Dim negated As Boolean = Regex.IsMatch(part.Trim(), "^NOT\s", Opts)
                Dim m As Match = Regex.Match(Regex.Replace(part.Trim(), "^NOT\s+", "", Opts), FilterColumnStart & "\s*=\s*(.+?)\s*\)?$", Opts)
                If Not m.Success OrElse m.Groups(1).Value.StartsWith("@") Then
                    If strict Then Throw New SqlError(102, 1, 15, "Incorrect syntax near '" & part.Trim() & "'.")
                    Return rs.Rows.ToList()
                End If
                Dim ci As Integer = ColumnIndex(rs, m.Groups(1).Value)
                Dim v As Object = Literal(m.Groups(2).Value)
                If negated Then
                    allOf.Add(Function(r) r(ci) IsNot DBNull.Value AndAlso v IsNot DBNull.Value AndAlso Not SameValue(r(ci), v))
                Else
                    allOf.Add(Function(r) SameValue(r(ci), v))
                End If
            Next
            anyOf.Add(allOf)
        Next
        Return rs.Rows.Where(Function(r) anyOf.Any(Function(c) c.All(Function(t) t(r)))).ToList()
    End Function

    Private Shared Function SameValue(ByVal a As Object, ByVal b As Object) As Boolean
        ' Values are compared as trimmed text ignoring case, and two values that both read as
        ' numbers compare as numbers, so '1.0' equals '1' and ' a' equals 'a'. SQL Server compares
        ' two strings as text by collation, which keeps leading spaces and may be case-sensitive.
        If a Is DBNull.Value OrElse b Is DBNull.Value Then Return False
        Dim sa As String = FormatValue(a).Trim()
        Dim sb As String = FormatValue(b).Trim()
        Dim da, db As Decimal
        If Decimal.TryParse(sa, NumberStyles.Float, CultureInfo.InvariantCulture, da) AndAlso
           Decimal.TryParse(sb, NumberStyles.Float, CultureInfo.InvariantCulture, db) Then Return da = db
        Return String.Equals(sa, sb, StringComparison.OrdinalIgnoreCase)
    End Function

    ' SELECT without FROM: literals, parameters, @@VERSION, DB_NAME(), GETDATE(), SCOPE_IDENTITY().
    Private Sub SelectValues(ByVal selectList As String, ByVal o As Outcome)
        Dim rs As New ResultSet()
        Dim row As New List(Of Object)()
        For Each item As String In SplitOutside(selectList, ","c)
            Dim m As Match = Regex.Match(item.Trim(), "^(.+?)(?:\s+(?:AS\s+)?(" & NamePattern & "))?$", Opts)
            Dim expr As String = m.Groups(1).Value.Trim()
            Dim name As String = If(m.Groups(2).Success, Unquote(m.Groups(2).Value), "")
            Dim v As Object
            Select Case Regex.Replace(expr, "\s+", "").ToUpperInvariant()
                ' @@VERSION gives this fixed string whatever the connection, unlike SQL Server,
                ' which reports its own build.
                Case "@@VERSION" : v = "Microsoft SQL Server 2019 (RTM) - 15.0.2000.5 (stand-in)"
                Case "DB_NAME()" : v = CurrentDb
                Case "GETDATE()", "CURRENT_TIMESTAMP", "SYSDATETIME()" : v = DateTime.Now
                Case "SCOPE_IDENTITY()", "@@IDENTITY" : v = If(Conn.LastIdentity.HasValue, CObj(CDec(Conn.LastIdentity.Value)), DBNull.Value)
                ' @@ROWCOUNT reads LastRowCount, which only SetCount sets (INSERT, UPDATE,
                ' DELETE), so a SELECT leaves it unchanged, whereas in SQL Server every statement,
                ' a SELECT included, resets it.
                Case "@@ROWCOUNT" : v = Conn.LastRowCount
                Case Else
                    v = Literal(expr)
                    If TypeOf v Is String AndAlso Not Regex.IsMatch(expr, "^N?'", Opts) Then
                        Throw New SqlError(102, 1, 15, "Incorrect syntax near '" & expr & "'.")
                    End If
            End Select
            Dim t As TdsType
            If TypeOf v Is DateTime Then
                t = TdsType.Make(&H6F, 8)
            ElseIf TypeOf v Is Decimal Then
                t = TdsType.FromName("decimal", {FormatValue(v)})
            ElseIf TypeOf v Is Integer OrElse TypeOf v Is Long Then
                t = TdsType.Make(&H26, 8)
            ElseIf v Is DBNull.Value Then
                t = TdsType.Make(&H26, 4)
            Else
                t = TdsType.FromName("nvarchar", {FormatValue(v)})
            End If
            rs.Columns.Add(New TdsColumn() With {.Name = name, .Type = t})
            row.Add(v)
        Next
        rs.Rows.Add(row.ToArray())
        o.Sets.Add(rs)
    End Sub

    '---------------------------------------------------------------------------------------------
    ' Statements on table files (INSERT ... VALUES, UPDATE, DELETE, TRUNCATE, CREATE / DROP TABLE),
    ' and definitions of objects the stand-in doesn't keep (procedures, triggers, functions, views,
    ' types, indexes, constraints: procedure answers come from files), database settings, DBCC.
    '---------------------------------------------------------------------------------------------
    Private Function RunTableStatement(ByVal stmt As String, ByVal o As Outcome) As Boolean
        Dim m As Match
        m = Regex.Match(stmt, "^INSERT\s+(?:INTO\s+)?" & ObjectPattern & "\s*(?:\(([^)]*)\))?\s*VALUES\s*\((.*)\)$", Opts)
        If m.Success Then
            Dim path As String = Nothing
            Dim a As AnswerFile = LoadTable(ObjectName(m.Groups(1).Value), path)
            Dim rs As ResultSet = a.ResultSets(0)
            Dim vals As List(Of String) = SplitOutside(m.Groups(3).Value, ","c)
            Dim cols As List(Of Integer)
            If m.Groups(2).Success Then
                cols = SplitOutside(m.Groups(2).Value, ","c).Select(Function(c) ColumnIndex(rs, c)).ToList()
            Else
                ' Without a column list the values fill the columns in order, after an identity
                ' first column when one value short.
                Dim skip As Integer = If(vals.Count = rs.Columns.Count - 1, 1, 0)
                cols = Enumerable.Range(skip, vals.Count).ToList()
            End If
            ' A column list longer than the value list also gets error 110, whose text speaks of
            ' fewer columns, whereas SQL Server gives error 109 for more columns than values.
            If cols.Count <> vals.Count OrElse cols.Any(Function(c) c >= rs.Columns.Count) Then
                Throw New SqlError(110, 1, 15, "There are fewer columns in the INSERT statement than values specified in the VALUES clause.")
            End If
            Dim row(rs.Columns.Count - 1) As Object
            For i As Integer = 0 To row.Length - 1
                row(i) = DBNull.Value
            Next
            For i As Integer = 0 To cols.Count - 1
                row(cols(i)) = ConvertTo(Literal(vals(i)), rs.Columns(cols(i)).Type)
            Next
            ' The first column, when it is an integer not given, is the identity: last one plus one.
            If Not cols.Contains(0) AndAlso rs.Columns(0).Type.Code = &H26 Then
                Dim last As Long = 0
                For Each r As Object() In rs.Rows
                    If r(0) IsNot DBNull.Value Then last = Math.Max(last, Convert.ToInt64(r(0), CultureInfo.InvariantCulture))
                Next
                row(0) = last + 1
                Conn.LastIdentity = last + 1
            End If
            Dim rows As List(Of Object()) = rs.Rows.ToList()
            rows.Add(row)
            SaveTable(path, a, rows)
            SetCount(o, 1)
            Return True
        End If
        m = Regex.Match(stmt, "^UPDATE\s+" & ObjectPattern & "\s+SET\s+(.*?)(?:\s+FROM\s+(.*?))?(?:\s+WHERE\s+(.*))?$", Opts)
        If m.Success Then
            Dim path As String = Nothing
            Dim a As AnswerFile = LoadTable(ObjectName(m.Groups(1).Value), path)
            Dim rs As ResultSet = a.ResultSets(0)
            ' UPDATE t SET col = u.col FROM t JOIN u ON ...: the rows of t met by the join (its first
            ' columns are t's), each taking its values from its joined row.
            Dim joined As ResultSet = Nothing
            If m.Groups(3).Success Then
                Dim jo As New Outcome()
                SelectFrom(m.Groups(3).Value & If(m.Groups(4).Success, " WHERE " & m.Groups(4).Value, ""), "*", -1, jo)
                joined = jo.Sets(0)
            End If
            Dim sets As New List(Of KeyValuePair(Of Integer, Func(Of Object(), Object)))()
            For Each assign As String In SplitOutside(m.Groups(2).Value, ","c)
                Dim am As Match = Regex.Match(assign.Trim(), "^(?:\w+\.)?(" & NamePattern & ")\s*=\s*(.+)$", Opts)
                If Not am.Success Then Throw New SqlError(102, 1, 15, "Incorrect syntax near '" & assign.Trim() & "'.")
                Dim k As Integer = ColumnIndex(rs, am.Groups(1).Value)
                Dim v As Object = Literal(am.Groups(2).Value)
                If joined IsNot Nothing AndAlso TypeOf v Is String AndAlso Not am.Groups(2).Value.Trim().EndsWith("'") Then
                    Dim j As Integer = ColumnIndex(joined, am.Groups(2).Value)
                    sets.Add(New KeyValuePair(Of Integer, Func(Of Object(), Object))(k, Function(src) ConvertTo(src(j), rs.Columns(k).Type)))
                Else
                    v = ConvertTo(v, rs.Columns(k).Type)
                    sets.Add(New KeyValuePair(Of Integer, Func(Of Object(), Object))(k, Function(src) v))
                End If
            Next
            Dim n As Integer = rs.Columns.Count
            Dim hits As Integer = 0
            For Each r As Object() In If(joined Is Nothing, Filter(rs, m.Groups(4).Value, True), rs.Rows)
                Dim src As Object() = If(joined Is Nothing, r, joined.Rows.FirstOrDefault(Function(jr) Enumerable.Range(0, n).All(Function(i) Equals(r(i), jr(i)))))
                If src Is Nothing Then Continue For
                For Each kv As KeyValuePair(Of Integer, Func(Of Object(), Object)) In sets
                    r(kv.Key) = kv.Value(src)
                Next
                hits += 1
            Next
            SaveTable(path, a, rs.Rows)
            SetCount(o, hits)
            Return True
        End If
        m = Regex.Match(stmt, "^(?:DELETE\s+(?:FROM\s+)?|TRUNCATE\s+TABLE\s+)" & ObjectPattern & "(?:\s+WHERE\s+(.*))?$", Opts)
        If m.Success Then
            Dim path As String = Nothing
            Dim a As AnswerFile = LoadTable(ObjectName(m.Groups(1).Value), path)
            Dim rs As ResultSet = a.ResultSets(0)
            Dim hit As List(Of Object()) = Filter(rs, m.Groups(2).Value, True)
            SaveTable(path, a, rs.Rows.Except(hit).ToList())
            If Not stmt.StartsWith("TRUNCATE", StringComparison.OrdinalIgnoreCase) Then SetCount(o, hit.Count)
            Return True
        End If
        m = Regex.Match(stmt, "^CREATE\s+TABLE\s+" & ObjectPattern & "\s*\((.*)\)$", Opts)
        If m.Success Then
            Dim table As String = ObjectName(m.Groups(1).Value)
            If FindFile(table) IsNot Nothing Then Throw New SqlError(2714, 6, 16, "There is already an object named '" & table & "' in the database.")
            Dim cols As New List(Of String)()
            For Each def As String In SplitOutside(m.Groups(2).Value, ","c)
                Dim dm As Match = Regex.Match(def.Trim(), "^(" & NamePattern & ")\s+(?:\[?\w+\]?\.)?\[?(\w+)\]?\s*(\(\s*[\w\s,]+\))?", Opts)
                If Not dm.Success OrElse Regex.IsMatch(dm.Groups(1).Value, "^(CONSTRAINT|PRIMARY|UNIQUE|FOREIGN|CHECK|INDEX)$", RegexOptions.IgnoreCase) Then Continue For
                Dim typeName As String = dm.Groups(2).Value.ToLowerInvariant() & dm.Groups(3).Value.Replace(" ", "")
                Try
                    TdsType.FromName(typeName, New String() {})
                Catch ex As FormatException
                    ' An unknown type name becomes nvarchar and the table is still made, whereas
                    ' SQL Server rejects a column whose data type it cannot find. Constraint lines
                    ' and column options such as IDENTITY or NOT NULL are skipped here as well.
                    typeName = "nvarchar"
                End Try
                cols.Add(Unquote(dm.Groups(1).Value) & ":" & typeName)
            Next
            File.WriteAllText(System.IO.Path.Combine(DataFolder, table & ".txt"), "COLUMNS " & String.Join("|", cols) & Environment.NewLine, New UTF8Encoding(False))
            Return True
        End If
        m = Regex.Match(stmt, "^DROP\s+TABLE\s+(IF\s+EXISTS\s+)?" & ObjectPattern & "$", Opts)
        If m.Success Then
            Dim table As String = ObjectName(m.Groups(2).Value)
            Dim path As String = FindFile(table)
            If path Is Nothing Then
                If m.Groups(1).Success Then Return True
                Throw New SqlError(3701, 5, 11, "Cannot drop the table '" & table & "', because it does not exist or you do not have permission.")
            End If
            File.Delete(path)
            Return True
        End If
        m = Regex.Match(stmt, "^ALTER\s+DATABASE\s+(" & NamePattern & ")\s", Opts)
        If m.Success Then
            Dim db As String = Unquote(m.Groups(1).Value)
            If Not DatabaseExists(db) Then Throw New SqlError(5011, 9, 14, "User does not have permission to alter database '" & db & "', the database does not exist, or the database is not in a state that allows access checks.")
            ' Only the database's existence is checked, and the settings given are not kept,
            ' whereas SQL Server applies them.
            Return True
        End If
        ' Triggers are kept by name in sys.triggers.txt (their bodies are not run), so
        ' SELECT ... FROM sys.triggers lists those made.
        m = Regex.Match(stmt, "^CREATE\s+TRIGGER\s+" & ObjectPattern & "\s+ON\s+" & ObjectPattern, Opts)
        If m.Success Then
            Dim name As String = ObjectName(m.Groups(1).Value)
            Dim path As String = FindFile(TriggersFile)
            If path Is Nothing Then
                path = System.IO.Path.Combine(DataFolder, TriggersFile & ".txt")
                File.WriteAllText(path, "COLUMNS name:nvarchar|parent_table:nvarchar|is_disabled:bit" & Environment.NewLine, New UTF8Encoding(False))
            End If
            Dim a As AnswerFile = AnswerFile.Load(path)
            If TriggerExists(name) Then Throw New SqlError(2714, 2, 16, "There is already an object named '" & name & "' in the database.")
            Dim rows As List(Of Object()) = a.ResultSets(0).Rows.ToList()
            rows.Add(New Object() {name, ObjectName(m.Groups(2).Value), 0})
            SaveTable(path, a, rows)
            Return True
        End If
        m = Regex.Match(stmt, "^DROP\s+TRIGGER\s+(IF\s+EXISTS\s+)?" & ObjectPattern & "$", Opts)
        If m.Success Then
            Dim name As String = ObjectName(m.Groups(2).Value)
            If Not TriggerExists(name) Then
                If m.Groups(1).Success Then Return True
                Throw New SqlError(3701, 5, 11, "Cannot drop the trigger '" & name & "', because it does not exist or you do not have permission.")
            End If
            Dim path As String = FindFile(TriggersFile)
            Dim a As AnswerFile = AnswerFile.Load(path)
            SaveTable(path, a, a.ResultSets(0).Rows.Where(Function(r) Not SameValue(r(0), name)).ToList())
            Return True
        End If
        ' These are accepted without effect. ALTER TABLE leaves the table's file as it was, so an
        ' added column never shows in its rows. DISABLE TRIGGER leaves is_disabled at 0 in
        ' sys.triggers.txt. SQL Server changes the table and marks the trigger disabled.
        If Regex.IsMatch(stmt, "^(DBCC\s|(CREATE|ALTER|DROP)\s+(OR\s+ALTER\s+)?(PROC|PROCEDURE|TRIGGER|FUNCTION|VIEW|TYPE|SCHEMA|STATISTICS|(UNIQUE\s+)?(NON)?(CLUSTERED\s+)?INDEX)\b|ALTER\s+TABLE\s|(ENABLE|DISABLE)\s+TRIGGER\s)", Opts) Then Return True
        ' IF [NOT] EXISTS (SELECT ... FROM sys.objects|sys.triggers|sys.tables WHERE [name] = N'x' ...)
        ' BEGIN <statements above> END: x exists when it is a trigger made or a table file (with
        ' AND [type] = 'TR': a trigger made).
        m = Regex.Match(stmt, "^IF\s+(NOT\s+)?EXISTS\s*\(\s*SELECT\s.*?\bFROM\s+sys\.\w+\s+WHERE\s+\[?name\]?\s*=\s*N?'([^']*)'([^)]*)\)\s*BEGIN\s+(.*)\s+END$", Opts)
        If m.Success Then
            Dim isTrigger As Boolean = Regex.IsMatch(m.Groups(3).Value, "\[?type\]?\s*=\s*N?'TR'", Opts)
            Dim found As Boolean = TriggerExists(m.Groups(2).Value) OrElse (Not isTrigger AndAlso FindFile(m.Groups(2).Value) IsNot Nothing)
            If found = m.Groups(1).Success Then Return True
            For Each inner As String In SplitStatements(m.Groups(4).Value)
                If Not RunTableStatement(inner, o) Then Return False
            Next
            Return True
        End If
        Return False
    End Function

    ' A column by "name" or "qualifier.name" (table name or alias).
    Private Const TriggersFile As String = "sys.triggers"

    Private Shared Function TriggerExists(ByVal name As String) As Boolean
        Dim path As String = FindFile(TriggersFile)
        If path Is Nothing Then Return False
        Return AnswerFile.Load(path).ResultSets(0).Rows.Any(Function(r) SameValue(r(0), name))
    End Function

    Private Shared Function ColumnIndex(ByVal rs As ResultSet, ByVal name As String) As Integer
        Dim parts As String() = SplitOutside(name.Trim(), "."c).Select(Function(x) Unquote(x)).ToArray()
        Dim col As String = parts(parts.Length - 1)
        Dim q As String = If(parts.Length > 1, parts(parts.Length - 2), "")
        Dim k As Integer = rs.Columns.FindIndex(Function(c) String.Equals(c.Name, col, StringComparison.OrdinalIgnoreCase) AndAlso
                                                   (q = "" OrElse c.Qualifier = "" OrElse String.Equals(c.Qualifier, q, StringComparison.OrdinalIgnoreCase)))
        If k < 0 Then Throw New SqlError(207, 1, 16, "Invalid column name '" & If(q <> "", q & ".", "") & col & "'.")
        Return k
    End Function

    Private Sub SetCount(ByVal o As Outcome, ByVal n As Integer)
        o.RowCount = Math.Max(0, o.RowCount) + n
        Conn.LastRowCount = n
    End Sub
End Class
