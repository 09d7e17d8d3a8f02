Option Strict Off
Option Explicit On
''' <summary>
''' class holding all application information about Dobavljac
''' </summary>
''' <remarks></remarks>
Public Class cls_osn_Dobavljac

    ''' <summary>
    ''' ID has no initializer, so it starts at 0, not -1 as in cls_osn_DOBAVLJAC_Item. String fields
    ''' start as Nothing.
    ''' </summary>
    Public ID As Integer
    Public Naziv As String
    Public Adresa As String
    Public Mjesto As String
    Public MB As String
    Public OIB As String
    Public Tel As String
    Public Fax As String
    Public ZiroRacun As String
    Public KontaktOsoba As String
    Public KontaktOsoba_Mob As String
    Public Zabiljeska As String

End Class

''' <summary>
''' class holding all application information about Dobavljac
''' </summary>
''' <remarks></remarks>
Public Class cls_osn_DOBAVLJAC_Item

    ''' <summary>
    ''' ID starts at -1 here, unlike cls_osn_Dobavljac.
    ''' </summary>
    Public ID As Integer = -1
    Public Naziv As String
    Public Adresa As String
    Public Mjesto As String
    Public MB As String
    Public OIB As String
    Public Tel As String
    Public Fax As String
    Public ZiroRacun As String
    Public KontaktOsoba As String
    Public KontaktOsoba_Mob As String
    Public Zabiljeska As String

End Class
