' Fills the captions of the detailed financial report form and sends control to the routine that
' renders the chosen report. Both methods branch on the shared field enum_FinRepData.
' SetAllStaticStrings also reads the period type of the matching current-report object (the
' varCurrentObj_Fin_* fields) to build the title and period text.
' DISPLAY_RESULT_BASED_ON_SET_VALUES calls the DisplayResult_* method for the same report kind and
' then resets the chart to a pie. Each method catches any exception, writes it to the error log
' with its own numeric code and returns normally, so a failure leaves the form partly updated
' instead of raising to the caller.
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frm_Izvj_Fin_DETALJNO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets every visible text on the form from the shared str_* strings. It builds the main title
    ''' and the period line from the report kind and that report's period type. For anything other
    ''' than a single-day report, it then hides the daily-deposit and cash-balance statistics. It
    ''' reads the report settings and does not change them, so they must already be filled in before
    ''' this runs.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        Try

            ' Becomes True only in a DNEVNO branch. It starts False, so an unmatched report kind
            ' or an unmatched period type counts as non-daily, and the daily-only statistics get
            ' hidden.
            Dim ifOk As Boolean = False

            'STATIC STRINGS
            lbl_stat_1.Text = str_PT_UKUPAN_BROJ_RACUNA
            lbl_stat_2.Text = str_PT_POCETNI_RACUN
            lbl_stat_3.Text = str_PT_ZAVRSNI_RACUN
            ' lbl_stat_4 and lbl_stat_5, together with their value labels lbl_dnevni_polog and
            ' lbl_stanje_gotovine, are the ones hidden at the end of this method when ifOk stays
            ' False.
            lbl_stat_4.Text = str_PT_DNEVNI_POLOG
            lbl_stat_5.Text = str_PT_STANJE_GOTOVINE
            lbl_stat_6.Text = str_PT_OSNOVICA
            lbl_stat_7.Text = str_PT_PDV
            lbl_stat_8.Text = str_PT_PNP
            lbl_stat_9.Text = str_PT_UKUPNO

            ' The window caption is the same for every report kind. The report-specific wording
            ' goes into lbl_main below.
            Me.Text = str_frmReportFin_Caption
            ' Each report kind has its own current-report object with its own enum_PeriodType and
            ' dates, so each Case reads only the object that matches enum_FinRepData. There is no
            ' Case Else, so an unknown kind leaves lbl_main and lbl_period with whatever text they
            ' had before.
            Select Case enum_FinRepData
                Case Enum_FinReport_Data.KONOBARI
                    ' The daily case builds the title as the daily main caption, " - ", and the
                    ' report's suffix. The period line shows only SelectedDay as two-digit day and
                    ' month and a four-digit year. It is the only branch that sets ifOk to True.
                    If varCurrentObj_Fin_Po_Konobarima.enum_PeriodType = enum_Period_Type.DNEVNO Then
                        lbl_main.Text = str_frmReportFin_Caption_FINANC_DNEVNO___M_A_I_N & " - " & str_frmReportFin_Caption_PO_KONOBARIMA
                        lbl_period.Text = str_PT_ZA_DAN & " " & varCurrentObj_Fin_Po_Konobarima.SelectedDay.ToString("dd.MM.yyyy")
                        ifOk = True
                    ElseIf varCurrentObj_Fin_Po_Konobarima.enum_PeriodType = enum_Period_Type.PERIOD Then
                        ' A date range uses the period main caption and SelectedDay_Start and
                        ' SelectedDay_End. It uses the same date-only format as the daily case, so
                        ' any time of day in those values is not shown.
                        lbl_main.Text = str_frmReportFin_Caption_FINANC_PERIOD___M_A_I_N & " - " & str_frmReportFin_Caption_PO_KONOBARIMA
                        lbl_period.Text = str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Po_Konobarima.SelectedDay_Start.ToString("dd.MM.yyyy") & " - " & varCurrentObj_Fin_Po_Konobarima.SelectedDay_End.ToString("dd.MM.yyyy")
                        ifOk = False
                    ElseIf varCurrentObj_Fin_Po_Konobarima.enum_PeriodType = enum_Period_Type.VRIJEME Then
                        ' A time-bounded range shares its main caption with PERIOD. It adds
                        ' 24-hour hours and minutes to both ends, for example a start of 14:05
                        ' appears after the date as "14:05".
                        lbl_main.Text = str_frmReportFin_Caption_FINANC_PERIOD___M_A_I_N & " - " & str_frmReportFin_Caption_PO_KONOBARIMA
                        lbl_period.Text = str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Po_Konobarima.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & " - " & varCurrentObj_Fin_Po_Konobarima.SelectedDay_End.ToString("dd.MM.yyyy HH:mm")
                        ifOk = False
                    End If
                ' The article-category, article-group, payment-type, payment-type-with-taxes,
                ' register and shift cases repeat the same three-way pattern as the waiter case
                ' above. Only the current-report object and the title suffix differ.
                Case Enum_FinReport_Data.KATEGORIJE_ARTIKALA
                    If varCurrentObj_Fin_Po_Kategorijama_Artikala.enum_PeriodType = enum_Period_Type.DNEVNO Then
                        lbl_main.Text = str_frmReportFin_Caption_FINANC_DNEVNO___M_A_I_N & " - " & str_frmReportFin_Caption_PO_KATEG_ARTIKALA
                        lbl_period.Text = str_PT_ZA_DAN & " " & varCurrentObj_Fin_Po_Kategorijama_Artikala.SelectedDay.ToString("dd.MM.yyyy")

                        ifOk = True
                    ElseIf varCurrentObj_Fin_Po_Kategorijama_Artikala.enum_PeriodType = enum_Period_Type.PERIOD Then
                        lbl_main.Text = str_frmReportFin_Caption_FINANC_PERIOD___M_A_I_N & " - " & str_frmReportFin_Caption_PO_KATEG_ARTIKALA
                        lbl_period.Text = str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Po_Kategorijama_Artikala.SelectedDay_Start.ToString("dd.MM.yyyy") & " - " & varCurrentObj_Fin_Po_Kategorijama_Artikala.SelectedDay_End.ToString("dd.MM.yyyy")
                        ifOk = False
                    ElseIf varCurrentObj_Fin_Po_Kategorijama_Artikala.enum_PeriodType = enum_Period_Type.VRIJEME Then
                        lbl_main.Text = str_frmReportFin_Caption_FINANC_PERIOD___M_A_I_N & " - " & str_frmReportFin_Caption_PO_KATEG_ARTIKALA
                        lbl_period.Text = str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Po_Kategorijama_Artikala.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & " - " & varCurrentObj_Fin_Po_Kategorijama_Artikala.SelectedDay_End.ToString("dd.MM.yyyy HH:mm")
                        ifOk = False
                    End If
                Case Enum_FinReport_Data.GRUPE_ARTIKALA
                    If varCurrentObj_Fin_Po_Grupama_Artikala.enum_PeriodType = enum_Period_Type.DNEVNO Then
                        lbl_main.Text = str_frmReportFin_Caption_FINANC_DNEVNO___M_A_I_N & " - " & str_frmReportFin_Caption_PO_GRUPAMA_ARTIKALA
                        lbl_period.Text = str_PT_ZA_DAN & " " & varCurrentObj_Fin_Po_Grupama_Artikala.SelectedDay.ToString("dd.MM.yyyy")

                        ifOk = True
                    ElseIf varCurrentObj_Fin_Po_Grupama_Artikala.enum_PeriodType = enum_Period_Type.PERIOD Then
                        lbl_main.Text = str_frmReportFin_Caption_FINANC_PERIOD___M_A_I_N & " - " & str_frmReportFin_Caption_PO_GRUPAMA_ARTIKALA
                        lbl_period.Text = str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Po_Grupama_Artikala.SelectedDay_Start.ToString("dd.MM.yyyy") & " - " & varCurrentObj_Fin_Po_Grupama_Artikala.SelectedDay_End.ToString("dd.MM.yyyy")
                        ifOk = False
                    ElseIf varCurrentObj_Fin_Po_Grupama_Artikala.enum_PeriodType = enum_Period_Type.VRIJEME Then
                        lbl_main.Text = str_frmReportFin_Caption_FINANC_PERIOD___M_A_I_N & " - " & str_frmReportFin_Caption_PO_GRUPAMA_ARTIKALA
                        lbl_period.Text = str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Po_Grupama_Artikala.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & " - " & varCurrentObj_Fin_Po_Grupama_Artikala.SelectedDay_End.ToString("dd.MM.yyyy HH:mm")
                        ifOk = False
                    End If
                ' The consumption-tax report uses str_frmReportFin_Caption_POREZ_NA_POTROSNJU
                ' alone as the title for all three period types. Unlike the other kinds, it has no
                ' daily or period main caption in front.
                Case Enum_FinReport_Data.POREZ_NA_POTROSNJU
                    If varCurrentObj_Fin_PorezNaPotrosnju.enum_PeriodType = enum_Period_Type.DNEVNO Then
                        lbl_main.Text = str_frmReportFin_Caption_POREZ_NA_POTROSNJU
                        lbl_period.Text = str_PT_ZA_DAN & " " & varCurrentObj_Fin_PorezNaPotrosnju.SelectedDay.ToString("dd.MM.yyyy")
                        ifOk = True
                    ElseIf varCurrentObj_Fin_PorezNaPotrosnju.enum_PeriodType = enum_Period_Type.PERIOD Then
                        lbl_main.Text = str_frmReportFin_Caption_POREZ_NA_POTROSNJU
                        lbl_period.Text = str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_PorezNaPotrosnju.SelectedDay_Start.ToString("dd.MM.yyyy") & " - " & varCurrentObj_Fin_PorezNaPotrosnju.SelectedDay_End.ToString("dd.MM.yyyy")
                        ifOk = False
                    ElseIf varCurrentObj_Fin_PorezNaPotrosnju.enum_PeriodType = enum_Period_Type.VRIJEME Then
                        lbl_main.Text = str_frmReportFin_Caption_POREZ_NA_POTROSNJU
                        lbl_period.Text = str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_PorezNaPotrosnju.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & " - " & varCurrentObj_Fin_PorezNaPotrosnju.SelectedDay_End.ToString("dd.MM.yyyy HH:mm")
                        ifOk = False
                    End If
                Case Enum_FinReport_Data.VRSTE_PLACANJA
                    If varCurrentObj_Fin_Po_Vrstama_Placanja.enum_PeriodType = enum_Period_Type.DNEVNO Then
                        lbl_main.Text = str_frmReportFin_Caption_FINANC_DNEVNO___M_A_I_N & " - " & str_frmReportFin_Caption_PO_VRSTAMA_PLACANJA
                        lbl_period.Text = str_PT_ZA_DAN & " " & varCurrentObj_Fin_Po_Vrstama_Placanja.SelectedDay.ToString("dd.MM.yyyy")
                        ifOk = True
                    ElseIf varCurrentObj_Fin_Po_Vrstama_Placanja.enum_PeriodType = enum_Period_Type.PERIOD Then
                        lbl_main.Text = str_frmReportFin_Caption_FINANC_PERIOD___M_A_I_N & " - " & str_frmReportFin_Caption_PO_VRSTAMA_PLACANJA
                        lbl_period.Text = str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Po_Vrstama_Placanja.SelectedDay_Start.ToString("dd.MM.yyyy") & " - " & varCurrentObj_Fin_Po_Vrstama_Placanja.SelectedDay_End.ToString("dd.MM.yyyy")
                        ifOk = False
                    ElseIf varCurrentObj_Fin_Po_Vrstama_Placanja.enum_PeriodType = enum_Period_Type.VRIJEME Then
                        lbl_main.Text = str_frmReportFin_Caption_FINANC_PERIOD___M_A_I_N & " - " & str_frmReportFin_Caption_PO_VRSTAMA_PLACANJA
                        lbl_period.Text = str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Po_Vrstama_Placanja.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & " - " & varCurrentObj_Fin_Po_Vrstama_Placanja.SelectedDay_End.ToString("dd.MM.yyyy HH:mm")
                        ifOk = False
                    End If
                ' This case reads varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi. That object is
                ' separate from the one used by VRSTE_PLACANJA, so its period type and dates are
                ' set independently.
                Case Enum_FinReport_Data.VRSTE_PLACANJA_POREZI
                    If varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.enum_PeriodType = enum_Period_Type.DNEVNO Then
                        lbl_main.Text = str_frmReportFin_Caption_FINANC_DNEVNO___M_A_I_N & " - " & str_frmReportFin_Caption_PO_VRSTAMA_PLACANJA_POREZI
                        lbl_period.Text = str_PT_ZA_DAN & " " & varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.SelectedDay.ToString("dd.MM.yyyy")
                        ifOk = True
                    ElseIf varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.enum_PeriodType = enum_Period_Type.PERIOD Then
                        lbl_main.Text = str_frmReportFin_Caption_FINANC_PERIOD___M_A_I_N & " - " & str_frmReportFin_Caption_PO_VRSTAMA_PLACANJA_POREZI
                        lbl_period.Text = str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.SelectedDay_Start.ToString("dd.MM.yyyy") & " - " & varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.SelectedDay_End.ToString("dd.MM.yyyy")
                        ifOk = False
                    ElseIf varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.enum_PeriodType = enum_Period_Type.VRIJEME Then
                        lbl_main.Text = str_frmReportFin_Caption_FINANC_PERIOD___M_A_I_N & " - " & str_frmReportFin_Caption_PO_VRSTAMA_PLACANJA_POREZI
                        lbl_period.Text = str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & " - " & varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.SelectedDay_End.ToString("dd.MM.yyyy HH:mm")
                        ifOk = False
                    End If
                Case Enum_FinReport_Data.KASE
                    If varCurrentObj_Fin_Po_Kasama.enum_PeriodType = enum_Period_Type.DNEVNO Then
                        lbl_main.Text = str_frmReportFin_Caption_FINANC_DNEVNO___M_A_I_N & " - " & str_frmReportFin_Caption_PO_KASAMA
                        lbl_period.Text = str_PT_ZA_DAN & " " & varCurrentObj_Fin_Po_Kasama.SelectedDay.ToString("dd.MM.yyyy")
                        ifOk = True
                    ElseIf varCurrentObj_Fin_Po_Kasama.enum_PeriodType = enum_Period_Type.PERIOD Then
                        lbl_main.Text = str_frmReportFin_Caption_FINANC_PERIOD___M_A_I_N & " - " & str_frmReportFin_Caption_PO_KASAMA
                        lbl_period.Text = str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Po_Kasama.SelectedDay_Start.ToString("dd.MM.yyyy") & " - " & varCurrentObj_Fin_Po_Kasama.SelectedDay_End.ToString("dd.MM.yyyy")
                        ifOk = False
                    ElseIf varCurrentObj_Fin_Po_Kasama.enum_PeriodType = enum_Period_Type.VRIJEME Then
                        lbl_main.Text = str_frmReportFin_Caption_FINANC_PERIOD___M_A_I_N & " - " & str_frmReportFin_Caption_PO_KASAMA
                        lbl_period.Text = str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Po_Kasama.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & " - " & varCurrentObj_Fin_Po_Kasama.SelectedDay_End.ToString("dd.MM.yyyy HH:mm")
                        ifOk = False
                    End If
                ' The shift report is the last kind handled. A report kind added to
                ' Enum_FinReport_Data needs its own Case here and in
                ' DISPLAY_RESULT_BASED_ON_SET_VALUES, or its title is never set and its daily
                ' statistics are hidden.
                Case Enum_FinReport_Data.SMJENE
                    If varCurrentObj_Fin_Po_Smjenama.enum_PeriodType = enum_Period_Type.DNEVNO Then
                        lbl_main.Text = str_frmReportFin_Caption_FINANC_DNEVNO___M_A_I_N & " - " & str_frmReportFin_Caption_PO_SMJENAMA
                        lbl_period.Text = str_PT_ZA_DAN & " " & varCurrentObj_Fin_Po_Smjenama.SelectedDay.ToString("dd.MM.yyyy")
                        ifOk = True
                    ElseIf varCurrentObj_Fin_Po_Smjenama.enum_PeriodType = enum_Period_Type.PERIOD Then
                        lbl_main.Text = str_frmReportFin_Caption_FINANC_PERIOD___M_A_I_N & " - " & str_frmReportFin_Caption_PO_SMJENAMA
                        lbl_period.Text = str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Po_Smjenama.SelectedDay_Start.ToString("dd.MM.yyyy") & " - " & varCurrentObj_Fin_Po_Smjenama.SelectedDay_End.ToString("dd.MM.yyyy")
                        ifOk = False
                    ElseIf varCurrentObj_Fin_Po_Smjenama.enum_PeriodType = enum_Period_Type.VRIJEME Then
                        lbl_main.Text = str_frmReportFin_Caption_FINANC_PERIOD___M_A_I_N & " - " & str_frmReportFin_Caption_PO_SMJENAMA
                        lbl_period.Text = str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Po_Smjenama.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & " - " & varCurrentObj_Fin_Po_Smjenama.SelectedDay_End.ToString("dd.MM.yyyy HH:mm")
                        ifOk = False
                    End If
            End Select
            'BUTTONS
            btn_graf_type.Text = str_Btn_TIP_GRAFA
            ' Button and options texts do not depend on the report kind or the period, so they are
            ' set outside the Select.
            btn_graf_labels.Text = str_Btn_TEKST_GRAFA
            UltraButton_Tisak.Text = str_Btn_ISPIS

            'F_options
            lab_F_options.Text = str_frmReportFin_Foptions_Detaljno

            'ako nije dnevni onda maknuti lbl_stat_4 i lbl_stat_5
            If ifOk = False Then
                ' This block only hides these four labels, and nothing in this method sets them
                ' visible again. After a non-daily report has hidden them, a later daily report on
                ' the same form instance does not bring them back here.
                lbl_stat_4.Visible = False
                lbl_stat_5.Visible = False
                lbl_dnevni_polog.Visible = False
                lbl_stanje_gotovine.Visible = False
            End If


        Catch ex As Exception
            ' An exception thrown part-way leaves the labels set before it in place and skips the
            ' hiding block. It is logged under code 3475003 and not rethrown.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3475003" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Renders the report chosen by enum_FinRepData by calling its DisplayResult_* routine, then
    ''' puts the chart back to a pie. Like SetAllStaticStrings, it depends on enum_FinRepData and
    ''' the matching current-report object being set beforehand.
    ''' </summary>
    Public Sub DISPLAY_RESULT_BASED_ON_SET_VALUES()

        Try
            ' The Case list matches the report kinds handled in SetAllStaticStrings one for one.
            ' With no Case Else, an unknown kind renders nothing but still reaches the chart reset
            ' below.
            Select Case enum_FinRepData

                Case Enum_FinReport_Data.KONOBARI
                    DisplayResult_FINANC_PO_KONOBARIMA()

                Case Enum_FinReport_Data.KATEGORIJE_ARTIKALA
                    DisplayResult_FINANC_PO_KATEGORIJI_ARTIKALA()

                Case Enum_FinReport_Data.GRUPE_ARTIKALA
                    DisplayResult_FINANC_PO_GRUPAMA_ARTIKALA()

                Case Enum_FinReport_Data.POREZ_NA_POTROSNJU
                    DisplayResult_FINANC_POREZ_NA_POTROSNJU()

                Case Enum_FinReport_Data.VRSTE_PLACANJA
                    DisplayResult_FINANC_PO_VRSTAMA_PLACANJA()

                Case Enum_FinReport_Data.VRSTE_PLACANJA_POREZI
                    DisplayResult_FINANC_PO_VRSTAMA_PLACANJA_POREZI()

                Case Enum_FinReport_Data.KASE
                    DisplayResult_FINANC_PO_KASAMA()

                Case Enum_FinReport_Data.SMJENE
                    DisplayResult_FINANC_PO_SMJENAMA()

            End Select

            'reset chart type
            enum_ChartTypeDisplay = enum_ChartType.PIE
            ' This runs after the report is displayed, so every new result starts as a pie chart
            ' whatever type was picked for the previous one. If a DisplayResult_* call raises an
            ' exception into this method, the reset is skipped.
            SetChartType_AccordingToIndex()


        Catch ex As Exception
            ' Display failures are logged under code 3475004, which is separate from the caption
            ' code, so the log shows which of the two methods failed.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3475004" & vbNewLine & ex.ToString)
        End Try

    End Sub

End Class
