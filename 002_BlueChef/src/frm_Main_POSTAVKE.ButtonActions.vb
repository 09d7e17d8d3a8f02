' Lets an operator edit the application settings on a form where each setting is shown as the text
' of a label. A single click handler sends each button to an editor. Numeric editors clamp input
' to a fixed range. Yes/no buttons write caption constants. Other buttons open a font dialog or a
' text input, or test the database connection from the labels. OK reads every label back into a
' cls_POSTAVKE object through Get_Inserted_Config_File, stores it in varConfig_SETTINGS and
' serializes it to the settings file in app_directory. Each method catches its own exceptions,
' logs them with its own numeric code and shows an error box.
#Region "IMPORTS"
Imports System.Management
Imports Infragistics.Win.Misc
Imports System.IO
#End Region 'IMPORTS

Partial Public Class frm_Main_POSTAVKE
    Inherits System.Windows.Forms.Form

    '#####################################################################################################################
    '#####################################################################################################################
    '####    CURRENT CONFIG FILE POPULATE  ###############################################################################
    '#####################################################################################################################
    '#####################################################################################################################

    Private Function Get_Inserted_Config_File() As cls_POSTAVKE
        ' Builds the settings object only from what the labels show now, so any edit made in this
        ' form is picked up even if it was never saved. If anything throws, the error is logged
        ' and shown, and the caller gets Nothing instead of a partial object.
        Try
            Dim vartmp As New cls_POSTAVKE

            ' The font name is the plain family name that StartOption_NARUDZBA_FONT writes into
            ' the label; no size or style is kept.
            vartmp.Cnfg_NARUDZBA_ITEM_Font_NAME = lbl_nar_item_font.Text.Trim

            ' Numeric labels are only ever written by StartOption_INSERT_INTEGER, so their text is
            ' already clamped to the range given in the click handler, for example 8 to 30 for
            ' these header font sizes.
            vartmp.Cnfg_NARUDZBA_ITEM_FontSize_LBL_HEAD_NARUDZBA = mod_convert_data_STRING_To_INTEGER(lbl_nar_item_narudzba.Text.Trim)
            vartmp.Cnfg_NARUDZBA_ITEM_FontSize_LBL_HEAD_KONOBAR = mod_convert_data_STRING_To_INTEGER(lbl_nar_item_konobar.Text.Trim)
            vartmp.Cnfg_NARUDZBA_ITEM_FontSize_LBL_HEAD_STOL = mod_convert_data_STRING_To_INTEGER(lbl_nar_item_stol.Text.Trim)
            vartmp.Cnfg_NARUDZBA_ITEM_FontSize_LBL_HEAD_VRIJEME = mod_convert_data_STRING_To_INTEGER(lbl_nar_item_vrijeme.Text.Trim)
            vartmp.Cnfg_NARUDZBA_ITEM_FontSize_LBL_ITEM_NAZIV = mod_convert_data_STRING_To_INTEGER(lbl_nar_item_naziv_artikla.Text.Trim)
            vartmp.Cnfg_NARUDZBA_ITEM_FontSize_LBL_ITEM_KOLICINA = mod_convert_data_STRING_To_INTEGER(lbl_nar_item_kolicina_artikla.Text.Trim)
            vartmp.Cnfg_NARUDZBA_ITEM_FontSize_LBL_ITEM_NAPOMENA = mod_convert_data_STRING_To_INTEGER(lbl_nar_item_napomena_artikla.Text.Trim)
            vartmp.Cnfg_NARUDZBA_ITEM_FontSize_LBL_ITEM_VRIJEME_ISPORUKE = mod_convert_data_STRING_To_INTEGER(lbl_nar_item_vrijeme_isporuke.Text.Trim)

            vartmp.Cnfg_NARUDZBA_ITEM_FontSize_BTN_DETALJI = mod_convert_data_STRING_To_INTEGER(lbl_nar_item_botun_detalji.Text.Trim)
            ' A yes/no setting is True only when the trimmed label text equals str_CAP_DA exactly;
            ' str_CAP_NE, empty text or anything else gives False.
            vartmp.Cnfg_NARUDZBA_ITEM_Prikaz_SAMO_NEDOVRSENE = (lbl_nar_item_prikazi_samo_nedovrsene.Text.Trim = str_CAP_DA)
            vartmp.Cnfg_NARUDZBA_ITEM_Dimension_BTN_DETALJI_Heigth = mod_convert_data_STRING_To_INTEGER(lbl_nar_item_visina_botun_detalji.Text.Trim)
            vartmp.Cnfg_NARUDZBA_ITEM_Is_Ised_ITEM_LINE = (lbl_nar_item_linija_izmedju_stavki.Text.Trim = str_CAP_DA)
            vartmp.Cnfg_NARUDZBA_ITEM_Prikaz_PRVO_STAVKE_U_CEKANJU = (lbl_nar_item_prvo_stavke_u_cekanju.Text.Trim = str_CAP_DA)

            vartmp.Cnfg_NARUDZBA_ALL_BROJ_KOLONA_EKRAN = mod_convert_data_STRING_To_INTEGER(lbl_nar_all_broj_kolona.Text)
            vartmp.Cnfg_NARUDZBA_ALL_RAZMAK = mod_convert_data_STRING_To_INTEGER(lbl_nar_all_razmak_narudzbi.Text.Trim)
            vartmp.Cnfg_NARUDZBA_ALL_SLIDE_INDEX = mod_convert_data_STRING_To_INTEGER(lbl_nar_all_slide_index.Text.Trim)

            vartmp.Cnfg_NARUDZBA_All_JEDNA_NARUDZBA_PO_KOLONI = (lbl_nar_all_jedna_po_koloni.Text.Trim = str_CAP_DA)
            vartmp.Cnfg_NARUDZBA_All_MAX_BROJ_PRIKAZANIH_NARUDZBI = mod_convert_data_STRING_To_INTEGER(lbl_nar_all_prikaz_max_br_nar.Text)
            vartmp.Cnfg_NARUDZBA_All_PRIKAZ_SAMO_NEDOVRSENIH_NARUDZBI = (lbl_nar_all_prikaz_samo_nedov_nar.Text.Trim = str_CAP_DA)


            vartmp.Cnfg_RAD_INTERVAL_AZURIRANJA_SEC = mod_convert_data_STRING_To_INTEGER(lbl_rad_interval_azuriranja.Text.Trim)
            vartmp.Cnfg_RAD_MJESTO_IZDAVANJA_ID = mod_convert_data_STRING_To_INTEGER(lbl_rad_mjesto_izdavanja_ID.Text.Trim)

            vartmp.Cnfg_BAZA_HOST = lbl_baza_host.Text.Trim
            vartmp.Cnfg_BAZA_DATABASE = lbl_baza_database.Text.Trim
            vartmp.Cnfg_BAZA_USER = lbl_baza_user.Text.Trim
            ' The password comes from the hidden label, which holds the plain text, not from
            ' lbl_baza_password, which shows only stars.
            vartmp.Cnfg_BAZA_PSWD = lbl_baza_password_hidden.Text.Trim

            Return vartmp
        Catch ex As Exception
            ' The numeric prefix identifies this method in the error log; each method in this form
            ' uses a different one.
            mod_log_ErrorFileWrite("1407005" & vbNewLine & ex.ToString)
            Dim frm_error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_error.ShowDialog()
            Return Nothing
        End Try
    End Function

    '#####################################################################################################################
    '#####################################################################################################################
    '####    BUTTON SELECT #######################################################################################
    '#####################################################################################################################
    '#####################################################################################################################

    Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) Handles _
        btn_nar_item_font.Click, _
        btn_nar_item_narudzba.Click, _
        btn_nar_item_konobar.Click, _
        btn_nar_item_stol.Click, _
        btn_nar_item_vrijeme.Click, _
        btn_nar_item_naziv_artikla.Click, _
        btn_nar_item_kolicina_artikla.Click, _
        btn_nar_item_napomena_artikla.Click, _
        btn_nar_item_vrijeme_isporuke.Click, _
        btn_nar_item_prvo_stavke_u_cekanju_DA.Click, _
        btn_nar_item_botun_detalji.Click, _
        btn_nar_item_prvo_stavke_u_cekanju_NE.Click, _
        btn_nar_item_prikazi_samo_nedovrsene_DA.Click, _
        btn_nar_item_prikazi_samo_nedovrsene_NE.Click, _
        btn_nar_item_visina_botun_detalji.Click, _
        btn_nar_item_linija_izmedju_stavki_DA.Click, _
        btn_nar_item_linija_izmedju_stavki_NE.Click, _
        btn_nar_all_broj_kolona.Click, _
        btn_nar_all_slide_index.Click, _
        btn_nar_all_razmak_narudzbi.Click, _
        btn_nar_all_jedna_po_koloni_DA.Click, _
        btn_nar_all_jedna_po_koloni_NE.Click, _
        btn_nar_all_prikaz_max_br_nar.Click, _
        btn_nar_all_prikaz_samo_nedov_nar_DA.Click, _
        btn_nar_all_prikaz_samo_nedov_nar_NE.Click, _
        btn_rad_interval_azuriranja.Click, _
        btn_rad_mjesto_izdavanja_ID.Click, _
        btn_baza_host.Click, _
        btn_baza_database.Click, _
        btn_baza_user.Click, _
        btn_baza_password.Click, _
        btn_baza_test.Click, _
        UltraButton_OK.Click, _
        UltraButton_Cancel.Click

        ' One handler serves every button on the form and picks the action by the button's Name
        ' string, so renaming a control in the designer means changing its Case here too; a name
        ' with no matching Case does nothing.
        Try
            ' If the sender is not an UltraButton, DirectCast throws and the catch below logs and
            ' shows the error.
            Dim tmpBTN As Infragistics.Win.Misc.UltraButton = DirectCast(sender, UltraButton)
            Dim tmpNameBTN As String = tmpBTN.Name
            Select Case tmpNameBTN
                Case "btn_nar_item_font"
                    StartOption_NARUDZBA_FONT()
                Case "btn_nar_item_narudzba"
                    ' The two numbers are the inclusive minimum and maximum that
                    ' StartOption_INSERT_INTEGER clamps to; most font sizes use 8 to 30, and the
                    ' note text uses 8 to 20.
                    StartOption_INSERT_INTEGER(lbl_nar_item_narudzba, 8, 30)
                Case "btn_nar_item_konobar"
                    StartOption_INSERT_INTEGER(lbl_nar_item_konobar, 8, 30)
                Case "btn_nar_item_stol"
                    StartOption_INSERT_INTEGER(lbl_nar_item_stol, 8, 30)
                Case "btn_nar_item_vrijeme"
                    StartOption_INSERT_INTEGER(lbl_nar_item_vrijeme, 8, 30)
                Case "btn_nar_item_naziv_artikla"
                    StartOption_INSERT_INTEGER(lbl_nar_item_naziv_artikla, 8, 30)
                Case "btn_nar_item_kolicina_artikla"
                    StartOption_INSERT_INTEGER(lbl_nar_item_kolicina_artikla, 8, 30)
                Case "btn_nar_item_napomena_artikla"
                    StartOption_INSERT_INTEGER(lbl_nar_item_napomena_artikla, 8, 20)
                Case "btn_nar_item_vrijeme_isporuke"
                    StartOption_INSERT_INTEGER(lbl_nar_item_vrijeme_isporuke, 8, 30)
                Case "btn_nar_item_botun_detalji"
                    StartOption_INSERT_INTEGER(lbl_nar_item_botun_detalji, 8, 30)

                ' Yes/no pairs write the caption constants directly, and Get_Inserted_Config_File
                ' compares against str_CAP_DA, so the two must stay the same constants.
                Case "btn_nar_item_prikazi_samo_nedovrsene_DA"
                    lbl_nar_item_prikazi_samo_nedovrsene.Text = str_CAP_DA
                Case "btn_nar_item_prikazi_samo_nedovrsene_NE"
                    lbl_nar_item_prikazi_samo_nedovrsene.Text = str_CAP_NE

                Case "btn_nar_item_visina_botun_detalji"
                    ' The details button height is clamped to 20 to 50, unlike the font sizes.
                    StartOption_INSERT_INTEGER(lbl_nar_item_visina_botun_detalji, 20, 50)
                Case "btn_nar_item_linija_izmedju_stavki_DA"
                    lbl_nar_item_linija_izmedju_stavki.Text = str_CAP_DA
                Case "btn_nar_item_linija_izmedju_stavki_NE"
                    lbl_nar_item_linija_izmedju_stavki.Text = str_CAP_NE
                Case "btn_nar_item_prvo_stavke_u_cekanju_DA"
                    lbl_nar_item_prvo_stavke_u_cekanju.Text = str_CAP_DA
                Case "btn_nar_item_prvo_stavke_u_cekanju_NE"
                    lbl_nar_item_prvo_stavke_u_cekanju.Text = str_CAP_NE


                Case "btn_nar_all_broj_kolona"
                    ' At least 2 and at most 10 columns; slide index and spacing use their own
                    ' lower bound of 1.
                    StartOption_INSERT_INTEGER(lbl_nar_all_broj_kolona, 2, 10)
                Case "btn_nar_all_slide_index"
                    StartOption_INSERT_INTEGER(lbl_nar_all_slide_index, 1, 20)
                Case "btn_nar_all_razmak_narudzbi"
                    StartOption_INSERT_INTEGER(lbl_nar_all_razmak_narudzbi, 1, 50)
                Case "btn_nar_all_jedna_po_koloni_DA"
                    lbl_nar_all_jedna_po_koloni.Text = str_CAP_DA
                Case "btn_nar_all_jedna_po_koloni_NE"
                    lbl_nar_all_jedna_po_koloni.Text = str_CAP_NE
                Case "btn_nar_all_prikaz_max_br_nar"
                    ' The maximum number of shown orders allows the widest range in this form, 1
                    ' to 500.
                    StartOption_INSERT_INTEGER(lbl_nar_all_prikaz_max_br_nar, 1, 500)
                Case "btn_nar_all_prikaz_samo_nedov_nar_DA"
                    lbl_nar_all_prikaz_samo_nedov_nar.Text = str_CAP_DA
                Case "btn_nar_all_prikaz_samo_nedov_nar_NE"
                    lbl_nar_all_prikaz_samo_nedov_nar.Text = str_CAP_NE

                Case "btn_rad_interval_azuriranja"
                    ' The update interval is clamped to 10 to 1000, so it can never be set below
                    ' 10.
                    StartOption_INSERT_INTEGER(lbl_rad_interval_azuriranja, 10, 1000)
                Case "btn_rad_mjesto_izdavanja_ID"
                    StartOption_INSERT_INTEGER(lbl_rad_mjesto_izdavanja_ID, 1, 1000)


                Case "btn_baza_host"
                    StartOption_INSERT_TEXT(lbl_baza_host)
                Case "btn_baza_database"
                    StartOption_INSERT_TEXT(lbl_baza_database)
                Case "btn_baza_user"
                    StartOption_INSERT_TEXT(lbl_baza_user)
                Case "btn_baza_password"
                    ' The password button edits the hidden label; StartOption_INSERT_TEXT
                    ' recognises that label by name and also refreshes the starred label.
                    StartOption_INSERT_TEXT(lbl_baza_password_hidden)
                Case "btn_baza_test"
                    StartOption_DATABASE_TEST()
                ' Both Cancel and OK end in setting the form's DialogResult, which closes the form
                ' when it is shown modally.
                Case "UltraButton_Cancel"
                    StartOption_CANCEL()
                Case "UltraButton_OK"
                    StartOption_OK()
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("1407006" & vbNewLine & ex.ToString)
            Dim frm_error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_error.ShowDialog()
        End Try
    End Sub

    '#####################################################################################################################
    '#####################################################################################################################
    '####    FONT DIALOG  ######################################################################################
    '#####################################################################################################################
    '#####################################################################################################################

    Sub StartOption_NARUDZBA_FONT()
        Try
            ' A new dialog opens each time without the current font preselected; only Font.Name is
            ' used, and the chosen size and style are dropped.
            Dim FontDialog1 As New FontDialog
            Dim result As DialogResult = FontDialog1.ShowDialog()
            If result = Windows.Forms.DialogResult.OK Then
                lbl_nar_item_font.Text = FontDialog1.Font.Name
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("1407007" & vbNewLine & ex.ToString)
            Dim frm_er As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_er.ShowDialog()
        End Try
    End Sub

    '#####################################################################################################################
    '#####################################################################################################################
    '####    TEST DATABASE FUNCTION  ######################################################################################
    '#####################################################################################################################
    '#####################################################################################################################

    Sub StartOption_DATABASE_TEST()
        Try
            ' The test runs only after the user confirms in the question box.
            Dim frm_a As New frm_Pub_MESSAGEBOX(str_MsgBox_Ask_TESTIRANJE_VEZA_NA_BAZU_PODATAKA, Enum_MessageBox.MSG_QUESTION)
            frm_a.ShowDialog()
            If frm_a.DialogResult = Windows.Forms.DialogResult.OK Then

                ' The connection string is built from the labels, not from the saved settings, so
                ' unsaved values can be tested before pressing OK.
                Dim vars As String = mod_public_Get_SQL_CONNECTION_STRING(lbl_baza_host.Text.Trim, lbl_baza_database.Text.Trim, lbl_baza_user.Text.Trim, lbl_baza_password_hidden.Text.Trim)
                Dim frm_w As New frm_Pub_WAIT_BW_MAIN(Enum_DB_Wait.TEST_DATABASE, str_MsgBox_Wait_TESTIRANJE_VEZE_NA_BAZU_PODATAKA)
                ' The wait form takes the connection string through ArgumentObj_1 and runs the
                ' TEST_DATABASE job while it is shown.
                frm_w.ArgumentObj_1 = vars
                frm_w.ShowDialog()

                ' Repaints this form after the wait dialog closes and before the result box opens
                ' over it.
                Me.Refresh()
                Application.DoEvents()
                ' With OK, an empty ResObj string means the connection succeeded, and any other
                ' text is the error, which is appended to the failure message. Abort carries its
                ' message in m_bw_ErrMess. Any other result shows nothing.
                If frm_w.DialogResult = Windows.Forms.DialogResult.OK Then
                    Dim vard As String = CStr(frm_w.ResObj)
                    If vard = "" Then
                        Dim frm_er As New frm_Pub_MESSAGEBOX(str_MsgBox_Info_VEZA_NA_BAZU_PODATAKA_USPJESNA, Enum_MessageBox.MSG_INFO)
                        frm_er.ShowDialog()
                    Else
                        Dim frm_er As New frm_Pub_MESSAGEBOX(str_MsgBox_Info_VEZA_NA_BAZU_PODATAKA_NIJE_USPJESNA & " " & vard, Enum_MessageBox.MSG_ERROR)
                        frm_er.ShowDialog()
                    End If
                ElseIf frm_w.DialogResult = Windows.Forms.DialogResult.Abort Then
                    Dim frm_er As New frm_Pub_MESSAGEBOX(frm_w.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                    frm_er.ShowDialog()
                End If
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("1407008" & vbNewLine & ex.ToString)
            Dim frm_error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_error.ShowDialog()
        End Try
    End Sub


    '#####################################################################################################################
    '#####################################################################################################################
    '####    INPUT TEXT AND NUMBER ######################################################################################
    '#####################################################################################################################
    '#####################################################################################################################

    Sub StartOption_INSERT_TEXT(ByRef in_Label As Label)
        Try
            Dim varStartText As String = in_Label.Text
            ' When editing the password, the input starts empty so the stored password is never
            ' shown in the input box.
            If in_Label.Name = "lbl_baza_password_hidden" Then varStartText = ""
            Dim var_Insert_text As String = mod_Input_INSERT_TEXT(varStartText, CStr(100), str_UNESITE_VRIJEDNOST_POSTAVKE)
            ' The cancel sentinel leaves the label unchanged. Empty input is ignored too, so a
            ' text setting cannot be cleared to blank through this path.
            If var_Insert_text <> str_SYS_KEYBOARD_CANCELED Then
                If var_Insert_text <> "" Then
                    ' For the password, the hidden label gets the plain text and the visible label
                    ' gets the starred form, so the two always change together.
                    If in_Label.Name = "lbl_baza_password_hidden" Then
                        lbl_baza_password_hidden.Text = var_Insert_text
                        lbl_baza_password.Text = mod_public_Get_STARS_PASSWORD_STRING(var_Insert_text)
                    Else
                        in_Label.Text = var_Insert_text
                    End If
                End If
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("1407009" & vbNewLine & ex.ToString)
            Dim frm_error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_error.ShowDialog()
        End Try
    End Sub


    ''' <summary>
    ''' Opens the numeric input with the label's current value. It writes the result back only if
    ''' the input was not cancelled, clamped to in_MIN_Val..in_MAX_Val.
    ''' </summary>
    Sub StartOption_INSERT_INTEGER(ByRef in_Label As Label, in_MIN_Val As Integer, in_MAX_Val As Integer)
        Try
            Dim varstart As Integer = mod_convert_data_STRING_To_INTEGER(in_Label.Text)
            Dim var_Insert_number As Integer = CInt(mod_Input_INSERT_INTEGER(varstart, str_UNESITE_VRIJEDNOST_POSTAVKE, False))
            ' The cancel sentinel is checked before clamping, so a cancel is never turned into a
            ' real value. For example, with range 8 to 30, entering 45 stores 30, entering 3
            ' stores 8, and entering 12 stores 12.
            If var_Insert_number <> var_Enum_KEYBOARD_NR_CANCELED Then
                If var_Insert_number < in_MIN_Val Then
                    var_Insert_number = in_MIN_Val
                ElseIf var_Insert_number > in_MAX_Val Then
                    var_Insert_number = in_MAX_Val
                End If
                in_Label.Text = var_Insert_number.ToString
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("1407010" & vbNewLine & ex.ToString)
            Dim frm_error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_error.ShowDialog()
        End Try
    End Sub


    '#####################################################################################################################
    '#####################################################################################################################
    '####    OK AND CANCEL ###################################################################################
    '#####################################################################################################################
    '#####################################################################################################################
    Public Sub StartOption_OK()
        Try
            ' The shared varConfig_SETTINGS is replaced first, so the rest of the application sees
            ' the new values, and then the same object is written to the settings file.
            varConfig_SETTINGS = Get_Inserted_Config_File()
            ' DialogResult is set to OK only after the save returns; if saving throws, the form
            ' stays open and shows the error.
            modFile_SaveObject_Serialized(varConfig_SETTINGS, app_directory & "\" & str_CONFIG_FILE_NAME_Settings)
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            mod_log_ErrorFileWrite("1407011" & vbNewLine & ex.ToString)
            Dim frm_error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_error.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' Closes the form with Cancel without reading the labels, so every edit made in this session
    ''' is discarded and nothing is written to the settings file.
    ''' </summary>
    Public Sub StartOption_CANCEL()
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_log_ErrorFileWrite("1407012" & vbNewLine & ex.ToString)
            Dim frm_error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_error.ShowDialog()
        End Try
    End Sub

End Class
