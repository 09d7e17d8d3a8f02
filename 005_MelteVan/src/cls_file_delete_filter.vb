Imports System.IO
''' <summary>
''' Entries are matched against the bare name, ignoring case. An entry therefore excludes every
''' folder or file with that name, wherever it sits.
''' </summary>
Public Class cls_file_delete_filter
    Public Exclude_Folders As New List(Of String)
    Public Exclude_Files As New List(Of String)

    '-- konstruktor
    Public Sub New()

    End Sub

    '-- Funkcija koja provezuje zadani folder sa listom isključenih foldera...True vraća ako je folder unutra...
    Public Function Is_Folder_excluded(in_folder_full_path As String) As Boolean
        '-- napuni varijable
        Dim folder_info As New DirectoryInfo(in_folder_full_path)
        ' The name is the last path segment, so "C:\a\Data" matches "Data". An empty list always
        ' returns False.
        Dim folder_excluded As Boolean = False

        '-- iteriraj kroz listu
        For Each itm As String In Exclude_Folders
            '-- izjednači imena
            If itm.ToUpper = folder_info.Name.ToUpper Then
                folder_excluded = True
                Exit For
            End If
        Next

        '-- vrati rezultat
        Return folder_excluded
    End Function

    '-- Funkcija koja provezuje zadani file sa listom isključenih fileova...True vraća ako je file unutra...
    Public Function Is_File_excluded(in_file_full_path As String) As Boolean
        '-- napuni varijable
        Dim file_info As New FileInfo(in_file_full_path)
        ' The file name includes its extension, so entries must include it too, e.g. "config.xml".
        Dim file_excluded As Boolean = False

        '-- iteriraj kroz listu
        For Each itm As String In Exclude_Files
            '-- izjednači imena
            If itm.ToUpper = file_info.Name.ToUpper Then
                file_excluded = True
                Exit For
            End If
        Next

        '-- vrati rezultat
        Return file_excluded
    End Function

End Class
