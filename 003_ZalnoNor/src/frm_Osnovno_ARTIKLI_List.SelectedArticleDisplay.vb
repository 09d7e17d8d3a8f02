' Shows the article in the main grid's active row in a detail panel, clears that panel when no row
' is active, works out the next article code, and colours the grid rows.
' RedisplayCurrentSelectedArticles copies the active row's cells into the form's CurSelArticle
' object and passes it to DisplayCurrentSelectedArticle, which fills the labels and the barcode
' control. ResetCurrentSelectedArticle blanks the same labels. GetNextFreeArticlesCode_OverTopMost
' reads every article from the database and returns one above the largest ar_sifra, while
' RedisplayGridForeColor recolours each grid row. Every method catches its own errors and logs
' them with a numeric code, and only RedisplayCurrentSelectedArticles also shows a message box.
Imports BluePOS.mod_LANGUAGE
Imports BluePOS.mod_COLORS
Imports BluePOS.mod_CONVERT_DATA
Imports BluePOS.clsMyGridLayoutManager
Imports TechnoRiver.BarcodeDeveloper
Imports BluePOS.mod_PUBLIC_FUNCTIONS
Imports Infragistics.Win
Partial Public Class frm_Osnovno_ARTIKLI_List
    Inherits System.Windows.Forms.Form

    ' Current Selected vars

