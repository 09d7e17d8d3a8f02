''' <summary>
''' Declares an empty public class with no fields, properties or methods.
''' </summary>
Public Class cls_sklad_primka_external_list_query
End Class
