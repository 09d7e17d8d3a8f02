''' <summary>
''' Builds a per-tax summary for a financial report over a selected period. The caller fills
''' RekapitulacijaPoreza_DTable with rows carrying PDV and PNP tax IDs, names, rates and amounts,
''' then calls Fill_RekapitulacijaPoreza_Ukupno. That method passes each tax present in a row to
''' AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno, which merges it into the table the constructor
''' creates, and then exposes that table's default view. Each method catches its own errors and
''' writes them to the error log with its own numeric code. No method here reads or writes the
''' period, total, deposit or receipt-range fields.
''' </summary>
Public Class cls_izvj_Fin_OSNOVNO

  Public enum_PeriodType As mod_CONSTANTS.Enum_Period_Type
  Public SelectedDay As Date
  Public SelectedDay_Start As Date
  Public SelectedDay_End As Date

  Public RekapitulacijaPoreza_DTable As DataTable
  Public RekapitulacijaPoreza_UKUPNO_DTable As DataTable
  Public RekapitulacijaPoreza_UKUPNO_DView As DataView
  Public tot_TOTAL As Double = 0
  Public tot_OSNOVICA As Double = 0
  Public tot_PDV As Double = 0
  Public tot_PNP As Double = 0

  Public DnevniPolog As Double = 0
  Public UkupnoUKasi As Double = 0

  Public UkupanBrojRacuna As Integer = 0
  Public PocetniRacun As Integer = 0
  Public PocetniRacunFull As String
  Public ZavrsniRacun As Integer = 0
  Public ZavrsniRacunFull As String

  Public Sub New()

    Try
      ' Column order matters because the Rows.Add call in
      ' AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno passes ID, name, rate, base and tax by
      ' position in this same order. Reordering the columns would put values into the wrong
      ' fields.
      RekapitulacijaPoreza_UKUPNO_DTable = New DataTable
      RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("ID", Type.GetType("System.Int32"))
      RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("name", Type.GetType("System.String"))
      RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("postotak", Type.GetType("System.Double"))
      RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("osnovica", Type.GetType("System.Double"))
      RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("porez", Type.GetType("System.Double"))
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("96104000" & vbNewLine & ex.ToString)
    End Try

  End Sub

  Public Sub Fill_RekapitulacijaPoreza_Ukupno()

    Try

      Dim i As Integer
      ' If RekapitulacijaPoreza_DTable was never assigned, this line throws and the catch logs the
      ' error. RekapitulacijaPoreza_UKUPNO_DView then stays unset, because its assignment is only
      ' reached after the loop.
      Dim countRows As Integer = RekapitulacijaPoreza_DTable.Rows.Count
      Dim aa_rs_gpdv_id_fk As String
      Dim aa_rs_gpnp_id_fk As String
      Dim aa_gpdv_name As String
      Dim aa_gpnp_name As String
      Dim aa_gpdv_postotak As Double
      Dim aa_gpnp_postotak As Double
      Dim aa_PDV As Double
      Dim aa_PNP As Double
      Dim aa_OSNOVICA As Double
      Dim aa_TOTAL As Double

      For i = 0 To countRows - 1

        aa_rs_gpdv_id_fk = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_DTable.Rows(i)("rs_gpdv_id_fk"))
        aa_rs_gpnp_id_fk = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_DTable.Rows(i)("rs_gpnp_id_fk"))
        aa_gpdv_name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_DTable.Rows(i)("gpdv_name"))
        aa_gpnp_name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_DTable.Rows(i)("gpnp_name"))
        ' Rates and amounts are rounded to two decimals before merging, so the summary holds sums
        ' of rounded values and rates compare exactly when rows are grouped.
        aa_gpdv_postotak = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i)("gpdv_postotak")), 2)
        aa_gpnp_postotak = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i)("gpnp_postotak")), 2)
        aa_PDV = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i)("PDV")), 2)
        aa_PNP = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i)("PNP")), 2)
        aa_OSNOVICA = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i)("OSNOVICA")), 2)
        aa_TOTAL = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i)("TOTAL")), 2)

        ' An ID of -1 means the row has no such tax. A row with both taxes adds its full base to
        ' each one: OSNOVICA 100, PDV 25 at rate 25 and PNP 3 at rate 3 adds base 100 to the
        ' rate-25 entry and base 100 to the rate-3 entry.
        If aa_rs_gpdv_id_fk <> -1 Then
          Me.AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(aa_rs_gpdv_id_fk, aa_gpdv_name, aa_gpdv_postotak, aa_OSNOVICA, aa_PDV)
        End If
        If aa_rs_gpnp_id_fk <> -1 Then
          Me.AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(aa_rs_gpnp_id_fk, aa_gpnp_name, aa_gpnp_postotak, aa_OSNOVICA, aa_PNP)
        End If

      Next

      Me.RekapitulacijaPoreza_UKUPNO_DView = Me.RekapitulacijaPoreza_UKUPNO_DTable.DefaultView
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("96104001" & vbNewLine & ex.ToString)
    End Try

  End Sub

  ''' <summary>
  ''' Merges one tax amount into the summary table. A row matches only when its ID, name and rate
  ''' are all equal to the arguments, and then its base and tax are increased. For example, an
  ''' existing row (1, A, 25, 100, 25) plus a call with (1, A, 25, 40, 10) becomes base 140 and tax
  ''' 35. The same ID with rate 13 gets its own row.
  ''' </summary>
  Public Sub AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(PorezID As Integer, PorezName As String, Postotak As Double, Osnovica As Double, Porez As Double)

    Try

      Dim i As Integer
      Dim countPorezRows As Integer = Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows.Count

      Dim aa_id As Integer
      Dim aa_osnovica As Double
      Dim aa_name As String
      Dim aa_postotak As Double
      Dim aa_porez As Double

      Dim flagFoundItemToUpdate As Boolean = False

      ' The scan does not stop at the first match, so every matching row is updated. Rows are only
      ' appended when none match, so normally at most one exists.
      For i = 0 To countPorezRows - 1
        aa_id = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("ID"))
        aa_name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("name"))
        aa_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("postotak"))
        aa_osnovica = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("osnovica"))
        aa_porez = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("porez"))

        If aa_id = PorezID And PorezName = aa_name And Postotak = aa_postotak Then
          RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("osnovica") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("osnovica")) + Osnovica
          RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("porez") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("porez")) + Porez
          flagFoundItemToUpdate = True
        End If
      Next

      ' When no row matched, a new row starts the totals for this ID, name and rate.
      If flagFoundItemToUpdate = False Then
        Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows.Add(mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(PorezID), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(PorezName), Postotak, Osnovica, Porez)
      End If
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("96104002" & vbNewLine & ex.ToString)
    End Try

  End Sub

End Class
