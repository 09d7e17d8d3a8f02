''' <summary>
''' Holds one external raw-material record and the internal raw material it is linked to.
''' Sirovina_Orig_obj starts as a new empty object, so callers can set its fields directly without
''' creating it first.
''' </summary>
Public Class cls_osn_SIROVINAEXT_Item

#Region "Public Values"
    Public ID As Integer = -1
    Public Sifra As String = ""
    Public BarCode_EAN As String = ""
    Public Naziv As String = ""
    Public JMJ As String = ""
    Public Type_Enum As mod_CONSTANTS.Enum_EXTERNAL_SIROVINA_TYPE = mod_CONSTANTS.Enum_EXTERNAL_SIROVINA_TYPE.NEDEFINIRANO
    Public Type_Name As String = ""
    Public JMJ_Paket_Kol As Double = 1
    Public Grupa As String = ""
    Public Napomena As String = ""

    Public Sirovina_Orig_obj As cls_osn_SIROVINA_Item = New cls_osn_SIROVINA_Item()


#End Region

End Class
