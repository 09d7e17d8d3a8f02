' Saves, loads, resizes and deletes one picture and one icon per article in the "active" folders
' under the application directory. Every path comes from the article name through the file-name
' function at the end of the module, so saving, reading and deleting all find the same file.
' Saving always draws images at 400 x 300 as JPEG and icons at 48 x 48 as PNG. The two GET
' functions search the matching folder for that name and return Nothing when there is no match or
' anything fails.
Imports System.Drawing.Imaging

Public Module mod_IMAGES_ARTIKLI_LIBRARY

    '############################################################
    '#### LIBRARY - Images and Icons  
    Public PubVar_ImagesLibrary_ZIP_FULL_PATH As String = app_directory & "\ImgLib\ImgLib.bts"
    Public PubVar_ImagesLibrary_EXTRACT_FOLDER_HOME_FULL_PATH As String = app_directory & "\ImgLib\ImgLibDir"
    Public PubVar_ImagesLibrary_EXTRACT_FOLDER_IMAGES_FULL_PATH As String = app_directory & "\ImgLib\ImgLibDir\Images"
    Public PubVar_ImagesLibrary_EXTRACT_FOLDER_ICONS_FULL_PATH As String = app_directory & "\ImgLib\ImgLibDir\Icons"
    Public PubVar_ImageLibrary_Extension_IMAGE As String = ".jpg"
    Public PubVar_ImageLibrary_Extension_ICON As String = ".png"
    '############################################################
    '#### Images and Icons  
    Public PubVar_ImagesActive_EXTRACT_FOLDER_HOME_FULL_PATH As String = app_directory & "\ImgAct"
    Public PubVar_ImagesActive_EXTRACT_FOLDER_IMAGES_FULL_PATH As String = app_directory & "\ImgAct\Images"
    Public PubVar_ImagesActive_EXTRACT_FOLDER_ICONS_FULL_PATH As String = app_directory & "\ImgAct\Icons"
    ''' <summary>
    ''' These extensions only name the files; the stored format is set by the ImageFormat in the
    ''' save routine, so a ".img" file holds JPEG data and an ".icn" file holds PNG data.
    ''' </summary>
    Public PubVar_ImageActive_Extension_IMAGE As String = ".img"
    Public PubVar_ImageActive_Extension_ICON As String = ".icn"

    '#######################################################
    '## Return just resized
    '## for images is 100 x 75
    '## for icons is original file (48 x 48)
    Public Function mod_IMAGES_ARTIKLI_Image_Resized_GET(ByVal in_artikal_Name As String, ByVal in_Enum_IMAGE_TYPE As Enum_IMAGE_TYPE) As Image
        Dim _img_name As String = mod_IMAGES_ARTIKLI_Get_Image_FileName(in_artikal_Name, in_Enum_IMAGE_TYPE)
        Dim _file_href As String
        Dim _fil_info As IO.FileInfo
        Dim _folder As String
        Dim _currect_filename As String
        Dim _Size As Size
        Dim _img As Image = Nothing
        Dim _bmp As Bitmap = Nothing

        ' Images are scaled to 100 x 75, a quarter of the stored 400 x 300 size in each direction.
        If (in_Enum_IMAGE_TYPE = Enum_IMAGE_TYPE.IMAGES) Then
            _folder = PubVar_ImagesActive_EXTRACT_FOLDER_IMAGES_FULL_PATH
            _Size = New Size(100, 75)
        Else
            _folder = PubVar_ImagesActive_EXTRACT_FOLDER_ICONS_FULL_PATH
            _Size = New Size(48, 48)
        End If

        Try
            ' Names are compared in lower case, so a file whose name differs only in letter case
            ' still matches. The loop stops at the first match. A missing folder makes GetFiles
            ' throw, which the Catch turns into Nothing.
            For Each _file_href In IO.Directory.GetFiles(_folder)
                _fil_info = New IO.FileInfo(_file_href)
                _currect_filename = _fil_info.Name
                If _img_name.ToLower = _currect_filename.ToLower Then
                    _img = mod_PUBLIC_FUNCTIONS.mod_public_Get_Image_From_file(_fil_info.FullName)
                    ' The resized copy is built for both types, but only one of the two objects is
                    ' returned and the other is disposed below.
                    _bmp = New Bitmap(_img, _Size)
                    Exit For
                End If
            Next
            ' For images the loaded original is disposed and the resized copy is returned. For
            ' icons the copy is disposed and the loaded file is returned unchanged, so an icon is
            ' 48 x 48 only if it was saved that way. With no match both stay Nothing.
            If (in_Enum_IMAGE_TYPE = Enum_IMAGE_TYPE.IMAGES) Then
                If _img IsNot Nothing Then _img.Dispose()
                Return _bmp
            Else
                If _bmp IsNot Nothing Then _bmp.Dispose()
                Return _img
            End If
        Catch ex As Exception
            ' Any failure, such as an unreadable file, gives Nothing, so callers must check the
            ' result before using it.
            Return Nothing
        End Try
    End Function
    '#######################################################
    '## Returns saved files
    '## for images resized to 400 x 300
    '## for icons is original file (48 x 48)
    Public Function mod_IMAGES_ARTIKLI_Image_Original_GET(ByVal in_artikal_Name As String, ByVal in_Enum_IMAGE_TYPE As Enum_IMAGE_TYPE) As Image
        Dim _img_name As String = mod_IMAGES_ARTIKLI_Get_Image_FileName(in_artikal_Name, in_Enum_IMAGE_TYPE)
        Dim _file_href As String
        Dim _fil_info As IO.FileInfo
        Dim _folder As String
        Dim _currect_filename As String
        Dim _Size As Size
        Dim _img As Image = Nothing
        Dim _bmp As Bitmap = Nothing

        If (in_Enum_IMAGE_TYPE = Enum_IMAGE_TYPE.IMAGES) Then
            _folder = PubVar_ImagesActive_EXTRACT_FOLDER_IMAGES_FULL_PATH
            ' The only difference from the resized GET is this 400 x 300 size, which equals the
            ' save size, so a saved image is redrawn at the size it was stored.
            _Size = New Size(400, 300)
        Else
            _folder = PubVar_ImagesActive_EXTRACT_FOLDER_ICONS_FULL_PATH
            _Size = New Size(48, 48)
        End If

        Try
            For Each _file_href In IO.Directory.GetFiles(_folder)
                _fil_info = New IO.FileInfo(_file_href)
                _currect_filename = _fil_info.Name
                If _img_name.ToLower = _currect_filename.ToLower Then
                    _img = mod_PUBLIC_FUNCTIONS.mod_public_Get_Image_From_file(_fil_info.FullName)
                    _bmp = New Bitmap(_img, _Size)
                    Exit For
                End If
            Next
            If (in_Enum_IMAGE_TYPE = Enum_IMAGE_TYPE.IMAGES) Then
                If _img IsNot Nothing Then _img.Dispose()
                Return _bmp
            Else
                If _bmp IsNot Nothing Then _bmp.Dispose()
                Return _img
            End If
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    '######################################################################
    '### save image - save icon (always PNG for ICONS - for JPG for IMages)
    Public Sub mod_IMAGES_ARTIKLI_Image_SAVE(ByVal in_artikal_Name As String, ByVal in_Image As Image, ByVal in_Enum_IMAGE_TYPE As Enum_IMAGE_TYPE)
        Dim _filename As String = mod_IMAGES_ARTIKLI_Get_Image_FileName(in_artikal_Name, in_Enum_IMAGE_TYPE)
        Dim _format As ImageFormat
        Dim _size As Size
        Dim _full_path As String

        If (in_Enum_IMAGE_TYPE = Enum_IMAGE_TYPE.IMAGES) Then
            _format = ImageFormat.Jpeg
            _size = New Size(400, 300)
            _full_path = PubVar_ImagesActive_EXTRACT_FOLDER_IMAGES_FULL_PATH & "\" & _filename
        Else
            _format = ImageFormat.Png
            _size = New Size(48, 48)
            _full_path = PubVar_ImagesActive_EXTRACT_FOLDER_ICONS_FULL_PATH & "\" & _filename
        End If
        'create directories
        mod_FILESYSTEM.modFile_DirectoryCreate(PubVar_ImagesActive_EXTRACT_FOLDER_HOME_FULL_PATH)
        ' All three folders are created whatever the type, so a later GET for either type finds
        ' its folder.
        mod_FILESYSTEM.modFile_DirectoryCreate(PubVar_ImagesActive_EXTRACT_FOLDER_IMAGES_FULL_PATH)
        mod_FILESYSTEM.modFile_DirectoryCreate(PubVar_ImagesActive_EXTRACT_FOLDER_ICONS_FULL_PATH)

        'save file
        Using _bm As New Bitmap(in_Image, _size)
            ' The Bitmap constructor stretches the input to the fixed size without keeping its
            ' aspect ratio; an 800 x 400 picture is stored as 400 x 300. Using disposes only this
            ' copy, and in_Image stays with the caller.
            _bm.Save(_full_path, _format)
        End Using
    End Sub
    '#######################################################################
    '## Get image deleted
    Public Sub mod_IMAGES_ARTIKLI_Image_DELETE(ByVal in_artikal_Name As String, ByVal in_Enum_IMAGE_TYPE As Enum_IMAGE_TYPE)
        Dim _filename As String = mod_IMAGES_ARTIKLI_Get_Image_FileName(in_artikal_Name, in_Enum_IMAGE_TYPE)
        Dim _full_path As String

        ' The path is built exactly as in the save routine, so the file written for this article
        ' and type is the one removed.
        If (in_Enum_IMAGE_TYPE = Enum_IMAGE_TYPE.IMAGES) Then
            _full_path = PubVar_ImagesActive_EXTRACT_FOLDER_IMAGES_FULL_PATH & "\" & _filename
        Else
            _full_path = PubVar_ImagesActive_EXTRACT_FOLDER_ICONS_FULL_PATH & "\" & _filename
        End If

        'delete file
        mod_FILESYSTEM.modFile_DeleteFile(_full_path)
    End Sub
    '#######################################################################
    '## Get image file based on artikal name
    Public Function mod_IMAGES_ARTIKLI_Get_Image_FileName(ByVal in_artikal_name As String, ByVal inEnum_IMAGE_TYPE As Enum_IMAGE_TYPE) As String
        '## odredi ekstenziju
        Dim ext As String
        ' The extension is chosen by type: every non-image value is treated as an icon.
        If (inEnum_IMAGE_TYPE = Enum_IMAGE_TYPE.IMAGES) Then
            ext = PubVar_ImageActive_Extension_IMAGE
        Else
            ext = PubVar_ImageActive_Extension_ICON
        End If
        '## korekcija Hrvatskog karaktera
        Dim _new_filename As String = mod_FORMAT_TEXT.mod_text_format_CORRECT_CROATIAN_LETTERS(in_artikal_name)
        '### zamjena razmaka "_"
        _new_filename = _new_filename.Replace(" ", "_")
        '### svi karakteri su mali
        _new_filename = _new_filename.ToLower
        '### dodavanje ekstenzije
        _new_filename = _new_filename & ext
        ' For example, an image for "Crveni Stol", assuming the letter correction leaves it
        ' unchanged, becomes "Crveni_Stol", then "crveni_stol", then "crveni_stol.img".
        Return _new_filename
    End Function
End Module
