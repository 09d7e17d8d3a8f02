' Holds the filter values for an article usage query over a time range, with waiter, table and
' register IDs set to -1 when they are left unset.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic


Public Class cls_man_NARUDZBA_Utrosak_Artikala_Query

    Public var_UseTime_Start As DateTime
    Public var_UseTime_end As DateTime
    Public var_Akcija_Name As String
    Public var_Artikal_Kategorija_ID As Integer
    Public var_Artikal_Kategorija_Name As String
    Public var_Artikal_Grupa_ID As Integer
    Public var_Artikal_Grupa_Name As String
    Public var_UseKonobar_ID As Integer = -1
    Public var_UseKonobar_Name As String
    Public var_UseStol_ID As Integer = -1
    Public var_UseStol_Name As String
    Public var_UseKasa_ID As Integer = -1
    Public var_UseKasa_Name As String

End Class
