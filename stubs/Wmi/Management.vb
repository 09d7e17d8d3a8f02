'=================================================================================================
' STAND-IN FOR WMI (System.Management). Under Mono the framework's System.Management throws
' NotImplementedException. This library holds the System.Management types and the members the
' parts call (ManagementObjectSearcher, ManagementObjectCollection, ManagementBaseObject,
' ManagementObject, PropertyDataCollection, PropertyData, ManagementException) and answers the
' WMI classes they query from this machine's own facts (see Win32Classes.vb). It makes no key and
' answers no licence: it only reports what the machine is.
'=================================================================================================
Namespace System.Management

    '=============================================================================================
    ' A WMI error, as the real library raises it (e.g. "Not found", "Invalid class").
    '=============================================================================================
    Public Class ManagementException
        Inherits Exception

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    '=============================================================================================
    ' One property of a WMI object.
    '=============================================================================================
    Public Class PropertyData
        Private ReadOnly _name As String
        Private ReadOnly _value As Object

        Friend Sub New(ByVal name As String, ByVal value As Object)
            _name = name
            _value = value
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return _name
            End Get
        End Property

        Public ReadOnly Property Value As Object
            Get
                Return _value
            End Get
        End Property
    End Class

    '=============================================================================================
    ' The properties of a WMI object, by name (names compare without case, as in WMI).
    '=============================================================================================
    Public Class PropertyDataCollection
        Implements IEnumerable

        Private ReadOnly _props As New List(Of PropertyData)

        Friend Sub New(ByVal values As IDictionary(Of String, Object))
            For Each kv In values
                _props.Add(New PropertyData(kv.Key, kv.Value))
            Next
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As PropertyData
            Get
                For Each p In _props
                    If String.Equals(p.Name, propertyName, StringComparison.OrdinalIgnoreCase) Then Return p
                Next
                Throw New ManagementException("Not found")
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _props.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _props.GetEnumerator()
        End Function
    End Class

    '=============================================================================================
    ' A WMI object: its class name and property values.
    '=============================================================================================
    Public Class ManagementBaseObject
        Implements IDisposable

        Private _className As String
        Private _properties As PropertyDataCollection

        Friend Sub New()
        End Sub

        Friend Sub New(ByVal className As String, ByVal values As IDictionary(Of String, Object))
            SetValues(className, values)
        End Sub

        Friend Sub SetValues(ByVal className As String, ByVal values As IDictionary(Of String, Object))
            _className = className
            _properties = New PropertyDataCollection(values)
        End Sub

        Friend Overridable Sub EnsureLoaded()
        End Sub

        Public ReadOnly Property ClassName As String
            Get
                EnsureLoaded()
                Return _className
            End Get
        End Property

        Public ReadOnly Property Properties As PropertyDataCollection
            Get
                EnsureLoaded()
                Return _properties
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return GetPropertyValue(propertyName)
            End Get
        End Property

        Public Function GetPropertyValue(ByVal propertyName As String) As Object
            Return Properties(propertyName).Value
        End Function

        ''' <summary>
        ''' Dispose does nothing in this stub; the real class releases its underlying WMI object.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    '=============================================================================================
    ' A WMI instance. New ManagementObject("Class.Key='value'") binds to the instance on first use,
    ' as WMI does: an instance that isn't there raises "Not found" then.
    '=============================================================================================
    Public Class ManagementObject
        Inherits ManagementBaseObject

        Private ReadOnly _path As String
        Private _loaded As Boolean

        Friend Sub New(ByVal className As String, ByVal values As IDictionary(Of String, Object))
            MyBase.New(className, values)
            _loaded = True
        End Sub

        Public Sub New(ByVal path As String)
            _path = path
        End Sub

        Friend Overrides Sub EnsureLoaded()
            If _loaded Then Return
            ' \\server\root\cimv2:Class.Key='value',Key2=value
            Dim p As String = _path
            Dim colon As Integer = p.IndexOf(":"c)
            ' The server part of the path is dropped and the instance is looked up on this
            ' machine, whereas the real class connects to the named server.
            If p.StartsWith("\\") OrElse (colon > 0 AndAlso p.Substring(0, colon).Contains("\")) Then p = p.Substring(colon + 1)
            Dim dot As Integer = p.IndexOf("."c)
            If dot < 0 Then Throw New ManagementException("Invalid object path")
            Dim className As String = p.Substring(0, dot)
            Dim keys As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each part As String In p.Substring(dot + 1).Split(","c)
                Dim eq As Integer = part.IndexOf("="c)
                If eq < 0 Then Throw New ManagementException("Invalid object path")
                keys(part.Substring(0, eq).Trim()) = part.Substring(eq + 1).Trim().Trim("'"c, """"c).Replace("\\", "\")
            Next
            For Each inst In Win32Classes.Instances(className)
                Dim fits As Boolean = True
                For Each k In keys
                    Dim v As Object = Nothing
                    If Not inst.TryGetValue(k.Key, v) OrElse Not String.Equals(Convert.ToString(v), k.Value, StringComparison.OrdinalIgnoreCase) Then fits = False
                Next
                If fits Then
                    SetValues(className, inst)
                    _loaded = True
                    Return
                End If
            Next
            Throw New ManagementException("Not found")
        End Sub
    End Class

    '=============================================================================================
    ' The answer of a query.
    '=============================================================================================
    Public Class ManagementObjectCollection
        Implements IEnumerable, IDisposable

        Private ReadOnly _items As List(Of ManagementBaseObject)

        Friend Sub New(ByVal items As List(Of ManagementBaseObject))
            _items = items
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    '=============================================================================================
    ' Runs a WQL query "SELECT <properties> FROM <class>" in root\CIMV2.
    '=============================================================================================
    Public Class ManagementObjectSearcher
        Implements IDisposable

        Private ReadOnly _scope As String
        Private ReadOnly _query As String

        Public Sub New(ByVal queryString As String)
            Me.New("root\CIMV2", queryString)
        End Sub

        Public Sub New(ByVal scope As String, ByVal queryString As String)
            _scope = scope
            _query = queryString
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            ' Any namespace other than root\cimv2 is refused here, while the real searcher queries
            ' whatever namespace the scope names.
            If Not _scope.TrimStart("\"c).EndsWith("root\cimv2", StringComparison.OrdinalIgnoreCase) Then Throw New ManagementException("Invalid namespace")
            ' A WHERE clause or anything else after the class name fails this match and is
            ' reported as an invalid query, though real WQL accepts it.
            Dim m = Text.RegularExpressions.Regex.Match(_query, "^\s*SELECT\s+(.+?)\s+FROM\s+(\w+)\s*$", Text.RegularExpressions.RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New ManagementException("Invalid query")
            Dim className As String = m.Groups(2).Value
            Dim wanted As String() = m.Groups(1).Value.Split(","c).Select(Function(s) s.Trim()).ToArray()
            Dim result As New List(Of ManagementBaseObject)
            For Each inst In Win32Classes.Instances(className)
                Dim values As IDictionary(Of String, Object) = inst
                If Not (wanted.Length = 1 AndAlso wanted(0) = "*") Then
                    values = New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                    For Each w In wanted
                        Dim v As Object = Nothing
                        If Not inst.TryGetValue(w, v) Then Throw New ManagementException("Invalid query")
                        values(w) = v
                    Next
                End If
                result.Add(New ManagementObject(className, values))
            Next
            Return New ManagementObjectCollection(result)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
