''' <summary>
''' Serializable settings: a backup-on-exit flag, a destination folder and an output format.
''' </summary>
<Serializable()> _
Public Class cls_settings_backup_bak
    Public AutoBackupOnExit As Boolean

    Public Directory_Destination As String
    Public OutputFormat As Enum_DB_Backup_Format
End Class
