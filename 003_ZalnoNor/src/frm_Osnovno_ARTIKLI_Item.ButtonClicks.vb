' Handles the button clicks of the article edit dialog. One shared handler routes the select and
' clear buttons by control name: it either starts a pick routine or empties a text box along with
' its hidden labels. The OK handler checks the form, builds a cls_osn_ARTIKAL_Item from those
' boxes and labels, and writes it to the database. The hidden labels hold the IDs, percentages,
' PDV type, color and size numbers that OK reads back, so each clear button must empty them
' together with the visible text. On OK, enum_FormMode chooses update or insert, touch-screen
' links are rewritten when Flag_TSgroup_Changed is set, an activity is logged, and the saved item
' goes to varCurrentArticle before DialogResult closes the dialog.
Partial Public Class frm_Osnovno_ARTIKLI_Item
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Buttons are told apart only by their Name string, so a renamed control no longer matches any
    ''' Case and its click does nothing. Select buttons move focus to their paired text box before
    ''' starting the pick routine. Any exception is only written to the error file; the user sees no
    ''' message.
    ''' </summary>
    Private Sub UltraButton_REST_Click(sender As Object, e As EventArgs) Handles UltraButton_Select_Type.Click, _
                                                                                 UltraButton_index_color_Select.Click, _
                                                                                 UltraButton_index_color_Clear.Click, _
                                                                                 UltraButton_index_size_Select.Click, _
                                                                                 UltraButton_index_size_Clear.Click, _
                                                                                 UltraButton_Vrsta_Artikala_Select.Click, _
                                                                                 UltraButton_Grupa_Pica_Select.Click, _
                                                                                 UltraButton_Grupa_Artikala_Select.Click, _
                                                                                 UltraButton_Grupa_Artikala_Clear.Click, _
                                                                                 UltraButton_Sifra_KPD_Select.Click, _
                                                                                 UltraButton_Sifra_KPD_Clear.Click, _
                                                                                 UltraButton_Grupa_PNP_Select.Click, _
                                                                                 UltraButton_Grupa_PNP_Clear.Click, _
                                                                                 UltraButton_Grupa_PDV_Select.Click, _
                                                                                 UltraButton_Grupa_PDV_Clear.Click, _
                                                                                 UltraButton_MjestoIzdavanja_Select.Click, _
                                                                                 UltraButton_MjestoIzdavanja_Clear.Click, _
                                                                                 UltraButton_autoNormativ_YES.Click, _
                                                                                 UltraButton_autoNormativ_NO.Click, _
                                                                                 UltraButton_artikal_aktivan_DA.Click, _
                                                                                 UltraButton_artikal_aktivan_NE.Click, _
                                                                                 UltraButton_JMJ_Select.Click, _
                                                                                 UltraButton_TSGroup_Select.Click

        Try
            ' The assignment relies on implicit conversion, so a sender that is not an UltraButton
            ' throws and ends in the Catch.
            Dim ultraBtn As Infragistics.Win.Misc.UltraButton = sender
            Dim nameBtn As String = ultraBtn.Name
            Select Case nameBtn

                Case "UltraButton_index_color_Select"
                    Me.txt_index_color.Select()
                    Me.txt_index_color.Focus()
                    Call StartOptions_SELECT_INDEX_COLOR()

                Case "UltraButton_index_color_Clear"
                    ' lbl_index_color_nr must be emptied too, because OK saves color index -1 when
                    ' that label is empty. The color swatch is reset to the form's own background.
                    Me.lbl_index_color_nr.Text = ""
                    Me.txt_index_color.Text = ""
                    Me.lbl_index_color.Text = ""
                    Me.lbl_index_color_color.BackColor = Me.BackColor

                Case "UltraButton_index_size_Select"
                    Me.txt_index_size.Select()
                    Me.txt_index_size.Focus()
                    Call StartOptions_SELECT_INDEX_SIZE()

                Case "UltraButton_index_size_Clear"
                    Me.txt_index_size.Select()
                    Me.txt_index_size.Focus()
                    ' lbl_index_size_nr is the value OK reads, and emptying it makes the saved
                    ' size index -1.
                    Me.txt_index_size.Text = ""
                    Me.lbl_index_size.Text = ""
                    Me.lbl_index_size_nr.Text = ""


                ' Opens the category pick. Its ID label decides in OK whether the drink group is
                ' kept and required.
                Case "UltraButton_Vrsta_Artikala_Select"
                    Me.txt_articleType.Select()
                    Me.txt_articleType.Focus()
                    Call StartOptions_SELECT_KATEGORIJA()

                Case "UltraButton_Grupa_Pica_Select"
                    Me.txt_drinkGroup.Select()
                    Me.txt_drinkGroup.Focus()
                    Call StartOptions_SELECT_GRUPA_PICA()

                Case "UltraButton_Grupa_Artikala_Select"
                    Me.txt_articleGroup.Select()
                    Me.txt_articleGroup.Focus()
                    Call StartOptions_SELECT_GRUPA_ARTIKALA()

                Case "UltraButton_Grupa_Artikala_Clear"
                    Me.txt_articleGroup.Select()
                    Me.txt_articleGroup.Focus()
                    ' The ID label is emptied along with the name, because OK reads the group ID
                    ' from lbl_articleGroup_ID and not from the text box.
                    Me.lbl_articleGroup.Text = ""
                    Me.txt_articleGroup.Text = ""
                    Me.lbl_articleGroup_ID.Text = ""

                Case "UltraButton_Sifra_KPD_Select"
                    Me.txt_sifra_kpd.Select()
                    Me.txt_sifra_kpd.Focus()
                    Call StartOptions_SELECT_SIFRA_KPD()

                Case "UltraButton_Sifra_KPD_Clear"
                    Me.txt_sifra_kpd.Select()
                    Me.txt_sifra_kpd.Focus()
                    Me.lbl_sifra_kpd.Text = ""
                    Me.txt_sifra_kpd.Text = ""

                Case "UltraButton_Grupa_PNP_Select"
                    Me.txt_PNP.Select()
                    Me.txt_PNP.Focus()
                    Call StartOptions_SELECT_GRUPA_PNP()

                Case "UltraButton_Grupa_PNP_Clear"
                    Me.txt_PNP.Select()
                    Me.txt_PNP.Focus()
                    ' All four PNP fields are cleared, because OK takes the PNP ID and percentage
                    ' from the labels.
                    Me.txt_PNP.Text = ""
                    Me.lbl_PNP.Text = ""
                    Me.lbl_PNP_ID.Text = ""
                    Me.lbl_PNP_postotak.Text = ""

                Case "UltraButton_Grupa_PDV_Select"
                    Me.txt_PDV.Select()
                    Me.txt_PDV.Focus()
                    Call StartOptions_SELECT_GRUPA_PDV()

                Case "UltraButton_Grupa_PDV_Clear"
                    Me.txt_PDV.Select()
                    Me.txt_PDV.Focus()
                    ' With txt_PDV empty, OK stops at the PDV check until a group is picked again.
                    ' The type and percentage labels feed the fiscal checks there.
                    Me.txt_PDV.Text = ""
                    Me.lbl_PDV.Text = ""
                    Me.lbl_PDV_ID.Text = ""
                    Me.lbl_PDV_postotak.Text = ""
                    Me.lbl_PDV_type.Text = ""

                Case "UltraButton_MjestoIzdavanja_Select"
                    Me.txt_MjestoIzdavanja.Select()
                    Me.txt_MjestoIzdavanja.Focus()
                    Call StartOptions_SELECT_MJESTO_IZDAVANJA()

                Case "UltraButton_MjestoIzdavanja_Clear"
                    Me.txt_MjestoIzdavanja.Select()
                    Me.txt_MjestoIzdavanja.Focus()
                    Me.lbl_MjestoIzdavanja.Text = ""
                    Me.txt_MjestoIzdavanja.Text = ""
                    Me.lbl_MjestoIzdavanja_ID.Text = ""

                Case "UltraButton_autoNormativ_YES"
                    Me.txt_AutoNormativ.Select()
                    Me.txt_AutoNormativ.Focus()
                    ' These buttons write only str_D or str_N. OK compares this box to str_N, so
                    ' any other text, including an empty box, counts as yes.
                    Me.txt_AutoNormativ.Text = str_D

                Case "UltraButton_autoNormativ_NO"
                    Me.txt_AutoNormativ.Select()
                    Me.txt_AutoNormativ.Focus()
                    Me.txt_AutoNormativ.Text = str_N

                Case "UltraButton_artikal_aktivan_DA"
                    Me.txt_artikal_aktivan.Select()
                    Me.txt_artikal_aktivan.Focus()
                    ' Here OK uses the reverse test: only str_D marks the article active, and any
                    ' other text saves it as inactive.
                    Me.txt_artikal_aktivan.Text = str_D

                Case "UltraButton_artikal_aktivan_NE"
                    Me.txt_artikal_aktivan.Select()
                    Me.txt_artikal_aktivan.Focus()
                    Me.txt_artikal_aktivan.Text = str_N

                Case "UltraButton_JMJ_Select"
                    Me.txt_jmj.Select()
                    Me.txt_jmj.Focus()
                    Call StartOptions_SELECT_JMJ()

                Case "UltraButton_TSGroup_Select"
                    ' Unlike the other select buttons, this one starts its routine without moving
                    ' focus first.
                    Call StartOptions_SELECT_TOUCH_SCREEN_GROUPS()

                Case "UltraButton_Select_Type"
                    Call StartOptions_Select_TYPE()

            End Select     'SELECT CASE
        Catch ex As Exception
            ' The fixed number is written before the exception text so that entries from this
            ' handler can be found in the error file.
            Call mod_log_ErrorFileWrite("623434023" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order. The first failure shows a message, focuses the field at fault
    ''' and exits, leaving the dialog open. Nothing is written to the database until every check, up
    ''' to the Android-character tests, has passed. Exceptions go to the outer Catch, which never
    ''' sets DialogResult.
    ''' </summary>
    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click
        Try


            'KONZISTENCIJA PODATAKA
            'NAZIV ARTIKLA
            If Me.txt_name.Text.Trim = "" Then
                Dim frm As New frm_Pub_MESSAGEBOX(str_frmArticlesDetails_MsgBox_Error_EmptyName, Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
                frm.Dispose()
                Me.txt_name.Select()
                Me.txt_name.Focus()
                Exit Sub
            End If

            'SIFRA ARTIKLA
            If Me.txt_sifra.Text.Trim = "" Then
                Dim frm As New frm_Pub_MESSAGEBOX(str_frmArticlesDetails_MsgBox_Error_EmptySifra, Enum_MessageBox.MSG_ERROR)         'SIFRA ARTIKLA
                frm.ShowDialog()
                frm.Dispose()
                Me.txt_sifra.Select()
                Me.txt_sifra.Focus()
                Exit Sub
            End If

            'GRUPA PDV
            If Me.txt_PDV.Text.Trim = "" Then
                Dim frm As New frm_Pub_MESSAGEBOX(str_frmArticlesDetails_MsgBox_Error_NoPDV_Group, Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
                frm.Dispose()
                Me.txt_PDV.Select()
                Me.txt_PDV.Focus()
                Exit Sub
            End If
            ' The percentage and type come from labels filled when the PDV group was picked, not
            ' from txt_PDV.
            Dim dblPDV_Proc As Double = mod_convert_data_STRING_To_DOUBLE(Me.lbl_PDV_postotak.Text)
            Dim nPDV_Type As Integer = mod_convert_data_STRING_To_INTEGER(Me.lbl_PDV_type.Text)
            ' This applies only to PDV type 1 and only when the config check is on. A user outside
            ' the PDV system must have 0 %, and a user inside it must not. Example: type 1, check
            ' on, not in the system, 25 % stops here, while 0 % passes.
            If nPDV_Type = 1 Then
                If varConfig_RAD_OSNOVNO.varConfig_FISKALIZACIJA_PROVJERA_PDV_GRUPA = True Then
                    If varConfig_FISKALIZACIJA.v_U_Sustavu_PDV = False Then
                        If dblPDV_Proc <> 0 Then
                            Dim frm As New frm_Pub_MESSAGEBOX( _
                                "Akcija je zaustavljena! Korisnik nije u sustavu PDV-a. PDV porez mora biti 0 %!", _
                                Enum_MessageBox.MSG_ERROR)
                            frm.ShowDialog()
                            frm.Dispose()
                            Me.txt_PDV.Select()
                            Me.txt_PDV.Focus()
                            Exit Sub
                        End If
                    End If
                    If varConfig_FISKALIZACIJA.v_U_Sustavu_PDV = True Then
                        If dblPDV_Proc = 0 Then
                            Dim frm As New frm_Pub_MESSAGEBOX( _
                                "Akcija je zaustavljena! Korisnik je u sustavu PDV-a. PDV porez ne može biti 0 %!", _
                                Enum_MessageBox.MSG_ERROR)
                            frm.ShowDialog()
                            frm.Dispose()
                            Me.txt_PDV.Select()
                            Me.txt_PDV.Focus()
                            Exit Sub
                        End If
                    End If
                End If
            End If


            'JMJ oznaka
            If Me.txt_jmj.Text.Trim = "" Then
                Dim frm As New frm_Pub_MESSAGEBOX("Akcija je zaustavljena! Definirajte jedinicu mjere (JMJ) artikla!", Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
                frm.Dispose()
                Me.txt_jmj.Select()
                Me.txt_jmj.Focus()
                Exit Sub
            End If


            ' Focus leaves the edit controls and pending window messages are processed before the
            ' form values are read below.
            Me.lbl_stat1.Select()
            Me.lbl_stat1.Focus()
            Application.DoEvents()



            ' Edit mode keeps the loaded article's ID, so the update targets that record. A new
            ' article starts with ID -1 and the current time as its entry time.
            Dim objArtikal As New cls_osn_ARTIKAL_Item
            If enum_FormMode = Enum_DialogMode.VIEW_EDIT Then                                   'EDITIRAMO
                objArtikal.ID = varCurrentArticle.ID

            ElseIf enum_FormMode = Enum_DialogMode.VIEW_NEW Then                                'UNOSIMO NOVI
                objArtikal.ID = -1
                objArtikal.VrijemeUnosa = Now
            End If      'enum_FormMode = Enum_DialogMode.VIEW_EDIT 

            objArtikal.Naziv = Me.txt_name.Text.Trim
            objArtikal.JMJ = Me.txt_jmj.Text.Trim           'samo kratice za jedinicu mjere

            'matica      SIFRA
            If IsNumeric(Me.txt_sifra.Text.Trim) Then
                objArtikal.SIFRA1 = CInt(Me.txt_sifra.Text.Trim)
            Else
                Dim frm As New frm_Pub_MESSAGEBOX(str_frmArticlesDetails_MsgBox_Error_SifraNotNumber, Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
                frm.Dispose()
                Me.txt_sifra.Select()
                Me.txt_sifra.Focus()
                Exit Sub
            End If

            objArtikal.sifra_KPD = Me.txt_sifra_kpd.Text.Trim

            ' The trimmed text is converted implicitly to Cijena's type on assignment. IsNumeric
            ' is the only guard that it parses.
            If IsNumeric(Me.txt_price.Text.Trim) Then
                objArtikal.Cijena = Me.txt_price.Text.Trim
            Else
                Dim frm As New frm_Pub_MESSAGEBOX(str_frmArticlesDetails_MsgBox_Error_CijenaNotNumber, Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
                frm.Dispose()
                Me.txt_price.Select()
                Me.txt_price.Focus()
                Exit Sub
            End If

            objArtikal.Cijena_Popust = mod_convert_data_STRING_To_DOUBLE(Me.txt_priceWithDiscount.Text.Trim)
            objArtikal.Cijena_Popust_2 = mod_convert_data_STRING_To_DOUBLE(Me.txt_priceWithDiscount_2.Text.Trim)
            objArtikal.Cijena_Popust_3 = mod_convert_data_STRING_To_DOUBLE(Me.txt_priceWithDiscount_3.Text.Trim)

            ' A discount price that converts to 0 is stored as -1, so 0 itself is never saved as a
            ' discount price.
            If objArtikal.Cijena_Popust = 0 Then objArtikal.Cijena_Popust = -1
            If objArtikal.Cijena_Popust_2 = 0 Then objArtikal.Cijena_Popust_2 = -1
            If objArtikal.Cijena_Popust_3 = 0 Then objArtikal.Cijena_Popust_3 = -1

            objArtikal.Kategorija_ID = mod_convert_data_STRING_To_INTEGER(Me.lbl_articleType_ID.Text.Trim)
            objArtikal.Kategorija_Naziv = Me.txt_articleType.Text.Trim

            'GRUPA PICA
            If objArtikal.Kategorija_ID = 1 Then
                objArtikal.GrupaPica_ID = mod_convert_data_STRING_To_INTEGER(Me.lbl_drinkGroup_ID.Text.Trim)
                objArtikal.GrupaPica_Naziv = Me.txt_drinkGroup.Text.Trim
            Else
                objArtikal.GrupaPica_ID = -1            'VREDNOST 0 IZMJENJENA JE U -1 REDEFINICIJA POZAZIVANJA NA DEFAULT (NEMA VEZE)
                objArtikal.GrupaPica_Naziv = ""
            End If

            ' This check runs after the fields are filled but before any save, so a category 1
            ' article cannot be stored without a drink group.
            If objArtikal.Kategorija_ID = 1 Then
                If Me.txt_drinkGroup.Text.Trim = "" Then
                    Dim frm As New frm_Pub_MESSAGEBOX(str_frmArticlesDetails_MsgBox_Error_GrupaPicaEmpty, Enum_MessageBox.MSG_ERROR)
                    frm.ShowDialog()
                    frm.Dispose()
                    Me.txt_drinkGroup.Select()
                    Me.txt_drinkGroup.Focus()
                    Exit Sub
                End If
            End If

            objArtikal.Tip_Index = mod_convert_data_STRING_To_INTEGER(Me.lbl_Type_index.Text.Trim)
            objArtikal.Tip_Naziv = Me.txt_Type.Text.Trim
            ' Index is always saved as -1 with an empty name, whatever the form shows.
            objArtikal.Index = -1
            objArtikal.Index_Naziv = ""


            objArtikal.GrupaArtikala_ID = mod_convert_data_STRING_To_INTEGER(Me.lbl_articleGroup_ID.Text.Trim)
            objArtikal.GrupaArtikala_Naziv = Me.txt_articleGroup.Text.Trim

            objArtikal.PNP_ID = mod_convert_data_STRING_To_INTEGER(Me.lbl_PNP_ID.Text.Trim)
            ' The PNP and PDV names are taken untrimmed, unlike most other text fields here.
            objArtikal.PNP_Naziv = Me.txt_PNP.Text      '2.5.1  promjena
            objArtikal.PNP_Postotak = mod_convert_data_STRING_To_DOUBLE(Me.lbl_PNP_postotak.Text)

            objArtikal.PDV_ID = mod_convert_data_STRING_To_INTEGER(Me.lbl_PDV_ID.Text.Trim)
            objArtikal.PDV_Naziv = Me.txt_PDV.Text      ' 2.5.1  promjena
            objArtikal.PDV_Postotak = mod_convert_data_STRING_To_DOUBLE(Me.lbl_PDV_postotak.Text)
            objArtikal.PDV_Type = mod_convert_data_STRING_To_INTEGER(Me.lbl_PDV_type.Text)

            objArtikal.MjestoIzdavanja_ID = mod_convert_data_STRING_To_INTEGER(Me.lbl_MjestoIzdavanja_ID.Text.Trim)
            objArtikal.MjestoIzdavanja_Naziv = Me.txt_MjestoIzdavanja.Text

            objArtikal.BarCode = Me.txt_barcode.Text.Trim
            objArtikal.OpisArtikla = Me.txt_opis.Text.Trim

            If Me.txt_artikal_aktivan.Text = str_D Then
                objArtikal.ArtikalAktivan = True
            Else
                objArtikal.ArtikalAktivan = False
            End If

            'BOJA ARTIKLA
            Try
                ' An empty number label means the default -1, and the Try also turns any
                ' conversion exception into -1.
                If Me.lbl_index_color_nr.Text = "" Then
                    objArtikal.Color_Index = -1                   'DEFAULT
                Else
                    objArtikal.Color_Index = mod_convert_data_STRING_To_INTEGER(Me.lbl_index_color_nr.Text)
                End If
            Catch ex As Exception
                objArtikal.Color_Index = -1                       'DEFAULT
            End Try

            'VELICINA ARTIKLA
            Try
                If Me.lbl_index_size_nr.Text = "" Then
                    objArtikal.Size_Index = -1                   'DEFAULT
                Else
                    ' CInt throws on non-numeric text, and the Catch below maps that to -1.
                    objArtikal.Size_Index = CInt(Me.lbl_index_size_nr.Text)
                End If
            Catch ex As Exception
                objArtikal.Size_Index = -1                       'DEFAULT
            End Try

            'VARIJABLA ZA PRATITI DA LI TREBA AUTOMATSKI INICIJALIZIRATI NORMATIV
            If Me.txt_AutoNormativ.Text = str_N Then
                Use_AutoNormativ = False
            Else
                Use_AutoNormativ = True
            End If

            Dim Flag_ContainsChars As Boolean

            ' The name, unit and description are each checked in turn. The first that returns True
            ' stops the save with its own message and focuses that field.
            Flag_ContainsChars = mod_public_Check_Text_Contains_AndroidSpecialChars(objArtikal.Naziv)
            If Flag_ContainsChars = True Then
                Dim frm As New frm_Pub_MESSAGEBOX( _
                    str_frmArticlesDetails_MsgBox_Error_Naziv_AndroidCharError, _
                    Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
                frm.Dispose()
                Me.txt_name.Select()
                Me.txt_name.Focus()
                Exit Sub
            End If

            Flag_ContainsChars = mod_public_Check_Text_Contains_AndroidSpecialChars(objArtikal.JMJ)
            If Flag_ContainsChars = True Then
                Dim frm As New frm_Pub_MESSAGEBOX( _
                    str_frmArticlesDetails_MsgBox_Error_JMJ_AndroidCharError, _
                    Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
                frm.Dispose()
                Me.txt_jmj.Select()
                Me.txt_jmj.Focus()
                Exit Sub
            End If

            Flag_ContainsChars = mod_public_Check_Text_Contains_AndroidSpecialChars(objArtikal.OpisArtikla)
            If Flag_ContainsChars = True Then
                Dim frm As New frm_Pub_MESSAGEBOX( _
                    str_frmArticlesDetails_MsgBox_Error_Opis_AndroidCharError, _
                    Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
                frm.Dispose()
                Me.txt_opis.Select()
                Me.txt_opis.Focus()
                Exit Sub
            End If


            ' Both the update and insert calls return the object used from here on, so the
            ' touch-screen links and the log use the ID it carries.
            If enum_FormMode = Enum_DialogMode.VIEW_EDIT Then                                   'EDITIRAMO
                objArtikal = var_DatabaseObject.DBase_Update_ARTIKLI(objArtikal)

            ElseIf enum_FormMode = Enum_DialogMode.VIEW_NEW Then                                'UNOSIMO NOVI ARTIKAL

                'VARIJABLA ZA PRATITI DA LI TREBA AUTOMATSKI INICIJALIZIRATI NORMATIV
                If Use_AutoNormativ = True Then

                    Try         ' UVESTI KONZISTENCIJU PODATAKA....NAZIV SIROVINE NIJE PRIVATPORNA POSTOJECIM SIROVINAMA

                        ' A SIROVINE query by the article name must return no rows. A match stops
                        ' the save before the article is inserted.
                        Dim objSirovinaList_tmp As New cls_osn_SIROVINA_List
                        objSirovinaList_tmp.Query_SIROVINA_NAME = objArtikal.Naziv
                        objSirovinaList_tmp = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(objSirovinaList_tmp)
                        If objSirovinaList_tmp.Lista_DTable.Rows.Count <> 0 Then
                            Dim frm As New frm_Pub_MESSAGEBOX( _
                                str_frmArticlesDetails_MsgBox_Error_AutoNorm_SirovExists, _
                                Enum_MessageBox.MSG_ERROR)
                            frm.ShowDialog()
                            frm.Dispose()
                            Exit Sub
                        End If

                        ' The article is inserted first so its ID exists for the recipe row. Any
                        ' failure later in this block is reported by the Catch below, and if the
                        ' article was inserted the method then continues to the touch-screen
                        ' links, the log entry and closing the dialog.
                        objArtikal = var_DatabaseObject.DBase_Insert_ARTIKLI(objArtikal)
                        'INSERT NORMATIVA
                        Dim objNorm As New cls_osn_SIROVINA_Item
                        objNorm.ID = -1
                        objNorm.Aktivan = True
                        ' The new SIROVINE record copies the name, unit, PDV and category from the
                        ' article and takes the next code from mod_public_Get_NEXT_SIROVINA_SIFRA.
                        objNorm.Sifra = mod_public_Get_NEXT_SIROVINA_SIFRA()
                        objNorm.Naziv = objArtikal.Naziv
                        objNorm.JMJ = objArtikal.JMJ
                        objNorm.GrupaPDV_ID = objArtikal.PDV_ID
                        objNorm.GrupaPDV_Naziv = objArtikal.PDV_Naziv
                        objNorm.GrupaPDV_Postotak = objArtikal.PDV_Postotak
                        objNorm.Kategorija_Naziv = objArtikal.Kategorija_Naziv
                        objNorm.Kategorija_ID = objArtikal.Kategorija_ID

                        ' The PDV group, SIR group and minimum quantity are then set to -1, empty
                        ' text and 0, replacing the PDV values copied just above.
                        objNorm.GrupaPDV_ID = -1

                        objNorm.GrupaPDV_Naziv = ""
                        objNorm.GrupaPDV_Postotak = 0
                        objNorm.GrupaSir_Naziv = ""
                        objNorm.GrupaSir_ID = -1
                        objNorm.MinKolicina = 0

                        objNorm = var_DatabaseObject.DBase_Insert_SIROVINE(objNorm)
                        ' Links the article ID to the new SIROVINE ID, with 1 as the third
                        ' argument.
                        var_DatabaseObject.DBase_Insert_NORMATIVI(objArtikal.ID, objNorm.ID, 1)
                    Catch ex As Exception
                        Use_AutoNormativ = False
                        Dim str_Msg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
                        Dim frm As New frm_Pub_MESSAGEBOX(str_Msg, Enum_MessageBox.MSG_ERROR)
                        frm.ShowDialog()
                        frm.Dispose()
                        ' If the article insert threw, objArtikal still has ID -1 and the method
                        ' ends here. After a successful insert, the method continues past the
                        ' error.
                        If objArtikal.ID = -1 Then Exit Sub
                    End Try

                Else        'NE TREBA NORMATIV
                    objArtikal = var_DatabaseObject.DBase_Insert_ARTIKLI(objArtikal)
                End If

            End If      'enum_FormMode = Enum_DialogMode.VIEW_EDIT

            'MODIFIKACIJA TOUCH SCREEN GRUPA
            If Flag_TSgroup_Changed = True Then
                Dim flag_DB_Change As Boolean
                ' All existing links for the article are deleted first, then one row is inserted
                ' for each group in TScreenGroups_DView. The view therefore becomes the complete
                ' new set, and an empty view leaves the article with no groups.
                flag_DB_Change = var_DatabaseObject.DBase_Delete_TOUCH_SCREEN_GRUPA_BY_ARTIKAL_ID(objArtikal.ID)

                Dim nnn As Integer

                ' One item object is reused across the loop, and only its ID changes on each pass.
                Dim objTS_Item As New cls_osn_GRUPA_TOUCH_SCREEN_Item
                For nnn = 0 To Me.TScreenGroups_DView.Count - 1

                    ' The group ID is read from the gt_id_pk column of the current view row. For
                    ' an article with ID 57, the third argument of the insert call below is 20057.
                    objTS_Item.ID = mod_convert_data_DB_To_APP_Get_INTEGER(TScreenGroups_DView.Item(nnn).Item("gt_id_pk"))
                    'DODAVANJE NOVIH ZAPISA U PIVOTNU TABLICU
                    flag_DB_Change = var_DatabaseObject.DBase_Insert_TOUCH_SCREEN_GRUPA_ARTIKAL( _
                        objTS_Item, _
                        objArtikal.ID, _
                        20000 + objArtikal.ID)

                Next
            End If      'Flag_TSgroup_Changed

            ' The log text joins the article label, the name, a gap and the price formatted with
            ' ####,##0.00. For example, 1234.5 becomes 1,234.50 under a culture that groups digits
            ' with commas.
            If enum_FormMode = Enum_DialogMode.VIEW_EDIT Then
                Call mod_activity_INSERT_ACTIVITY( _
                                  Enum_Info_AKTIVNOST_KONOBARA.ADMIN_ARTIKAL_IZMJENA, _
                                  str_ActLog_IZMJENA_ARTIKLA, _
                                  str_PT_ARTIKAL & " " & objArtikal.Naziv & "      " & str_PT_CIJENA & " " & objArtikal.Cijena.ToString("####,##0.00"))
            ElseIf enum_FormMode = Enum_DialogMode.VIEW_NEW Then
                Call mod_activity_INSERT_ACTIVITY( _
                                   Enum_Info_AKTIVNOST_KONOBARA.ADMIN_ARTIKAL_UNOS, _
                                   mod_LANGUAGE_NEW.str_ActLog_UNOS_ARTIKLA, _
                                   str_PT_ARTIKAL & " " & objArtikal.Naziv & "      " & str_PT_CIJENA & " " & objArtikal.Cijena.ToString("####,##0.00"))
            End If


            ' varCurrentArticle receives the saved object, so the caller can read it after the
            ' dialog closes with OK.
            varCurrentArticle = objArtikal
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            ' The shown message is built from the exception text. DialogResult stays unset, so the
            ' dialog remains open with focus on the name.
            Dim str_Msg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm As New frm_Pub_MESSAGEBOX(str_Msg, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            frm.Dispose()
            Me.txt_name.Select()
            Me.txt_name.Focus()
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try

            ' Cancel only sets DialogResult. Nothing entered is saved, and varCurrentArticle is
            ' not changed here.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("623434024" & vbCrLf & ex.ToString)
        End Try
    End Sub

End Class
