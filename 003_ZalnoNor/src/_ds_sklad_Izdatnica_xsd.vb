''' <summary>
''' Declares a class with no members, fields, methods or behavior.
''' </summary>
Class _ds_sklad_Izdatnica_xsd
End Class
