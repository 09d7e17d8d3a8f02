' Fills the article form's paired text boxes and labels from an article object, clears them for a
' new article, and keeps the group and drink fields consistent with the chosen category.
' DisplayCurrentData stores the article and dialog mode in form fields and switches the view. For
' a new article it resets every control and applies defaults; otherwise it copies each property
' into both its txt_ and lbl_ control, with -1 meaning "no value" and shown as empty. The ID
' labels hold the numeric IDs as text, and the Check_ methods parse them back to decide what to
' clear. Touch screen groups live in a DataView field that Set_TouchScreenGrupe replaces and
' RedisplayTouchScreenGroups renders as one name per line.
Partial Public Class frm_Osnovno_ARTIKLI_Item
    Inherits System.Windows.Forms.Form

    Sub DisplayCurrentData(ByVal in_obj As cls_osn_ARTIKAL_Item, _
                           ByVal in_ViewInfo As Enum_DialogMode)


        Try

            If in_obj IsNot Nothing Then
                ' A Nothing argument keeps whatever article was stored before, so in modes other
                ' than VIEW_NEW the property reads below use that earlier article.
                varCurrentArticle = in_obj
            End If

            ' The mode is saved in the form field before the view is switched; only VIEW_READONLY
            ' gets the read-only view, and VIEW_EDIT and any other value, including VIEW_NEW, get
            ' the editing view.
            enum_FormMode = in_ViewInfo

            If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then

                SetView_ReadOnly()

            ElseIf enum_FormMode = Enum_DialogMode.VIEW_EDIT Then

                SetView_Edit()

            Else

                'VIEW_NEW
                SetView_Edit()

            End If

            '------------
            'ako je novi
            If enum_FormMode = Enum_DialogMode.VIEW_NEW Then

                'Reset sve
                ResetAllTextBoxesAndLabels()

                'set default values
                txt_AutoNormativ.Text = str_N
                ' Defaults for a new article: the unit comes from configuration, and type index
                ' "0" is paired with the str_ROBA name in both the text box and the label.
                txt_jmj.Text = varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_JMJ_AUTO
                txt_Type.Text = str_ROBA
                lbl_Type_index.Text = "0"
                lbl_Type.Text = str_ROBA

                Call SetDefault_KATEGRIJA_ARTIKLA()
                Call SetDefault_GRUPA_PICA()
                Call Check_All_Taxes_BasedOn_Category()

                ' Returning here skips the copy block below, so a new article never shows values
                ' from a previously stored article.
                Return

            End If


            'else setaj postojece vrijednosti
            '================================

            'sifra
            If varCurrentArticle.SIFRA1 = -1 Then

                ' A code of -1 means no code is set, so both controls are left blank rather than
                ' showing "-1".
                txt_sifra.Text = ""
                lbl_sifra.Text = ""

            Else

                txt_sifra.Text = varCurrentArticle.SIFRA1
                lbl_sifra.Text = varCurrentArticle.SIFRA1

            End If

            'sifra_KPD
            txt_sifra_kpd.Text = varCurrentArticle.sifra_KPD
            lbl_sifra_kpd.Text = varCurrentArticle.sifra_KPD

            'barcode
            lbl_barcode.Text = varCurrentArticle.BarCode
            txt_barcode.Text = varCurrentArticle.BarCode

            ' Configuration values 1, 2 and 3 map to symbologies 2, 0 and 1; any other value
            ' leaves the barcode control's current symbology as it is.
            Select Case varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_BARCODE_TYPE
                Case 1
                    Me.Barcode_RacunNr.Symbology = 2
                Case 2
                    Me.Barcode_RacunNr.Symbology = 0
                Case 3
                    Me.Barcode_RacunNr.Symbology = 1
            End Select

            ' A non-empty barcode shows the barcode control and hides the placeholder picture; an
            ' empty one does the reverse and clears BarcodeData so no earlier barcode stays
            ' rendered.
            If varCurrentArticle.BarCode <> "" Then

                'visible
                Me.picbox_barcode_empty.Visible = False
                Me.Barcode_RacunNr.Visible = True

                Me.Barcode_RacunNr.BarcodeData = varCurrentArticle.BarCode

            Else

                'visible
                Me.picbox_barcode_empty.Visible = True
                Me.Barcode_RacunNr.Visible = False

                Me.Barcode_RacunNr.BarcodeData = ""

            End If

            'jmj
            txt_jmj.Text = varCurrentArticle.JMJ
            lbl_jmj.Text = varCurrentArticle.JMJ

            'naziv
            txt_name.Text = varCurrentArticle.Naziv
            lbl_name.Text = varCurrentArticle.Naziv

            'cijena_1
            If varCurrentArticle.Cijena = -1 Then

                txt_price.Text = ""
                lbl_price.Text = ""

            Else

                ' ToString uses the current culture's separators, so 1234.5 renders as "1,234.50"
                ' under en-US and "1.234,50" under hr-HR; a stored value of exactly -1 is treated
                ' as "no price" and shown empty.
                txt_price.Text = varCurrentArticle.Cijena.ToString("####,##0.00")
                lbl_price.Text = varCurrentArticle.Cijena.ToString("####,##0.00")

            End If

            'popust_1
            If varCurrentArticle.Cijena_Popust = -1 Then

                txt_priceWithDiscount.Text = ""
                lbl_priceWithDiscount.Text = ""

            Else

                ' The three discount prices follow the same -1 rule and format, each checked on
                ' its own, so one can be blank while another is filled.
                txt_priceWithDiscount.Text = varCurrentArticle.Cijena_Popust.ToString("####,##0.00")
                lbl_priceWithDiscount.Text = varCurrentArticle.Cijena_Popust.ToString("####,##0.00")

            End If

            'popust_2
            If varCurrentArticle.Cijena_Popust_2 = -1 Then

                txt_priceWithDiscount_2.Text = ""
                lbl_priceWithDiscount_2.Text = ""

            Else

                txt_priceWithDiscount_2.Text = varCurrentArticle.Cijena_Popust_2.ToString("####,##0.00")
                lbl_priceWithDiscount_2.Text = varCurrentArticle.Cijena_Popust_2.ToString("####,##0.00")

            End If

            'popust_3
            If varCurrentArticle.Cijena_Popust_3 = -1 Then

                txt_priceWithDiscount_3.Text = ""
                lbl_priceWithDiscount_3.Text = ""

            Else

                txt_priceWithDiscount_3.Text = varCurrentArticle.Cijena_Popust_3.ToString("####,##0.00")
                lbl_priceWithDiscount_3.Text = varCurrentArticle.Cijena_Popust_3.ToString("####,##0.00")

            End If

            'index boje
            txt_index_color.Text = mod_color_Get_COLOR_NAME_By_Index(varCurrentArticle.Color_Index)
            ' The color name goes to both controls and the raw index to its own label, so the
            ' index survives even when no name is found for it.
            lbl_index_color.Text = mod_color_Get_COLOR_NAME_By_Index(varCurrentArticle.Color_Index)
            lbl_index_color_nr.Text = varCurrentArticle.Color_Index

            'boja
            Dim varTempColor As Drawing.Color = mod_color_Get_COLOR_By_Index(varCurrentArticle.Color_Index)
            ' An empty Color from the lookup paints the swatch with the form's own background, so
            ' it shows no color instead of a leftover one.
            If Not varTempColor.IsEmpty Then

                lbl_index_color_color.BackColor = varTempColor

            Else

                lbl_index_color_color.BackColor = Me.BackColor

            End If

            'index velicine
            Select Case varCurrentArticle.Size_Index
                ' Only sizes 1 to 3 have names, matching the rows of CreateSizeDataTable; any
                ' other index, including 0 or -1, blanks all three size controls.
                Case 1
                    txt_index_size.Text = str_frmArticlesDetails_SizeList_NORMAL
                    lbl_index_size.Text = str_frmArticlesDetails_SizeList_NORMAL
                    lbl_index_size_nr.Text = "1"
                Case 2
                    txt_index_size.Text = str_frmArticlesDetails_SizeList_XL
                    lbl_index_size.Text = str_frmArticlesDetails_SizeList_XL
                    lbl_index_size_nr.Text = "2"
                Case 3
                    txt_index_size.Text = str_frmArticlesDetails_SizeList_XXL
                    lbl_index_size.Text = str_frmArticlesDetails_SizeList_XXL
                    lbl_index_size_nr.Text = "3"
                Case Else
                    txt_index_size.Text = ""
                    lbl_index_size.Text = ""
                    lbl_index_size_nr.Text = ""
            End Select

            'grupa pica
            If varCurrentArticle.GrupaPica_ID = -1 Then

                lbl_drinkGroup.Text = ""
                txt_drinkGroup.Text = ""
                lbl_drinkGroup_ID.Text = ""

            Else

                lbl_drinkGroup.Text = varCurrentArticle.GrupaPica_Naziv
                txt_drinkGroup.Text = varCurrentArticle.GrupaPica_Naziv
                ' The ID label gets the numeric ID as text; it sits alongside the name and is what
                ' code reading the selection parses back.
                lbl_drinkGroup_ID.Text = varCurrentArticle.GrupaPica_ID

            End If

            'grupa artikla
            If varCurrentArticle.GrupaArtikala_ID = -1 Then

                lbl_articleGroup.Text = ""
                txt_articleGroup.Text = ""
                lbl_articleGroup_ID.Text = ""

            Else

                lbl_articleGroup.Text = varCurrentArticle.GrupaArtikala_Naziv
                txt_articleGroup.Text = varCurrentArticle.GrupaArtikala_Naziv
                ' lbl_articleGroup_ID is later parsed by Check_ArticleGroup_ByCategory, so an
                ' empty label here means no group to validate.
                lbl_articleGroup_ID.Text = varCurrentArticle.GrupaArtikala_ID

            End If

            'tip artikla
            If varCurrentArticle.Kategorija_ID = -1 Then

                lbl_articleType.Text = ""
                txt_articleType.Text = ""
                lbl_articleType_ID.Text = ""

            Else

                lbl_articleType.Text = varCurrentArticle.Kategorija_Naziv
                txt_articleType.Text = varCurrentArticle.Kategorija_Naziv
                ' lbl_articleType_ID is the category ID both Check_ methods parse; a category of 1
                ' is the only one that keeps drink fields.
                lbl_articleType_ID.Text = varCurrentArticle.Kategorija_ID

            End If

            'tip
            lbl_Type.Text = varCurrentArticle.Tip_Naziv
            txt_Type.Text = varCurrentArticle.Tip_Naziv
            ' The type has no -1 check, so its name and index are copied as stored.
            lbl_Type_index.Text = varCurrentArticle.Tip_Index

            'PNP
            If varCurrentArticle.PNP_ID = -1 Then

                lbl_PNP.Text = ""
                txt_PNP.Text = ""
                lbl_PNP_ID.Text = ""
                lbl_PNP_postotak.Text = ""

            Else

                lbl_PNP.Text = varCurrentArticle.PNP_Naziv
                txt_PNP.Text = varCurrentArticle.PNP_Naziv
                lbl_PNP_ID.Text = varCurrentArticle.PNP_ID
                ' The PNP percentage is kept only in a label, next to the ID, for the tax fields
                ' that use it.
                lbl_PNP_postotak.Text = varCurrentArticle.PNP_Postotak

            End If

            'PDV
            If varCurrentArticle.PDV_ID = -1 Then

                lbl_PDV.Text = ""
                txt_PDV.Text = ""
                lbl_PDV_ID.Text = ""
                lbl_PDV_postotak.Text = ""
                lbl_PDV_type.Text = ""

            Else

                lbl_PDV.Text = varCurrentArticle.PDV_Naziv
                txt_PDV.Text = varCurrentArticle.PDV_Naziv
                lbl_PDV_ID.Text = varCurrentArticle.PDV_ID
                lbl_PDV_postotak.Text = varCurrentArticle.PDV_Postotak
                ' The PDV type is likewise only in a label; all five PDV controls are blanked
                ' together when the ID is -1.
                lbl_PDV_type.Text = varCurrentArticle.PDV_Type

            End If

            'mjesto izdavanja
            If varCurrentArticle.MjestoIzdavanja_ID = -1 Then

                lbl_MjestoIzdavanja.Text = ""
                txt_MjestoIzdavanja.Text = ""
                lbl_MjestoIzdavanja_ID.Text = ""

            Else

                lbl_MjestoIzdavanja.Text = varCurrentArticle.MjestoIzdavanja_Naziv
                txt_MjestoIzdavanja.Text = varCurrentArticle.MjestoIzdavanja_Naziv
                lbl_MjestoIzdavanja_ID.Text = varCurrentArticle.MjestoIzdavanja_ID

            End If

            'opis artikla
            txt_opis.Text = varCurrentArticle.OpisArtikla
            lbl_opis.Text = varCurrentArticle.OpisArtikla

            'aktivan
            If varCurrentArticle.ArtikalAktivan = True Then

                ' The text box gets the short code str_D or str_N while the label gets the long
                ' str_DA or str_NE and an OK or error color from the form skin.
                txt_artikal_aktivan.Text = str_D
                lbl_artikal_aktivan.Text = str_DA
                lbl_artikal_aktivan.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK

            Else

                txt_artikal_aktivan.Text = str_N
                lbl_artikal_aktivan.Text = str_NE
                lbl_artikal_aktivan.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error

            End If


        Catch ex As Exception
            ' The message starts with a numeric code on its own line, followed by the text from
            ' mod_public_Get_DBase_ErrorMessage; the dialog is modal, and the full exception is
            ' logged after it closes.
            Dim varMessage As String = "623434005" + vbNewLine
            varMessage = varMessage + mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim varMsgBox As New frm_Pub_MESSAGEBOX(varMessage, Enum_MessageBox.MSG_ERROR)
            varMsgBox.ShowDialog()
            mod_log_ErrorFileWrite(ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Blanks every field for a new article; the active flag is the one field set to a value
    ''' instead of blank, yes by default.
    ''' </summary>
    Sub ResetAllTextBoxesAndLabels()

        Try

            'sifra
            lbl_sifra.Text = ""

            'sifra_kpd
            lbl_sifra_kpd.Text = ""
            txt_sifra_kpd.Text = ""

            'jmj
            txt_jmj.Text = ""
            lbl_jmj.Text = ""

            'barcode
            lbl_barcode.Text = ""
            txt_barcode.Text = ""

            'visible
            Me.picbox_barcode_empty.Visible = True
            ' Same empty state as a blank barcode in DisplayCurrentData: placeholder picture
            ' shown, barcode control hidden and its data cleared.
            Me.Barcode_RacunNr.Visible = False

            Me.Barcode_RacunNr.BarcodeData = ""


            'naziv
            txt_name.Text = ""
            lbl_name.Text = ""

            'cijena_1
            txt_price.Text = ""
            lbl_price.Text = ""

            'cijena_1
            txt_priceWithDiscount.Text = ""
            lbl_priceWithDiscount.Text = ""

            'cijena_2
            txt_priceWithDiscount_2.Text = ""
            lbl_priceWithDiscount_2.Text = ""

            'cijena_3
            txt_priceWithDiscount_3.Text = ""
            lbl_priceWithDiscount_3.Text = ""

            'boja
            txt_index_color.Text = ""
            lbl_index_color.Text = ""
            lbl_index_color_nr.Text = ""
            ' The swatch takes the form's background, matching how DisplayCurrentData shows a
            ' missing color.
            lbl_index_color_color.BackColor = Me.BackColor

            'velicina
            txt_index_size.Text = ""
            lbl_index_size.Text = ""
            lbl_index_size_nr.Text = ""

            'grupa pica
            lbl_drinkGroup.Text = ""
            txt_drinkGroup.Text = ""
            lbl_drinkGroup_ID.Text = ""

            'grupa artikala
            lbl_articleGroup.Text = ""
            txt_articleGroup.Text = ""
            lbl_articleGroup_ID.Text = ""

            'kategorija artikala
            lbl_articleType.Text = ""
            txt_articleType.Text = ""
            lbl_articleType_ID.Text = ""

            'tip
            lbl_Type_index.Text = ""
            txt_Type.Text = ""
            lbl_Type.Text = ""

            'PNP
            lbl_PNP.Text = ""
            txt_PNP.Text = ""
            lbl_PNP_ID.Text = ""
            lbl_PNP_postotak.Text = ""

            'PDV
            lbl_PDV.Text = ""
            txt_PDV.Text = ""
            lbl_PDV_ID.Text = ""
            lbl_PDV_postotak.Text = ""
            lbl_PDV_type.Text = ""

            'mjesto izdavanja
            lbl_MjestoIzdavanja.Text = ""
            txt_MjestoIzdavanja.Text = ""
            lbl_MjestoIzdavanja_ID.Text = ""

            'opis artikla
            lbl_opis.Text = ""
            txt_opis.Text = ""

            'aktivan
            'default je aktivan
            lbl_artikal_aktivan.Text = str_DA
            ' The text box gets the short code and the label the long word, matching the active
            ' branch in DisplayCurrentData.
            txt_artikal_aktivan.Text = str_D

            'touch screen grupe
            Me.lbl_TouchScreenGrupe.Text = ""

        Catch ex As Exception

            ' Errors here are only logged with their code; no message box is shown.
            mod_log_ErrorFileWrite("623434006" + vbNewLine + ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' provjeri da li izmijenjena kategorija artikla sadrzi grupu artikla
    ''' </summary>
    ''' <remarks></remarks>
    Sub Check_ArticleGroup_ByCategory()

        Try

            Dim artype_ID As Integer
            Dim artgrp_ID As Integer
            Dim kat_pk_id As Integer
            Dim kat_syak_id As Integer

            ' Both IDs come from the labels filled by DisplayCurrentData or by selection, so the
            ' check works on what the form currently shows.
            artype_ID = mod_convert_data_STRING_To_INTEGER(lbl_articleType_ID.Text.Trim)
            artgrp_ID = mod_convert_data_STRING_To_INTEGER(lbl_articleGroup_ID.Text.Trim)

            'ako nemam upisanu grupu, onda skid sve
            If artgrp_ID = -1 Then Return

            'check ako kategorija artikla ima upisanu Grupu ------------------------
            Dim r As Integer
            ' Each row of the group list is scanned; for the row whose ga_id_pk equals the group
            ' ID, a ga_syak_id_fk of -1 means the group is not tied to a category and passes, an
            ' equal category passes, and any other value clears the group. Example: group 7 with
            ' fk 2 under category 1 is cleared. The loop does not stop at the match.
            For r = 0 To GRUPE_ARTIKALA_list.Lista_DView.Count - 1

                kat_pk_id = mod_convert_data_DB_To_APP_Get_INTEGER(GRUPE_ARTIKALA_list.Lista_DView(r)("ga_id_pk"))
                kat_syak_id = mod_convert_data_DB_To_APP_Get_INTEGER(GRUPE_ARTIKALA_list.Lista_DView(r)("ga_syak_id_fk"))

                If artgrp_ID = kat_pk_id Then

                    'prosao je provjeru
                    If kat_syak_id = -1 Then

                    ElseIf kat_syak_id = artype_ID Then
                        'prosao je provjeru

                    Else
                        'nije prosao provjeru
                        'kategorija artikla ne sadrzi grupu artikla
                        'resetaj grupu artikla
                        lbl_articleGroup.Text = ""
                        txt_articleGroup.Text = ""
                        lbl_articleGroup_ID.Text = ""

                    End If

                End If

            Next r

        Catch ex As Exception
            ' Failures are logged with their code and leave the group controls as they were at the
            ' point of failure.
            mod_log_ErrorFileWrite("4005560040" + vbNewLine + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' ako se promjeni kategorija provjeri da odgovara grupa
    ''' </summary>
    ''' <remarks></remarks>
    Sub Check_DrinkGroup_ByCategory()

        Try

            Dim artype_ID As Integer
            Dim artgrp_ID As Integer

            ' The category ID decides everything here; the group ID parsed next does not affect
            ' the outcome.
            artype_ID = mod_convert_data_STRING_To_INTEGER(lbl_articleType_ID.Text.Trim)
            artgrp_ID = mod_convert_data_STRING_To_INTEGER(lbl_articleGroup_ID.Text.Trim)

            'ako nije pice, skida sve sto se tice pica
            If artype_ID <> 1 Then

                'tu nema vise pica
                'pnp
                lbl_PNP.Text = ""
                txt_PNP.Text = ""
                lbl_PNP_ID.Text = ""
                lbl_PNP_postotak.Text = ""

                'grupa pica
                lbl_drinkGroup.Text = ""
                txt_drinkGroup.Text = ""
                lbl_drinkGroup_ID.Text = ""

                ' Any category other than 1 clears the PNP and drink group fields and returns; for
                ' example category 3 empties both. Category 1 falls through to
                ' SetDefault_GRUPA_PICA instead.
                Return

            End If

            'saccuvaj postojecu grupu pica
            Call SetDefault_GRUPA_PICA()

            Return

        Catch ex As Exception
            mod_log_ErrorFileWrite("4005523240" + vbNewLine + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' vraca default listu velicina
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CreateSizeDataTable() As DataTable

        ' The three rows use the same indexes and names as the size Select Case in
        ' DisplayCurrentData, so a row picked from this table maps back to the same display.
        Dim varDTable As New DataTable

        'Define the columns of the table with an associated type
        varDTable.Columns.Add("SizeIndex", System.Type.GetType("System.Int32"))
        varDTable.Columns.Add("SizeName", System.Type.GetType("System.String"))

        'Add rows to the DataTable
        varDTable.Rows.Add(New Object() {1, str_frmArticlesDetails_SizeList_NORMAL})
        varDTable.Rows.Add(New Object() {2, str_frmArticlesDetails_SizeList_XL})
        varDTable.Rows.Add(New Object() {3, str_frmArticlesDetails_SizeList_XXL})

        Return varDTable

    End Function

    ''' <summary>
    ''' SNIMA DataTable touch screen grupa
    ''' </summary>
    ''' <param name="inDTable"></param>
    ''' <remarks></remarks>
    Sub Set_TouchScreenGrupe(ByVal inDTable As DataTable)

        Try

            ' The field holds the table's DefaultView, a view over the table's rows; if inDTable
            ' is Nothing, reading DefaultView throws before the assignment, so the field keeps its
            ' old view and the error is logged.
            TScreenGroups_DView = inDTable.DefaultView

            RedisplayTouchScreenGroups()

        Catch ex As Exception
            mod_log_ErrorFileWrite("623434038" + vbNewLine + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' PRIKAZUJE SETANE TOUCHSCREEN GRUPE
    ''' </summary>
    ''' <remarks></remarks>
    Sub RedisplayTouchScreenGroups()

        Try

            ' The label is rebuilt from scratch, with each gt_name joined by a newline added only
            ' when the text is already non-empty; names "A" and "B" give "A", newline, "B". If the
            ' view is Nothing, reading Count throws and the label stays empty.
            Me.lbl_TouchScreenGrupe.Text = ""

            Dim r As Integer
            For r = 0 To TScreenGroups_DView.Count - 1

                If lbl_TouchScreenGrupe.Text <> "" Then Me.lbl_TouchScreenGrupe.Text = Me.lbl_TouchScreenGrupe.Text + vbNewLine
                Me.lbl_TouchScreenGrupe.Text = Me.lbl_TouchScreenGrupe.Text + mod_convert_data_DB_To_APP_Get_TEXT(TScreenGroups_DView(r)("gt_name"))

            Next r

        Catch ex As Exception
            mod_log_ErrorFileWrite("623434037" + vbNewLine + ex.ToString)
        End Try

    End Sub

End Class
