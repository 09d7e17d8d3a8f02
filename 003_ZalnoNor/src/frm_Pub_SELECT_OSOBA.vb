''' <summary>
''' Lets the user pick a person either by entering a card code or, when configuration allows, by
''' choosing from a list, then shows that person's details and hands the choice back through
''' Var_SelNarucitelj when the dialog closes with OK. The form has two modes kept in enum_FormMode:
''' edit mode, where the card text box takes input and F4 or the list button opens the list, and
''' read-only mode, where the details are shown and F9 or OK confirms. Both lookup paths fill
''' Var_SelNarucitelj, display it and then switch to read-only mode. Osobe_LIST is loaded from the
''' database on first use and reused afterwards, and it is public so a caller may assign it first.
''' Each handler catches its own exceptions and writes them to the error log instead of letting them
''' reach the caller.
''' </summary>
Public Class frm_Pub_SELECT_OSOBA

#Region "Declarations..."

    'OBJECTS
    Public Var_SelNarucitelj As cls_osn_OSOBA_Item

    'LISTS
    Public Osobe_LIST As cls_osn_OSOBA_List

    'DEFAULT 
    Private enum_FormMode As Enum_DialogMode

#End Region 'Completed

#Region "Form_Main"

    ''' <summary>
    ''' Styles the controls first, then sets the static captions, then puts placeholders into the
    ''' value labels; the headline, description and F-option texts are left empty here and are
    ''' filled when Load switches to edit mode.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer. 
        Try
            InitializeComponent()

            Display_GUI()

            SetAllStaticStrings()
            ResetAllTextBoxesAndlabels()
        Catch ex As Exception
            mod_log_ErrorFileWrite("34310000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Every time the form loads it starts in edit mode, so a call to SetView_ReadONLY made before
    ''' ShowDialog is overridden here.
    ''' </summary>
    Private Sub frm_Osoba_Select_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            SetView_Edit()
        Catch ex As Exception
            mod_log_ErrorFileWrite("34310001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' F4 and F9 depend on the current mode: F4 opens the person list only in edit mode and F9
    ''' confirms only in read-only mode, so a person has to be found before the dialog can be
    ''' accepted from the keyboard. Escape closes the dialog with Cancel. F10 and F11 open the
    ''' memFrm_Calculator and memFrm_Calendar dialogs modally over this form.
    ''' </summary>
    Private Sub frm_Osoba_Select_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F10 Then
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.F4 Then
                If enum_FormMode = Enum_DialogMode.VIEW_EDIT Then
                    StartOption_OSOBA_SELECT()
                End If
            ElseIf e.KeyCode = Keys.F9 Then
                If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                    StartOption_OK()
                End If
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("34310002" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region 'Completed

#Region "Form_Functions_GUI"

    ''' <summary>
    ''' Sets captions that do not change with the mode; the headline, description and F-option
    ''' labels are cleared here because SetView_Edit and SetView_ReadONLY supply their mode-specific
    ''' texts.
    ''' </summary>
    Private Sub SetAllStaticStrings()
        Try
            lbl_stat1.Text = str_PT_IME_I_PREZIME
            lbl_stat2.Text = str_PT_TELEFON_U_TVRTCI
            lbl_stat3.Text = str_PT_PRIVATNI_TELEFON
            lbl_stat4.Text = str_PT_KONTAKT_MOBITEL
            lbl_stat5.Text = str_PT_ADRESA
            lbl_stat6.Text = str_PT_MJESTO
            lbl_stat7.Text = str_PT_NAPOMENA
            lbl_stat8.Text = str_PT_NAZIV_TVRTKE
            lbl_stat9.Text = str_PT_DJELATNO_MJESTO
            lbl_stat10.Text = str_PT_BROJ_KARTICE
            lbl_stat11.Text = str_PT_POSTOTAK_POPUSTA

            UltraButton_OdabirOsobeIzListe.Text = str_Btn_ODABIR_OSOBE_IZ_LISTE

            lbl_main.Text = ""
            lbl_Description.Text = ""

            lab_F_options_1.Text = ""
            lab_F_options_2.Text = ""
        Catch ex As Exception
            mod_log_ErrorFileWrite("34310003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Puts "-" into every detail label so an empty form shows placeholders rather than blanks, and
    ''' clears the card input.
    ''' </summary>
    Private Sub ResetAllTextBoxesAndlabels()
        Try
            txt_kartica.Text = ""

            lbl_name.Text = "-"
            lbl_company.Text = "-"
            lbl_djelatno_mjesto.Text = "-"
            lbl_tel_company.Text = "-"
            lbl_tel_private.Text = "-"
            lbl_mob_private.Text = "-"
            lbl_address.Text = "-"
            lbl_place.Text = "-"
            lbl_note.Text = "-"

            lbl_kartica.Text = "-"
            lbl_popust.Text = "-"
        Catch ex As Exception
            mod_log_ErrorFileWrite("34310004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the person's fields into the detail labels; the card code goes through
    ''' mod_public_Get_StarsPasswordString rather than being shown as stored.
    ''' </summary>
    Private Sub Display_Selected_Narucitelj(ByVal inObj As cls_osn_OSOBA_Item)
        Try
            lbl_name.Text = inObj.Naziv
            lbl_company.Text = inObj.Tvrtka_Naziv
            lbl_djelatno_mjesto.Text = inObj.DjelatnoMjesto
            lbl_tel_company.Text = inObj.Tel_poslovni
            lbl_tel_private.Text = inObj.Tel_privatni
            lbl_mob_private.Text = inObj.Mobitel
            lbl_address.Text = inObj.Adresa
            lbl_place.Text = inObj.Mjesto
            lbl_note.Text = inObj.Zabiljeska

            lbl_kartica.Text = mod_public_Get_StarsPasswordString(inObj.Kartica)
            ' The discount is formatted with at least one integer digit, exactly two decimals and
            ' group separators, using the current culture; for example 12.5 gives "12.50 (%)" and
            ' 1234.5 gives "1,234.50 (%)" where the culture uses comma grouping and a dot decimal.
            lbl_popust.Text = inObj.Popust.ToString("####,##0.00") & " (%)"
        Catch ex As Exception
            mod_log_ErrorFileWrite("34310005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the skin styles to every label, the text box and the buttons, then sets the initial
    ''' control visibility from the program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_Description)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat5)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat6)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat7)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat8)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat9)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat10)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat11)

            SET_GUI_FORMS_LABEL_MAIN(lbl_djelatno_mjesto)
            SET_GUI_FORMS_LABEL_MAIN(lbl_tel_company)
            SET_GUI_FORMS_LABEL_MAIN(lbl_tel_private)
            SET_GUI_FORMS_LABEL_MAIN(lbl_mob_private)
            SET_GUI_FORMS_LABEL_MAIN(lbl_address)
            SET_GUI_FORMS_LABEL_MAIN(lbl_place)
            SET_GUI_FORMS_LABEL_MAIN(lbl_note)
            SET_GUI_FORMS_LABEL_MAIN(lbl_kartica)
            SET_GUI_FORMS_LABEL_MAIN(lbl_popust)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_kartica)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OdabirOsobeIzListe)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' For the PC program type the three buttons are hidden and the F-key hint labels are
            ' shown instead, so keyboard shortcuts are the only way to act; for any other type the
            ' buttons are shown and the hints hidden. The two SetView methods rely on this and
            ' leave visibility untouched in the PC case.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_OK.Visible = False
                UltraButton_OdabirOsobeIzListe.Visible = False
                UltraButton_Cancel.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
            Else
                UltraButton_OK.Visible = True
                UltraButton_OdabirOsobeIzListe.Visible = True
                UltraButton_Cancel.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("34310007" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region 'Completed

#Region "Form_Modes"

    ''' <summary>
    ''' Switches to showing a found person: the card text box is hidden and the card label shown in
    ''' its place, and enum_FormMode is set so F9 becomes available while F4 is ignored.
    ''' </summary>
    Public Sub SetView_ReadONLY()
        Try
            enum_FormMode = Enum_DialogMode.VIEW_READONLY

            txt_kartica.Visible = False
            lbl_kartica.Visible = True

            Me.Text = str_frmOsobaSelect_LblMain_DETALJI_OSOBE
            lbl_main.Text = str_frmOsobaSelect_LblMain_DETALJI_OSOBE

            lab_F_options_1.Text = str_frmOsobaSelect_Foptions_ReadOnly_1
            lab_F_options_2.Text = str_frmOsobaSelect_Foptions_ReadOnly_2

            ' Only the non-PC layout changes here: OK and Cancel are shown and the list button is
            ' hidden, since a person is already selected.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

            Else
                UltraButton_OK.Visible = True
                UltraButton_OdabirOsobeIzListe.Visible = False
                UltraButton_Cancel.Visible = True
            End If

            ' Focus moves to the card label so the hidden text box no longer holds it.
            Me.lbl_kartica.Select()
            Me.lbl_kartica.Focus()
        Catch ex As Exception
            mod_log_ErrorFileWrite("34310008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Switches to searching: the card text box is shown for input and enum_FormMode is set so F4
    ''' opens the list while F9 is ignored.
    ''' </summary>
    Public Sub SetView_Edit()
        Try
            enum_FormMode = Enum_DialogMode.VIEW_EDIT

            txt_kartica.Visible = True
            lbl_kartica.Visible = False

            Me.Text = str_frmOsobaSelect_LblMain_PRETRAGA_OSOBE
            lbl_main.Text = str_frmOsobaSelect_LblMain_PRETRAGA_OSOBE

            lab_F_options_1.Text = str_frmOsobaSelect_Foptions_Edit_1
            lab_F_options_2.Text = str_frmOsobaSelect_Foptions_Edit_2

            ' In the non-PC layout OK stays hidden until a person is found, while the list button
            ' and Cancel remain available.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

            Else
                UltraButton_OK.Visible = False
                UltraButton_OdabirOsobeIzListe.Visible = True
                UltraButton_Cancel.Visible = True
            End If

            ' Focus goes to the card text box so a typed code lands there directly.
            Me.txt_kartica.Select()
            Me.txt_kartica.Focus()
        Catch ex As Exception
            mod_log_ErrorFileWrite("34310009" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region 'Completed 

#Region "Form_Evens"

    ''' <summary>
    ''' Enter submits the card code; this handler and txt_kartica_KeyDown both receive every key
    ''' press in the card box.
    ''' </summary>
    Private Sub txt_All_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_kartica.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                StartOption_CHECK_CARD_CODE()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("34310010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_GotFocus(sender As Object, e As EventArgs) Handles txt_kartica.GotFocus
        Try
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(CType(sender, TextBox))
        Catch ex As Exception
            mod_log_ErrorFileWrite("34310011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_LostFocus(sender As Object, e As EventArgs) Handles txt_kartica.LostFocus
        Try
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(CType(sender, TextBox))
        Catch ex As Exception
            mod_log_ErrorFileWrite("34310012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the card box once the timer interval has run out after the input passed four
    ''' characters, so input that was not submitted with Enter in time is discarded; the timer
    ''' disables itself so it fires once per start.
    ''' </summary>
    Private Sub TimerTyping_Tick(sender As Object, e As EventArgs) Handles TimerTyping.Tick
        Try
            Me.TimerTyping.Enabled = False

            Me.txt_kartica.Text = ""
        Catch ex As Exception
            mod_log_ErrorFileWrite("10345328" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The timer starts as soon as the text is longer than four characters, e.g. on the fifth
    ''' character; later keystrokes set Enabled to True again, which does not restart a timer
    ''' already running, so the interval counts from the fifth character rather than the last one.
    ''' Clearing the text in the tick handler raises this event again with length 0, which does not
    ''' restart it.
    ''' </summary>
    Private Sub txt_kartica_TextChanged(sender As Object, e As EventArgs) Handles txt_kartica.TextChanged
        Try
            If Me.txt_kartica.Text.Length > 4 Then
                Me.TimerTyping.Enabled = True
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("1023452027" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Marks every V key press in the card box as handled, with or without modifier keys.
    ''' </summary>
    Private Sub txt_kartica_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_kartica.KeyDown
        Try
            If e.KeyCode = Keys.V Then e.Handled = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("10100008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the control's Name string, so renaming any of the three buttons in the
    ''' designer would make its click do nothing, with no error raised.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click, UltraButton_OdabirOsobeIzListe.Click, UltraButton_OK.Click
        Try
            Dim tmpButton As Infragistics.Win.Misc.UltraButton
            tmpButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case tmpButton.Name
                Case "UltraButton_OK"
                    StartOption_OK()
                Case "UltraButton_OdabirOsobeIzListe"
                    StartOption_OSOBA_SELECT()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("34310013" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region 'Completed 

#Region "Form_Start_Options"

    ''' <summary>
    ''' When the configuration flag is False, list selection is refused with a timed error message
    ''' and nothing else changes on the form.
    ''' </summary>
    Public Sub StartOption_OSOBA_SELECT()
        Try
            If varConfig_RAD_OSNOVNO.varConfig_KONOBAR_ODABIR_OSOBE_BEZ_RF_ID = False Then
                Dim frmMSGBox1 As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Admin_MsgBox_OPTION_NOT_ACCESSIBLE, Enum_MessageBox.MSG_ERROR)
                frmMSGBox1.ShowDialog()
                Exit Sub
            End If

            ' The list is read only while Osobe_LIST is still Nothing, so later calls, and any
            ' list the caller assigned beforehand, are reused without another database query.
            If Osobe_LIST Is Nothing Then Osobe_LIST = var_DatabaseObject.DBase_Get_NARUCITELJI_LISTA(-1)

            Dim tmpForm As New frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
            tmpForm.enum_FormSelectMediumEditData = Enum_SelectListMediumEdit.NARUCITELJI

            ' The list form receives the list's data view, along with the NARUCITELJI setting
            ' chosen just above, before it is shown modally.
            tmpForm.SetData(Osobe_LIST.Lista_DView)

            tmpForm.ShowDialog()

            ' Repaints this form and processes pending window messages so it is redrawn after the
            ' list dialog closes, before the selected row is read.
            Refresh()
            System.Windows.Forms.Application.DoEvents()

            ' On OK a new item is built from the selected row's cells, each converted from its
            ' database value by the helper for its type; if the list was cancelled,
            ' Var_SelNarucitelj and the display keep their previous state. The cell names must
            ' match the columns of the list's data view.
            If tmpForm.DialogResult = Windows.Forms.DialogResult.OK Then
                Var_SelNarucitelj = New cls_osn_OSOBA_Item

                Var_SelNarucitelj.ID = mod_convert_data_DB_To_APP_Get_INTEGER(tmpForm.sel_Row.Cells("na_id_pk").Value) 'ZA DODATNE PARAMETRE
                Var_SelNarucitelj.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(tmpForm.sel_Row.Cells("na_ime").Value) 'ZA DODATNE PARAMETRE
                Var_SelNarucitelj.OIB = mod_convert_data_DB_To_APP_Get_TEXT(tmpForm.sel_Row.Cells("na_oib").Value) 'ZA DODATNE PARAMETRE
                Var_SelNarucitelj.Tvrtka_ID = mod_convert_data_DB_To_APP_Get_INTEGER(tmpForm.sel_Row.Cells("na_tvrtka_fk").Value) 'ZA DODATNE PARAMETRE
                Var_SelNarucitelj.Tvrtka_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(tmpForm.sel_Row.Cells("tv_ime").Value) 'ZA DODATNE PARAMETRE
                Var_SelNarucitelj.DjelatnoMjesto = mod_convert_data_DB_To_APP_Get_TEXT(tmpForm.sel_Row.Cells("na_djelatno_mjesto").Value) 'ZA DODATNE PARAMETRE

                Var_SelNarucitelj.Tel_privatni = mod_convert_data_DB_To_APP_Get_TEXT(tmpForm.sel_Row.Cells("na_tel").Value) 'ZA DODATNE PARAMETRE
                Var_SelNarucitelj.Tel_poslovni = mod_convert_data_DB_To_APP_Get_TEXT(tmpForm.sel_Row.Cells("na_tel_u_tvrtci").Value) 'ZA DODATNE PARAMETRE
                Var_SelNarucitelj.Mobitel = mod_convert_data_DB_To_APP_Get_TEXT(tmpForm.sel_Row.Cells("na_mob").Value) 'ZA DODATNE PARAMETRE
                Var_SelNarucitelj.Adresa = mod_convert_data_DB_To_APP_Get_TEXT(tmpForm.sel_Row.Cells("na_kucna_adresa").Value) 'ZA DODATNE PARAMETRE
                Var_SelNarucitelj.Mjesto = mod_convert_data_DB_To_APP_Get_TEXT(tmpForm.sel_Row.Cells("na_mjesto").Value) 'ZA DODATNE PARAMETRE
                Var_SelNarucitelj.Zabiljeska = mod_convert_data_DB_To_APP_Get_TEXT(tmpForm.sel_Row.Cells("na_biljeska").Value) 'ZA DODATNE PARAMETRE
                Var_SelNarucitelj.Kartica = mod_convert_data_DB_To_APP_Get_TEXT(tmpForm.sel_Row.Cells("na_kartica").Value) 'ZA DODATNE PARAMETRE
                Var_SelNarucitelj.Popust = mod_convert_data_DB_To_APP_Get_DOUBLE(tmpForm.sel_Row.Cells("na_popust").Value) 'ZA DODATNE PARAMETRE

                Display_Selected_Narucitelj(Var_SelNarucitelj)
                Me.lbl_Description.Text = str_frmOsobaSelect_Desc_OSOBA_FOUND
                SET_GUI_FORMS_LABEL_OK(lbl_Description)

                SetView_ReadONLY()
            End If

            ' The list form is created on each call and disposed here after its result and
            ' selected row have been read.
            tmpForm.Dispose()
        Catch ex As Exception
            mod_log_ErrorFileWrite("34310014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the trimmed card code; for example "  12345 " is searched as "12345". Blank or
    ''' whitespace-only input is rejected with an error message before any database call, and the
    ''' box is cleared and refocused for another try.
    ''' </summary>
    Public Sub StartOption_CHECK_CARD_CODE()
        Try
            If Me.txt_kartica.Text.Trim = "" Then
                Me.lbl_Description.Text = str_frmOsobaSelect_Desc_EMPTY_CARD_CODE
                SET_GUI_FORMS_LABEL_ERROR(lbl_Description)
                Me.txt_kartica.Text = ""
                Me.txt_kartica.Select()
                Me.txt_kartica.Focus()
                Exit Sub
            End If

            ' A Nothing result means no person has this card: the typing timer is stopped, an
            ' error is shown and the box is cleared and refocused, so the form stays in edit mode.
            ' A found person is displayed, stored as the selection, and the form switches to
            ' read-only.
            Dim tmpOsoba As cls_osn_OSOBA_Item = var_DatabaseObject.DBase_Get_NARUCITELJ_BY_KARTICA(Me.txt_kartica.Text.Trim)
            If Not tmpOsoba Is Nothing Then
                Me.lbl_Description.Text = str_frmOsobaSelect_Desc_OSOBA_FOUND
                SET_GUI_FORMS_LABEL_OK(lbl_Description)

                Display_Selected_Narucitelj(tmpOsoba)

                Var_SelNarucitelj = tmpOsoba

                SetView_ReadONLY()
            Else
                Me.TimerTyping.Enabled = False
                Me.lbl_Description.Text = str_frmOsobaSelect_Desc_NO_OSOBA_FOUND
                SET_GUI_FORMS_LABEL_ERROR(lbl_Description)

                Me.txt_kartica.Text = ""
                Me.txt_kartica.Select()
                Me.txt_kartica.Focus()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("34310015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Setting DialogResult on a modally shown form closes it; the caller then reads
    ''' Var_SelNarucitelj, which both lookup paths set before switching to read-only mode.
    ''' </summary>
    Public Sub StartOption_OK()
        Try
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            mod_log_ErrorFileWrite("34310016" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region 'Completed

End Class
