''' <summary>
''' Holds five button colour schemes, BLUE, BLACK, GREEN, YELLOW and RED, with six public Color
''' fields in each scheme. Three of the six are for the normal state: two background colours and a
''' text colour. The other three are the same set for the pressed state. These are instance fields
''' with initialisers, so every new instance starts with these values, and a caller can overwrite
''' any of them for that one instance.
''' </summary>
Public Class cls_osn_ARTIKAL_Colors
    '*************************
    '* Artikal Buttons
    '*************************
    Public Color_ArticleBtn_BLUE_BackColor As Color = Color.SteelBlue
    Public Color_ArticleBtn_BLUE_BackColor2 As Color = Color.FromArgb(0, 0, 64)
    ''' <summary>
    ''' In every scheme the text colour switches between White and Black on press, so a pressed
    ''' button reverses its text contrast.
    ''' </summary>
    Public Color_ArticleBtn_BLUE_ForeColor As Color = Color.White
    Public Color_ArticleBtn_BLUE_BackColor_Press As Color = Color.LightSteelBlue
    Public Color_ArticleBtn_BLUE_BackColor2_Press As Color = Color.FromArgb(49, 92, 127)
    Public Color_ArticleBtn_BLUE_ForeColor_Press As Color = Color.Black

    Public Color_ArticleBtn_BLACK_BackColor As Color = Color.FromArgb(64, 64, 64)
    Public Color_ArticleBtn_BLACK_BackColor2 As Color = Color.Black
    Public Color_ArticleBtn_BLACK_ForeColor As Color = Color.White
    Public Color_ArticleBtn_BLACK_BackColor_Press As Color = Color.FromArgb(224, 224, 224)
    Public Color_ArticleBtn_BLACK_BackColor2_Press As Color = Color.FromArgb(64, 64, 64)
    Public Color_ArticleBtn_BLACK_ForeColor_Press As Color = Color.Black

    Public Color_ArticleBtn_GREEN_BackColor As Color = Color.PaleGreen
    Public Color_ArticleBtn_GREEN_BackColor2 As Color = Color.SeaGreen
    Public Color_ArticleBtn_GREEN_ForeColor As Color = Color.Black
    Public Color_ArticleBtn_GREEN_BackColor_Press As Color = Color.SeaGreen
    Public Color_ArticleBtn_GREEN_BackColor2_Press As Color = Color.FromArgb(0, 64, 0)
    Public Color_ArticleBtn_GREEN_ForeColor_Press As Color = Color.White

    Public Color_ArticleBtn_YELLOW_BackColor As Color = Color.Yellow
    Public Color_ArticleBtn_YELLOW_BackColor2 As Color = Color.Olive
    Public Color_ArticleBtn_YELLOW_ForeColor As Color = Color.Black
    Public Color_ArticleBtn_YELLOW_BackColor_Press As Color = Color.FromArgb(192, 192, 0)
    Public Color_ArticleBtn_YELLOW_BackColor2_Press As Color = Color.FromArgb(64, 64, 0)
    Public Color_ArticleBtn_YELLOW_ForeColor_Press As Color = Color.White

    Public Color_ArticleBtn_RED_BackColor As Color = Color.Red
    Public Color_ArticleBtn_RED_BackColor2 As Color = Color.Maroon
    Public Color_ArticleBtn_RED_ForeColor As Color = Color.White
    Public Color_ArticleBtn_RED_BackColor_Press As Color = Color.LightCoral
    Public Color_ArticleBtn_RED_BackColor2_Press As Color = Color.Red
    Public Color_ArticleBtn_RED_ForeColor_Press As Color = Color.Black


End Class
