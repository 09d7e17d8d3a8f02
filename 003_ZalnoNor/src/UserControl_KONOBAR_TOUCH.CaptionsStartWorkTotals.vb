' Sets up and refreshes the waiter touch screen for one open bill: it fills the fixed captions,
' clears the value labels, loads a bill and redraws the totals panel. START_WORK stores the passed
' bill in the shared v_Current_RACUN, binds its item view to the grid and recalculates it, then
' calls ReDisplay_TotalValues, which reads v_Current_RACUN, so the bill must be stored first.
' ReDisplay_TotalValues switches between a plain look and a discount look and records which one is
' applied in PopustDisplay_ColorFlag. Each method catches its exceptions and writes them to the
' error log under its own numeric code instead of rethrowing.
Imports BluePOS.mod_CONFIGURATION
Imports BluePOS.mod_CONSTANTS
Imports BluePOS.mod_LANGUAGE
Imports BluePOS.mod_LANGUAGE_NEW
Imports BluePOS.mod_STARTUP
Imports BluePOS.mod_KONOBAR
Imports BluePOS.mod_LOG_ERRORS
Imports BluePOS.mod_LOG_POVIJEST_AKTIVNOSTI
Imports BluePOS.mod_DISPLAY_KUPAC
Imports BluePOS.mod_PUBLIC_VARIABLES
Imports BluePOS.mod_PUBLIC_FUNCTIONS
Imports BluePOS.mod_CONVERT_DATA
Imports BluePOS.mod_ULTRAGRID_MAIN

