''' <summary>
''' Plain data holders with no logic beyond one copy constructor. One holds progress state: a title,
''' a main counter with OK and error counts, a sub counter, and spare error, flag, number and text
''' slots. One is a serializable set of four boolean settings. One is an order message with
''' location, register, waiter, table and print time.
''' </summary>
Public Class cls_rest_PROGRESS_INFO
    Public Title_NAME As String = ""
    Public Main_NAME As String = ""
    Public Main_Counter_CURRENT As Integer = 0
    Public Main_Counter_MAX As Integer = 0
    Public Main_Counter_OK As Integer = 0
    Public Main_Counter_ERROR As Integer = 0
    Public Sub_NAME As String = ""
    Public Sub_Counter_CURRENT As Integer = 0
    Public Sub_Counter_MAX As Integer = 0

    Public Add_Error_Text As String = ""
    Public Add_Boolean As Boolean = False
    Public Add_Integer As Integer = 0
    Public Add_Text As String = ""

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Copies every field one at a time; because all fields are Integers, Booleans or Strings, the
    ''' copy shares no changeable state with inObj, which must not be Nothing.
    ''' </summary>
    Public Sub New(ByVal inObj As cls_rest_PROGRESS_INFO)
        Me.Title_NAME = inObj.Title_NAME
        Me.Main_NAME = inObj.Main_NAME
        Me.Main_Counter_CURRENT = inObj.Main_Counter_CURRENT
        Me.Main_Counter_MAX = inObj.Main_Counter_MAX
        Me.Main_Counter_OK = inObj.Main_Counter_OK
        Me.Main_Counter_ERROR = inObj.Main_Counter_ERROR

        Me.Sub_NAME = inObj.Sub_NAME
        Me.Sub_Counter_CURRENT = inObj.Sub_Counter_CURRENT
        Me.Sub_Counter_MAX = inObj.Sub_Counter_MAX

        Me.Add_Error_Text = inObj.Add_Error_Text
        Me.Add_Boolean = inObj.Add_Boolean
        Me.Add_Integer = inObj.Add_Integer
        Me.Add_Text = inObj.Add_Text
    End Sub
End Class

''' <summary>
''' Serializable lets .NET serializers write and read these four flags.
''' </summary>
<Serializable> _
Public Class cls_settings_sys_osnovno
    Public SupAdm_NARUDZBE_BRISANJE As Boolean
    Public SupAdm_OTVORENI_RACUNI_PRISTUP As Boolean
    Public SupAdm_KALKULACIJA_ARTIKLA_UKLJUCUJE_NEAKTIVNE_ARTIKLE As Boolean
    Public SupAdm_LANRERA_PRIMKE_KNJIGOVODSTVENA_VERZIJA As Boolean
End Class

Public Class cls_man_NARUDZBA_Poruka
    Public MjIzdavanjaID As Integer
    Public MjIzdavanjaName As String
    Public Kasa_Name As String
    Public Konobar_ID As Integer
    Public Konobar_Name As String
    Public Stol_ID As Integer
    Public Stol_Name As Integer
    Public Stol_Description As String
    Public PrintTime As Date
    Public PORUKA As String
End Class
