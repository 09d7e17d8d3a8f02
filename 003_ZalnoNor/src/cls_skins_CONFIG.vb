''' <summary>
''' Holds seven skin colours: one main colour, three label colours and three button colours.
''' </summary>
Public Class cls_skins_CONFIG
    Public var_Color_Full_MAIN As Color
    Public var_Color_Label_ERROR As Color
    Public var_Color_Label_OK As Color
    Public var_Color_Label_ADD As Color
    Public var_Color_Button_ARTIKLI As Color
    Public var_Color_Button_LOGIN As Color
    Public var_Color_Button_FORMS As Color
End Class
