' Holds program-wide state as public module fields: configuration switches, current sequence
' values, button layout sizes, image libraries, placeholder images and shared helper objects. As
' module members, each field has one copy shared by all code, so a change made anywhere is seen
' everywhere.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D

Public Module mod_PUBLIC_VARIABLES

    Public pubCertifikat As cls_fis_CERTIFIKAT

    Public var_Cur_Slijed_Name As String = ""
    Public var_Cur_Slijed_Oznaka As String = ""

    Public var_Cur_Slijed_Priority As Integer = 0


    Public varConfig_ALLOW_RACUN_PRINT As Boolean = False
    Public varConfig_ADVANCED_SEARCH As Boolean = True
    Public varConfig_PROVJERA_OIB As Boolean = True
    Public varConfig_ZAKLJUCAK_RACUNA_AKTIVNO As Boolean = False

    Public var_RazmakIzmedjuBotuna As Integer = 4

    ''' <summary>
    ''' One shared Random instance is reused so values come from a single sequence instead of from
    ''' repeatedly created instances.
    ''' </summary>
    Public RandomClass As New System.Random

    Public varConfig_Terasa_Button_FONT_SIZE As Integer = 18

    Public varConfig_Terasa_Button_HEIGTH As Integer = 40

    Public PubVar_ImagesLibrary_Obj_IMAGES As cls_rest_IMAGES_LIBRARY = Nothing
    Public PubVar_ImagesLibrary_Obj_ICONS As cls_rest_IMAGES_LIBRARY = Nothing

    ''' <summary>
    ''' These have no initializer, so they stay Nothing until assigned.
    ''' </summary>
    Public var_image_Artikal_IKONA_EMPTY As Image
    Public var_image_Artikal_SLIKA_EMPTY As Image
    Public var_image_Artikal_BARCODE_EMPTY As Image

    Public PubVar_F23_StringSimilarity_Obj As New F23.StringSimilarity.SorensenDice

    Public varConfig_KONOBAR_VODITELJ_USED As cls_settings_konobar

    Public varConfig_LoginPanel_Background_AlphaLevel As Integer = 180

    Public mod_variable_Var_INTEGER_2 As Integer

End Module
