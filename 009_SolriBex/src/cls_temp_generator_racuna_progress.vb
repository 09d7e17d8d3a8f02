''' <summary>
''' Carries progress of invoice generation in two groups of fields: dnev_ for the current day and
''' per_ for a whole period. The copy constructor lets a caller hand over a separate snapshot
''' instead of the object still being updated.
''' </summary>
Public Class cls_temp_generator_racuna_progress
    Public ProgressMessage As String = ""

    Public dnev_CurrentItem As String = ""
    Public dnev_count_UkupanBrojRacuna As Integer
    Public dnev_count_UkupnaFinVrijednost As Double = 0.0
    Public dnev_TrenutniDan As Date
    Public dnev_GeneriraniPromet As Double = 0.0
    Public dnev_OcekivaniPromet As Double

    Public per_CurrentItem As String = ""
    Public per_count_UkupanBrojRacuna As Integer
    Public per_count_UkupnaFinVrijednost As Double
    Public per_count_BrojDana As Integer
    Public per_count_TrenutniDan As Integer
    Public per_current_Day As Date

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Copies all thirteen fields one by one. A field added to the class must also be added here,
    ''' or snapshots will silently keep its default.
    ''' </summary>
    Public Sub New(ByVal inObj As cls_temp_generator_racuna_progress)
        Try
            ProgressMessage = inObj.ProgressMessage
            dnev_CurrentItem = inObj.dnev_CurrentItem
            dnev_count_UkupanBrojRacuna = inObj.dnev_count_UkupanBrojRacuna
            dnev_count_UkupnaFinVrijednost = inObj.dnev_count_UkupnaFinVrijednost
            dnev_TrenutniDan = inObj.dnev_TrenutniDan
            dnev_GeneriraniPromet = inObj.dnev_GeneriraniPromet
            dnev_OcekivaniPromet = inObj.dnev_OcekivaniPromet
            per_CurrentItem = inObj.per_CurrentItem
            per_count_UkupanBrojRacuna = inObj.per_count_UkupanBrojRacuna
            per_count_UkupnaFinVrijednost = inObj.per_count_UkupnaFinVrijednost
            per_count_BrojDana = inObj.per_count_BrojDana
            per_count_TrenutniDan = inObj.per_count_TrenutniDan
            per_current_Day = inObj.per_current_Day

        Catch ex As Exception
            ' The error is shown and not rethrown. The object keeps whatever fields were copied
            ' before the failure and defaults for the rest. A Nothing argument fails on the first
            ' line and leaves every field at its default.
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub


End Class
