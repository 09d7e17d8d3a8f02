''' <summary>
''' Class to hold all data depending on the query selected
''' </summary>
''' <remarks></remarks>
Public Class cls_preg_Racuni_POSEBNA_Query

  'for checked QUERY ITEMS
  Public var_UseTime_Start As Date
  ''' <summary>
  ''' Neither time bound has an initializer, so both hold the default Date value until a caller
  ''' assigns them.
  ''' </summary>
  Public var_UseTime_End As Date
  ''' <summary>
  ''' Each remaining criterion is an ID paired with a display name; every ID starts at -1 and every
  ''' name as an empty string.
  ''' </summary>
  Public var_UseKonobar_ID As Integer = -1
  Public var_UseKonobar_Name As String = ""
  Public var_UseNacinPlacanja_ID As Integer = -1
  Public var_UseNacinPlacanja_Name As String = ""
  Public var_UseTvrtka_ID As Integer = -1
  Public var_UseTvrtka_Name As String = ""
  Public var_UseNarucitelj_ID As Integer = -1
  Public var_UseNarucitelj_Name As String = ""
  Public var_UseStol_ID As Integer = -1
  Public var_UseStol_Name As String = ""
  Public var_UseKasa_ID As Integer = -1
  Public var_UseKasa_Name As String = ""
  Public var_UseArtikal_ID As Integer = -1
  Public var_UseArtikal_Name As String = ""
  Public var_UsePopust_ID As Integer = -1
  Public var_UsePopust_Name As String = ""
  Public var_UseNapojnica_ID As Integer = -1
  Public var_UseNapojnica_Name As String = ""
  Public var_UseFiskalizacija_ID As Integer = -1
  Public var_UseFiskalizacija_Name As String = ""

  Public Sub New()

  End Sub

End Class
