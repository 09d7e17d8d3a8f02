Imports System.IO
Imports System.Security.AccessControl

Module mod_filesystem

    ''' <summary>
    ''' Adds one allow rule giving full control to the world SID (Everyone) on the folder;
    ''' AddAccessRule merges it with the rules already there, so no existing entry is removed.
    ''' </summary>
    Public Sub User_Rights_GRANT_FULL_CONTROL_EVERYONE(Folder As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then Exit Sub ' Windows ACLs: Mono refuses them on Unix, where the folder keeps its own file modes
        Dim Acl As DirectorySecurity = Directory.GetAccessControl(Folder)
        Dim identifier As System.Security.Principal.SecurityIdentifier = New System.Security.Principal.SecurityIdentifier(System.Security.Principal.WellKnownSidType.WorldSid, Nothing)
        ' Translate yields the group's account name in the system's language, which is why the
        ' rule starts from the well-known SID instead of a hard-coded name.
        Dim account As System.Security.Principal.NTAccount = TryCast(identifier.Translate(GetType(System.Security.Principal.NTAccount)), System.Security.Principal.NTAccount)
        ' ContainerInherit Or ObjectInherit with PropagationFlags.None makes the grant cover the
        ' folder, every subfolder and every file below it.
        Dim Ar As FileSystemAccessRule = New FileSystemAccessRule(account, FileSystemRights.FullControl, InheritanceFlags.ContainerInherit Or InheritanceFlags.ObjectInherit, PropagationFlags.None, AccessControlType.Allow)
        Acl.AddAccessRule(Ar)
        Directory.SetAccessControl(Folder, Acl)
    End Sub
    Public Sub User_Rights_GRANT_FULL_CONTROL_CURRENT_USER(Folder As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then Exit Sub ' Windows ACLs: Mono refuses them on Unix, where the folder keeps its own file modes
        Dim account As String = System.Security.Principal.WindowsIdentity.GetCurrent().Name
        Dim ntAccount As System.Security.Principal.NTAccount = New System.Security.Principal.NTAccount(account)
        Dim Acl As DirectorySecurity = Directory.GetAccessControl(Folder)
        Dim identifier As System.Security.Principal.SecurityIdentifier = New System.Security.Principal.SecurityIdentifier(System.Security.Principal.WellKnownSidType.WorldSid, Nothing)
        Dim Ar As FileSystemAccessRule = New FileSystemAccessRule(ntAccount, FileSystemRights.FullControl, InheritanceFlags.ContainerInherit Or InheritanceFlags.ObjectInherit, PropagationFlags.None, AccessControlType.Allow)
        Acl.AddAccessRule(Ar)
        Directory.SetAccessControl(Folder, Acl)
    End Sub
    ''' <summary>
    ''' This FileSystemAccessRule overload sets no inheritance flags, so the rights apply to the
    ''' directory itself only; Account is resolved by name, and a name that maps to no account makes
    ''' the call throw.
    ''' </summary>
    Public Sub User_Rights_DIRECTORY_SECIRITY_ADD(FileName As String, Account As String, Rights As FileSystemRights, ControlType As AccessControlType)
        Dim dirInfo As DirectoryInfo = New DirectoryInfo(FileName)
        Dim dirSecurity As DirectorySecurity = dirInfo.GetAccessControl()
        dirSecurity.AddAccessRule(New FileSystemAccessRule(Account, Rights, ControlType))
        dirInfo.SetAccessControl(dirSecurity)
    End Sub
    ''' <summary>
    ''' Performs the same steps as User_Rights_DIRECTORY_SECIRITY_ADD.
    ''' </summary>
    Public Sub User_Rights_DIRECTORY_SECIRITY_ADD_2(FileName As String, Account As String, Rights As FileSystemRights, ControlType As AccessControlType)
        Dim dirInfo As DirectoryInfo = New DirectoryInfo(FileName)
        Dim dirSecurity As DirectorySecurity = dirInfo.GetAccessControl()
        dirSecurity.AddAccessRule(New FileSystemAccessRule(Account, Rights, ControlType))
        dirInfo.SetAccessControl(dirSecurity)
    End Sub

    ''' <summary>
    ''' Copies the whole tree under in_sourcePath into in_destinationPath, creating destination
    ''' folders as needed and overwriting same-named files; files already in the destination that
    ''' are absent from the source are left in place.
    ''' </summary>
    Public Sub mod_Filesystem_Copy_AllInside_DIRECTORY_TO_DIRECTORY(in_sourcePath As String, in_destinationPath As String)
        ' Get the subdirectories for the specified directory.
        Dim dir As DirectoryInfo = New DirectoryInfo(in_sourcePath)

        If Not System.IO.Directory.Exists(in_destinationPath) Then
            System.IO.Directory.CreateDirectory(in_destinationPath)
        End If

        ' Get the files in the directory and copy them to the new location.
        Dim file As FileSystemInfo
        ' GetFileSystemInfos returns files and subfolders together; FileInfo entries are copied,
        ' and every other entry recurses into a matching path under the destination.
        Dim files() As FileSystemInfo = dir.GetFileSystemInfos()
        For Each file In files

            ' For example, a source item C:\a\x.txt with destination D:\c becomes D:\c\x.txt.
            Dim temppath As String = Path.Combine(in_destinationPath, file.Name)
            If TypeOf file Is FileInfo Then
                System.IO.File.Copy(file.FullName, temppath, True)
            Else
                mod_Filesystem_Copy_AllInside_DIRECTORY_TO_DIRECTORY(file.FullName, temppath)
            End If

        Next
    End Sub
    ''' <summary>
    ''' Deletes the direct subfolders of in_path, each with all its content, and the direct files of
    ''' in_path, except entries the filter excludes; in_path itself stays. Exclusion is tested only
    ''' on these top-level entries, so an excluded name inside a deleted subfolder is still removed.
    ''' </summary>
    Public Sub mod_Filesystem_Delete_ALL_INSIDE_DIRECTORY(in_path As String, Exclude_Obj As cls_file_delete_filter)

        ' Exclude_Obj is called for every entry, so passing Nothing throws as soon as in_path
        ' holds anything.
        For Each folder As String In System.IO.Directory.GetDirectories(in_path)
            If Exclude_Obj.Is_Folder_excluded(folder) Then
            Else
                System.IO.Directory.Delete(folder, True)
            End If

        Next

        For Each pathfile As String In System.IO.Directory.GetFiles(in_path)
            If Exclude_Obj.Is_File_excluded(pathfile) Then
            Else
                System.IO.File.Delete(pathfile)
            End If

        Next
    End Sub
    ''' <summary>
    ''' Creates a .lnk file at ShortCutPath\ShortCutName.lnk through the WScript.Shell COM object;
    ''' the calls are late-bound, so this module needs Option Strict Off and Windows Script Host.
    ''' </summary>
    Public Function mod_Filesystem_Create_SHORCUT_ON_DESKTOP(TargetName As String, ShortCutPath As String, ShortCutName As String) As Boolean
        Dim Result As Boolean
        Dim ObjShell
        Dim ObjShortCut
        ObjShell = CreateObject("WScript.Shell")
        ObjShortCut = ObjShell.CreateShortcut(ShortCutPath & "\" & ShortCutName & ".lnk")
        ObjShortCut.TargetPath = TargetName
        ObjShortCut.WindowStyle = 1 ' Use 3 for maximized and 7 for minimized.
        ObjShortCut.Save()
        Return Result
    End Function

End Module
