' Styles the article edit form and fills its category, drink-group and tax fields with default
' values. Display_GUI passes each label, text box, barcode and button to shared styling helpers,
' then shows or hides the selection buttons depending on the licensed program type. The two
' SetDefault methods load their lookup tables on first use, keep them in form fields, and copy the
' first row into the visible text box and a hidden ID label. Check_All_Taxes_BasedOn_Category
' reads the category ID that SetDefault_KATEGRIJA_ARTIKLA writes, so it must run after it to pick
' the matching PDV and PNP groups. Each method catches every exception and writes it to the error
' log under its own numeric code, so a failure leaves the form partly filled instead of stopping
' it.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinChart
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinDataSource
Imports TechnoRiver.BarcodeDeveloper
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinToolbars
Imports System.Drawing.Color

Partial Public Class frm_Osnovno_ARTIKLI_Item
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the skin's form back colour and the shared mod_GUI_MAIN style to each control group
    ''' in turn, then sets button visibility by program type. The styling calls only change
    ''' appearance, so their order within a group does not matter. A control added to the designer
    ''' stays unstyled until it is also added to the matching group here.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            '==========================================================================================================================================================================================
            '------------> Main Panel
            '==========================================================================================================================================================================================
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            '==========================================================================================================================================================================================
            '------------> Title Labels
            '==========================================================================================================================================================================================

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat3)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat4)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat5)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat6)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat7)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat8)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat9)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat10)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat11)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat12)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat13)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat14)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat15)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat18)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat19)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat20)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat22)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat23)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat24)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat25)

            '==========================================================================================================================================================================================
            '------------> Value Labels
            '==========================================================================================================================================================================================
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_sifra)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_jmj)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_name)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_Type)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_price)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_priceWithDiscount)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_priceWithDiscount_2)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_priceWithDiscount_3)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_index_color)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_index_size)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_drinkGroup)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_articleGroup)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_articleType)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_PNP)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_PDV)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_MjestoIzdavanja)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_barcode)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_opis)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_artikal_aktivan)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_TouchScreenGrupe)

            '==========================================================================================================================================================================================
            '------------> F7-F8-F9 Options
            '==========================================================================================================================================================================================
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_opt_F)

            '==========================================================================================================================================================================================
            '------------> Textbox
            '==========================================================================================================================================================================================
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_sifra)
            ' txt_sifra_kpd and txt_AutoNormativ are styled here but have no matching value label
            ' in the block above, so the two lists are not one-to-one.
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_sifra_kpd)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_jmj)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_name)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_price)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_priceWithDiscount)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_priceWithDiscount_2)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_priceWithDiscount_3)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_index_color)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_index_size)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_Type)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_drinkGroup)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_articleGroup)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_articleType)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_PNP)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_PDV)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_MjestoIzdavanja)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_AutoNormativ)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_barcode)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_opis)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_artikal_aktivan)
            '==========================================================================================================================================================================================
            '------------> Barcode
            '==========================================================================================================================================================================================
            mod_GUI_MAIN.SET_GUI_FORMS_BARCODE(Barcode_RacunNr)
            '==========================================================================================================================================================================================
            '------------> UltraButtons
            '==========================================================================================================================================================================================
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_index_color_Select)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_index_color_Clear)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_index_size_Select)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_index_size_Clear)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Vrsta_Artikala_Select)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Grupa_Pica_Select)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Grupa_Artikala_Select)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Grupa_Artikala_Clear)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Grupa_PDV_Select)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Grupa_PDV_Clear)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Grupa_PNP_Select)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Grupa_PNP_Clear)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_MjestoIzdavanja_Select)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_MjestoIzdavanja_Clear)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Sifra_KPD_Select)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Sifra_KPD_Clear)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_autoNormativ_YES)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_autoNormativ_NO)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_artikal_aktivan_DA)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_artikal_aktivan_NE)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_JMJ_Select)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Type)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_TSGroup_Select)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' Both branches list the same set of buttons with opposite values, plus lab_opt_F,
            ' which is the reverse of the buttons. A PC program type hides every select, clear,
            ' yes/no, OK, Cancel, keyboard and scroll button and shows the F-key options label
            ' instead. Any other program type shows the buttons and hides the label. A new button
            ' must be added to both branches, or it keeps its designer visibility in one of the
            ' two modes.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_index_color_Select.Visible = False
                Me.UltraButton_index_color_Clear.Visible = False
                Me.UltraButton_index_size_Select.Visible = False
                Me.UltraButton_index_size_Clear.Visible = False

                Me.UltraButton_Vrsta_Artikala_Select.Visible = False
                Me.UltraButton_Grupa_Pica_Select.Visible = False
                Me.UltraButton_Grupa_Artikala_Select.Visible = False
                Me.UltraButton_Grupa_Artikala_Clear.Visible = False

                Me.UltraButton_Grupa_PDV_Select.Visible = False
                Me.UltraButton_Grupa_PDV_Clear.Visible = False
                Me.UltraButton_Grupa_PNP_Select.Visible = False
                Me.UltraButton_Grupa_PNP_Clear.Visible = False
                Me.UltraButton_MjestoIzdavanja_Select.Visible = False
                Me.UltraButton_MjestoIzdavanja_Clear.Visible = False
                Me.UltraButton_Sifra_KPD_Select.Visible = False
                Me.UltraButton_Sifra_KPD_Clear.Visible = False
                Me.UltraButton_autoNormativ_YES.Visible = False
                Me.UltraButton_autoNormativ_NO.Visible = False

                Me.UltraButton_artikal_aktivan_DA.Visible = False
                Me.UltraButton_artikal_aktivan_NE.Visible = False

                Me.UltraButton_JMJ_Select.Visible = False
                Me.UltraButton_Select_Type.Visible = False

                Me.UltraButton_TSGroup_Select.Visible = False


                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_Keyboard.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_up.Visible = False


                ' In PC mode the F-key options label is the only action hint left on screen,
                ' because every button above is hidden.
                Me.lab_opt_F.Visible = True
            Else
                Me.UltraButton_index_color_Select.Visible = True
                Me.UltraButton_index_color_Clear.Visible = True
                Me.UltraButton_index_size_Select.Visible = True
                Me.UltraButton_index_size_Clear.Visible = True

                Me.UltraButton_Vrsta_Artikala_Select.Visible = True
                Me.UltraButton_Grupa_Pica_Select.Visible = True
                Me.UltraButton_Grupa_Artikala_Select.Visible = True
                Me.UltraButton_Grupa_Artikala_Clear.Visible = True

                Me.UltraButton_Grupa_PDV_Select.Visible = True
                Me.UltraButton_Grupa_PDV_Clear.Visible = True
                Me.UltraButton_Grupa_PNP_Select.Visible = True
                Me.UltraButton_Grupa_PNP_Clear.Visible = True
                Me.UltraButton_MjestoIzdavanja_Select.Visible = True
                Me.UltraButton_MjestoIzdavanja_Clear.Visible = True
                Me.UltraButton_Sifra_KPD_Select.Visible = True
                Me.UltraButton_Sifra_KPD_Clear.Visible = True
                Me.UltraButton_autoNormativ_YES.Visible = True
                Me.UltraButton_autoNormativ_NO.Visible = True

                Me.UltraButton_artikal_aktivan_DA.Visible = True
                Me.UltraButton_artikal_aktivan_NE.Visible = True

                Me.UltraButton_JMJ_Select.Visible = True
                Me.UltraButton_Select_Type.Visible = True

                Me.UltraButton_TSGroup_Select.Visible = True


                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_Keyboard.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_up.Visible = True

                ' The F-key label is hidden here so the form does not show both the buttons and
                ' the key hints at once.
                Me.lab_opt_F.Visible = False
            End If


        Catch ex As Exception
            ' The fixed numeric prefix marks which method failed in the shared error file, and the
            ' full exception text follows it on a new line. A styling failure part way through
            ' leaves the remaining controls with their designer appearance.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("623434007" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Sets the default article category to the first row of the category table. The ID goes into
    ''' the hidden lbl_articleType_ID and the name into txt_articleType. If the table is Nothing or
    ''' has no rows, both fields keep whatever they already held; unlike the drink-group default,
    ''' they are not cleared.
    ''' </summary>
    Sub SetDefault_KATEGRIJA_ARTIKLA()
        Try

            ' The table is fetched from the database only while the form field is Nothing and is
            ' reused on every later call. Categories added after the first load therefore do not
            ' appear until the field is reset.
            If (ARTICLE_KAT_dtable Is Nothing) Then
                ARTICLE_KAT_dtable = var_DatabaseObject.DBase_Get_SYS_ARTIKLI_KATEGORIJE()
            End If
            If (Not ARTICLE_KAT_dtable Is Nothing) Then
                If (ARTICLE_KAT_dtable.Rows.Count <> 0) Then
                    ' Row 0 is the default only in the order the database call returns it. CStr
                    ' raises an exception on a DBNull value, which the Catch below logs, and in
                    ' that case txt_articleType is left unchanged.
                    lbl_articleType_ID.Text = CStr(ARTICLE_KAT_dtable.Rows(0).Item("syak_id_pk"))
                    txt_articleType.Text = CStr(ARTICLE_KAT_dtable.Rows(0).Item("syak_name"))
                End If
            End If
        Catch ex As Exception
            ' The numeric prefix identifies this method in the error log.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("623434009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the default drink group from the first row of the cached drink-category table. The name
    ''' goes into both the label and the text box, and the key goes into lbl_drinkGroup_ID.
    ''' </summary>
    Sub SetDefault_GRUPA_PICA()
        Try
            ' The table is loaded once and then reused. Unlike the category default, there is no
            ' Nothing check after loading. A Nothing result makes the Rows access below raise, and
            ' the Catch then logs it with the three fields unchanged.
            If GRUPE_PICA_dtable Is Nothing Then
                GRUPE_PICA_dtable = var_DatabaseObject.DBase_Get_SYS_PICE_KATEGORIJE()
            End If

            If GRUPE_PICA_dtable.Rows.Count <> 0 Then
                ' The same sypk_name value fills both the display label and the editable text box,
                ' so the two start in agreement.
                lbl_drinkGroup.Text = CStr(GRUPE_PICA_dtable.Rows(0).Item("sypk_name"))
                txt_drinkGroup.Text = CStr(GRUPE_PICA_dtable.Rows(0).Item("sypk_name"))
                lbl_drinkGroup_ID.Text = CStr(GRUPE_PICA_dtable.Rows(0).Item("sypk_id_pk"))
            Else
                lbl_drinkGroup.Text = ""
                txt_drinkGroup.Text = ""
                lbl_drinkGroup_ID.Text = ""
            End If
        Catch ex As Exception
            ' The numeric prefix identifies this method in the error log.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("623434012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses default PDV and PNP tax groups for the current article category. The category ID
    ''' read back from lbl_articleType_ID selects configured percentages from varConfig_AUTOPOREZ.
    ''' Each tax table is then scanned for the first group with that percentage, and the fields are
    ''' written only when a match is found. Both tax tables are cached in form fields, like the
    ''' lookups above, and are loaded only while they are Nothing.
    ''' </summary>
    Sub Check_All_Taxes_BasedOn_Category()
        Try

            '-Procitaj sve porezne grupe
            If GRUPE_PDV_dtable Is Nothing Then
                GRUPE_PDV_dtable = var_DatabaseObject.DBase_Get_PDV_GRUPA()
            End If
            If GRUPE_PNP_dtable Is Nothing Then
                GRUPE_PNP_dtable = var_DatabaseObject.DBase_Get_PNP_GRUPA()
            End If

            '- ------------------------------------------------------------
            '- ucitaj podatke za artikal i grupu pica
            '- ------------------------------------------------------------
            Dim ART_GROUP As Integer = mod_convert_data_STRING_To_INTEGER(lbl_articleType_ID.Text)
            Dim DRINK_GROUP As Integer = mod_convert_data_STRING_To_INTEGER(lbl_drinkGroup_ID.Text)

            '- ------------------------------------------------------------
            '- predefinirane vrijednosti
            '- ------------------------------------------------------------
            Dim PDV_GRUPA_NAME As String = ""
            ' -1 serves as the "nothing found" marker for the IDs and the configured percentages.
            ' The final If blocks test the IDs against -1, so a real group whose key is -1 would
            ' never be applied.
            Dim PDV_GRUPA_ID As Integer = -1
            Dim PDV_GRUPA_TYPE As Integer = -1
            ' The configured percentage stays -1 when the category matches no Case. That skips the
            ' PDV scan, and the PDV fields keep their earlier values.
            Dim PDV_GRUPA_POSTO_AUTOPOREZ As Integer = -1
            Dim PDV_GRUPA_POSTO_NUMBER As Double = 0

            '-------------------------------------
            Dim PNP_GRUPA_NAME As String = ""
            Dim PNP_GRUPA_ID As Integer = -1
            Dim PNP_GRUPA_POSTO_NUMBER As Double = 0
            ' PNP is configured only for category 1, so for every other category this stays -1.
            ' The PNP scan is then skipped and the PNP fields are not touched.
            Dim PNP_GRUPA_POSTO_AUTOPOREZ As Integer = -1
            '- ------------------------------------------------------------
            '- na osnovu artikla i grupe pica uzmi tip i vrijednost
            '- ----------------------------------------------------------
            '1 - artikal PICE
            '2 - artikal HRANA
            '3 - OSTALO 
            Select Case ART_GROUP
                ' Only categories 1, 2 and 3 have configured percentages. Category 1 sets both PDV
                ' and PNP, while categories 2 and 3 set PDV only. Any other category ID leaves
                ' both at -1, and the method then changes nothing on the form.
                Case 1
                    ' CInt converts the configured value. If it cannot be converted to an integer,
                    ' the exception goes to the Catch, and no tax field is updated.
                    PDV_GRUPA_POSTO_AUTOPOREZ = CInt(varConfig_AUTOPOREZ.Insert_Artikal_PICE_PDV)
                    PNP_GRUPA_POSTO_AUTOPOREZ = CInt(varConfig_AUTOPOREZ.Insert_Artikal_PICE_PNP)

                Case 2
                    PDV_GRUPA_POSTO_AUTOPOREZ = CInt(varConfig_AUTOPOREZ.Insert_Artikal_HRANA_PDV)

                Case 3
                    PDV_GRUPA_POSTO_AUTOPOREZ = CInt(varConfig_AUTOPOREZ.Insert_Artikal_OSTALO_PDV)

            End Select


            ' A linear scan takes the first row whose integer percentage equals the configured one
            ' and stops there. For example, with a configured 25 and rows with percentages 13, 25
            ' and 25, row index 1 is chosen, and a later row with the same percentage is never
            ' considered. If no row matches, the ID stays -1.
            If PDV_GRUPA_POSTO_AUTOPOREZ <> -1 Then
                For i As Integer = 0 To GRUPE_PDV_dtable.Rows.Count - 1
                    Dim PDV_GRUPA_POSTO_ROW As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(GRUPE_PDV_dtable.Rows(i).Item("gpdv_postotak"))

                    If PDV_GRUPA_POSTO_ROW = PDV_GRUPA_POSTO_AUTOPOREZ Then
                        PDV_GRUPA_NAME = mod_convert_data_DB_To_APP_Get_TEXT(GRUPE_PDV_dtable.Rows(i).Item("gpdv_name"))
                        PDV_GRUPA_ID = mod_convert_data_DB_To_APP_Get_INTEGER(GRUPE_PDV_dtable.Rows(i).Item("gpdv_id_pk"))
                        ' The percentage is stored in a Double but read through the integer
                        ' converter, so the label below shows a whole number such as "25".
                        PDV_GRUPA_POSTO_NUMBER = mod_convert_data_DB_To_APP_Get_INTEGER(GRUPE_PDV_dtable.Rows(i).Item("gpdv_postotak"))
                        PDV_GRUPA_TYPE = mod_convert_data_DB_To_APP_Get_INTEGER(GRUPE_PDV_dtable.Rows(i).Item("gpdv_type"))
                        Exit For
                    End If
                Next
            End If

            ' The PNP table is scanned the same way, first match wins, and this block is reached
            ' only for category 1.
            If PNP_GRUPA_POSTO_AUTOPOREZ <> -1 Then
                For i As Integer = 0 To GRUPE_PNP_dtable.Rows.Count - 1
                    Dim PNP_GRUPA_POSTO_ROW As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(GRUPE_PNP_dtable.Rows(i).Item("gpnp_postotak"))

                    If PNP_GRUPA_POSTO_ROW = PNP_GRUPA_POSTO_AUTOPOREZ Then
                        PNP_GRUPA_NAME = mod_convert_data_DB_To_APP_Get_TEXT(GRUPE_PNP_dtable.Rows(i).Item("gpnp_name"))
                        PNP_GRUPA_ID = mod_convert_data_DB_To_APP_Get_INTEGER(GRUPE_PNP_dtable.Rows(i).Item("gpnp_id_pk"))
                        PNP_GRUPA_POSTO_NUMBER = mod_convert_data_DB_To_APP_Get_INTEGER(GRUPE_PNP_dtable.Rows(i).Item("gpnp_postotak"))
                        Exit For
                    End If
                Next
            End If

            '- ------------------------------------------------------------
            '- setiraj textbox-eve za INSERT I EDIT
            '- ------------------------------------------------------------
            If PDV_GRUPA_ID <> -1 Then

                ' Display name, edit text, percentage, key and type are written together, so the
                ' hidden labels always describe the group shown in txt_PDV. When no group matched,
                ' all five keep their previous contents and are not cleared.
                lbl_PDV.Text = PDV_GRUPA_NAME
                txt_PDV.Text = PDV_GRUPA_NAME
                lbl_PDV_postotak.Text = CStr(PDV_GRUPA_POSTO_NUMBER)
                lbl_PDV_ID.Text = CStr(PDV_GRUPA_ID)
                lbl_PDV_type.Text = CStr(PDV_GRUPA_TYPE)
            End If

            ' The PNP fields are filled only after a match, and the PNP group has no type label to
            ' set. For categories other than 1, any PNP group chosen earlier stays on the form.
            If PNP_GRUPA_ID <> -1 Then
                lbl_PNP.Text = PNP_GRUPA_NAME
                txt_PNP.Text = PNP_GRUPA_NAME
                lbl_PNP_postotak.Text = CStr(PNP_GRUPA_POSTO_NUMBER)
                lbl_PNP_ID.Text = CStr(PNP_GRUPA_ID)
            End If

        Catch ex As Exception
            ' The numeric prefix identifies this method in the error log. A failure after the PDV
            ' fields have been written can leave PDV updated while PNP is not.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("40065040034" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
