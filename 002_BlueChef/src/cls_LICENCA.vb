' Holds the calculated hardware ID and the activation code, both empty by default.
Option Explicit On

Imports System.Xml.Serialization

<Serializable()>
Public Class cls_LICENCA

#Region "VARIABLES"
    Public var_LIC_HW_ID_CALCULATED As String = ""
    Public var_LIC_ACTIVATION_CODE As String = ""
#End Region

End Class