#Region "RedisplayMainForm"
    ''' <summary>
    ''' Each cell of UltraGrid_Main.ActiveRow goes through the DB-to-app converter for its expected
    ''' type, and the result overwrites one field of CurSelArticle. Those fields keep their values
    ''' after the call. DisplayCurrentSelectedArticle receives this same object.
    ''' </summary>
    Public Sub RedisplayCurrentSelectedArticles()
        Try
            ' Get current selected article
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                ' If any read below throws, control jumps straight to the handler. Fields already
                ' assigned keep their new values, the rest keep the previous article's values, and
                ' the panel is not redrawn.
                CurSelArticle.ID = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("ar_id_pk").Value)
                CurSelArticle.SIFRA1 = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("ar_sifra").Value)
                CurSelArticle.sifra_KPD = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("ar_kpd_sifra").Value)
                CurSelArticle.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("ar_jmj").Value)
                CurSelArticle.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("ar_naziv").Value)
                CurSelArticle.Tip_Index = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("ar_type").Value)
                CurSelArticle.Tip_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("ar_type_string").Value)
                CurSelArticle.Cijena = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("ar_cijena").Value)
                CurSelArticle.Cijena_Popust = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("ar_cijena_popust").Value)
                ' double pricing support
                CurSelArticle.Cijena_Popust_2 = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("ar_cijena_popust_2").Value)
                ' triple pricing support
                CurSelArticle.Cijena_Popust_3 = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("ar_cijena_popust_3").Value)
                ' Each lookup reads both its foreign-key ID and its joined name column.
                ' DisplayCurrentSelectedArticle uses the ID to decide whether the name is shown at
                ' all.
                CurSelArticle.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("ar_kategorija_fk").Value)
                CurSelArticle.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("syak_name").Value)
                CurSelArticle.GrupaPica_ID = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("ar_grupa_pica_fk").Value)
                CurSelArticle.GrupaPica_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("sypk_name").Value)
                CurSelArticle.GrupaArtikala_ID = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("ar_grupa_fk").Value)
                CurSelArticle.GrupaArtikala_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("ga_name").Value)
                CurSelArticle.PNP_ID = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("ar_pnp_fk").Value)
                CurSelArticle.PNP_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("gpnp_name").Value)
                CurSelArticle.PDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("ar_pdv_fk").Value)
                CurSelArticle.PDV_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("gpdv_name").Value)
                CurSelArticle.MjestoIzdavanja_ID = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("ar_mjesto_izdavanja_fk").Value)
                CurSelArticle.MjestoIzdavanja_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("mi_oznaka").Value)

                ' PDV_Postotak is the only value read as Double. This field and the two after it,
                ' the KPD code, the second and third discount prices and the insertion time are
                ' stored on CurSelArticle but not shown by DisplayCurrentSelectedArticle.
                CurSelArticle.PDV_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("gpdv_postotak").Value)
                CurSelArticle.PDV_Type = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("gpdv_type").Value)
                CurSelArticle.PNP_Postotak = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("gpnp_postotak").Value)

                CurSelArticle.VrijemeUnosa = mod_convert_data_DB_To_APP_Get_DATE(UltraGrid_Main.ActiveRow.Cells("ar_time_inserted").Value)
                CurSelArticle.OpisArtikla = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("ar_description").Value)
                CurSelArticle.ArtikalAktivan = mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main.ActiveRow.Cells("ar_is_active").Value)
                ' !!! BARCODE
                ' READ barcode from file
                CurSelArticle.BarCode = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("ar_barcode").Value)

                ' READ COLOR INDEX AND SIZE INDEX
                CurSelArticle.Color_Index = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("ar_color_index").Value)
                CurSelArticle.Size_Index = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("ar_size_index").Value)

                ' Display current selected article
                Call DisplayCurrentSelectedArticle(CurSelArticle)
            Else
                ' With no active row, for example when the grid is empty, only the labels are
                ' blanked. CurSelArticle keeps the last article that was read.
                Call ResetCurrentSelectedArticle()
            End If

        Catch ex As Exception
            ' Show MessageBox
            Dim msg_txt As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            ' The dialog is modal, so the log entry below is written only after the user closes
            ' it.
            Dim msg_class As New frm_Pub_MESSAGEBOX(msg_txt, Enum_MessageBox.MSG_ERROR)
            msg_class.ShowDialog()
            ' Write this error in log file
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4340210009" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' A value of -1 marks "no value" for the code, both prices and every lookup ID, and gives an
    ''' empty label. Errors here are only logged, so labels set before the failure keep their new
    ''' text while later ones show the previous article.
    ''' </summary>
    Public Sub DisplayCurrentSelectedArticle(in_obj As cls_osn_ARTIKAL_Item)
        Try
            ' Display current selected values
            ' sifra
            If in_obj.SIFRA1 = -1 Then
                lbl_sifra.Text = ""
            Else
                ' The Integer is assigned to a String property through implicit conversion, so
                ' code 42 shows as "42".
                lbl_sifra.Text = in_obj.SIFRA1
            End If
            ' type
            lbl_type.Text = in_obj.Tip_Naziv

            ' BARCODE
            lbl_barcode.Text = in_obj.BarCode
            ' A non-empty barcode hides the placeholder picture and draws the code. An empty one
            ' shows the placeholder and clears the control's data.
            If (in_obj.BarCode <> "") Then
                picbox_barcode_empty.Visible = False
                Barcode_Artikal.Visible = True
                Barcode_Artikal.BarcodeData = in_obj.BarCode
            Else
                picbox_barcode_empty.Visible = True
                Barcode_Artikal.Visible = False
                Barcode_Artikal.BarcodeData = ""
            End If

            ' Mjerna jedinica (npr. Kom., Kg., ......)
            lbl_jmj.Text = in_obj.JMJ
            ' Naziv
            lbl_name.Text = in_obj.Naziv
            ' cijena
            If (in_obj.Cijena = -1) Then
                lbl_price.Text = ""
            Else
                ' The custom format always gives two decimals and thousands grouping, so 1234
                ' appears as "1,234.00" under a culture that uses comma and point.
                lbl_price.Text = in_obj.Cijena.ToString("####,##0.00")
            End If
            ' cijena popust
            If (in_obj.Cijena_Popust = -1) Then
                lbl_priceWithDiscount.Text = ""
            Else
                lbl_priceWithDiscount.Text = in_obj.Cijena_Popust.ToString("####,##0.00")
            End If
            ' color_index
            lbl_color_index.Text = mod_color_Get_COLOR_NAME_By_Index(in_obj.Color_Index)
            ' size_index
            Select Case in_obj.Size_Index
                ' Only indexes 1 to 3 map to a size text from the language module. Any other
                ' value, including 0 or -1, leaves the label empty.
                Case 1
                    lbl_size_index.Text = str_frmArticlesDetails_SizeList_NORMAL
                Case 2
                    lbl_size_index.Text = str_frmArticlesDetails_SizeList_XL
                Case 3
                    lbl_size_index.Text = str_frmArticlesDetails_SizeList_XXL
                Case Else
                    lbl_size_index.Text = ""
            End Select

            ' ID Grupe pica
            If (in_obj.GrupaPica_ID = -1) Then
                ' The check is made on the ID, not the name, so a row with ID -1 shows nothing
                ' even when its name column holds text.
                lbl_drinkGroup.Text = ""
            Else
                lbl_drinkGroup.Text = in_obj.GrupaPica_Naziv
            End If
            ' ID Grupe artikala
            If (in_obj.GrupaArtikala_ID = -1) Then
                lbl_articleGroup.Text = ""
            Else
                lbl_articleGroup.Text = in_obj.GrupaArtikala_Naziv
            End If
            ' ID kategorije
            If (in_obj.Kategorija_ID = -1) Then
                lbl_articleType.Text = ""
            Else
                lbl_articleType.Text = in_obj.Kategorija_Naziv
            End If
            ' ID PNP
            If (in_obj.PNP_ID = -1) Then
                lbl_PNP.Text = ""
            Else
                lbl_PNP.Text = in_obj.PNP_Naziv
            End If
            ' ID PDV
            If (in_obj.PDV_ID = -1) Then
                lbl_PDV.Text = ""
            Else
                lbl_PDV.Text = in_obj.PDV_Naziv
            End If
            ' MJESTO IZDAVANJA
            If (in_obj.MjestoIzdavanja_ID = -1) Then
                lbl_MjestoIzdavanja.Text = ""
            Else
                lbl_MjestoIzdavanja.Text = in_obj.MjestoIzdavanja_Naziv
            End If
            ' Opis artikla
            lbl_opis.Text = in_obj.OpisArtikla

            ' Set active or inactive article
            If in_obj.ArtikalAktivan = True Then
                ' Active articles get the yes text in the skin's OK colour and inactive ones the
                ' no text in its error colour. The colour is set here only, so
                ' ResetCurrentSelectedArticle leaves the last colour in place.
                lbl_artikal_aktivan.Text = str_DA
                lbl_artikal_aktivan.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            Else
                lbl_artikal_aktivan.Text = str_NE
                lbl_artikal_aktivan.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If

        Catch ex As Exception
            ' Write this error in log file
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4340210010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Blanks every label that DisplayCurrentSelectedArticle fills. Unlike the empty-barcode case
    ''' there, both the placeholder picture and the barcode control are hidden, so the barcode area
    ''' is left blank.
    ''' </summary>
    Public Sub ResetCurrentSelectedArticle()
        Try
            lbl_sifra.Text = ""
            lbl_jmj.Text = ""
            lbl_name.Text = ""
            lbl_price.Text = ""
            lbl_priceWithDiscount.Text = ""
            lbl_color_index.Text = ""
            lbl_size_index.Text = ""
            lbl_drinkGroup.Text = ""
            lbl_articleGroup.Text = ""
            lbl_articleType.Text = ""
            lbl_PNP.Text = ""
            lbl_PDV.Text = ""
            lbl_MjestoIzdavanja.Text = ""
            lbl_barcode.Text = ""
            lbl_type.Text = ""
            lbl_opis.Text = ""
            lbl_artikal_aktivan.Text = ""

            picbox_barcode_empty.Visible = False
            Barcode_Artikal.Visible = False
            Barcode_Artikal.BarcodeData = ""
        Catch ex As Exception
            ' Write this error in log file
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4340210011" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "GetNextFreeCode"
    ''' <summary>
    ''' Loads the full article list and scans ar_sifra for the maximum, then returns that maximum
    ''' plus one. For codes 3, 17 and 9 it returns 18. Gaps are not reused, so codes 1 and 5 give 6.
    ''' </summary>
    Public Function GetNextFreeArticlesCode_OverTopMost() As Integer
        Dim nOUT As Integer
        Dim i As Integer

        Try
            ' 01. Get list of elements
            Dim theSubCategories As cls_osn_ARTIKAL_List
            ' A failure while loading is caught by the outer handler, which logs it and returns 1.
            theSubCategories = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(New cls_osn_ARTIKAL_List)
            ' Current LineNo
            Dim curLineNo As Integer = 0

            ' 02. Items count
            Dim iCount As Integer = theSubCategories.Lista_DTable.Rows.Count
            If (iCount = 0) Then
                ' An empty article table means no code is in use, so numbering starts at 1.
                Return 1
            End If

            ' 03. Loop for all items
            For i = 0 To (iCount - 1)
                Try
                    ' curLineNo starts at 0, so zero or negative codes never raise the maximum. If
                    ' every code is -1, the result is 1.
                    If (curLineNo < mod_convert_data_DB_To_APP_Get_INTEGER(theSubCategories.Lista_DTable.Rows(i).Item("ar_sifra"))) Then
                        curLineNo = mod_convert_data_DB_To_APP_Get_INTEGER(theSubCategories.Lista_DTable.Rows(i).Item("ar_sifra"))
                    End If
                Catch ex As Exception

                End Try
            Next

            nOUT = curLineNo + 1

        Catch ex As Exception
            ' Write this error in log file
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4340210034" & vbNewLine & ex.ToString)
            Return 1
        End Try

        Return nOUT
    End Function
#End Region

#Region "Redisplay_GridForeColor"
    ''' <summary>
    ''' Sets each row's text colour by a fixed precedence. An inactive article always gets the error
    ''' colour, even when its type is 1. Otherwise type 1, or a non-zero NormativItems count, gets
    ''' the OK colour, and anything else gets the default. For example, an active row with type 2
    ''' and 3 NormativItems shows in the OK colour.
    ''' </summary>
    Public Sub RedisplayGridForeColor()
        Try
            Dim rowCol As Integer
            Dim rowA As Color

            ' An exception on any row ends the loop, so later rows keep whatever colours they had
            ' before.
            For Each row As UltraWinGrid.UltraGridRow In UltraGrid_Main.Rows
                ' Set default GridView row color
                If mod_convert_data_DB_To_APP_Get_BOOLEAN(row.Cells("ar_is_active").Value) = False Then
                    row.Appearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_Error_ForeColor
                ElseIf (mod_convert_data_DB_To_APP_Get_INTEGER(row.Cells("ar_type").Value) = 1) Then
                    row.Appearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_OK_ForeColor
                ElseIf Not (mod_convert_data_DB_To_APP_Get_INTEGER(row.Cells("NormativItems").Value) = 0) Then
                    row.Appearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_OK_ForeColor
                Else
                    row.Appearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_ForeColor
                End If

                ' ROW COLOR
                rowCol = mod_convert_data_DB_To_APP_Get_INTEGER(row.Cells("ar_color_index").Value)
                ' The colour-index cell is coloured separately from its row, using the colour that
                ' the stored index maps to.
                rowA = mod_color_Get_COLOR_By_Index(rowCol)
                If Not rowA.IsEmpty Then
                    row.Cells("ar_color_index").Appearance.ForeColor = rowA
                Else
                    ' An index with no colour resets the cell's own setting so it takes the row
                    ' colour again. Without the reset, the colour from an earlier index would stay
                    ' on the cell.
                    row.Cells("ar_color_index").Appearance.ResetForeColor()
                End If
            Next
        Catch ex As Exception
            ' Write this error in log file
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4340210035" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region


End Class
