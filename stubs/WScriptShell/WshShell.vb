'===================================================================================================================
' Stands in for Windows Script Host's WScript.Shell COM object (and its WshShortcut), which Mono has no COM for.
' Microsoft.VisualBasic's CreateObject("WScript.Shell") finds this class by its ProgId in an assembly beside the
' program. Only the members the programs call: CreateShortcut, and the shortcut's TargetPath, WindowStyle, Save.
'===================================================================================================================
Imports System.Runtime.InteropServices

<ProgId("WScript.Shell")>
Public Class WshShell

    '-- returns the shortcut object for the given .lnk path; nothing is written until Save
    Public Function CreateShortcut(PathLink As String) As WshShortcut
        Return New WshShortcut(PathLink)
    End Function

End Class

Public Class WshShortcut

    Public ReadOnly Property FullName As String
    Public Property TargetPath As String = ""
    Public Property WindowStyle As Integer = 1      '-- 1 normal, 3 maximized, 7 minimized

    Public Sub New(in_FullName As String)
        FullName = in_FullName
    End Sub

    '===================================================================================================================
    ' Writes the shortcut as a Windows Shell Link file (.lnk): a 76-byte header, then a LinkInfo block holding the
    ' target as its local base path. The window style goes into the header's ShowCommand.
    '===================================================================================================================
    Public Sub Save()
        Dim ansi As Encoding = Encoding.GetEncoding(1252)
        Dim target As Byte() = ansi.GetBytes(TargetPath & ChrW(0))
        Const LinkInfoHeaderSize As Integer = &H1C
        Const VolumeIdSize As Integer = &H11                '-- 16-byte VolumeID and its empty label
        Dim linkInfoSize As Integer = LinkInfoHeaderSize + VolumeIdSize + target.Length + 1

        Using w As New BinaryWriter(File.Create(FullName))
            '-- ShellLinkHeader
            w.Write(&H4C)
            w.Write(New Guid("00021401-0000-0000-C000-000000000046").ToByteArray())
            w.Write(&H2 Or &H80)                            '-- LinkFlags: HasLinkInfo, IsUnicode
            w.Write(0)                                      '-- FileAttributes
            w.Write(0L) : w.Write(0L) : w.Write(0L)         '-- creation, access, write time
            w.Write(0)                                      '-- FileSize
            w.Write(0)                                      '-- IconIndex
            w.Write(WindowStyle)                            '-- ShowCommand
            w.Write(CShort(0)) : w.Write(CShort(0))         '-- HotKey, Reserved1
            w.Write(0) : w.Write(0)                         '-- Reserved2, Reserved3
            '-- LinkInfo
            w.Write(linkInfoSize)
            w.Write(LinkInfoHeaderSize)
            w.Write(1)                                      '-- VolumeIDAndLocalBasePath
            w.Write(LinkInfoHeaderSize)                     '-- VolumeIDOffset
            w.Write(LinkInfoHeaderSize + VolumeIdSize)      '-- LocalBasePathOffset
            w.Write(0)                                      '-- CommonNetworkRelativeLinkOffset
            w.Write(LinkInfoHeaderSize + VolumeIdSize + target.Length) '-- CommonPathSuffixOffset
            w.Write(VolumeIdSize) : w.Write(3) : w.Write(0) : w.Write(&H10) : w.Write(CByte(0)) '-- VolumeID: fixed drive
            w.Write(target)                                 '-- LocalBasePath
            w.Write(CByte(0))                               '-- CommonPathSuffix (empty)
            w.Write(0)                                      '-- TerminalBlock
        End Using
    End Sub

End Class
