' =====================================================================================================
' frm_Pub_SELECT_BUTTON: the window title SetAllStaticStrings sets (Me.Text = cLokal_SELECT_BUTTON_Header),
' a constant of the form ("cLokal": local) that no file holds. No language file has a text for it: the
' plain Croatian word its name gives ("select").
' =====================================================================================================
Partial Public Class frm_Pub_SELECT_BUTTON

    Private Const cLokal_SELECT_BUTTON_Header As String = "Odabir"

End Class
