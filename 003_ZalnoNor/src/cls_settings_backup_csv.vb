''' <summary>
''' Serializable flags and an interval value for automatic CSV backups.
''' </summary>
<Serializable()> _
Public Class cls_settings_backup_csv

    Public CSV_Backup_AUTO As Boolean
    Public CSV_Backup_ON_EXIT As Boolean
    Public CSV_Backup_INTERVAL As Integer


End Class
