''' <summary>
''' Holds progress state: a current work index, whether it has started, and a maximum and current
''' counter.
''' </summary>
Public Class cls_rest_PROGRESS_SQL_GZIP_FTP
    Public WorkIndex_Current As Integer
    Public WorkIndex_IsStarted As Boolean

    Public Counter_MAX As Integer
    Public Counter_CURRENT As Integer

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Copies all four value fields, so later changes to inObj leave this copy unchanged.
    ''' </summary>
    Public Sub New(ByVal inObj As cls_rest_PROGRESS_SQL_GZIP_FTP)
        Me.WorkIndex_Current = inObj.WorkIndex_Current
        Me.WorkIndex_IsStarted = inObj.WorkIndex_IsStarted

        Me.Counter_MAX = inObj.Counter_MAX
        Me.Counter_CURRENT = inObj.Counter_CURRENT
    End Sub
End Class
