'=============================================================================================
' The rest of module mod_CONVERT_DATA (003_ZalnoNor/src/mod_CONVERT_DATA.vb, linked into this
' build): the conversions that cls_db and the remote users list call and that file does not hold.
'=============================================================================================
Partial Public Module mod_CONVERT_DATA

    ''' <summary>
    ''' A value read from one table and handed on as a parameter: DBNull, Nothing and non-numeric
    ''' values go as DBNull, a number goes as it is (decimals are not cut).
    ''' </summary>
    Public Function mod_convert_data_DB_To_DB_Get_INTEGER(ByVal iImput As Object) As Object
        If iImput Is Nothing OrElse iImput Is DBNull.Value OrElse Not IsNumeric(iImput) Then
            Return DBNull.Value
        End If
        Return iImput
    End Function

    ''' <summary>
    ''' A text read from one table and handed on as a parameter: DBNull and Nothing go as DBNull.
    ''' </summary>
    Public Function mod_convert_data_DB_To_DB_Get_TEXT(ByVal iImput As Object) As Object
        If iImput Is Nothing OrElse iImput Is DBNull.Value Then
            Return DBNull.Value
        End If
        Return CStr(iImput)
    End Function

    ''' <summary>
    ''' "1" for True and "0" for False, the form the POS reads back from the remote users XML.
    ''' </summary>
    Public Function mod_convert_data_BOOLEAN_To_STRING(ByVal inValue As Boolean) As String
        If inValue Then
            Return "1"
        End If
        Return "0"
    End Function

End Module
