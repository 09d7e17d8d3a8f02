' Holds the current version item and a list of older ones, and turns them into display text.
' Fill_TXT_Version_CURRENT copies the current description. Fill_TXT_Version_OLD rebuilds the
' old-versions text from scratch on each call. Version_PROGRAM, Version_AVAILABLE and
' Version_UP_TO_DATE are not set by this class.
Imports BluePOS.mod_LANGUAGE_NEW

Public Class cls_ser_VERSION_Full
    Public ObjVersion_CURRENT As cls_ser_VERSION_Item = New cls_ser_VERSION_Item
    Public ObjVersion_List_OLD As List(Of cls_ser_VERSION_Item) = New List(Of cls_ser_VERSION_Item)
    Public Version_PROGRAM As String
    Public Version_AVAILABLE As String
    Public Version_UP_TO_DATE As String

    Public Version_Txt_CURRENT As String
    Public Version_Txt_OLD As String
    Public Sub Fill_TXT_Version_CURRENT()
        Version_Txt_CURRENT = ObjVersion_CURRENT.Description
    End Sub

    Public Sub Fill_TXT_Version_OLD()
        Version_Txt_OLD = ""
        For Each XVer As cls_ser_VERSION_Item In ObjVersion_List_OLD
            ' Each entry is str_PT_VERZIJA, a space and the version, then the description, then a
            ' blank line; an empty list leaves the text empty.
            Version_Txt_OLD = Version_Txt_OLD + str_PT_VERZIJA + " " + XVer.Version
            Version_Txt_OLD = Version_Txt_OLD + vbNewLine
            Version_Txt_OLD = Version_Txt_OLD + XVer.Description
            Version_Txt_OLD = Version_Txt_OLD + vbNewLine
            Version_Txt_OLD = Version_Txt_OLD + vbNewLine
        Next
    End Sub
End Class

Public Class cls_ser_VERSION_Item
    Public Version As String
    Public Description As String
End Class
