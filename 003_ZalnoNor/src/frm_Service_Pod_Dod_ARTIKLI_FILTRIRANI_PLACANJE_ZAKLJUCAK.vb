''' <summary>
''' Lets the user edit a shared, in-memory configuration for a payment-method item filter: on/off
''' state, the chosen payment method's ID and name, and a start and end item code. The constructor
''' styles the controls, fills their texts and shows the current values. Each action (toggle, start
''' code, end code) changes the configuration object directly and then refreshes the labels through
''' DisplayCurrentConfig. The configuration is written to disk only in FormClosing, so any close,
''' Cancel and Escape included, keeps every change made while the form was open.
''' </summary>
Public Class frm_Service_Pod_Dod_ARTIKLI_FILTRIRANI_PLACANJE_ZAKLJUCAK

    ''' <summary>
    ''' Payment-method rows for the selection list. They are loaded from the database the first time
    ''' the filter is switched on and reused for later selections while this form instance lives.
    ''' </summary>
    Private NACIN_PLACANJAdtable As DataTable

    Sub New()
        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            ' Runs after Display_GUI, so the label texts and the OK/Error fore colours set in
            ' DisplayCurrentConfig are applied after the shared label styling.
            SetAllStaticStrings()
            DisplayCurrentConfig()

        Catch ex As Exception
            ' Failures are only logged with a numeric code, so the form still opens, possibly with
            ' controls left unstyled or without text.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43885600" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_Pod_Dod_ARTIKLI_FILTRIRANI_PLACANJE_ZAKLJUCAK_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Serializes the whole configuration object to a file in the application directory
            ' whatever the DialogResult, so there is no discard path for edits.
            modFile_SaveObject_Serialized(mod_CONFIGURATION.varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK, mod_STARTUP.app_directory & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_ListaArtikalaFilter_Placanje_Zakljucak)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43885601" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' F3, F6 and F9 run the same actions as the three buttons. On PC program types the buttons are
    ''' hidden, and these keys are then the only way to reach the actions.
    ''' </summary>
    Private Sub Frm_prikaz_artikala_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F3
                    StartOption_UKLJUCI_ISKLJUCI()
                Case Keys.F6
                    StartOption_SIFRA_POCETNA()
                Case Keys.F9
                    StartOption_SIFRA_ZAVRSNA()
                Case Keys.Escape
                    ' Setting DialogResult closes the modal form, which raises FormClosing and
                    ' saves the configuration.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43885602" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub SetAllStaticStrings()
        Try
            Me.Text = str_frmArtikliFilterPlacanjeZakljucak_LblHeadline

            lbl_headline.Text = str_frmArtikliFilterPlacanjeZakljucak_LblHeadline

            lbl_description.Text = str_frmArtikliFilterPlacanjeZakljucak_LblDescription
            lbl_stat_1.Text = str_frmArtikliFilterPlacanjeZakljucak_LblStat_1
            lbl_stat_2.Text = str_frmArtikliFilterPlacanjeZakljucak_LblStat_2
            lbl_stat_3.Text = str_frmArtikliFilterPlacanjeZakljucak_LblStat_3

            UltraButton_Ukljuci_Iskljuci.Text = str_Btn_TURN_ON_OFF_OPCIJU
            UltraButton_Pocetna_sifra.Text = str_Btn_POCETNA_SIFRA
            UltraButton_Zavrsna_sifra.Text = str_Btn_ZAVRSNA_SIFRA

            lab_F_options_1.Text = str_frmArtikliFilterPlacanjeZakljucak_Lbl_F_Option_1
            lab_F_options_2.Text = str_frmArtikliFilterPlacanjeZakljucak_Lbl_F_Option_2

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43885603" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Sub DisplayCurrentConfig()
        Try
            ' When enabled, the label shows the method name with its ID, e.g. a method "X" with ID
            ' 3 shows "X (3)" in the OK colour. Otherwise it shows str_NE in the error colour.
            If (varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK.v_UKLJUCENO = True) Then
                lbl_Opcija_filtriranih_artikala.Text = varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK.v_Placanje_Name & " (" & varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK.v_Placanje_ID & ")"
                lbl_Opcija_filtriranih_artikala.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            Else
                lbl_Opcija_filtriranih_artikala.Text = str_NE
                lbl_Opcija_filtriranih_artikala.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If

            ' The code range is shown whether or not the filter is enabled.
            lbl_pocetna_sifra_artikla.Text = varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK.v_Sifra_POCETNA.ToString
            lbl_zavrsna_sifra_artikla.Text = varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK.v_Sifra_ZAVRSNA.ToString

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43885604" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Opcija_filtriranih_artikala)
            SET_GUI_FORMS_LABEL_MAIN(lbl_pocetna_sifra_artikla)
            SET_GUI_FORMS_LABEL_MAIN(lbl_zavrsna_sifra_artikla)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Ukljuci_Iskljuci)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Pocetna_sifra)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Zavrsna_sifra)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            ' PC program types get F-key hint labels instead of buttons. Every other type gets the
            ' four buttons and no hints.
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                UltraButton_Ukljuci_Iskljuci.Visible = False
                UltraButton_Pocetna_sifra.Visible = False
                UltraButton_Zavrsna_sifra.Visible = False
                UltraButton_Cancel.Visible = False
                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
            Else
                UltraButton_Ukljuci_Iskljuci.Visible = True
                UltraButton_Pocetna_sifra.Visible = True
                UltraButton_Zavrsna_sifra.Visible = True
                UltraButton_Cancel.Visible = True
                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43885605" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) Handles UltraButton_Ukljuci_Iskljuci.Click, UltraButton_Pocetna_sifra.Click, UltraButton_Zavrsna_sifra.Click, UltraButton_Cancel.Click
        Try
            ' Dispatch is by the control's Name string, so renaming a button in the designer makes
            ' its click match no case and do nothing.
            Dim ultraButtonName As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case ultraButtonName.Name
                Case "UltraButton_Ukljuci_Iskljuci"
                    StartOption_UKLJUCI_ISKLJUCI()
                Case "UltraButton_Pocetna_sifra"
                    StartOption_SIFRA_POCETNA()
                Case "UltraButton_Zavrsna_sifra"
                    StartOption_SIFRA_ZAVRSNA()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43885606" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_UKLJUCI_ISKLJUCI()
        Try
            ' Acts as a toggle. Switching off asks for confirmation and, on OK, resets the ID to
            ' -1 and the name to an empty string. Switching on requires picking a payment method.
            If (varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK.v_UKLJUCENO = True) Then
                Dim objPUB_MSG_BOX_Actions As New frm_Pub_MESSAGEBOX(str_frmArtikliFilterPlacanjeZakljucak_MsgBox_AskUse_OFF, Enum_MessageBox.MSG_QUESTION)
                objPUB_MSG_BOX_Actions.ShowDialog()
                If (objPUB_MSG_BOX_Actions.DialogResult = Windows.Forms.DialogResult.OK) Then
                    varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK.v_UKLJUCENO = False
                    varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK.v_Placanje_ID = -1
                    varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK.v_Placanje_Name = ""
                End If
            Else

                ' Loaded only when the cached table is still Nothing, so later toggles within this
                ' form instance show the same rows without querying again.
                If (NACIN_PLACANJAdtable Is Nothing) Then NACIN_PLACANJAdtable = var_DatabaseObject.DBase_Get_NACINI_PLACANJA(1)

                Dim objSelectListSmall As New frm_Pub_LIST_SELECT_SMALL
                objSelectListSmall.enum_CurFormSelectListSmall = Enum_SelectListSmall.NACINI_PLACANJA
                objSelectListSmall.SetData(NACIN_PLACANJAdtable)
                objSelectListSmall.ShowDialog()

                ' Only an OK result applies the choice. The ID and name come from the selected
                ' row's np_id_pk and np_name cells, passed through the DB-to-app converters.
                If (objSelectListSmall.DialogResult = Windows.Forms.DialogResult.OK) Then
                    varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK.v_UKLJUCENO = True
                    varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK.v_Placanje_ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(objSelectListSmall.sel_SortByRow.Cells("np_id_pk").Value))
                    varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK.v_Placanje_Name = mod_convert_data_DB_To_APP_Get_TEXT(objSelectListSmall.sel_SortByRow.Cells("np_name").Value)
                End If
            End If
            ' Refreshes after either branch, including when the user declined, which simply
            ' redraws the unchanged values.
            DisplayCurrentConfig()
        Catch ex As Exception
            ' Unlike the other handlers, this one also shows the error to the user, because this
            ' path reads from the database. The message is first converted by
            ' mod_public_Get_DBase_ErrorMessage.
            Dim strDbsError As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim objPUB_MSG_BOX_Actions As New frm_Pub_MESSAGEBOX(strDbsError, Enum_MessageBox.MSG_ERROR)
            objPUB_MSG_BOX_Actions.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43885607" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_SIFRA_POCETNA()
        Try
            ' The input dialog starts with the current start code. A return equal to
            ' var_Enum_KEYBOARD_NR_CANCELED means the user cancelled, and the stored value is left
            ' unchanged.
            Dim valueKeyboardInput As Integer = CInt(mod_INPUT.mod_Input_INSERT_INTEGER(varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK.v_Sifra_POCETNA, str_frmArtikliFilterPlacanjeZakljucak_keyboard_Msg_POCETNA_SIFRA, False))
            If Not (valueKeyboardInput = var_Enum_KEYBOARD_NR_CANCELED) Then
                varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK.v_Sifra_POCETNA = valueKeyboardInput
                DisplayCurrentConfig()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43885608" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_SIFRA_ZAVRSNA()
        Try
            ' Same flow for the end code. No check against the start code is made here, so any
            ' integer the dialog returns is stored.
            Dim valueKeyboardInput As Integer = CInt(mod_INPUT.mod_Input_INSERT_INTEGER(varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK.v_Sifra_ZAVRSNA, str_frmArtikliFilterPlacanjeZakljucak_keyboard_Msg_ZAVRSNA_SIFRA, False))
            If Not (valueKeyboardInput = var_Enum_KEYBOARD_NR_CANCELED) Then
                varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK.v_Sifra_ZAVRSNA = valueKeyboardInput
                DisplayCurrentConfig()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43885609" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
