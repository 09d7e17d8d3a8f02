''' <summary>
''' Holds the progress state of a generator that produces invoices and other documents. Fields are
''' grouped into a main section, daily and period invoice counters, and document counters. The copy
''' constructor copies every field into a new, independent snapshot. Because every field is a string
''' or a value type, later changes to the source do not affect the copy.
''' </summary>
Public Class cls_temp_generator_racuna_progress
    Public MAIN_CurrentDay_String As String = ""
    Public MAIN_Flag_IS_RACUN_OR_DOCUMENT As Boolean = False
    Public MAIN_ProgressMessage As String = ""

    Public RACUNI_ProgressMessage As String = ""
    ''' <summary>
    ''' With no initializer, this starts at 0, just like the explicitly zeroed fields.
    ''' </summary>
    Public RACUNI_dnev_count_UkupanBrojRacuna As Integer
    Public RACUNI_dnev_count_UkupnaFinVrijednost As Double = 0
    ''' <summary>
    ''' Despite matching the period day count by name, this is a DateTime, not an Integer.
    ''' </summary>
    Public RACUNI_dnev_count_BrojDana As DateTime
    Public RACUNI_dnev_GeneriraniPromet As Double = 0
    Public RACUNI_dnev_OcekivaniPromet As Double
    Public RACUNI_dnev_CurrentItem As String = ""

    Public RACUNI_period_count_UkupanBrojRacuna As Integer
    Public RACUNI_period_count_UkupnaFinVrijednost As Double
    Public RACUNI_period_count_BrojDana As Integer
    Public RACUNI_period_count_TrenutniDan As Integer

    Public DOCUMENT_ProgressMessage As String = ""
    ''' <summary>
    ''' Unlike the other strings, this has no initializer, so it stays Nothing rather than empty
    ''' until it is set.
    ''' </summary>
    Public DOCUMENT_ErrorString As String
    Public DOCUMENT_ErrorCounter As Integer
    Public DOCUMENT_Counter_MAX As Integer
    Public DOCUMENT_Counter_Curent As Integer
    Public DOCUMENT_Curent_Item As String = ""
    Public DOCUMENT_SubDescription As String
    Public DOCUMENT_Counter_Sub_PRIMKE As Integer = 0
    Public DOCUMENT_Counter_Sub_INVENTURE As Integer = 0
    Public DOCUMENT_Counter_Sub_IZDATNICE As Integer = 0
    Public DOCUMENT_Counter_Sub_ZPC As Integer = 0


    ''' <summary>
    ''' Leaves every field at its declared or default value.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' inObj must not be Nothing, since the first read from it would throw a
    ''' NullReferenceException.
    ''' </summary>
    Public Sub New(ByVal inObj As cls_temp_generator_racuna_progress)
        MAIN_ProgressMessage = inObj.MAIN_ProgressMessage
        MAIN_CurrentDay_String = inObj.MAIN_CurrentDay_String
        MAIN_Flag_IS_RACUN_OR_DOCUMENT = inObj.MAIN_Flag_IS_RACUN_OR_DOCUMENT

        RACUNI_ProgressMessage = inObj.RACUNI_ProgressMessage
        RACUNI_dnev_CurrentItem = inObj.RACUNI_dnev_CurrentItem
        RACUNI_dnev_count_UkupanBrojRacuna = inObj.RACUNI_dnev_count_UkupanBrojRacuna
        RACUNI_dnev_count_UkupnaFinVrijednost = inObj.RACUNI_dnev_count_UkupnaFinVrijednost
        RACUNI_dnev_count_BrojDana = inObj.RACUNI_dnev_count_BrojDana
        RACUNI_dnev_GeneriraniPromet = inObj.RACUNI_dnev_GeneriraniPromet
        RACUNI_dnev_OcekivaniPromet = inObj.RACUNI_dnev_OcekivaniPromet

        RACUNI_period_count_UkupanBrojRacuna = inObj.RACUNI_period_count_UkupanBrojRacuna
        RACUNI_period_count_UkupnaFinVrijednost = inObj.RACUNI_period_count_UkupnaFinVrijednost
        RACUNI_period_count_BrojDana = inObj.RACUNI_period_count_BrojDana
        RACUNI_period_count_TrenutniDan = inObj.RACUNI_period_count_TrenutniDan

        DOCUMENT_ProgressMessage = inObj.DOCUMENT_ProgressMessage
        DOCUMENT_ErrorString = inObj.DOCUMENT_ErrorString
        DOCUMENT_ErrorCounter = inObj.DOCUMENT_ErrorCounter

        DOCUMENT_Counter_MAX = inObj.DOCUMENT_Counter_MAX
        DOCUMENT_Counter_Curent = inObj.DOCUMENT_Counter_Curent
        DOCUMENT_Curent_Item = inObj.DOCUMENT_Curent_Item
        DOCUMENT_SubDescription = inObj.DOCUMENT_SubDescription
        DOCUMENT_Counter_Sub_PRIMKE = inObj.DOCUMENT_Counter_Sub_PRIMKE
        DOCUMENT_Counter_Sub_INVENTURE = inObj.DOCUMENT_Counter_Sub_INVENTURE
        DOCUMENT_Counter_Sub_IZDATNICE = inObj.DOCUMENT_Counter_Sub_IZDATNICE
        DOCUMENT_Counter_Sub_ZPC = inObj.DOCUMENT_Counter_Sub_ZPC
    End Sub
End Class
