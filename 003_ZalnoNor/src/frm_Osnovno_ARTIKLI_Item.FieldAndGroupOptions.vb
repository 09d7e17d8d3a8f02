' Handles touch-screen entry for the article edit form. Each editable text box has a routine that
' opens a shared on-screen keyboard form seeded with the box's current value, writes the result
' back only when the dialog returns OK, and then gives focus back to the box. The keyboard button
' picks the routine from the active text box's name, and the up and down buttons walk the tab
' order. The lookup routines (category, drink group, article group, PNP, PDV, size, colour,
' issuing place) load shared lookup tables from the database object on first use and show a picker
' form. They then copy the chosen row's name into a text box and a label and its ID into an ID
' label, which later routines read back. Each routine catches every exception and writes it to the
' error log with its own numeric code instead of rethrowing.
Imports BluePOS.mod_CONFIGURATION
Imports BluePOS.mod_CONVERT_DATA
Imports BluePOS.mod_CONSTANTS
Imports BluePOS.mod_LANGUAGE
Imports BluePOS.mod_STARTUP

Partial Public Class frm_Osnovno_ARTIKLI_Item
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses the entry routine by the Name of the focused control. If focus is on something other
    ''' than a TextBox, CType throws an InvalidCastException; if nothing is focused, tb.Name throws.
    ''' Either way the Catch logs it and no keyboard opens. Names not listed, such as txt_sifra,
    ''' match no Case and nothing happens.
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(sender As Object, e As EventArgs) Handles UltraButton_Keyboard.Click
        Try
            Dim cur_control As Control = Me.ActiveControl
            Dim tb As TextBox = CType(cur_control, TextBox)
            Select Case tb.Name
                Case "txt_jmj" : Call StartOptions_INSERT_JMJ()
                Case "txt_name" : Call StartOptions_INSERT_NAZIV()
                Case "txt_price" : Call StartOptions_INSERT_CIJENA()
                Case "txt_priceWithDiscount" : Call StartOptions_INSERT_CIJENA_POPUST()
                Case "txt_priceWithDiscount_2" : Call StartOptions_INSERT_CIJENA_POPUST_2()
                Case "txt_priceWithDiscount_3" : Call StartOptions_INSERT_CIJENA_POPUST_3()
                Case "txt_barcode" : Call StartOptions_INSERT_BAR_CODE()
                Case "txt_opis" : Call StartOptions_INSERT_OPIS()
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("623434025" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_down_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click
        Try
            ' The arguments are forward, tab stops only, nested containers included, and wrap, so
            ' pressing down on the last tab stop moves to the first.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("623434026" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_up_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click
        Try
            ' Same walk as the down button but backwards, wrapping from the first tab stop to the
            ' last.
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("623434027" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOptions_INSERT_SIFRA()
        Try
            Dim int_articleNr As Double
            ' The assignment converts the text to Double implicitly. Empty or non-numeric text
            ' throws, and the inner Catch swaps in -1 as the value handed to the keyboard.
            Try : int_articleNr = txt_sifra.Text : Catch : int_articleNr = -1 : End Try
            memFrm_Touch_Keyboard_NUMBER.SetData(int_articleNr, str_frmArticlesDetails_Keyboard_SIFRA, False)
            memFrm_Touch_Keyboard_NUMBER.ShowDialog()
            If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Assigning keyboard_Value to an Integer drops any fractional part by rounding. A
                ' value outside the Integer range throws, and the outer Catch logs it, so the box
                ' keeps its old text.
                Dim newInt_articleNr As Integer = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                txt_sifra.Text = newInt_articleNr

            End If
            ' Runs whether or not the dialog returned OK, so the caret always goes back to the
            ' code box after the modal keyboard closes.
            txt_sifra.Select()
            txt_sifra.Focus()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("623434028" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOptions_INSERT_BAR_CODE()
        Try
            ' Barcode text is trimmed before seeding, while the other full-keyboard routines pass
            ' their text as it is. The box's MaxLength travels with the text.
            memFrm_Touch_Keyboard_FULL.SetData(txt_barcode.Text.Trim, txt_barcode.MaxLength, str_frmArticlesDetails_Keyboard_BAR_CODE)
            memFrm_Touch_Keyboard_FULL.ShowDialog()
            ' Cancelling the keyboard leaves the barcode untouched; only OK overwrites it with
            ' keyboard_string.
            If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then : txt_barcode.Text = memFrm_Touch_Keyboard_FULL.keyboard_string : End If
            txt_barcode.Select()
            txt_barcode.Focus()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("32011205" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOptions_INSERT_OPIS()
        Try
            ' Same pattern as the barcode routine, but untrimmed, and focus returns to txt_opis.
            memFrm_Touch_Keyboard_FULL.SetData(txt_opis.Text, txt_opis.MaxLength, str_frmArticlesDetails_Keyboard_OPIS)
            memFrm_Touch_Keyboard_FULL.ShowDialog()
            If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then : txt_opis.Text = memFrm_Touch_Keyboard_FULL.keyboard_string : End If
            txt_opis.Select()
            txt_opis.Focus()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("32011204" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOptions_INSERT_JMJ()
        Try
            ' Full keyboard for txt_jmj, seeded with the current text and the box's MaxLength.
            memFrm_Touch_Keyboard_FULL.SetData(txt_jmj.Text, txt_jmj.MaxLength, str_frmArticlesDetails_Keyboard_JMJ)
            memFrm_Touch_Keyboard_FULL.ShowDialog()
            If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then : txt_jmj.Text = memFrm_Touch_Keyboard_FULL.keyboard_string : End If
            txt_jmj.Select()
            txt_jmj.Focus()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("623434029" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOptions_INSERT_NAZIV()
        Try
            ' Full keyboard for the name box; the text changes only on OK.
            memFrm_Touch_Keyboard_FULL.SetData(txt_name.Text, txt_name.MaxLength, str_frmArticlesDetails_Keyboard_NAZIV)
            memFrm_Touch_Keyboard_FULL.ShowDialog()
            If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then : txt_name.Text = memFrm_Touch_Keyboard_FULL.keyboard_string : End If
            txt_name.Select()
            txt_name.Focus()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("623434030" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOptions_INSERT_CIJENA()
        Try
            Dim db_price As Double
            ' A blank or unparseable price becomes -1 for the keyboard's starting value, as in the
            ' code routine.
            Try : db_price = txt_price.Text : Catch : db_price = -1 : End Try
            memFrm_Touch_Keyboard_NUMBER.SetData(db_price, str_frmArticlesDetails_Keyboard_CIJENA, False)
            memFrm_Touch_Keyboard_NUMBER.ShowDialog()
            If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim newInt_articleNr As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                ' Zero or a negative entry clears the box rather than storing it. For example,
                ' entering 0 leaves txt_price empty.
                If newInt_articleNr <= 0 Then
                    txt_price.Text = ""
                Else
                    ' The format adds group separators and always two decimals. For example,
                    ' 1234.5 becomes "1,234.50" where the culture groups with commas and uses a
                    ' point; the real separators follow the current culture.
                    txt_price.Text = newInt_articleNr.ToString("####,##0.00")
                End If
            End If
            txt_price.Select()
            txt_price.Focus()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("623434031" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOptions_INSERT_CIJENA_POPUST()
        Try
            Dim db_price As Double
            ' Same flow as the base price, applied to txt_priceWithDiscount: -1 on bad text,
            ' cleared on zero or less, formatted otherwise.
            Try : db_price = txt_priceWithDiscount.Text : Catch : db_price = -1 : End Try
            memFrm_Touch_Keyboard_NUMBER.SetData(db_price, str_frmArticlesDetails_Keyboard_CIJENA_POPUST, False)
            memFrm_Touch_Keyboard_NUMBER.ShowDialog()
            If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim newInt_articleNr As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                If newInt_articleNr <= 0 Then
                    txt_priceWithDiscount.Text = ""
                Else
                    txt_priceWithDiscount.Text = newInt_articleNr.ToString("####,##0.00")
                End If
            End If
            txt_priceWithDiscount.Select()
            txt_priceWithDiscount.Focus()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("623434032" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOptions_INSERT_CIJENA_POPUST_2()
        Try
            Dim db_price As Double
            ' Second discount price, handled exactly like the first.
            Try : db_price = txt_priceWithDiscount_2.Text : Catch : db_price = -1 : End Try
            memFrm_Touch_Keyboard_NUMBER.SetData(db_price, str_frmArticlesDetails_Keyboard_CIJENA_POPUST_2, False)
            memFrm_Touch_Keyboard_NUMBER.ShowDialog()
            If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim newInt_articleNr As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                If newInt_articleNr <= 0 Then
                    txt_priceWithDiscount_2.Text = ""
                Else
                    txt_priceWithDiscount_2.Text = newInt_articleNr.ToString("####,##0.00")
                End If
            End If
            txt_priceWithDiscount_2.Select()
            txt_priceWithDiscount_2.Focus()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("623887032" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOptions_INSERT_CIJENA_POPUST_3()
        Try
            Dim db_price As Double
            ' Third discount price, handled exactly like the first.
            Try : db_price = txt_priceWithDiscount_3.Text : Catch : db_price = -1 : End Try
            memFrm_Touch_Keyboard_NUMBER.SetData(db_price, str_frmArticlesDetails_Keyboard_CIJENA_POPUST_3, False)
            memFrm_Touch_Keyboard_NUMBER.ShowDialog()
            If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim newInt_articleNr As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                If newInt_articleNr <= 0 Then
                    txt_priceWithDiscount_3.Text = ""
                Else
                    txt_priceWithDiscount_3.Text = newInt_articleNr.ToString("####,##0.00")
                End If
            End If
            txt_priceWithDiscount_3.Select()
            txt_priceWithDiscount_3.Focus()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("996887032" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOptions_SELECT_INDEX_COLOR()
        Try
            ' A new colour picker is created on each call, so no earlier selection carries over.
            Dim frmPubSelectColor As New frm_Pub_SELECT_COLOR
            frmPubSelectColor.ShowDialog()
            If frmPubSelectColor.DialogResult = Windows.Forms.DialogResult.OK Then
                'vrati boju za write
                lbl_index_color_nr.Text = frmPubSelectColor.Sel_Enum_COLOR_INDEX
                ' The colour index goes into lbl_index_color_nr, and the name looked up from that
                ' index goes into both the text box and the label.
                txt_index_color.Text = mod_color_Get_COLOR_NAME_By_Index(frmPubSelectColor.Sel_Enum_COLOR_INDEX)
                lbl_index_color.Text = mod_color_Get_COLOR_NAME_By_Index(frmPubSelectColor.Sel_Enum_COLOR_INDEX)

                Dim co As Color = mod_color_Get_COLOR_By_Index(frmPubSelectColor.Sel_Enum_COLOR_INDEX)
                ' When the lookup returns an empty Color, the swatch takes the form's own back
                ' colour, so it looks blank instead of keeping the last colour.
                If Not co.IsEmpty Then
                    lbl_index_color_color.BackColor = co
                Else
                    lbl_index_color_color.BackColor = Me.BackColor
                End If
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("6234348956" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOptions_SELECT_INDEX_SIZE()
        Try
            Dim frmPubSelectInSmall As New frm_Pub_LIST_SELECT_SMALL
            ' The enum value tells the shared small-list form which list it is showing before the
            ' size table is handed to it.
            frmPubSelectInSmall.enum_CurFormSelectListSmall = Enum_SelectListSmall.VELICINA_BOTUNA
            frmPubSelectInSmall.SetData(ARTICLE_BUTTON_SIZE_dtable)
            frmPubSelectInSmall.ShowDialog()
            If frmPubSelectInSmall.DialogResult = Windows.Forms.DialogResult.OK Then
                ' SizeIndex is kept in lbl_index_size_nr; SizeName is shown in both txt_index_size
                ' and lbl_index_size.
                Dim selArticleIndex_SIZE As Integer = frmPubSelectInSmall.sel_SortByRow.Cells("SizeIndex").Value
                Dim selArticleIndex_SIZE_NAME As String = frmPubSelectInSmall.sel_SortByRow.Cells("SizeName").Value
                Me.txt_index_size.Text = selArticleIndex_SIZE_NAME
                Me.lbl_index_size.Text = selArticleIndex_SIZE_NAME
                Me.lbl_index_size_nr.Text = selArticleIndex_SIZE
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("62343465433" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOptions_SELECT_KATEGORIJA()
        Try
            ' The category table is fetched from the database only while the shared variable is
            ' Nothing. Later calls reuse the cached rows, so categories added afterwards do not
            ' appear until the variable is cleared.
            If ARTICLE_KAT_dtable Is Nothing Then : ARTICLE_KAT_dtable = var_DatabaseObject.DBase_Get_SYS_ARTIKLI_KATEGORIJE() : End If

            Dim frmPubSelectInSmall As New frm_Pub_LIST_SELECT_SMALL
            frmPubSelectInSmall.enum_CurFormSelectListSmall = Enum_SelectListSmall.KATEGORIJE_ARTIKALA
            frmPubSelectInSmall.SetData(ARTICLE_KAT_dtable)
            frmPubSelectInSmall.ShowDialog()
            If frmPubSelectInSmall.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim selID As String = frmPubSelectInSmall.sel_SortByRow.Cells("syak_id_pk").Value
                Dim selNAME As String = frmPubSelectInSmall.sel_SortByRow.Cells("syak_name").Value
                Me.lbl_articleType.Text = selNAME
                Me.txt_articleType.Text = selNAME
                ' The chosen category ID is kept as text in lbl_articleType_ID. The drink-group
                ' and PNP routines parse it with CDbl, and the article-group routine filters on
                ' it.
                Me.lbl_articleType_ID.Text = selID
                ' A new category runs the tax and group checks that depend on it, in this order.
                Call Check_All_Taxes_BasedOn_Category()
                Call Check_ArticleGroup_ByCategory()
                Call Check_DrinkGroup_ByCategory()
                Call Check_All_Taxes_BasedOn_Category()
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("623434033" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOptions_SELECT_GRUPA_PICA()
        ' CDbl on the category ID label throws when no category has been chosen yet (empty text).
        ' The Catch logs it, and the drink-group picker never opens.
        Try
            'samo za PICE
            If CDbl(Me.lbl_articleType_ID.Text) <> Enum_Category_SYSTEM_PDV_Item.PICE Then
                ' Any category other than PICE gets a timed error message, and the routine leaves
                ' before loading or showing drink groups.
                Dim frmMsg As New frm_Pub_MESSAGEBOX_TIMER(str_frmArticlesDetails_MsgBox_Error_ArtikalNotPice, Enum_MessageBox.MSG_ERROR)
                frmMsg.ShowDialog()
                Exit Sub
            End If
            'drink group
            If GRUPE_PICA_dtable Is Nothing Then : GRUPE_PICA_dtable = var_DatabaseObject.DBase_Get_SYS_PICE_KATEGORIJE() : End If

            ' By this point GRUPE_PICA_dtable has been loaded once and cached in the shared
            ' variable, as with the category table.
            Dim frmPubSelectInSmall As New frm_Pub_LIST_SELECT_SMALL
            frmPubSelectInSmall.enum_CurFormSelectListSmall = Enum_SelectListSmall.GRUPE_PICA
            frmPubSelectInSmall.SetData(GRUPE_PICA_dtable)
            frmPubSelectInSmall.ShowDialog()
            If frmPubSelectInSmall.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim selID As String = frmPubSelectInSmall.sel_SortByRow.Cells("sypk_id_pk").Value
                Dim selNAME As String = frmPubSelectInSmall.sel_SortByRow.Cells("sypk_name").Value
                Me.lbl_drinkGroup.Text = selNAME
                Me.txt_drinkGroup.Text = selNAME
                Me.lbl_drinkGroup_ID.Text = selID
                ' Changing the drink group re-runs the tax check, because taxes can depend on it
                ' as well as on the category.
                Call Check_All_Taxes_BasedOn_Category()
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("623434034" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOptions_SELECT_GRUPA_ARTIKALA()
        Try
            ' The article-group list object is fetched once and then shared. Its Lista_DView is
            ' what gets filtered and shown.
            If GRUPE_ARTIKALA_list Is Nothing Then : GRUPE_ARTIKALA_list = var_DatabaseObject.DBase_Get_GRUPA_ARTIKALA() : End If
            ' Limits the view to groups tied to the current category or to none. For example,
            ' category ID 3 gives "ga_syak_id_fk = '3' OR ga_syak_id_fk is null". The filter stays
            ' set on the shared view after this routine returns.
            GRUPE_ARTIKALA_list.Lista_DView.RowFilter = "ga_syak_id_fk = '" & Me.lbl_articleType_ID.Text.Trim & "' OR ga_syak_id_fk is null"

            ' The medium picker with editing is used here, and it reports its choice through
            ' sel_Row rather than sel_SortByRow.
            Dim frmPubSelectInBig As New frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
            frmPubSelectInBig.enum_FormSelectMediumEditData = Enum_SelectListMediumEdit.GRUPE_ARTIKALA
            frmPubSelectInBig.SetData(GRUPE_ARTIKALA_list.Lista_DView)
            frmPubSelectInBig.ShowDialog()
            If frmPubSelectInBig.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim selID As String = frmPubSelectInBig.sel_Row.Cells("ga_id_pk").Value
                Dim selNAME As String = frmPubSelectInBig.sel_Row.Cells("ga_name").Value
                Me.lbl_articleGroup.Text = selNAME
                Me.txt_articleGroup.Text = selNAME
                Me.lbl_articleGroup_ID.Text = selID
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("623434035" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOptions_SELECT_GRUPA_PNP()
        ' Has the same PICE gate as the drink-group picker, including the logged failure when the
        ' category ID label is empty.
        Try
            'samo za PICE
            If CDbl(Me.lbl_articleType_ID.Text) <> Enum_Category_SYSTEM_PDV_Item.PICE Then
                Dim frmMsg As New frm_Pub_MESSAGEBOX_TIMER(str_frmArticlesDetails_MsgBox_Error_ArtikalNotPice, Enum_MessageBox.MSG_ERROR)
                frmMsg.ShowDialog()
                Exit Sub
            End If

            ' The PNP group table is cached in the shared variable after the first database read.
            If GRUPE_PNP_dtable Is Nothing Then : GRUPE_PNP_dtable = var_DatabaseObject.DBase_Get_PNP_GRUPA() : End If

            Dim frmPubSelectInSmall As New frm_Pub_LIST_SELECT_SMALL
            frmPubSelectInSmall.enum_CurFormSelectListSmall = Enum_SelectListSmall.PNP_GRUPE
            frmPubSelectInSmall.SetData(GRUPE_PNP_dtable)
            frmPubSelectInSmall.ShowDialog()
            If frmPubSelectInSmall.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Cell values go through the DB-to-APP converters. The integer ID is then stored
                ' as a String, and the percentage text is converted to Double implicitly, which
                ' throws on non-numeric text.
                Dim selID As String = mod_convert_data_DB_To_APP_Get_INTEGER(frmPubSelectInSmall.sel_SortByRow.Cells("gpnp_id_pk").Value)
                Dim selNAME As String = mod_convert_data_DB_To_APP_Get_TEXT(frmPubSelectInSmall.sel_SortByRow.Cells("gpnp_name").Value)
                Dim selPOSTOTAK As Double = mod_convert_data_DB_To_APP_Get_TEXT(frmPubSelectInSmall.sel_SortByRow.Cells("gpnp_postotak").Value)
                Me.lbl_PNP.Text = selNAME
                Me.txt_PNP.Text = selNAME
                Me.lbl_PNP_ID.Text = selID
                ' The percentage label shows the Double's default string form. For example, 3
                ' shows as "3", not "3.00".
                Me.lbl_PNP_postotak.Text = selPOSTOTAK
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("623434036" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOptions_SELECT_GRUPA_PDV()
        Try
            'pdv group
            If GRUPE_PDV_dtable Is Nothing Then : GRUPE_PDV_dtable = var_DatabaseObject.DBase_Get_PDV_GRUPA() : End If

            ' The PDV table is cached after its first load, like the other lookup tables.
            Dim frmPubSelectInSmall As New frm_Pub_LIST_SELECT_SMALL
            frmPubSelectInSmall.enum_CurFormSelectListSmall = Enum_SelectListSmall.PDV_GRUPE
            frmPubSelectInSmall.SetData(GRUPE_PDV_dtable)
            frmPubSelectInSmall.ShowDialog()
            If frmPubSelectInSmall.DialogResult = Windows.Forms.DialogResult.OK Then
                ' ID, name, percentage and type are read from the picked row. The percentage text
                ' converts to Double implicitly and the type to Integer.
                Dim selID As String = mod_convert_data_APP_To_DB_Get_INTEGER(frmPubSelectInSmall.sel_SortByRow.Cells("gpdv_id_pk").Value)
                Dim selNAME As String = mod_convert_data_APP_To_DB_Get_TEXT(frmPubSelectInSmall.sel_SortByRow.Cells("gpdv_name").Value)
                Dim selPOSTOTAK As Double = mod_convert_data_APP_To_DB_Get_TEXT(frmPubSelectInSmall.sel_SortByRow.Cells("gpdv_postotak").Value)
                Dim selType As Integer = mod_convert_data_APP_To_DB_Get_INTEGER(frmPubSelectInSmall.sel_SortByRow.Cells("gpdv_type").Value)

                Me.lbl_PDV.Text = selNAME
                Me.txt_PDV.Text = selNAME
                Me.lbl_PDV_ID.Text = selID
                Me.lbl_PDV_postotak.Text = selPOSTOTAK
                ' The PDV type is stored in its own label next to the ID and percentage, so the
                ' form keeps all three values of the chosen tax group.
                Me.lbl_PDV_type.Text = selType

            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("623434037" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOptions_SELECT_MJESTO_IZDAVANJA()
        Try
            ' The issuing-place table is cached in the shared variable after the first database
            ' read.
            If MJESTO_IZDAVANJA_dtable Is Nothing Then : MJESTO_IZDAVANJA_dtable = var_DatabaseObject.DBase_Get_MJESTA_IZDAVANJA() : End If

            Dim frmPubSelectInSmall As New frm_Pub_LIST_SELECT_SMALL
            frmPubSelectInSmall.enum_CurFormSelectListSmall = Enum_SelectListSmall.MJESTO_IZDAVANJA
            frmPubSelectInSmall.SetData(MJESTO_IZDAVANJA_dtable)
            frmPubSelectInSmall.ShowDialog()
            If frmPubSelectInSmall.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim selID As String = frmPubSelectInSmall.sel_SortByRow.Cells("mi_id_pk").Value
                ' The text shown for an issuing place comes from the mi_oznaka column, while
                ' mi_id_pk goes into lbl_MjestoIzdavanja_ID.
                Dim selNAME As String = frmPubSelectInSmall.sel_SortByRow.Cells("mi_oznaka").Value
                Me.lbl_MjestoIzdavanja.Text = selNAME
                Me.txt_MjestoIzdavanja.Text = selNAME
                Me.lbl_MjestoIzdavanja_ID.Text = selID
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("623434038" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
