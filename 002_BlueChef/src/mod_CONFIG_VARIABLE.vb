''' <summary>
''' Holds program-wide integer spacing settings as public mutable fields that any code can read or
''' change.
''' </summary>
Public Module mod_CONFIG_VARIABLE

    Public pub_Space_PANEL_MAIN_Margin As Integer = 4

    Public pub_Space_ITEM_PANEL_UP_DOWN As Integer = 10

    Public pub_Space_ITEM_LABELS_ALL As Integer = 0

    Public pub_Space_ITEM_NAPOMENA_UP As Integer = 0

    Public pub_Space_ITEM_LINE As Integer = 5
End Module
