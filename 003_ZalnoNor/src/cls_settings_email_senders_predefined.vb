' Serializable pair of a predefined email-sender index and its description text.
Imports System.Data.SqlClient
Imports System.Data.EntityClient

<Serializable()>
Public Class cls_settings_email_senders_predefined
    Public Email_Predefined_Index_Enum As Int32
    Public Email_Predefined_Opis As String
End Class
