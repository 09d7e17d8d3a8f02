' Fills the detailed financial report form and draws its chart. Each SetData_ method stores a
' report object in its own form field, records which report kind it holds in enum_FinRepData, and
' writes that object's bill counts and money totals into the value labels.
' SetChartType_AccordingToIndex then reads enum_ChartTypeDisplay and enum_FinRepData to pick the
' stored object's table, its name column and the TOTAL column, and hands them to the shared pie or
' bar chart helper. The chart reads the field that the matching SetData_ call filled, so that call
' has to come before the chart is drawn for that kind. Display_GUI styles the controls and chooses
' between on-screen buttons and the function-key label, and the panel resize handler lays the six
' buttons out in one row. Every method catches its own exceptions and logs them with a distinct
' numeric prefix, so no failure reaches the caller.
Imports System.Data.SqlClient
Imports ZalnoNor.mod_CONSTANTS
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Printing

Partial Public Class frm_Izvj_Fin_DETALJNO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Redraws ultraChart_Main for the current pair of chart kind and report kind. The outer Select
    ''' picks the helper (pie or bar) and the inner Select picks which stored report object supplies
    ''' the rows. A chart kind or report kind with no matching Case falls through silently and
    ''' leaves the chart as it was. If the matching varCurrentObj_ field is still Nothing, reading
    ''' its table throws, and the Catch at the bottom logs the exception instead of raising it.
    ''' </summary>
    Public Sub SetChartType_AccordingToIndex()
        Try

            Select Case enum_ChartTypeDisplay
                ' Each pie call passes the report table, its DefaultView, the column that names a
                ' slice, and TOTAL as the value column. The label template puts the item name on
                ' one line and the value in parentheses on the next, grouped with two decimals, so
                ' a row with TOTAL 1234.5 is labelled with its name over (1,234.50).
                Case Enum_ChartType.PIE
                    Select Case enum_FinRepData
                        Case Enum_FinReport_Data.KONOBARI
                            mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_PIE(ultraChart_Main, varCurrentObj_Fin_Po_Konobarima.Promet_PO_KONOBARIMA_DTable, varCurrentObj_Fin_Po_Konobarima.Promet_PO_KONOBARIMA_DTable.DefaultView,
                                                                      "kn_name",
                                                                      "TOTAL",
                                                                      "<ITEM_LABEL>" & vbNewLine & "(<DATA_VALUE:###,0.00>)")
                        Case Enum_FinReport_Data.KATEGORIJE_ARTIKALA
                            mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_PIE(ultraChart_Main, varCurrentObj_Fin_Po_Kategorijama_Artikala.Promet_Po_KAT_ARTIKALA_DTable, varCurrentObj_Fin_Po_Kategorijama_Artikala.Promet_Po_KAT_ARTIKALA_DTable.DefaultView,
                                                                      "KATEGORIJA_ARTIKALA",
                                                                      "TOTAL",
                                                                      "<ITEM_LABEL>" & vbNewLine & "(<DATA_VALUE:###,0.00>)")
                        Case Enum_FinReport_Data.GRUPE_ARTIKALA
                            mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_PIE(ultraChart_Main, varCurrentObj_Fin_Po_Grupama_Artikala.Promet_Po_GRUPAMA_ARTIKALA_DTable, varCurrentObj_Fin_Po_Grupama_Artikala.Promet_Po_GRUPAMA_ARTIKALA_DTable.DefaultView,
                                                                      "GRUPA_ARTIKALA",
                                                                      "TOTAL",
                                                                      "<ITEM_LABEL>" & vbNewLine & "(<DATA_VALUE:###,0.00>)")
                        ' This kind reads Porez_Na_Potrosnju_DTable and names slices by
                        ' KATEGORIJA_PICE, while every other kind uses a Promet_ table.
                        Case Enum_FinReport_Data.POREZ_NA_POTROSNJU
                            mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_PIE(ultraChart_Main, varCurrentObj_Fin_PorezNaPotrosnju.Porez_Na_Potrosnju_DTable, varCurrentObj_Fin_PorezNaPotrosnju.Porez_Na_Potrosnju_DTable.DefaultView,
                                                                      "KATEGORIJA_PICE",
                                                                      "TOTAL",
                                                                      "<ITEM_LABEL>" & vbNewLine & "(<DATA_VALUE:###,0.00>)")
                        ' Both VRSTE_PLACANJA kinds read a table with the same property name and
                        ' the same np_name column, but from two different stored objects. Each
                        ' kind therefore shows only the data passed to its own SetData_ method.
                        Case Enum_FinReport_Data.VRSTE_PLACANJA
                            mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_PIE(ultraChart_Main, varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable, varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.DefaultView,
                                                                      "np_name",
                                                                      "TOTAL",
                                                                      "<ITEM_LABEL>" & vbNewLine & "(<DATA_VALUE:###,0.00>)")
                        Case Enum_FinReport_Data.VRSTE_PLACANJA_POREZI
                            mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_PIE(ultraChart_Main, varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.Promet_PO_NACINU_PLACANJA_DETAILS_DTable, varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.DefaultView,
                                                                     "np_name",
                                                                     "TOTAL",
                                                                     "<ITEM_LABEL>" & vbNewLine & "(<DATA_VALUE:###,0.00>)")
                        Case Enum_FinReport_Data.KASE
                            mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_PIE(ultraChart_Main, varCurrentObj_Fin_Po_Kasama.Promet_PO_KASAMA_DTable, varCurrentObj_Fin_Po_Kasama.Promet_PO_KASAMA_DTable.DefaultView,
                                                                      "ks_name",
                                                                      "TOTAL",
                                                                      "<ITEM_LABEL>" & vbNewLine & "(<DATA_VALUE:###,0.00>)")

                        Case Enum_FinReport_Data.SMJENE
                            mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_PIE(ultraChart_Main, varCurrentObj_Fin_Po_Smjenama.Promet_PO_SMJENAMA_DTable, varCurrentObj_Fin_Po_Smjenama.Promet_PO_SMJENAMA_DTable.DefaultView,
                                                                      "sm_name",
                                                                      "TOTAL",
                                                                      "<ITEM_LABEL>" & vbNewLine & "(<DATA_VALUE:###,0.00>)")

                    End Select
                ' The bar branch mirrors the pie branch case for case, with the same tables and
                ' columns. Only the label templates differ: a series label and the bare value with
                ' grouping and two decimals, instead of the two-line slice label.
                Case Enum_ChartType.BARCHART
                    Select Case enum_FinRepData
                        Case Enum_FinReport_Data.KONOBARI
                            mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_BAR(ultraChart_Main, varCurrentObj_Fin_Po_Konobarima.Promet_PO_KONOBARIMA_DTable, varCurrentObj_Fin_Po_Konobarima.Promet_PO_KONOBARIMA_DTable.DefaultView,
                                                                      "kn_name",
                                                                      "TOTAL",
                                                                      "<SERIES_LABEL>",
                                                                      "<DATA_VALUE:###,0.00>")

                        Case Enum_FinReport_Data.KATEGORIJE_ARTIKALA
                            mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_BAR(ultraChart_Main, varCurrentObj_Fin_Po_Kategorijama_Artikala.Promet_Po_KAT_ARTIKALA_DTable, varCurrentObj_Fin_Po_Kategorijama_Artikala.Promet_Po_KAT_ARTIKALA_DTable.DefaultView,
                                                                      "KATEGORIJA_ARTIKALA",
                                                                      "TOTAL",
                                                                      "<SERIES_LABEL>",
                                                                      "<DATA_VALUE:###,0.00>")
                        Case Enum_FinReport_Data.GRUPE_ARTIKALA
                            mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_BAR(ultraChart_Main, varCurrentObj_Fin_Po_Grupama_Artikala.Promet_Po_GRUPAMA_ARTIKALA_DTable, varCurrentObj_Fin_Po_Grupama_Artikala.Promet_Po_GRUPAMA_ARTIKALA_DTable.DefaultView,
                                                                      "GRUPA_ARTIKALA",
                                                                      "TOTAL",
                                                                      "<SERIES_LABEL>",
                                                                      "<DATA_VALUE:###,0.00>")

                        Case Enum_FinReport_Data.POREZ_NA_POTROSNJU
                            mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_BAR(ultraChart_Main, varCurrentObj_Fin_PorezNaPotrosnju.Porez_Na_Potrosnju_DTable, varCurrentObj_Fin_PorezNaPotrosnju.Porez_Na_Potrosnju_DTable.DefaultView,
                                                                      "KATEGORIJA_PICE",
                                                                      "TOTAL",
                                                                      "<SERIES_LABEL>",
                                                                      "<DATA_VALUE:###,0.00>")

                        Case Enum_FinReport_Data.VRSTE_PLACANJA
                            mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_BAR(ultraChart_Main, varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable, varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.DefaultView,
                                                                      "np_name",
                                                                      "TOTAL",
                                                                      "<SERIES_LABEL>",
                                                                      "<DATA_VALUE:###,0.00>")
                        Case Enum_FinReport_Data.VRSTE_PLACANJA_POREZI
                            mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_BAR(ultraChart_Main, varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.Promet_PO_NACINU_PLACANJA_DETAILS_DTable, varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.DefaultView,
                                                                     "np_name",
                                                                     "TOTAL",
                                                                     "<SERIES_LABEL>",
                                                                     "<DATA_VALUE:###,0.00>")
                        Case Enum_FinReport_Data.KASE
                            mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_BAR(ultraChart_Main, varCurrentObj_Fin_Po_Kasama.Promet_PO_KASAMA_DTable, varCurrentObj_Fin_Po_Kasama.Promet_PO_KASAMA_DTable.DefaultView,
                                                                      "ks_name",
                                                                      "TOTAL",
                                                                      "<SERIES_LABEL>",
                                                                      "<DATA_VALUE:###,0.00>")

                        Case Enum_FinReport_Data.SMJENE
                            mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_BAR(ultraChart_Main, varCurrentObj_Fin_Po_Smjenama.Promet_PO_SMJENAMA_DTable, varCurrentObj_Fin_Po_Smjenama.Promet_PO_SMJENAMA_DTable.DefaultView,
                                                                      "sm_name",
                                                                      "TOTAL",
                                                                      "<SERIES_LABEL>",
                                                                      "<DATA_VALUE:###,0.00>")


                    End Select
            End Select

        Catch ex As Exception
            ' A failure here, including a Nothing report object for the selected kind, is only
            ' written to the error log. The caller gets no signal, and the chart keeps whatever it
            ' showed before.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3475039" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Applies the skin from the shared GUI module to the form background, every label, the rich
    ''' text box and the six buttons. It reads none of the report fields, so it does not depend on
    ''' any SetData_ call having run.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_COUNT(lbl_period)

            ' The nine lbl_stat_ labels get the static style, and the nine value labels that the
            ' SetData_ methods fill get the main style below.
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_4)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_5)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_6)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_7)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_8)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_9)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_uk_broj_racuna)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_pocetni_racun)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_zavrsni_racun)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_dnevni_polog)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_stanje_gotovine)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_osnovica)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_pdv)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_pnp)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_ukupno)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)


            mod_GUI_MAIN.SET_GUI_FORMS_RICH_TEXTBOX(rtxt)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(btn_graf_type)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(btn_graf_labels)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            ' On the PC program type, the bottom panel and all six buttons are hidden and
            ' lab_F_options is shown instead. On any other type, the buttons and panel are shown
            ' and that label is hidden. Both branches set the same eight controls, so the result
            ' does not depend on which state came before.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                btn_graf_type.Visible = False
                btn_graf_labels.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = False
                Panel_Bottom_Buttons.Visible = False
                lab_F_options.Visible = True
            Else
                btn_graf_type.Visible = True
                btn_graf_labels.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True
                Panel_Bottom_Buttons.Visible = True
                lab_F_options.Visible = False
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3475006" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Spreads the six bottom buttons across the panel in one row, with equal widths and a gap of
    ''' var_RazmakIzmedjuBotuna between neighbours, and keeps each button's vertical position. It
    ''' runs on every resize of the panel, so the row follows the panel's width.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(sender As System.Object, e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            ' The count is fixed and must match the six buttons sized and placed below. Adding or
            ' removing a button means changing this number and the width and position lines
            ' together.
            Dim intBrojBotuna As Integer = 6
            Dim intWidthPanela As Integer = Panel_Bottom_Buttons.Width
            Dim intHeightPanela As Integer = Panel_Bottom_Buttons.Height


            ' Takes the width left after the five gaps and splits it six ways. The / operator
            ' yields a Double, and assigning it to an Integer rounds to the nearest whole number.
            ' With a panel 600 wide and a gap of 5, (600 - 25) / 6 = 95.83, which is stored as 96.
            Dim intSirinaBotuna As Integer = (intWidthPanela - ((intBrojBotuna - 1) * var_RazmakIzmedjuBotuna)) / intBrojBotuna

            btn_graf_type.Width = intSirinaBotuna
            btn_graf_labels.Width = intSirinaBotuna
            UltraButton_down.Width = intSirinaBotuna
            UltraButton_up.Width = intSirinaBotuna
            UltraButton_Tisak.Width = intSirinaBotuna
            UltraButton_Cancel.Width = intSirinaBotuna


            ' Button i starts at i times (width plus gap). In the example, the left edges are 0,
            ' 101, 202, 303, 404 and 505.
            btn_graf_type.Location = New Point(0, btn_graf_type.Location.Y)
            btn_graf_labels.Location = New Point((1 * intSirinaBotuna) + 1 * var_RazmakIzmedjuBotuna, btn_graf_labels.Location.Y)
            UltraButton_down.Location = New Point((2 * intSirinaBotuna) + 2 * var_RazmakIzmedjuBotuna, UltraButton_down.Location.Y)
            UltraButton_up.Location = New Point((3 * intSirinaBotuna) + 3 * var_RazmakIzmedjuBotuna, UltraButton_up.Location.Y)
            UltraButton_Tisak.Location = New Point((4 * intSirinaBotuna) + 4 * var_RazmakIzmedjuBotuna, UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point((5 * intSirinaBotuna) + 5 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)

            ' Makes the last button end exactly at the panel's right edge, absorbing the rounding
            ' error. In the example, 600 - 505 gives 95 instead of 96, so the row does not run
            ' past the panel. When the division rounds down instead, this line widens the last
            ' button to fill the leftover pixels.
            UltraButton_Cancel.Width = intWidthPanela - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3475008" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads a report object into the form. It stores the object in the KONOBARI field, marks
    ''' KONOBARI as the current kind so the next chart redraw reads this object, and copies the
    ''' header figures into the value labels. It does not redraw the chart itself.
    ''' </summary>
    Public Sub SetData_FINANC_PO_KONOBARIMA(ByVal IN_OBJ As cls_izvj_Fin_KONOBARI)
        Try


            ' The kind and the stored object must change together, because the chart redraw picks
            ' its field by this value. Setting one without the other would draw the data of a
            ' different report.
            enum_FinRepData = Enum_FinReport_Data.KONOBARI
            varCurrentObj_Fin_Po_Konobarima = IN_OBJ

            ' UkupanBrojRacuna, PocetniRacunFull and ZavrsniRacunFull go into Text as they come,
            ' with no number format.
            lbl_uk_broj_racuna.Text = IN_OBJ.UkupanBrojRacuna
            lbl_pocetni_racun.Text = IN_OBJ.PocetniRacunFull
            lbl_zavrsni_racun.Text = IN_OBJ.ZavrsniRacunFull
            ' The money figures use the ####,##0.00 pattern, which groups thousands and always
            ' shows two decimals. Under a culture with comma grouping and a point decimal, 1234.5
            ' becomes 1,234.50 and 0 becomes 0.00.
            lbl_dnevni_polog.Text = IN_OBJ.DnevniPolog.ToString("####,##0.00")
            lbl_stanje_gotovine.Text = IN_OBJ.UkupnoUKasi.ToString("####,##0.00")
            lbl_osnovica.Text = IN_OBJ.tot_OSNOVICA.ToString("####,##0.00")
            lbl_pdv.Text = IN_OBJ.tot_PDV.ToString("####,##0.00")
            lbl_pnp.Text = IN_OBJ.tot_PNP.ToString("####,##0.00")
            lbl_ukupno.Text = IN_OBJ.tot_TOTAL.ToString("####,##0.00")
        Catch ex As Exception
            ' If a line above throws, enum_FinRepData and the stored object are already updated.
            ' The labels set before the failing line show the new report, while the remaining
            ' labels keep their old text.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3475012" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same sequence as SetData_FINANC_PO_KONOBARIMA, for the KATEGORIJE_ARTIKALA kind.
    ''' A later chart redraw names its slices or bars by the KATEGORIJA_ARTIKALA column of this
    ''' object's table.
    ''' </summary>
    Public Sub SetData_FINANC_PO_KATEGORIJAMA_ARTIKALA(ByVal IN_OBJ As cls_izvj_Fin_KATEGORIJA_ARTIKALA)
        Try


            enum_FinRepData = Enum_FinReport_Data.KATEGORIJE_ARTIKALA
            varCurrentObj_Fin_Po_Kategorijama_Artikala = IN_OBJ

            lbl_uk_broj_racuna.Text = IN_OBJ.UkupanBrojRacuna
            lbl_pocetni_racun.Text = IN_OBJ.PocetniRacunFull
            lbl_zavrsni_racun.Text = IN_OBJ.ZavrsniRacunFull
            lbl_dnevni_polog.Text = IN_OBJ.DnevniPolog.ToString("####,##0.00")
            lbl_stanje_gotovine.Text = IN_OBJ.UkupnoUKasi.ToString("####,##0.00")
            lbl_osnovica.Text = IN_OBJ.tot_OSNOVICA.ToString("####,##0.00")
            lbl_pdv.Text = IN_OBJ.tot_PDV.ToString("####,##0.00")
            lbl_pnp.Text = IN_OBJ.tot_PNP.ToString("####,##0.00")
            lbl_ukupno.Text = IN_OBJ.tot_TOTAL.ToString("####,##0.00")
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3475013" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same sequence for the GRUPE_ARTIKALA kind. A later chart redraw names slices or
    ''' bars by GRUPA_ARTIKALA and reads Promet_Po_GRUPAMA_ARTIKALA_DTable from this object.
    ''' </summary>
    Public Sub SetData_FINANC_PO_GRUPAMA_ARTIKALA(ByVal IN_OBJ As cls_izvj_Fin_GRUPE_ARTIKALA)
        Try


            enum_FinRepData = Enum_FinReport_Data.GRUPE_ARTIKALA
            varCurrentObj_Fin_Po_Grupama_Artikala = IN_OBJ

            lbl_uk_broj_racuna.Text = IN_OBJ.UkupanBrojRacuna
            lbl_pocetni_racun.Text = IN_OBJ.PocetniRacunFull
            lbl_zavrsni_racun.Text = IN_OBJ.ZavrsniRacunFull
            lbl_dnevni_polog.Text = IN_OBJ.DnevniPolog.ToString("####,##0.00")
            lbl_stanje_gotovine.Text = IN_OBJ.UkupnoUKasi.ToString("####,##0.00")
            lbl_osnovica.Text = IN_OBJ.tot_OSNOVICA.ToString("####,##0.00")
            lbl_pdv.Text = IN_OBJ.tot_PDV.ToString("####,##0.00")
            lbl_pnp.Text = IN_OBJ.tot_PNP.ToString("####,##0.00")
            lbl_ukupno.Text = IN_OBJ.tot_TOTAL.ToString("####,##0.00")
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3475014" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same sequence for the VRSTE_PLACANJA kind. The chart reads
    ''' Promet_PO_NACINU_PLACANJA_DETAILS_DTable from this object and names entries by np_name.
    ''' </summary>
    Public Sub SetData_FINANC_PO_VRSTAMA_PLACANJA(ByVal IN_OBJ As cls_izvj_Fin_VRSTE_PLACANJA)
        Try


            enum_FinRepData = Enum_FinReport_Data.VRSTE_PLACANJA
            varCurrentObj_Fin_Po_Vrstama_Placanja = IN_OBJ


            lbl_uk_broj_racuna.Text = IN_OBJ.UkupanBrojRacuna
            lbl_pocetni_racun.Text = IN_OBJ.PocetniRacunFull
            lbl_zavrsni_racun.Text = IN_OBJ.ZavrsniRacunFull
            lbl_dnevni_polog.Text = IN_OBJ.DnevniPolog.ToString("####,##0.00")
            lbl_stanje_gotovine.Text = IN_OBJ.UkupnoUKasi.ToString("####,##0.00")
            lbl_osnovica.Text = IN_OBJ.tot_OSNOVICA.ToString("####,##0.00")
            lbl_pdv.Text = IN_OBJ.tot_PDV.ToString("####,##0.00")
            lbl_pnp.Text = IN_OBJ.tot_PNP.ToString("####,##0.00")
            lbl_ukupno.Text = IN_OBJ.tot_TOTAL.ToString("####,##0.00")
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3475015" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same sequence for VRSTE_PLACANJA_POREZI. The object is kept in its own field,
    ''' separate from the VRSTE_PLACANJA object, so loading one does not replace the other's data.
    ''' Only the value of enum_FinRepData decides which of the two the chart shows.
    ''' </summary>
    Public Sub SetData_FINANC_PO_VRSTAMA_PLACANJA_POREZI(ByVal IN_OBJ As cls_izvj_Fin_VRSTE_PLACANJA_POREZI)
        Try


            enum_FinRepData = Enum_FinReport_Data.VRSTE_PLACANJA_POREZI
            varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi = IN_OBJ


            lbl_uk_broj_racuna.Text = IN_OBJ.UkupanBrojRacuna
            lbl_pocetni_racun.Text = IN_OBJ.PocetniRacunFull
            lbl_zavrsni_racun.Text = IN_OBJ.ZavrsniRacunFull
            lbl_dnevni_polog.Text = IN_OBJ.DnevniPolog.ToString("####,##0.00")
            lbl_stanje_gotovine.Text = IN_OBJ.UkupnoUKasi.ToString("####,##0.00")
            lbl_osnovica.Text = IN_OBJ.tot_OSNOVICA.ToString("####,##0.00")
            lbl_pdv.Text = IN_OBJ.tot_PDV.ToString("####,##0.00")
            lbl_pnp.Text = IN_OBJ.tot_PNP.ToString("####,##0.00")
            lbl_ukupno.Text = IN_OBJ.tot_TOTAL.ToString("####,##0.00")
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34565415" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same sequence for the KASE kind. A later chart redraw reads
    ''' Promet_PO_KASAMA_DTable from this object and names slices or bars by ks_name.
    ''' </summary>
    Public Sub SetData_FINANC_PO_KASAMA(ByVal IN_OBJ As cls_izvj_Fin_KASE)
        Try


            enum_FinRepData = Enum_FinReport_Data.KASE
            varCurrentObj_Fin_Po_Kasama = IN_OBJ

            lbl_uk_broj_racuna.Text = IN_OBJ.UkupanBrojRacuna
            lbl_pocetni_racun.Text = IN_OBJ.PocetniRacunFull
            lbl_zavrsni_racun.Text = IN_OBJ.ZavrsniRacunFull
            lbl_dnevni_polog.Text = IN_OBJ.DnevniPolog.ToString("####,##0.00")
            lbl_stanje_gotovine.Text = IN_OBJ.UkupnoUKasi.ToString("####,##0.00")
            lbl_osnovica.Text = IN_OBJ.tot_OSNOVICA.ToString("####,##0.00")
            lbl_pdv.Text = IN_OBJ.tot_PDV.ToString("####,##0.00")
            lbl_pnp.Text = IN_OBJ.tot_PNP.ToString("####,##0.00")
            lbl_ukupno.Text = IN_OBJ.tot_TOTAL.ToString("####,##0.00")
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3475016" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub
End Class