Partial Public Class UserControl_KONOBAR_TOUCH
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Copies the localized caption strings from the language module onto labels and buttons; it
    ''' must run again after a language change for new captions to appear.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            ' Ampersands are doubled, the usual Windows Forms escape, so a name such as "A & B"
            ' shows the ampersand itself instead of treating it as a mnemonic marker.
            lbl_ObjectType.Text = varConfig_LICENCE_WORK.str_CONFIG_ObjectType.Replace("&", "&&")
            lbl_ObjectName.Text = varConfig_LICENCE_WORK.str_CONFIG_ObjectName.Replace("&", "&&")
            lbl_Kon_Static.Text = str_UC_Konobar_LblStat_KONOBAR
            lbl_table_static.Text = str_UC_Konobar_LblStat_STOL
            lbl_discount_stat.Text = str_PT_POPUST
            lbl_iznos_bez_popusta_static.Text = str_UC_Konobar_LblStat_IZNOS_BEZ_POPUSTA
            lbl_pdv_static.Text = str_UC_Konobar_LblStat_PDV
            lbl_pnp_static.Text = str_UC_Konobar_LblStat_PNP
            lbl_bottom_right_1.Text = str_UC_Konobar_LblStat_PlavoInfo_1
            lbl_bottom_right_2.Text = str_UC_Konobar_LblStat_PlavoInfo_2

            btn_list_UNOS_SIFRE.Text = str_UC_Konobar_Btn_UNOS_SIFRE
            btn_list_UNOS_ARTIKLA.Text = str_UC_Konobar_Btn_DODAJ_ARTIKAL
            btn_list_BRISI_STAVKU.Text = str_UC_Konobar_Btn_BRISI_STAVKU
            btn_list_BRISI_SVE_STAVKE.Text = str_UC_Konobar_Btn_BRISI_SVE_STAVKE
            btn_list_NAPOMENA_NARUDZBA.Text = str_UC_Konobar_Btn_NAPOMENA_ZA_NARUDZBU
            btn_list_POPUST_NA_STAVKU.Text = str_UC_Konobar_Btn_ARTIKAL_POPUST
            btn_list_CIJENA_STAVKE.Text = str_UC_Konobar_Btn_CIJENA_ARTIKLA
            btn_list_KOL.Text = str_UC_Konobar_Btn_KOL

            ' The second set of list buttons gets exactly the same captions as the first set.
            btn_list_UNOS_SIFRE_2.Text = str_UC_Konobar_Btn_UNOS_SIFRE
            btn_list_UNOS_ARTIKLA_2.Text = str_UC_Konobar_Btn_DODAJ_ARTIKAL
            btn_list_BRISI_STAVKU_2.Text = str_UC_Konobar_Btn_BRISI_STAVKU
            btn_list_BRISI_SVE_STAVKE_2.Text = str_UC_Konobar_Btn_BRISI_SVE_STAVKE
            btn_list_NAPOMENA_NARUDZBA_2.Text = str_UC_Konobar_Btn_NAPOMENA_ZA_NARUDZBU
            btn_list_POPUST_NA_STAVKU_2.Text = str_UC_Konobar_Btn_ARTIKAL_POPUST
            btn_list_CIJENA_STAVKE_2.Text = str_UC_Konobar_Btn_CIJENA_ARTIKLA
            btn_list_KOL_2.Text = str_UC_Konobar_Btn_KOL

            btn_main_CUSTOM_1.Text = str_UC_Konobar_Btn_O_PROGRAMU
            btn_main_CUSTOM_2.Text = str_UC_Konobar_Btn_OTVORI_LADICU
            btn_main_CUSTOM_3.Text = str_UC_Konobar_Btn_POPUST_NA_RACUN
            btn_main_CUSTOM_4.Text = str_UC_Konobar_Btn_NAPOJNICE
            btn_main_POVRATAK.Text = str_UC_Konobar_Btn_IZLAZ_IZ_RACUNA
            btn_main_IZBORNIK.Text = str_UC_Konobar_Btn_IZBORNIK
            btn_main_AKCIJE.Text = str_UC_Konobar_Btn_AKCIJE
            btn_main_NARUDZBA.Text = str_UC_Konobar_Btn_NARUDZBA
            btn_main_NARUDZBA_OPCIJE.Text = str_UC_Konobar_Btn_NARUDZBA_OPCIJE
            ' These two lines overwrite the captions given to CUSTOM_3 and CUSTOM_4 a few lines
            ' above, so the captions set here are the ones that remain.
            btn_main_CUSTOM_3.Text = str_UC_Konobar_Btn_NAPOJNICE
            btn_main_CUSTOM_4.Text = str_UC_Konobar_Btn_POPUST
            btn_main_ZAKLJUCAK_OPCIJE.Text = str_UC_Konobar_Btn_ZAKLJUCAK_OPCIJE
            btn_main_ZAKLJUCAK.Text = str_UC_Konobar_Btn_ZAKLJUCAK

        Catch ex As Exception
            mod_log_ErrorFileWrite("25011976003" & vbCrLf & ex.ToString)

        End Try

    End Sub


    ''' <summary>
    ''' Blanks only the value labels; static captions, visibility, colours and fonts are left as
    ''' they are.
    ''' </summary>
    Public Sub ResetAllLabels()
        Try

            lbl_kon.Text = ""
            lbl_table.Text = ""
            lbl_date.Text = ""
            lbl_Time.Text = ""
            lbl_discount.Text = ""
            lbl_Price_BezPopusta.Text = ""
            lbl_napomena.Text = ""
            lbl_PDV_total.Text = ""
            lbl_PNP_total.Text = ""
            lbl_TotalPrice.Text = ""

        Catch ex As Exception
            mod_log_ErrorFileWrite("25011976004" & vbCrLf & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Opens the given bill on screen. Is_AutoLogin is accepted but not read in this method.
    ''' </summary>
    Public Sub START_WORK(ByVal InObj As cls_main_OTVORENI_RACUN, ByVal Is_AutoLogin As Boolean)

        Try

            ' Logs the waiter login with the table name and the bill total; "####,##0.00" renders
            ' 1234.5 as "1,234.50" using the current culture's separators.
            mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.KONOBAR_LOGIN, "Logiranje konobara", InObj.Stol_Name & ", Iznos: " & InObj.Total_Ukupno.ToString("####,##0.00") & ".")

            ' From here on every other method of this control works on this bill through
            ' v_Current_RACUN.
            v_Current_RACUN = InObj
            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False

            ' An ID of -1 means no waiter is attached, so both the caption and the value label are
            ' hidden.
            If (v_Current_RACUN.Konobar_ID <> -1) Then
                lbl_Kon_Static.Visible = True
                lbl_kon.Visible = True
                lbl_kon.Text = v_Current_RACUN.Konobar_Name
            Else
                lbl_Kon_Static.Visible = False
                lbl_kon.Visible = False
                lbl_kon.Text = ""
            End If

            If (v_Current_RACUN.Stol_ID <> -1) Then
                lbl_table_static.Visible = True
                lbl_table.Visible = True
                lbl_table.Text = CStr(v_Current_RACUN.Stol_Number)
            Else
                lbl_table_static.Visible = False
                lbl_table.Visible = False
                lbl_table.Text = ""
            End If

            ' VB compares a Nothing string as equal to "", so a null note also takes the Else
            ' branch without error even though And evaluates both operands.
            If ((v_Current_RACUN.Napomena <> "" And v_Current_RACUN.Napomena IsNot Nothing)) Then
                lbl_napomena.Visible = True
                lbl_napomena.Text = v_Current_RACUN.Napomena
            Else
                lbl_napomena.Visible = False
                lbl_napomena.Text = ""
            End If

            ' The grid is bound to the bill's item view before totals are recalculated and shown,
            ' so the labels reflect the same rows the grid displays.
            UltraGrid_Main.DataSource = v_Current_RACUN.Stavke_DView
            v_Current_RACUN.Recalculate_TOTALS()
            ReDisplay_TotalValues()

            If (varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True) Then
                ' Row colouring by order state is applied only when the order feature is licensed.
                UltraGrid_Main_SET_ROW_COLORS_BASED_ON_NARUDZBA()
            End If

            mod_ultra_grid_SelectRow_Last(UltraGrid_Main)

            ' The current sequence is cleared first so a previous bill's sequence never carries
            ' over when no default applies.
            var_Cur_Slijed_Name = ""
            var_Cur_Slijed_Oznaka = ""
            var_Cur_Slijed_Priority = 0

            ' The grid caption names a sequence only when ordering and sequences are both enabled;
            ' with a default sequence and at least one row, the first table row becomes current,
            ' otherwise the caption says none is defined, and with ordering or sequences off it is
            ' empty.
            If (varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True) Then
                If (varConfig_RAD_NARUDZBE.var_CONFIG_SLIJEDOVI = True) Then
                    If (varConfig_RAD_NARUDZBE.var_CONFIG_SLIJEDOVI_DEFAULTNI_SLIJED = True) Then
                        If var_DTable_SLIJEDOVI.Rows.Count <> 0 Then

                            ' Row 0 is taken as the default, so the row order of
                            ' var_DTable_SLIJEDOVI decides which sequence starts active.
                            var_Cur_Slijed_Priority = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(var_DTable_SLIJEDOVI.Rows(0).Item("ns_priority")))
                            var_Cur_Slijed_Name = mod_convert_data_DB_To_APP_Get_TEXT(var_DTable_SLIJEDOVI.Rows(0).Item("ns_naziv_long"))
                            var_Cur_Slijed_Oznaka = mod_convert_data_DB_To_APP_Get_TEXT(var_DTable_SLIJEDOVI.Rows(0).Item("ns_naziv_short"))

                            UltraGrid_Main.Text = str_UC_Konobar_LblStat_TRENUTNI_SLIJED & " " & var_Cur_Slijed_Name

                        Else

                            UltraGrid_Main.Text = str_UC_Konobar_LblStat_TRENUTNI_SLIJED & " " & str_UC_Konobar_LblStat_NIJE_DEFINIRAN

                        End If
                    Else
                        UltraGrid_Main.Text = str_UC_Konobar_LblStat_TRENUTNI_SLIJED & " " & str_UC_Konobar_LblStat_NIJE_DEFINIRAN
                    End If
                Else
                    UltraGrid_Main.Text = ""
                End If
            Else
                UltraGrid_Main.Text = ""
            End If

            Me.lbl_ObjectName.Select()
            Me.lbl_ObjectName.Focus()

            ' Repaints the control and processes pending window messages before the customer
            ' display is updated below.
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            ' The customer-facing display shows the total label and the formatted bill total.
            DisplayKupacObj.DISPLAY_TEXT_UPDOWN2("", str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))

        Catch ex As Exception
            mod_log_ErrorFileWrite("25011976005" & vbCrLf & ex.ToString)

        End Try

    End Sub


    ''' <summary>
    ''' Writes the current bill's totals into the labels, then applies the plain or discount
    ''' styling.
    ''' </summary>
    Public Sub ReDisplay_TotalValues()

        Try

            lbl_Price_BezPopusta.Text = v_Current_RACUN.Total_Bez_Popusta.ToString("####,##0.00")
            lbl_PDV_total.Text = v_Current_RACUN.Total_PDV.ToString("####,##0.00")
            lbl_PNP_total.Text = v_Current_RACUN.Total_PNP.ToString("####,##0.00")
            lbl_TotalPrice.Text = v_Current_RACUN.Total_Ukupno.ToString("####,##0.00")
            lbl_discount.Text = v_Current_RACUN.Total_Popust_Postotak.ToString("####,##0.00") & " %"
            lbl_Price_BezPopusta.Text = v_Current_RACUN.Total_Bez_Popusta.ToString("####,##0.00")

            ' Equal totals before and after discount mean no discount applies, e.g. 100.00 and
            ' 100.00; 100.00 against 90.00 selects the discount branch, where a 10 percentage
            ' would show as "10.00 %".
            If v_Current_RACUN.Total_Bez_Popusta = v_Current_RACUN.Total_Ukupno Then

                ' Flag 1 means the plain look is already applied; the early exit skips only the
                ' restyling, since the label texts above are already updated, and the discount
                ' labels stay hidden.
                If PopustDisplay_ColorFlag = 1 Then Exit Sub
                PopustDisplay_ColorFlag = 1

                lbl_discount.Appearance.ForeColor = ObjSkin_UC.Panel_Iznosi_ForeColor
                lbl_Price_BezPopusta.Appearance.ForeColor = ObjSkin_UC.Panel_Iznosi_ForeColor
                lbl_napomena.Appearance.ForeColor = ObjSkin_UC.Panel_Iznosi_ForeColor
                lbl_PDV_total.Appearance.ForeColor = ObjSkin_UC.Panel_Iznosi_ForeColor
                lbl_PNP_total.Appearance.ForeColor = ObjSkin_UC.Panel_Iznosi_ForeColor
                lbl_TotalPrice.Appearance.ForeColor = ObjSkin_UC.Panel_Iznosi_ForeColor

                lbl_discount_stat.Visible = False
                lbl_iznos_bez_popusta_static.Visible = False
                lbl_discount.Visible = False
                lbl_Price_BezPopusta.Visible = False

                ' The discount texts just written above are blanked because these labels are
                ' hidden in the plain look.
                lbl_discount.Text = ""
                lbl_Price_BezPopusta.Text = ""

                lbl_TotalPrice.Font = TotalFont_REGULAR

            Else

                ' Flag 2 means the discount look is already applied, so colours, visibility and
                ' font are set only when switching from the other state.
                If PopustDisplay_ColorFlag = 2 Then Exit Sub
                PopustDisplay_ColorFlag = 2

                lbl_discount.Appearance.ForeColor = ObjSkin_UC.Panel_Iznosi_ForeColor_Discount
                lbl_Price_BezPopusta.Appearance.ForeColor = ObjSkin_UC.Panel_Iznosi_ForeColor_Discount
                lbl_napomena.Appearance.ForeColor = ObjSkin_UC.Panel_Iznosi_ForeColor_Discount
                lbl_PDV_total.Appearance.ForeColor = ObjSkin_UC.Panel_Iznosi_ForeColor_Discount
                lbl_PNP_total.Appearance.ForeColor = ObjSkin_UC.Panel_Iznosi_ForeColor_Discount
                lbl_TotalPrice.Appearance.ForeColor = ObjSkin_UC.Panel_Iznosi_ForeColor_Discount

                lbl_discount_stat.Visible = True
                lbl_iznos_bez_popusta_static.Visible = True
                lbl_discount.Visible = True
                lbl_Price_BezPopusta.Visible = True

                lbl_TotalPrice.Font = TotalFont_POPUST


            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("25011976006" & vbCrLf & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Refits the font of the object type and object name labels whenever their size or text
    ''' changes, passing 16 and 26 respectively to the fitting routine.
    ''' </summary>
    Private Sub lbl_ALL_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_ObjectName.Resize, lbl_ObjectName.TextChanged, lbl_ObjectType.Resize, lbl_ObjectType.TextChanged
        Try
            ' DirectCast succeeds because only these two UltraLabel controls are wired to this
            ' handler; any other sender type would throw and be logged.
            Dim tmpCONTROL As Infragistics.Win.Misc.UltraLabel = DirectCast(sender, Infragistics.Win.Misc.UltraLabel)

            ' Dispatch is by the control's Name string, so renaming either label without updating
            ' these cases leaves its font untouched.
            Select Case tmpCONTROL.Name
                Case "lbl_ObjectType"
                    mod_public_Update_LabelFont_ToFit(lbl_ObjectType, 16)
                Case "lbl_ObjectName"
                    mod_public_Update_LabelFont_ToFit(lbl_ObjectName, 26)
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("25011976007" & vbCrLf & ex.ToString)

        End Try
    End Sub


End Class
