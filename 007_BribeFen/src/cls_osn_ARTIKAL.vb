' Defines two plain data holders for an article with the same fields, except that cls_osn_artikal
' also carries icon and image pictures. Neither class has any behaviour, so whatever fills them
' decides which fields are set.
Option Strict Off
Option Explicit On
''' <summary>
''' Class holding all aplication information about Artikla
''' </summary>
''' <remarks></remarks>
Public Class cls_osn_artikal

    ''' <summary>
    ''' Only the four ID fields start at -1; strings start as Nothing and numbers at 0, so an
    ''' unfilled name is Nothing rather than an empty string.
    ''' </summary>
    Public id As Integer = -1
    Public sifra As String
    Public barcode As String
    Public naziv As String
    Public jmj As String
    Public Kategorija_ID As Integer = -1
    Public Kategorija_Name As String
    Public pdv_id As Integer = -1
    Public pdv_naziv As String
    Public pdv_postotak As Double
    Public cijena_vpc As Double
    Public cijena_mpc_1 As Double
    Public cijena_mpc_2 As Double
    Public cijena_mpc_3 As Double
    Public grupa_id As Integer = -1
    Public grupa_naziv As String
    Public povratna_naknada As Double
    Public opis As String
    ''' <summary>
    ''' These two Image fields are the only difference from cls_osn_ARTIKAL_Item below.
    ''' </summary>
    Public pic_icon As Image
    Public pic_image As Image
    Public index_color As Integer
    Public index_size As Integer

    Public active As Boolean

End Class

''' <summary>
''' Class holding all aplication information about Artikla
''' </summary>
''' <remarks></remarks>
Public Class cls_osn_ARTIKAL_Item

    ''' <summary>
    ''' Same defaults as cls_osn_artikal: -1 for the IDs, Nothing for strings, 0 for numbers and
    ''' False for active.
    ''' </summary>
    Public id As Integer = -1
    Public sifra As String
    Public barcode As String
    Public naziv As String
    Public jmj As String
    Public Kategorija_ID As Integer = -1
    Public Kategorija_Name As String
    Public pdv_id As Integer = -1
    Public pdv_naziv As String
    Public pdv_postotak As Double
    Public cijena_vpc As Double
    Public cijena_mpc_1 As Double
    Public cijena_mpc_2 As Double
    Public cijena_mpc_3 As Double
    Public grupa_id As Integer = -1
    Public grupa_naziv As String
    Public povratna_naknada As Double
    Public opis As String
    Public index_color As Integer
    Public index_size As Integer

    Public active As Boolean

End Class
