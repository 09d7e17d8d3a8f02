' Wraps SharpZipLib to build flat zip archives from the top-level files of a directory, with or
' without a password, and to extract an archive into a folder. Only the extraction routine is
' public; the update progress form calls it without a password to unpack the update package over
' the application folder. Compression copies each file through a 4 KB buffer into the archive
' stream. Extraction walks the entries, rejects any entry whose resolved path leaves the output
' folder, creates the needed subfolders and copies each file's data out.
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip
Imports ICSharpCode.SharpZipLib.Core

Module mod_sharp_lib


    '===========================================================
    '===========================================================
    Private Sub SharpZipLib_COMPRESS_DIRECTORY(ByVal in_DirectoryPath As String, ByVal in_OutputFilePath As String, ByVal in_CompressionLevel As Integer)
        ' GetFiles without a pattern returns only files directly in the folder, so subfolders are
        ' not archived and entries carry bare file names.
        Dim filenames As String() = System.IO.Directory.GetFiles(in_DirectoryPath)
        Using OutputStream As New ZipOutputStream(File.Create(in_OutputFilePath))
            ' The level is passed straight to SharpZipLib, where 0 stores without compression and
            ' 9 compresses most.
            OutputStream.SetLevel(in_CompressionLevel)
            Dim buffer As Byte() = New Byte(4095) {}
            For Each file_path As String In filenames
                Dim entry As ZipEntry = New ZipEntry(Path.GetFileName(file_path))
                ' Entries are stamped with the current time rather than each file's own
                ' modification time.
                entry.DateTime = DateTime.Now
                OutputStream.PutNextEntry(entry)
                Using fs As FileStream = File.OpenRead(file_path)
                    Dim sourceBytes As Integer
                    ' The loop writes and then tests, so the final read returning 0 issues a
                    ' zero-length write that adds nothing.
                    Do
                        sourceBytes = fs.Read(buffer, 0, buffer.Length)
                        OutputStream.Write(buffer, 0, sourceBytes)
                    Loop While sourceBytes > 0
                End Using
            Next
            ' Finish writes the archive's central directory; without it the zip would not be
            ' readable.
            OutputStream.Finish()
            OutputStream.Close()
        End Using
        '===========================================================
        '===========================================================
    End Sub


    '===========================================================
    '===========================================================
    Private Sub SharpZipLib_COMPRESS_DIRECTORY_WITH_PASSWORD(ByVal in_DirectoryPath As String, ByVal in_OutputFilePath As String, ByVal in_CompressionLevel As Integer, ByVal in_Password As String)
        Dim filenames As String() = System.IO.Directory.GetFiles(in_DirectoryPath)
        Using OutputStream As New ZipOutputStream(File.Create(in_OutputFilePath))
            ' Set before any PutNextEntry call, so every entry is written encrypted with this
            ' password.
            OutputStream.Password = in_Password
            OutputStream.SetLevel(in_CompressionLevel)
            Dim buffer As Byte() = New Byte(4095) {}
            For Each file_path As String In filenames
                Dim entry As ZipEntry = New ZipEntry(Path.GetFileName(file_path))
                entry.DateTime = DateTime.Now
                OutputStream.PutNextEntry(entry)
                Using fs As FileStream = File.OpenRead(file_path)
                    Dim sourceBytes As Integer
                    Do
                        sourceBytes = fs.Read(buffer, 0, buffer.Length)
                        OutputStream.Write(buffer, 0, sourceBytes)
                    Loop While sourceBytes > 0
                End Using
            Next
            OutputStream.Finish()
            OutputStream.Close()
        End Using
        '===========================================================
        '===========================================================
    End Sub


    '===========================================================
    '===========================================================
    Public Sub SharpZipLib_DECOMPRESS_ZIP_FILE(ByVal in_FileZipPath As String, ByVal in_OutputFolder As String, Optional ByVal in_Password As String = Nothing)
        Dim zf As ZipFile = Nothing
        ' Opened before the Try block, so if opening fails there is nothing to close; once it is
        ' open, Finally closes it even if the ZipFile constructor throws.
        Dim fs As FileStream = File.OpenRead(in_FileZipPath)
        Try
            zf = New ZipFile(fs)
            ' A Nothing or empty password leaves the archive read without one.
            If Not String.IsNullOrEmpty(in_Password) Then
                zf.Password = in_Password
            End If
            ' An empty output folder means the current directory, and GetFullPath makes the base
            ' absolute so it can be compared with the entry paths below.
            Dim baseFolder As String = Path.GetFullPath(If(String.IsNullOrEmpty(in_OutputFolder), ".", in_OutputFolder))
            ' The trailing separator keeps the prefix test below from accepting a sibling folder:
            ' without it, base C:\app would accept C:\app2\x.
            If Not baseFolder.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
                baseFolder &= Path.DirectorySeparatorChar
            End If
            For Each zip_entry As ZipEntry In zf
                ' Directory entries are skipped, and folders are instead created from each file's
                ' own path below.
                If Not zip_entry.IsFile Then
                    Continue For
                End If
                Dim entryFileName As String = zip_entry.Name
                Dim buffer As Byte() = New Byte(4095) {}
                ' GetFullPath resolves ".." segments, so an entry named ..\x.dll lands above the
                ' base and fails the check. A rooted entry name replaces the base entirely in
                ' Path.Combine and fails it too.
                Dim fullZipToPath As String = Path.GetFullPath(Path.Combine(baseFolder, entryFileName))
                ' Case is ignored because paths on Windows compare case-insensitively. The
                ' exception stops extraction, and files already written stay in place.
                If Not fullZipToPath.StartsWith(baseFolder, StringComparison.OrdinalIgnoreCase) Then
                    Throw New InvalidDataException("Archive entry is outside the output folder: " & entryFileName)
                End If
                Dim zipStream As Stream = zf.GetInputStream(zip_entry)
                Dim directoryName As String = Path.GetDirectoryName(fullZipToPath)
                If directoryName.Length > 0 Then
                    Directory.CreateDirectory(directoryName)
                End If
                ' File.Create overwrites an existing file, which is how extracted files replace
                ' those already in the output folder.
                Using streamWriter As FileStream = File.Create(fullZipToPath)
                    StreamUtils.Copy(zipStream, streamWriter, buffer)
                End Using
            Next
        Finally
            If zf IsNot Nothing Then
                zf.Close()
            End If
            fs.Close()
        End Try
        '===========================================================
        '===========================================================
    End Sub


End Module
