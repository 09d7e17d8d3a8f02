' Settings of the e-mail recipients (cnfg file str_CONFIG_FILE_NAME_Email_Recipients): the table of addresses
' (Email_Address, SortIndex) that Init_Config_Default_EMAIL_RECIPIENTS makes and the mailing forms read.
<Serializable()>
Public Class cls_settings_email_recipients
    Public Emails_DTable As DataTable
End Class
