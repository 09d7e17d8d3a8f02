' Keeps the article-details text boxes consistent as the user moves through them. Validation
' rewrites the code and the four price boxes into a normalized form. Focus events recolor the box
' and show a context hint, and the yes/no boxes are forced to one of two language-defined letters.
' One set of handlers serves many boxes and branches on the sender's Name, so a box gets behavior
' only if it is in both a Handles clause and the matching Select Case. Each handler catches its
' own exceptions and logs them with a fixed numeric prefix instead of letting them propagate.
Option Explicit On
Imports TalvoFen.Messages
Imports System.Drawing.Imaging
Imports LanguageModeForms
Imports BluePOS.LANGUAGE
Partial Public Class frm_Osnovno_ARTIKLI_Item
    Inherits System.Windows.Forms.Form

#Region "KEYPRESS"
#Region "TEXT_ALL"

    ''' <summary>
    ''' Runs when a listed box is about to lose focus and rewrites its text in place. It never sets
    ''' e.Cancel, so focus always moves on, even after a bad entry has been blanked or replaced.
    ''' </summary>
    Private Sub txt_ALL_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txt_jmj.Validating, txt_articleType.Validating, txt_articleGroup.Validating, txt_drinkGroup.Validating, txt_sifra_kpd.Validating, txt_sifra.Validating, txt_name.Validating, txt_price.Validating, txt_priceWithDiscount.Validating, txt_priceWithDiscount_2.Validating, txt_priceWithDiscount_3.Validating, txt_PDV.Validating, txt_PNP.Validating, txt_index_color.Validating, txt_index_size.Validating, txt_MjestoIzdavanja.Validating, txt_barcode.Validating, txt_opis.Validating
        Try
            ' A sender that is not a TextBox makes this cast throw, and the outer Catch then logs
            ' it under code 623434018.
            Dim o_TextBox As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
            Select Case o_TextBox.Name
                Case txt_sifra.Name
                    ' sifra starts at 0 so that a failed conversion below leaves 0, not a stale
                    ' value, to be written back.
                    Dim sifra As Integer = 0
                    Try
                        ' Implicit string-to-Integer conversion: "42" gives 42 and fractional text
                        ' is rounded to a whole number. Text that is not numeric, or too large for
                        ' Integer, throws into the empty Catch and leaves sifra at 0.
                        sifra = txt_sifra.Text
                        ' Clamps the code to 0..1000000: "-5" becomes 0 and "2000000" becomes
                        ' 1000000.
                        If sifra < 0 Then
                            sifra = 0
                        ElseIf sifra > 1000000 Then
                            sifra = 1000000
                        End If
                    Catch ex As Exception
                    End Try
                    ' Always writes back, so the box ends up holding a plain integer even if the
                    ' user typed something else, e.g. "abc" becomes "0".
                    txt_sifra.Text = sifra
                ' Cases with no body leave the box's text exactly as typed.
                Case txt_jmj.Name
                Case txt_name.Name
                ' The four price boxes share one rule: numeric and positive means reformat,
                ' anything else means an empty box.
                Case txt_price.Name
                    Try
                        ' IsNumeric screens out text CDbl cannot parse; the Catch still covers any
                        ' conversion that fails anyway.
                        If IsNumeric(txt_price.Text) = True Then
                            Dim iCijena As Double = 0.0
                            iCijena = CDbl(txt_price.Text)


                            ' Zero and negative prices are not kept; the box is cleared rather
                            ' than set to 0.
                            If iCijena <= 0 Then
                                txt_price.Text = ""
                            Else
                                ' The format adds group separators and exactly two decimals, using
                                ' the current culture's symbols: 1234.5 becomes "1,234.50" under a
                                ' culture using comma grouping and a dot decimal.
                                txt_price.Text = iCijena.ToString("####,##0.00")
                            End If
                        Else
                            txt_price.Text = ""
                        End If

                    Catch ex As Exception
                        txt_price.Text = ""
                    End Try
                ' Same rule as txt_price, applied to the first discount price.
                Case txt_priceWithDiscount.Name
                    Dim iCijena As Double = 0.0
                    Try
                        If IsNumeric(txt_priceWithDiscount.Text) = True Then
                            iCijena = CDbl(txt_priceWithDiscount.Text)

                            If iCijena <= 0 Then
                                txt_priceWithDiscount.Text = ""
                            Else
                                txt_priceWithDiscount.Text = iCijena.ToString("####,##0.00")
                            End If
                        Else
                            txt_priceWithDiscount.Text = ""
                        End If
                    Catch ex As Exception
                        txt_priceWithDiscount.Text = ""
                    End Try

                ' Same rule as txt_price, applied to the second discount price.
                Case txt_priceWithDiscount_2.Name
                    Dim iCijena As Double = 0.0
                    Try
                        If IsNumeric(txt_priceWithDiscount_2.Text) = True Then
                            iCijena = CDbl(txt_priceWithDiscount_2.Text)


                            If iCijena <= 0 Then
                                txt_priceWithDiscount_2.Text = ""
                            Else
                                txt_priceWithDiscount_2.Text = iCijena.ToString("####,##0.00")
                            End If
                        Else
                            txt_priceWithDiscount_2.Text = ""
                        End If
                    Catch ex As Exception
                        txt_priceWithDiscount_2.Text = ""
                    End Try
                ' Same rule as txt_price, applied to the third discount price.
                Case txt_priceWithDiscount_3.Name
                    Dim iCijena As Double = 0.0
                    Try
                        If IsNumeric(txt_priceWithDiscount_3.Text) = True Then
                            iCijena = CDbl(txt_priceWithDiscount_3.Text)


                            If iCijena <= 0 Then
                                txt_priceWithDiscount_3.Text = ""
                            Else
                                txt_priceWithDiscount_3.Text = iCijena.ToString("####,##0.00")
                            End If
                        Else
                            txt_priceWithDiscount_3.Text = ""
                        End If
                    Catch ex As Exception
                        txt_priceWithDiscount_3.Text = ""
                    End Try

                ' These boxes raise Validating but get no normalization here.
                Case txt_index_color.Name
                Case txt_index_size.Name
                Case txt_barcode.Name
                Case txt_opis.Name
                Case txt_drinkGroup.Name
                Case txt_articleGroup.Name
                Case txt_sifra_kpd.Name
                Case txt_articleType.Name
                Case txt_PNP.Name
                Case txt_PDV.Name
                Case txt_MjestoIzdavanja.Name
            End Select
        Catch ex As Exception
            ' The prefix identifies this handler in the error log.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("623434018" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the focus colors and the hint label for whichever box gained focus. It handles three
    ''' boxes that the Validating handler does not: txt_AutoNormativ, txt_artikal_aktivan and
    ''' txt_Type.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(sender As Object, e As System.EventArgs) Handles txt_jmj.GotFocus, txt_articleType.GotFocus, txt_articleGroup.GotFocus, txt_drinkGroup.GotFocus, txt_sifra_kpd.GotFocus, txt_sifra.GotFocus, txt_name.GotFocus, txt_price.GotFocus, txt_priceWithDiscount.GotFocus, txt_priceWithDiscount_2.GotFocus, txt_priceWithDiscount_3.GotFocus, txt_PDV.GotFocus, txt_PNP.GotFocus, txt_index_color.GotFocus, txt_index_size.GotFocus, txt_MjestoIzdavanja.GotFocus, txt_barcode.GotFocus, txt_AutoNormativ.GotFocus, txt_opis.GotFocus, txt_artikal_aktivan.GotFocus, txt_Type.GotFocus
        Try
            Dim o_TextBox As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
            ' The colors come from the shared skin object and are undone by txt_ALL_LostFocus.
            o_TextBox.BackColor = ObjSkin_FORMS.TextBoxGotFocus_BackColor
            o_TextBox.ForeColor = ObjSkin_FORMS.TextBoxGotFocus_ForeColor
            Select Case o_TextBox.Name
                Case txt_sifra.Name
                    lab_opt_F.Text = mod_LANGUAGE.str_frmArticlesDetails_F_options_Default
                    ' On any program type other than PC, boxes for free text or numbers show the
                    ' on-screen keyboard button. On PC the button's visibility is left untouched.
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = True
                Case txt_barcode.Name
                    lab_opt_F.Text = mod_LANGUAGE.str_frmArticlesDetails_F_options_Default
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = True
                Case txt_opis.Name
                    lab_opt_F.Text = mod_LANGUAGE.str_frmArticlesDetails_F_options_Default
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = True
                Case txt_name.Name
                    lab_opt_F.Text = mod_LANGUAGE.str_frmArticlesDetails_F_options_Default
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = True
                Case txt_price.Name
                    lab_opt_F.Text = mod_LANGUAGE.str_frmArticlesDetails_F_options_Default
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = True
                Case txt_priceWithDiscount.Name
                    lab_opt_F.Text = mod_LANGUAGE.str_frmArticlesDetails_F_options_Default
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = True
                Case txt_priceWithDiscount_2.Name
                    lab_opt_F.Text = mod_LANGUAGE.str_frmArticlesDetails_F_options_Default
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = True
                Case txt_priceWithDiscount_3.Name
                    lab_opt_F.Text = mod_LANGUAGE.str_frmArticlesDetails_F_options_Default
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = True
                Case txt_index_color.Name
                    lab_opt_F.Text = mod_LANGUAGE.str_frmArticlesDetails_F_options_IndexColor
                    ' Boxes whose value is picked rather than typed hide the keyboard button on
                    ' non-PC program types.
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = False

                Case txt_index_size.Name
                    lab_opt_F.Text = mod_LANGUAGE.str_frmArticlesDetails_F_options_IndexSize
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = False

                ' Matched by a literal name rather than a control's Name property, so a control
                ' named exactly txt_articleMenu would have to be among the handled senders for
                ' this branch to run.
                Case "txt_articleMenu"
                    lab_opt_F.Text = mod_LANGUAGE.str_frmArticlesDetails_F_options_Choose_ARTIKAL_MENU
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = False

                Case txt_Type.Name
                    lab_opt_F.Text = mod_LANGUAGE.str_frmArticlesDetails_F_options_Choose_Type
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = False

                Case txt_drinkGroup.Name
                    lab_opt_F.Text = mod_LANGUAGE.str_frmArticlesDetails_F_options_Choose_GRUPA_PICA
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = False

                Case txt_articleGroup.Name
                    lab_opt_F.Text = mod_LANGUAGE.str_frmArticlesDetails_F_options_Choose_GRUPA_ARTIKALA
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = False
                Case txt_sifra_kpd.Name
                    ' Unlike the other branches, this hint string is not qualified with
                    ' mod_LANGUAGE.
                    lab_opt_F.Text = str_frmArticlesDetails_F_options_Choose_KPD
                    ' Here the button is hidden only for the TOUCH program type. Any other non-PC
                    ' type keeps whatever visibility the previously focused box set.
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.TOUCH Then UltraButton_Keyboard.Visible = False
                Case txt_articleType.Name
                    lab_opt_F.Text = mod_LANGUAGE.str_frmArticlesDetails_F_options_Choose_KATEGORIJA
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = False
                Case txt_PNP.Name
                    lab_opt_F.Text = mod_LANGUAGE.str_frmArticlesDetails_F_options_Choose_PNP
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = False
                Case txt_jmj.Name
                    lab_opt_F.Text = mod_LANGUAGE.str_frmArticlesDetails_F_options_Choose_JMJ
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = False
                Case txt_PDV.Name
                    lab_opt_F.Text = mod_LANGUAGE.str_frmArticlesDetails_F_options_Choose_PDV
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = False
                Case txt_MjestoIzdavanja.Name
                    lab_opt_F.Text = mod_LANGUAGE.str_frmArticlesDetails_F_options_Choose_MJESTO_IZDAVANJA
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = False
                ' Both yes/no boxes share the same hint.
                Case txt_AutoNormativ.Name
                    lab_opt_F.Text = mod_LANGUAGE.str_frmArticlesDetails_F_options_Choose_AUTO_DA_NE
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = False
                Case txt_artikal_aktivan.Name
                    lab_opt_F.Text = mod_LANGUAGE.str_frmArticlesDetails_F_options_Choose_AUTO_DA_NE
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = False
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("623434019" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Restores the skin's unfocused colors. The list includes every box given focus colors in
    ''' txt_ALL_GotFocus, so no box stays highlighted after leaving.
    ''' </summary>
    Private Sub txt_ALL_LostFocus(sender As Object, e As System.EventArgs) Handles txt_jmj.LostFocus, txt_articleType.LostFocus, txt_articleGroup.LostFocus, txt_drinkGroup.LostFocus, txt_sifra_kpd.LostFocus, txt_sifra.LostFocus, txt_name.LostFocus, txt_price.LostFocus, txt_priceWithDiscount.LostFocus, txt_priceWithDiscount_2.LostFocus, txt_priceWithDiscount_3.LostFocus, txt_PDV.LostFocus, txt_PNP.LostFocus, txt_index_color.LostFocus, txt_index_size.LostFocus, txt_MjestoIzdavanja.LostFocus, txt_barcode.LostFocus, txt_AutoNormativ.LostFocus, txt_opis.LostFocus, txt_artikal_aktivan.LostFocus, txt_Type.LostFocus
        Try
            Dim o_TextBox As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
            o_TextBox.BackColor = ObjSkin_FORMS.TextBoxLostFocus_BackColor
            o_TextBox.ForeColor = ObjSkin_FORMS.TextBoxLostFocus_ForeColor
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("623434020" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "TEXTEXHANGE"
    ''' <summary>
    ''' Normalizes the yes/no boxes after any change, including one made by the KeyPress handler
    ''' below. Text equal to str_D or str_N in any letter case is set to that exact string.
    ''' </summary>
    Private Sub txt_DA_NE_TextChanged(sender As Object, e As System.EventArgs) Handles txt_AutoNormativ.TextChanged, txt_artikal_aktivan.TextChanged
        Try
            Dim o_TextBox As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
            If o_TextBox.Text.ToUpper = mod_LANGUAGE.str_D Then
                o_TextBox.Text = mod_LANGUAGE.str_D
            ElseIf o_TextBox.Text.ToUpper = mod_LANGUAGE.str_N Then
                o_TextBox.Text = mod_LANGUAGE.str_N
            Else
                ' Any text matching neither value, such as a pasted word, becomes the "no" value.
                o_TextBox.Text = mod_LANGUAGE.str_N
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("623434021" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Turns a single keystroke into a yes/no value by replacing the whole text. It does not set
    ''' e.Handled, so the typed character is still delivered to the box afterwards, and the
    ''' TextChanged handler then normalizes whatever results.
    ''' </summary>
    Private Sub txt_txt_DA_NE_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_AutoNormativ.KeyPress, txt_artikal_aktivan.KeyPress
        Try
            Dim o_TextBox As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
            ' Upper-casing the key lets a lowercase letter select the same value as its uppercase
            ' form.
            Dim c As Char = Char.ToUpper(e.KeyChar)
            ' CChar takes the first character of the language string, so only that one letter has
            ' to match the keystroke.
            If c = CChar(mod_LANGUAGE.str_D) Then
                o_TextBox.Text = mod_LANGUAGE.str_D
            ElseIf c = CChar(mod_LANGUAGE.str_N) Then
                o_TextBox.Text = mod_LANGUAGE.str_N
            ElseIf (Char.IsControl(e.KeyChar) = False) Then
                o_TextBox.Text = mod_LANGUAGE.str_N
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("623434022" & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region


#End Region

#Region "FUNKCIJE"

    ''' <summary>
    ''' Keeps the barcode preview in step with the barcode box on every keystroke.
    ''' </summary>
    Private Sub txt_barcode_TextChanged(sender As Object, e As System.EventArgs) Handles txt_barcode.TextChanged
        Try
            Dim o_TextBox As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
            ' Whitespace-only text counts as empty and shows the placeholder picture instead of
            ' the barcode.
            If o_TextBox.Text.Trim <> "" Then
                picbox_barcode_empty.Visible = False
                Barcode_RacunNr.Visible = True
                ' The untrimmed text is what gets encoded, so leading or trailing spaces are
                ' passed to the barcode control.
                Barcode_RacunNr.BarcodeData = o_TextBox.Text
            Else
                picbox_barcode_empty.Visible = True
                Barcode_RacunNr.Visible = False
                ' Clearing BarcodeData along with hiding the control keeps it from holding the
                ' last non-empty value.
                Barcode_RacunNr.BarcodeData = ""
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("6234343212" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
