Imports System.IO
Imports ICSharpCode.SharpZipLib.Core
Imports ICSharpCode.SharpZipLib.Zip

Module mod_sharp_lib

    ''' <summary>
    ''' Zips only the files directly inside in_DirectoryPath, not subfolders. Each file is stored
    ''' under its bare name and stamped with the current time rather than its own timestamp;
    ''' File.Create overwrites any existing archive.
    ''' </summary>
    Private Sub SharpZipLib_COMPRESS_DIRECTORY(in_DirectoryPath As String,
                             in_OutputFilePath As String, in_CompressionLevel As Integer)
        Dim filenames() As String = Directory.GetFiles(in_DirectoryPath)

        Using OutputStream = New ZipOutputStream(File.Create(in_OutputFilePath))
            ' SharpZipLib levels run from 0 (stored) to 9 (best compression).
            OutputStream.SetLevel(in_CompressionLevel)

            ' One 4 KB buffer is reused for every file.
            Dim buffer = New Byte(4095) {}

            For Each file_path As String In filenames

                Dim entry = New ZipEntry(Path.GetFileName(file_path))
                entry.DateTime = DateTime.Now
                OutputStream.PutNextEntry(entry)

                Using fs = File.OpenRead(file_path)

                    Dim sourceBytes As Integer
                    Do
                        sourceBytes = fs.Read(buffer, 0, buffer.Length)
                        ' The last pass reads 0 bytes and writes nothing, which ends the loop.
                        OutputStream.Write(buffer, 0, sourceBytes)
                    Loop While sourceBytes > 0

                End Using
            Next
            ' Finish writes the central directory that makes the archive readable; Close then also
            ' closes the underlying FileStream.
            OutputStream.Finish()
            OutputStream.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Works like the method above, except that the password is set before the first PutNextEntry,
    ''' so every entry is written encrypted with it.
    ''' </summary>
    Private Sub SharpZipLib_COMPRESS_DIRECTORY_WITH_PASSWORD(in_DirectoryPath As String,
                             in_OutputFilePath As String, in_CompressionLevel As Integer, in_Password As String)
        Dim filenames() As String = Directory.GetFiles(in_DirectoryPath)

        Using OutputStream = New ZipOutputStream(File.Create(in_OutputFilePath))
            OutputStream.Password = in_Password
            OutputStream.SetLevel(in_CompressionLevel)

            Dim buffer = New Byte(4095) {}

            For Each file_path As String In filenames

                Dim entry = New ZipEntry(Path.GetFileName(file_path))
                entry.DateTime = DateTime.Now
                OutputStream.PutNextEntry(entry)

                Using fs = File.OpenRead(file_path)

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
    End Sub

    ''' <summary>
    ''' Extracts every file entry of the archive under in_OutputFolder and keeps each entry's
    ''' relative folders; an empty or Nothing in_Password leaves the archive read without a
    ''' password.
    ''' </summary>
    Public Sub SharpZipLib_DECOMPRESS_ZIP_FILE(in_FileZipPath As String, in_OutputFolder As String, in_Password As String)
        Dim zip As ZipFile = Nothing
        ' The FileStream is opened before the Try, so a failed open leaves nothing to close; once
        ' it is open, the Finally closes it even if the ZipFile constructor throws.
        Dim fs As FileStream = File.OpenRead(in_FileZipPath)
        Try
            zip = New ZipFile(fs)

            If Not String.IsNullOrEmpty(in_Password) Then
                zip.Password = in_Password
            End If

            ' Walk the enclosed entries.
            For Each entry As ZipEntry In zip

                ' Directory entries are skipped; folders are created from each file's path
                ' instead, so empty folders in the archive are not recreated.
                If (entry.IsFile = False) Then
                    Continue For
                End If

                Dim entryFileName = entry.Name

                Dim buffer = New Byte(4095) {}
                Dim zipStream = zip.GetInputStream(entry)

                ' Manipulate the output filename here as desired.
                Dim fullZipToPath = Path.GetFullPath(Path.Combine(in_OutputFolder, entryFileName))
                ' The appended separator stops a sibling folder with the same prefix from passing.
                ' With output C:\out the root is C:\out\, so C:\out2\x fails the test, and an
                ' entry ..\x.txt resolves to C:\x.txt and throws.
                Dim rootPath = Path.GetFullPath(in_OutputFolder).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
                If Not fullZipToPath.StartsWith(rootPath, StringComparison.OrdinalIgnoreCase) Then
                    ' Files extracted before the offending entry stay on disk.
                    Throw New InvalidDataException("Zip entry resolves outside the output folder: " & entryFileName)
                End If
                Dim directoryName = Path.GetDirectoryName(fullZipToPath)
                If (directoryName.Length > 0) Then
                    Directory.CreateDirectory(directoryName)
                End If

                ' Unzip file in buffered chunks. This is just as fast as unpacking
                ' to a buffer the full size of the file, but does not waste memory.
                Using streamWriter As FileStream = File.Create(fullZipToPath)
                    ' File.Create overwrites an existing file of the same name.
                    StreamUtils.Copy(zipStream, streamWriter, buffer)
                End Using

            Next
        Finally
            If zip IsNot Nothing Then zip.Close()
            fs.Close()
        End Try

    End Sub

End Module
