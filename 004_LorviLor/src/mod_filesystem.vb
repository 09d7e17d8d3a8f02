Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Public Module mod_filesystem

    ''' <summary>
    ''' FileMode.Create creates or overwrites the file; the Finally closes the stream even when
    ''' serializing fails, but the exception then reaches the caller, so True only means the write
    ''' completed.
    ''' </summary>
    Function modFile_SaveObject_Serialized(ByVal in_object As Object, ByVal full_path As String) As Boolean
        Dim binaryFormatter As New BinaryFormatter
        Dim FS As New FileStream(full_path, FileMode.Create, FileAccess.Write)
        Try
            binaryFormatter.Serialize(FS, in_object)
            FS.Flush()
        Finally
            FS.Close()
        End Try
        binaryFormatter = Nothing
        FS = Nothing
        Return True
    End Function

    ''' <summary>
    ''' Returns Nothing when the file does not exist or when opening or deserializing throws;
    ''' otherwise the caller casts the result to the type it saved with
    ''' modFile_SaveObject_Serialized.
    ''' </summary>
    Function modFile_GetObject_Deserialized(ByVal full_path As String) As Object
        Try
            If modFile_FileExist(full_path) Then


                Dim binaryFormatter As New BinaryFormatter
                Dim FS As New FileStream(full_path, FileMode.Open, FileAccess.Read)
                Dim ObjReturn As Object
                Try
                    ObjReturn = binaryFormatter.Deserialize(FS)
                Finally
                    FS.Close()
                End Try
                FS = Nothing
                binaryFormatter = Nothing
                Return ObjReturn
            End If
            Return Nothing
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' File.Exists returns False rather than throwing for a null, empty or invalid path or for one
    ''' the process cannot access.
    ''' </summary>
    Function modFile_FileExist(ByVal file_path As String) As Boolean
        Dim RetVal As Boolean = System.IO.File.Exists(file_path)
        Return RetVal
    End Function

End Module
