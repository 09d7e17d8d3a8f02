' Sets up the texts and state of a partial UserControl_KONOBAR_PC and loads a bill into it.
' SetAllStaticStrings fills the fixed label captions from language strings and licence settings.
' INIT_BaseOnUserSettings then puts the F11/F12 hints from the two custom options in front of
' lbl_F_option_3, so it must run after SetAllStaticStrings or its prefix is overwritten.
' START_WORK binds a cls_main_OTVORENI_RACUN, fills the header labels and recalculates totals.
' ReDisplay_TotalValues shows the totals and uses PopustDisplay_ColorFlag to switch label styling
' only when the discount state changes.
Imports System.Management
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Partial Public Class UserControl_KONOBAR_PC
	Inherits System.Windows.Forms.UserControl

	Friend WithEvents lbl_plavo_ZalnoNor_server As Infragistics.Win.Misc.UltraLabel

#Region "Initialize GUI"

    ''' <summary>
    ''' Uses only configuration and language strings, so it can be called again whenever settings
    ''' change. Any exception is logged and swallowed, which can leave lbl_F_option_3 with its older
    ''' text.
    ''' </summary>
    Public Sub INIT_BaseOnUserSettings()
        Try

            ' Single-line nested If: the first Else belongs to the inner If and the second Else to
            ' the outer one. The label is visible only when both var_PROGRAM_USE_NARUDZBA and
            ' var_CONFIG_SLIJEDOVI are True.
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True Then If varConfig_RAD_NARUDZBE.var_CONFIG_SLIJEDOVI = True Then lbl_current_slijed.Visible = True Else lbl_current_slijed.Visible = False Else lbl_current_slijed.Visible = False

            ' Each recognised CustomOption_1_Enum value becomes "F11 - " plus its caption. Any
            ' value not listed, such as an unset option, leaves the string empty and adds no F11
            ' hint.
            Dim CustOptBase As String = ""
            Select Case mod_CONFIGURATION.varConfig_CUSTOM_OPTIONS.CustomOption_1_Enum
                Case Enum_CUSTOM_OPTIONS.KALKULATOR
                    CustOptBase = "F11 - " & str_F_KALKULATOR
                Case Enum_CUSTOM_OPTIONS.LADICA
                    CustOptBase = "F11 - " & str_F_LADICA
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_VRSTE_PLACANJA1
                    CustOptBase = "F11 - " & str_F_ZAKLJUCAK_VRSTE_PLACANJA
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_GOTOVINA
                    CustOptBase = "F11 - " & str_F_ZAKLJUCAK_GOTOVINA
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KARTICE
                    CustOptBase = "F11 - " & str_F_ZAKLJUCAK_KARTICE
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KONZUMACIJE
                    CustOptBase = "F11 - " & str_F_ZAKLJUCAK_KONZUMACIJE
                Case Enum_CUSTOM_OPTIONS.POPUST_RACUN
                    CustOptBase = "F11 - " & str_F_POPUST_NA_RACUN
                Case Enum_CUSTOM_OPTIONS.POPUST_STAVKA
                    CustOptBase = "F11 - " & str_F_POPUST_NA_STAVKU
                Case Enum_CUSTOM_OPTIONS.NAPOMENA_STAVKA
                    CustOptBase = "F11 - " & str_F_NAPOMENA_STAVKA
                Case Enum_CUSTOM_OPTIONS.RACUN_NAPOMENA
                    CustOptBase = "F11 - " & str_F_RACUN_NAPOMENA
                Case Enum_CUSTOM_OPTIONS.CIJENA_ARTIKLA
                    CustOptBase = "F11 - " & str_F_CIJENA_ARTIKLA
                Case Enum_CUSTOM_OPTIONS.UCITAVANJE_POPUSTNIH_CIJENA
                    CustOptBase = "F11 - " & str_F_POPUSTNE_CIJENE
                Case Enum_CUSTOM_OPTIONS.IZVJESTAJI
                    CustOptBase = "F11 - " & str_F_IZVJESTAJI
                Case Enum_CUSTOM_OPTIONS.PONUDE
                    CustOptBase = "F11 - " & str_F_PONUDE
                Case Enum_CUSTOM_OPTIONS.TVRTKE
                    CustOptBase = "F11 - " & str_F_TVRTKE
                Case Enum_CUSTOM_OPTIONS.FISKALIZACIJA
                    CustOptBase = "F11 - " & str_F_FISKALIZACIJA

                Case Enum_CUSTOM_OPTIONS.VAGA_KOLICINA
                    CustOptBase = "F11 - " & str_F_KOLICINA_SA_VAGE

                Case Enum_CUSTOM_OPTIONS.SLIJEDOVI
                    CustOptBase = "F11 - " & str_F_SLIJEDOVI
                Case Enum_CUSTOM_OPTIONS.UKUPNA_NARUDZBA
                    CustOptBase = "F11 - " & str_F_UKUPNA_NARUDZBA
                Case Enum_CUSTOM_OPTIONS.NARUDZBA_PONISTAVANJE_ALL
                    CustOptBase = "F11 - " & str_F_NARUDZBA_PONISTI_ALL
                Case Enum_CUSTOM_OPTIONS.LISTA_STOLOVA
                    CustOptBase = "F11 - " & str_F_LISTA_STOLOVA
                Case Enum_CUSTOM_OPTIONS.OSTATAK_ZA_VRACANJE
                    CustOptBase = "F11 - " & str_F_OSTATAK_ZA_VRACANJE
                Case Enum_CUSTOM_OPTIONS.NAPOJNICE
                    CustOptBase = "F11 - " & str_F_NAPOJNICE
            End Select
            ' The four-space separator is added only after a real F11 hint. If F12 then matches
            ' nothing, the trailing spaces are removed by the Trim below.
            If CustOptBase <> "" Then CustOptBase = CustOptBase & "    "
            ' Same mapping for the second option, appended as "F12 - " plus its caption. The list
            ' of cases must be kept in step with the F11 block above.
            Select Case mod_CONFIGURATION.varConfig_CUSTOM_OPTIONS.CustomOption_2_Enum
                Case Enum_CUSTOM_OPTIONS.KALKULATOR
                    CustOptBase = CustOptBase & "F12 - " & str_F_KALKULATOR
                Case Enum_CUSTOM_OPTIONS.LADICA
                    CustOptBase = CustOptBase & "F12 - " & str_F_LADICA
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_VRSTE_PLACANJA1
                    CustOptBase = CustOptBase & "F12 - " & str_F_ZAKLJUCAK_VRSTE_PLACANJA
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_GOTOVINA
                    CustOptBase = CustOptBase & "F12 - " & str_F_ZAKLJUCAK_GOTOVINA
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KARTICE
                    CustOptBase = CustOptBase & "F12 - " & str_F_ZAKLJUCAK_KARTICE
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KONZUMACIJE
                    CustOptBase = CustOptBase & "F12 - " & str_F_ZAKLJUCAK_KONZUMACIJE
                Case Enum_CUSTOM_OPTIONS.POPUST_RACUN
                    CustOptBase = CustOptBase & "F12 - " & str_F_POPUST_NA_RACUN
                Case Enum_CUSTOM_OPTIONS.POPUST_STAVKA
                    CustOptBase = CustOptBase & "F12 - " & str_F_POPUST_NA_STAVKU
                Case Enum_CUSTOM_OPTIONS.NAPOMENA_STAVKA
                    CustOptBase = CustOptBase & "F12 - " & str_F_NAPOMENA_STAVKA
                Case Enum_CUSTOM_OPTIONS.RACUN_NAPOMENA
                    CustOptBase = CustOptBase & "F12 - " & str_F_RACUN_NAPOMENA
                Case Enum_CUSTOM_OPTIONS.CIJENA_ARTIKLA
                    CustOptBase = CustOptBase & "F12 - " & str_F_CIJENA_ARTIKLA
                Case Enum_CUSTOM_OPTIONS.UCITAVANJE_POPUSTNIH_CIJENA
                    CustOptBase = CustOptBase & "F12 - " & str_F_POPUSTNE_CIJENE
                Case Enum_CUSTOM_OPTIONS.IZVJESTAJI
                    CustOptBase = CustOptBase & "F12 - " & str_F_IZVJESTAJI
                Case Enum_CUSTOM_OPTIONS.PONUDE
                    CustOptBase = CustOptBase & "F12 - " & str_F_PONUDE
                Case Enum_CUSTOM_OPTIONS.TVRTKE
                    CustOptBase = CustOptBase & "F12 - " & str_F_TVRTKE
                Case Enum_CUSTOM_OPTIONS.FISKALIZACIJA
                    CustOptBase = CustOptBase & "F12 - " & str_F_FISKALIZACIJA

                Case Enum_CUSTOM_OPTIONS.VAGA_KOLICINA
                    CustOptBase = CustOptBase & "F12 - " & str_F_KOLICINA_SA_VAGE

                Case Enum_CUSTOM_OPTIONS.SLIJEDOVI
                    CustOptBase = CustOptBase & "F12 - " & str_F_SLIJEDOVI
                Case Enum_CUSTOM_OPTIONS.UKUPNA_NARUDZBA
                    CustOptBase = CustOptBase & "F12 - " & str_F_UKUPNA_NARUDZBA
                Case Enum_CUSTOM_OPTIONS.NARUDZBA_PONISTAVANJE_ALL
                    CustOptBase = CustOptBase & "F12 - " & str_F_NARUDZBA_PONISTI_ALL
                Case Enum_CUSTOM_OPTIONS.LISTA_STOLOVA
                    CustOptBase = CustOptBase & "F12 - " & str_F_LISTA_STOLOVA
                Case Enum_CUSTOM_OPTIONS.OSTATAK_ZA_VRACANJE
                    CustOptBase = CustOptBase & "F12 - " & str_F_OSTATAK_ZA_VRACANJE
                Case Enum_CUSTOM_OPTIONS.NAPOJNICE
                    CustOptBase = CustOptBase & "F12 - " & str_F_NAPOJNICE
            End Select
            ' Trim drops any dangling separator. For example, with no F11 option and F12 =
            ' KALKULATOR the label reads "F12 - " & str_F_KALKULATOR & "    " &
            ' str_UC_Konobar_Foptions_3. With neither option set, the text is four spaces followed
            ' by the base string.
            lbl_F_option_3.Text = CustOptBase.Trim & "    " & str_UC_Konobar_Foptions_3

        Catch ex As Exception
            ' Each method logs under its own fixed numeric prefix, so the log shows which routine
            ' failed.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119770001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Assigning these Text values raises TextChanged on lbl_ObjectType and lbl_ObjectName, which
    ''' runs lbl_ALL_Resize and refits their fonts.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            ' Ampersands are doubled so a configured name containing "&" shows the character
            ' itself instead of treating it as a mnemonic marker.
            lbl_ObjectType.Text = varConfig_LICENCE_WORK.str_CONFIG_ObjectType.Replace("&", "&&")
            lbl_plavo_BluePOS_server.Text = str_UC_Konobar_LblStat_PlavoInfo
            lbl_ObjectName.Text = varConfig_LICENCE_WORK.str_CONFIG_ObjectName.Replace("&", "&&")
            lbl_discount_stat.Text = str_PT_POPUST
            lbl_iznos_bez_popusta_static.Text = str_UC_Konobar_LblStat_IZNOS_BEZ_POPUSTA
            lbl_kon_static.Text = str_UC_Konobar_LblStat_KONOBAR
            lbl_table_static.Text = str_UC_Konobar_LblStat_STOL
            lbl_pdv_static.Text = str_UC_Konobar_LblStat_PDV
            lbl_pnp_static.Text = str_UC_Konobar_LblStat_PNP
            lbl_napomena_static.Text = str_UC_Konobar_LblStat_NAPOMENA
            lbl_pred_racun_broj_stat.Text = str_UC_Konobar_LblStat_PREDHODNI_RACUN
            lbl_pred_racun_iznos_stat.Text = str_UC_Konobar_LblStat_IZNOS_PR_RACUNA
            lbl_F_option_1.Text = str_UC_Konobar_Foptions_1
            lbl_F_option_2.Text = str_UC_Konobar_Foptions_2
            ' Resets to the bare base caption, which removes any F11/F12 prefix that
            ' INIT_BaseOnUserSettings added earlier.
            lbl_F_option_3.Text = str_UC_Konobar_Foptions_3
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119770002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The activity log entry is written first. If InObj is Nothing, the exception is caught and
    ''' logged, and no label or grid is updated. Is_AutoLogin is not read here.
    ''' </summary>
    Public Sub START_WORK(ByVal InObj As cls_main_OTVORENI_RACUN, ByVal Is_AutoLogin As Boolean)
        Try
            ' The "####,##0.00" format always gives two decimals and group separators from the
            ' current culture. For example, 1234.5 becomes "1,234.50" and 0 becomes "0.00".
            mod_LOG_POVIJEST_AKTIVNOSTI.mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.KONOBAR_LOGIN, "Logiranje konobara", InObj.Stol_Name & ", Iznos: " & InObj.Total_Ukupno.ToString("####,##0.00") & ".")
            ' v_Current_RACUN must be set before ReDisplay_TotalValues and the grid helpers below,
            ' because they read it.
            v_Current_RACUN = InObj

            ' A Konobar_ID of -1 is treated as no waiter on the bill, so both the caption and the
            ' value label are hidden and cleared.
            If Not v_Current_RACUN.Konobar_ID = -1 Then
                lbl_kon_static.Visible = True : lbl_kon.Visible = True
                lbl_kon.Text = v_Current_RACUN.Konobar_Name
            Else
                lbl_kon_static.Visible = False : lbl_kon.Visible = False
                lbl_kon.Text = ""
            End If

            ' Stol_ID uses the same -1 rule for a bill without a table.
            If Not v_Current_RACUN.Stol_ID = -1 Then
                lbl_table_static.Visible = True : lbl_table.Visible = True
                lbl_table.Text = v_Current_RACUN.Stol_Number
            Else
                lbl_table_static.Visible = False : lbl_table.Visible = False
                lbl_table.Text = ""
            End If

            ' The note label pair is shown only when Napomena has text. Otherwise the old text is
            ' cleared, so a previous bill's note does not stay on screen.
            If Me.v_Current_RACUN.Napomena <> "" AndAlso Me.v_Current_RACUN.Napomena IsNot Nothing Then
                Me.lbl_napomena_static.Visible = True : Me.lbl_napomena.Visible = True
                Me.lbl_napomena.Text = v_Current_RACUN.Napomena
            Else
                Me.lbl_napomena_static.Visible = False : Me.lbl_napomena.Visible = False
                Me.lbl_napomena.Text = ""
            End If

            ' The grid is bound to the bill's own Stavke_DView, so rows shown and edited in the
            ' grid are that view's rows.
            Me.UltraGrid_Main.DataSource = Me.v_Current_RACUN.Stavke_DView

            ' Totals are recalculated before being shown, so the labels reflect the bound items
            ' and not values left from earlier.
            v_Current_RACUN.Recalculate_TOTALS()
            ReDisplay_TotalValues()

            ' The current sequence fields are reset on every start. When sequences are off or have
            ' no default, the name and mark stay empty and the priority stays 0.
            var_Cur_Slijed_Name = ""
            var_Cur_Slijed_Oznaka = ""
            var_Cur_Slijed_Priority = 0
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True Then
                If varConfig_RAD_NARUDZBE.var_CONFIG_SLIJEDOVI = True Then
                    If varConfig_RAD_NARUDZBE.var_CONFIG_SLIJEDOVI_DEFAULTNI_SLIJED = True Then
                        ' Row 0 of var_DTable_SLIJEDOVI is taken as the default sequence, so the
                        ' row order of that table decides which one is chosen. An empty table
                        ' shows the caption followed by str_UC_Konobar_LblStat_NIJE_DEFINIRAN.
                        If var_DTable_SLIJEDOVI.Rows.Count <> 0 Then
                            var_Cur_Slijed_Priority = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(var_DTable_SLIJEDOVI.Rows(0)("ns_priority")))
                            var_Cur_Slijed_Name = mod_convert_data_DB_To_APP_Get_TEXT(var_DTable_SLIJEDOVI.Rows(0)("ns_naziv_long"))
                            var_Cur_Slijed_Oznaka = mod_convert_data_DB_To_APP_Get_TEXT(var_DTable_SLIJEDOVI.Rows(0)("ns_naziv_short"))

                            lbl_current_slijed.Visible = True
                            lbl_current_slijed.Text = str_UC_Konobar_LblStat_TRENUTNI_SLIJED & " " & var_Cur_Slijed_Name
                        Else
                            lbl_current_slijed.Visible = True
                            lbl_current_slijed.Text = str_UC_Konobar_LblStat_TRENUTNI_SLIJED & " " & str_UC_Konobar_LblStat_NIJE_DEFINIRAN
                        End If
                    Else
                        lbl_current_slijed.Visible = True
                        lbl_current_slijed.Text = str_UC_Konobar_LblStat_TRENUTNI_SLIJED & " " & str_UC_Konobar_LblStat_NIJE_DEFINIRAN
                    End If
                Else
                    lbl_current_slijed.Text = ""
                    lbl_current_slijed.Visible = False
                End If
            Else
                lbl_current_slijed.Text = ""
                lbl_current_slijed.Visible = False
            End If

            ' Row colouring by order state runs only under the var_PROGRAM_USE_NARUDZBA licence
            ' flag, after the grid has been bound.
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True Then UltraGrid_Main_SET_ROW_COLORS_BASED_ON_NARUDZBA()

            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
            ' The customer display gets the new total in the same format as the total label.
            DisplayKupacObj.DISPLAY_TEXT_UPDOWN2("", mod_LANGUAGE_NEW.str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))

            ' Runs last, once the grid has its data source and the totals are known.
            UltraGrid_Main_NEW_ROW_CELL()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119770003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Every call rewrites the value texts. The label styles and visibility change only when
    ''' PopustDisplay_ColorFlag differs from the current state: 1 means styled with no discount, 2
    ''' means styled with a discount.
    ''' </summary>
    Private Sub ReDisplay_TotalValues()
        Try
            lbl_Price_BezPopusta.Text = v_Current_RACUN.Total_Bez_Popusta.ToString("####,##0.00")
            lbl_PDV_total.Text = v_Current_RACUN.Total_PDV.ToString("####,##0.00")
            lbl_PNP_total.Text = v_Current_RACUN.Total_PNP.ToString("####,##0.00")
            lbl_TotalPrice.Text = v_Current_RACUN.Total_Ukupno.ToString("####,##0.00")

            ' These texts are written before the discount check. In the no-discount state they
            ' stay hidden, and they are cleared only when switching into that state.
            lbl_discount.Text = v_Current_RACUN.Total_Popust_Postotak.ToString("####,##0.00") & " %"
            lbl_Price_BezPopusta.Text = v_Current_RACUN.Total_Bez_Popusta.ToString("####,##0.00")

            ' Equal totals mean no discount applies. For example, Total_Bez_Popusta 100.00 and
            ' Total_Ukupno 90.00 take the Else branch, set the flag to 2 and show the discount
            ' labels.
            If v_Current_RACUN.Total_Bez_Popusta = v_Current_RACUN.Total_Ukupno Then
                ' Leaving early also skips Application.DoEvents, so a repaint is forced only when
                ' the styling actually changes.
                If PopustDisplay_ColorFlag = 1 Then Exit Sub
                PopustDisplay_ColorFlag = 1
                SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_discount)
                SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_Price_BezPopusta)
                SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_kon)
                SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_table)
                SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_napomena)
                SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_PDV_total)
                SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_PNP_total)
                SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_TotalPrice)
                lbl_discount_stat.Visible = False
                lbl_iznos_bez_popusta_static.Visible = False
                lbl_discount.Visible = False
                lbl_Price_BezPopusta.Visible = False
                lbl_discount.Text = ""
                lbl_Price_BezPopusta.Text = ""
            Else
                If PopustDisplay_ColorFlag = 2 Then Exit Sub
                PopustDisplay_ColorFlag = 2
                SET_GUI_UC_ULTRA_LABEL_POPUST(lbl_discount)
                SET_GUI_UC_ULTRA_LABEL_POPUST(lbl_Price_BezPopusta)
                SET_GUI_UC_ULTRA_LABEL_POPUST(lbl_kon)
                SET_GUI_UC_ULTRA_LABEL_POPUST(lbl_table)
                SET_GUI_UC_ULTRA_LABEL_POPUST(lbl_napomena)
                SET_GUI_UC_ULTRA_LABEL_POPUST(lbl_PDV_total)
                SET_GUI_UC_ULTRA_LABEL_POPUST(lbl_PNP_total)
                SET_GUI_UC_ULTRA_LABEL_POPUST(lbl_TotalPrice)
                lbl_discount_stat.Visible = True
                lbl_iznos_bez_popusta_static.Visible = True
                lbl_discount.Visible = True
                lbl_Price_BezPopusta.Visible = True
            End If
            ' Processes pending window messages so the restyled labels repaint at once. This can
            ' also run other queued events before the method returns.
            Application.DoEvents()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119770004" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' One handler serves both labels. It picks the target by the control's Name string, so
    ''' renaming either label stops its font refit. The size passed is 24 for lbl_ObjectType and 34
    ''' for lbl_ObjectName.
    ''' </summary>
    Private Sub lbl_ALL_Resize(sender As Object, e As EventArgs) Handles lbl_ObjectName.TextChanged, lbl_ObjectType.TextChanged, lbl_ObjectType.Resize, lbl_ObjectName.Resize
        Try
            Dim prwObj As UltraLabel = CType(sender, Infragistics.Win.Misc.UltraLabel)
            Select Case prwObj.Name
                Case "lbl_ObjectType"
                    mod_public_Update_LabelFont_ToFit(lbl_ObjectType, 24)
                Case "lbl_ObjectName"
                    mod_public_Update_LabelFont_ToFit(lbl_ObjectName, 34)
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119770005" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
