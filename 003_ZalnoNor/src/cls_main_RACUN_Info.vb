''' <summary>
''' Holds four Boolean flags and a predefined payment's ID, name and category ID, where -1 means no
''' ID is set; ResetAll returns every one of these seven fields to the value it is declared with.
''' </summary>
Public Class cls_main_RACUN_Info
    Public Is_Ask_Popustne_Cijene As Boolean = False
    Public Is_Vrsta_placanja As Boolean = False
    Public Is_Vise_Vrsta_Placanja As Boolean = False
    Public Is_Paragon As Boolean = False

    Public Predefined_Placanje_ID As Integer = -1
    Public Predefined_Placanje_Name As String = ""
    Public Predefined_Placanje_Category_ID As Integer = -1

    Public Sub ResetAll()
        Is_Ask_Popustne_Cijene = False
        Is_Vrsta_placanja = False
        Is_Vise_Vrsta_Placanja = False
        Is_Paragon = False

        Predefined_Placanje_ID = -1
        Predefined_Placanje_Name = ""
        Predefined_Placanje_Category_ID = -1
    End Sub

End Class
