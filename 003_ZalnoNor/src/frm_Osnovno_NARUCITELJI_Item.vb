' Dialog form for viewing, editing or creating one person record (cls_osn_OSOBA_Item) with name,
' OIB, linked company, phones, address, card number and discount percentage. The caller passes a
' record and a mode to DisplayData; that fills each field twice, into a label shown in read-only
' mode and into a textbox shown in edit mode, and SetView_ReadONLY or SetView_Edit picks which
' copy is visible. Display_GUI adapts the layout to the program type: PC builds rely on function
' keys and hint labels, other builds show touch buttons and on-screen keyboards. The company is
' picked from a cached company list in a separate selection dialog, and its key is kept as text in
' lbl_company_ID. OK validates the input, checks that the card number is unique, inserts or
' updates through var_DatabaseObject, stores the returned record in Var_CurrentNarucitelj and
' closes with DialogResult.OK.
Imports BluePOS.mod_CONVERT_DATA
Imports BluePOS.mod_CONSTANTS
Imports BluePOS.mod_LANGUAGE
Imports BluePOS.mod_STARTUP


Public Class frm_Osnovno_NARUCITELJI_Item

    ''' <summary>
    ''' Record the form works on. DisplayData sets it to the caller's object, and a successful OK
    ''' replaces it with the object returned by the database insert or update, so the caller reads
    ''' the saved record here after ShowDialog returns OK. It starts as a new empty item, so it is
    ''' not Nothing unless a caller assigns Nothing. In edit mode its ID is the key sent with the
    ''' update.
    ''' </summary>
    Public Var_CurrentNarucitelj As cls_osn_OSOBA_Item = New cls_osn_OSOBA_Item

    ''' <summary>
    ''' Company list for the selection dialog. It is loaded from the database the first time the
    ''' picker is opened and then reused for the rest of this form instance's life.
    ''' </summary>
    Private Tvrtke_LIST As cls_osn_TVRTKA_List

    'FORM MODE
    Private enum_FormMode As Enum_DialogMode

    ''' <summary>
    ''' Builds the controls, then styles them and sets the layout for the program type at once, so
    ''' the form is usable before DisplayData is called. Display_GUI must run after
    ''' InitializeComponent because it touches the designer-created controls.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer. 
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
        Catch ex As Exception
            ' Errors are logged and swallowed, so the form is still created even if styling fails.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2591000" + vbNewLine + ex.ToString)
        End Try
    End Sub

#Region " Form stuff "

    ''' <summary>
    ''' Captions and hint texts depend on enum_FormMode. Load fires when the form is first shown, so
    ''' DisplayData has to be called before ShowDialog for the caption to match the chosen mode.
    ''' </summary>
    Private Sub frm_admin_narucitelji_details_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            SetAllStaticStrings()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2591001" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Form-level shortcuts: Esc cancels, F10 and F11 open the shared calculator and calendar
    ''' dialogs, and F9 saves as if OK were clicked.
    ''' </summary>
    Private Sub frm_admin_narucitelji_details_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If (e.KeyCode = Keys.Escape) Then
                ' Setting DialogResult on a modal form closes it, so Esc ends ShowDialog with
                ' Cancel and nothing is saved.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf (e.KeyCode = Keys.F10) Then
                memFrm_Calculator.ShowDialog()
            ElseIf (e.KeyCode = Keys.F11) Then
                memFrm_Calendar.ShowDialog()
            ElseIf (e.KeyCode = Keys.F9) Then
                ' F9 is ignored in read-only mode, so a viewed record cannot be saved through the
                ' shortcut even though the OK button is merely hidden.
                If (enum_FormMode <> Enum_DialogMode.VIEW_READONLY) Then
                    Call UltraButton_OK_Click(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2591003" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

#Region " Public subs / functions "

    ''' <summary>
    ''' Fills the static caption labels from the language strings, then sets the window caption and
    ''' the F-key hint for the current mode. Any mode other than the three handled leaves the
    ''' caption and hints unchanged.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            lbl_stat1.Text = str_PT_IME_I_PREZIME
            lbl_stat2.Text = str_PT_TELEFON_U_TVRTCI
            lbl_stat3.Text = str_PT_PRIVATNI_TELEFON
            lbl_stat4.Text = str_PT_KONTAKT_OSOBA
            lbl_stat5.Text = str_PT_ADRESA
            lbl_stat6.Text = str_PT_MJESTO
            lbl_stat7.Text = str_PT_NAPOMENA
            lbl_stat8.Text = str_PT_NAZIV_TVRTKE
            lbl_stat9.Text = str_PT_DJELATNO_MJESTO

            lbl_stat10.Text = str_PT_BROJ_KARTICE
            lbl_stat11.Text = str_PT_POPUST_POSTOTAK
            lbl_stat12.Text = str_PT_OIB_OSOBE

            lbl_stat13.Text = str_PT_ADRESA_BROJ
            lbl_stat14.Text = str_PT_POSTANSKI_BROJ
            lbl_stat15.Text = str_PT_DRZAVA
            lbl_stat16.Text = str_PT_POREZNI_BROJ

            ' The first hint label is cleared in every mode; only the second carries the mode
            ' hint. txt_ALL_GotFocus later overwrites both whenever a textbox gains focus.
            Select Case Me.enum_FormMode
                Case Enum_DialogMode.VIEW_READONLY
                    Me.Text = str_frmNarucitelji_Caption_View
                    lab_F_options_1.Text = ""
                    lab_F_options_2.Text = str_frmNarucitelji_Foptions_View
                Case Enum_DialogMode.VIEW_EDIT
                    Me.Text = str_frmNarucitelji_Caption_Edit
                    lab_F_options_1.Text = ""
                    lab_F_options_2.Text = str_frmNarucitelji_Foptions_Default
                Case Enum_DialogMode.VIEW_NEW
                    Me.Text = str_frmNarucitelji_Caption_New
                    lab_F_options_1.Text = ""
                    lab_F_options_2.Text = str_frmNarucitelji_Foptions_Default
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2591004" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clears both the label copy and the textbox copy of every field, including the company key in
    ''' lbl_company_ID, so a blank form has no company linked. DisplayData calls this when it gets
    ''' Nothing, which is how a new record starts empty.
    ''' </summary>
    Public Sub ResetAllTextBoxesAndlabels()
        Try
            lbl_name.Text = ""
            txt_name.Text = ""
            txt_oib.Text = ""
            lbl_oib.Text = ""
            lbl_company.Text = ""
            txt_company.Text = ""
            lbl_company_ID.Text = ""
            lbl_djelatno_mjesto.Text = ""
            txt_djelatno_mjesto.Text = ""
            lbl_tel_company.Text = ""
            txt_tel_company.Text = ""
            lbl_tel_private.Text = ""
            txt_tel_private.Text = ""
            lbl_mob_private.Text = ""
            txt_mob_private.Text = ""
            lbl_address.Text = ""
            txt_address.Text = ""
            lbl_place.Text = ""
            txt_place.Text = ""
            lbl_note.Text = ""
            txt_note.Text = ""
            lbl_kartica.Text = ""
            txt_kartica.Text = ""
            ' The discount is reset to the plain text "0", not the formatted "0.00"; the
            ' Validating handler formats it once the textbox loses focus or OK is pressed.
            lbl_popust.Text = "0"
            txt_popust.Text = "0"

            txt_address_nr.Text = ""
            lbl_address_nr.Text = ""
            txt_postanski_broj.Text = ""
            lbl_postanski_broj.Text = ""
            txt_drzava.Text = ""
            lbl_drzava.Text = ""
            txt_porezni_broj.Text = ""
            lbl_porezni_broj.Text = ""

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2591005" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the company picker and, on OK, copies the chosen row's key and name into the form.
    ''' Cancel leaves the current company as it was. Called from the F4 key, a click on txt_company
    ''' and the select-company button.
    ''' </summary>
    Public Sub StartOption_SelectCompany()
        Try
            'open frm to select company
            If (Tvrtke_LIST Is Nothing) Then
                ' Loaded only once per form instance with -1 as the argument, so companies added
                ' elsewhere after the first open are not seen until a new instance of this form is
                ' created.
                Tvrtke_LIST = var_DatabaseObject.DBase_Get_TVRTKE_LISTA(-1)
            End If
            Dim myfrm As New frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
            myfrm.enum_FormSelectMediumEditData = Enum_SelectListMediumEdit.TVRTKE
            ' The picker is given the list's view directly; TVRTKE tells it which kind of data it
            ' is showing and editing.
            myfrm.SetData(Tvrtke_LIST.Lista_DView)
            myfrm.ShowDialog()
            ' Repaints this form and pumps pending messages so the area that the closed picker
            ' covered is redrawn before the fields are updated.
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            If (myfrm.DialogResult = Windows.Forms.DialogResult.OK) Then
                ' Reads the key and name from the selected grid row by their column names, so
                ' these names must match the columns of the company list view.
                Dim selected_company_ID As String = CType(myfrm.sel_Row.Cells("tv_id_pk").Value, String)
                Dim selected_company_NAME As String = CType(myfrm.sel_Row.Cells("tv_ime").Value, String)
                ' The key lives as text in lbl_company_ID; OK converts it back to an integer for
                ' Tvrtka_ID. The name goes into both the label and the textbox so both views
                ' agree.
                lbl_company_ID.Text = selected_company_ID
                lbl_company.Text = selected_company_NAME
                txt_company.Text = selected_company_NAME
            End If
            ' The picker is created for each call, so it is disposed here whatever the user chose.
            myfrm.Dispose()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2591006" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Entry point for the caller: stores the mode, switches the visible controls to match, then
    ''' fills the fields from in_data or clears them when in_data is Nothing. Var_CurrentNarucitelj
    ''' is replaced only when a record is passed, so a new record leaves it as it was.
    ''' </summary>
    Public Sub DisplayData(ByVal in_data As cls_osn_OSOBA_Item, ByVal ViewInfo As Enum_DialogMode)
        Try
            ' The mode must be stored first: SetAllStaticStrings, the F9 shortcut and the OK
            ' handler all branch on it.
            enum_FormMode = ViewInfo

            'set gui based on choosen view
            If (enum_FormMode = Enum_DialogMode.VIEW_READONLY) Then
                Call SetView_ReadONLY()
            Else
                Call SetView_Edit()
            End If

            'reset fields if in_data = nothing
            If (in_data Is Nothing) Then
                ' Returns straight after clearing, so Var_CurrentNarucitelj keeps its previous
                ' value; for a new record OK sends ID -1 anyway.
                Call ResetAllTextBoxesAndlabels()
                Return
            End If

            ' The same object is kept; the edit path later reads only its ID, and OK replaces the
            ' reference with the database result.
            Var_CurrentNarucitelj = in_data

            'init main variables for this form
            lbl_name.Text = in_data.Naziv
            ' Each value is written to both the label (read-only view) and the textbox (edit
            ' view), so either view shows the same data whichever SetView method ran.
            txt_name.Text = in_data.Naziv
            lbl_oib.Text = in_data.OIB
            txt_oib.Text = in_data.OIB

            ' A Tvrtka_ID of -1 means no linked company and is shown as empty fields with an empty
            ' key, rather than as the text "-1".
            If (in_data.Tvrtka_ID = -1) Then
                lbl_company.Text = ""
                txt_company.Text = ""
                lbl_company_ID.Text = ""
            Else
                lbl_company.Text = in_data.Tvrtka_Naziv
                txt_company.Text = in_data.Tvrtka_Naziv
                lbl_company_ID.Text = CType(in_data.Tvrtka_ID, String)
            End If

            lbl_djelatno_mjesto.Text = in_data.DjelatnoMjesto
            txt_djelatno_mjesto.Text = in_data.DjelatnoMjesto
            lbl_tel_company.Text = in_data.Tel_poslovni
            txt_tel_company.Text = in_data.Tel_poslovni
            lbl_tel_private.Text = in_data.Tel_privatni
            txt_tel_private.Text = in_data.Tel_privatni
            lbl_mob_private.Text = in_data.Mobitel
            txt_mob_private.Text = in_data.Mobitel

            lbl_address.Text = in_data.Adresa
            txt_address.Text = in_data.Adresa
            lbl_address_nr.Text = in_data.Adresa_broj
            txt_address_nr.Text = in_data.Adresa_broj

            lbl_place.Text = in_data.Mjesto
            txt_place.Text = in_data.Mjesto
            lbl_postanski_broj.Text = in_data.PostanskiBroj
            txt_postanski_broj.Text = in_data.PostanskiBroj
            lbl_drzava.Text = in_data.Drzava
            txt_drzava.Text = in_data.Drzava
            lbl_porezni_broj.Text = in_data.PorezniBroj
            txt_porezni_broj.Text = in_data.PorezniBroj

            lbl_note.Text = in_data.Zabiljeska
            txt_note.Text = in_data.Zabiljeska

            lbl_kartica.Text = in_data.Kartica
            txt_kartica.Text = in_data.Kartica

            ' The discount is shown with two decimals and a group separator, for example 12.5
            ' becomes "12.50" and 1234.5 becomes "1,234.50", with the separators of the current
            ' culture.
            lbl_popust.Text = in_data.Popust.ToString("####,##0.00")
            txt_popust.Text = in_data.Popust.ToString("####,##0.00")

        Catch ex As Exception
            ' Unlike the other handlers, a failure here is shown to the user in a message box with
            ' the database error text, then logged.
            Dim err_message As String = "Code Error 5654224" & vbNewLine
            err_message &= mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim myfrm As New frm_Pub_MESSAGEBOX(err_message, Enum_MessageBox.MSG_ERROR)
            myfrm.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the skin to the form, its labels, textboxes and buttons, then sets which controls
    ''' show for the program type. It runs once from the constructor; the SetView methods later
    ''' change the visibility of some of the same buttons.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            ' Static captions, value labels, hint labels and textboxes each get their own style
            ' helper; every textbox starts in the lost-focus style and txt_ALL_GotFocus switches
            ' it as focus moves.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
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
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat12)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat13)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat14)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat15)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat16)

            SET_GUI_FORMS_LABEL_MAIN(lbl_name)
            SET_GUI_FORMS_LABEL_MAIN(lbl_oib)
            SET_GUI_FORMS_LABEL_MAIN(lbl_djelatno_mjesto)
            SET_GUI_FORMS_LABEL_MAIN(lbl_tel_company)
            SET_GUI_FORMS_LABEL_MAIN(lbl_tel_private)
            SET_GUI_FORMS_LABEL_MAIN(lbl_mob_private)
            SET_GUI_FORMS_LABEL_MAIN(lbl_address)
            SET_GUI_FORMS_LABEL_MAIN(lbl_address_nr)
            SET_GUI_FORMS_LABEL_MAIN(lbl_place)
            SET_GUI_FORMS_LABEL_MAIN(lbl_postanski_broj)
            SET_GUI_FORMS_LABEL_MAIN(lbl_drzava)
            SET_GUI_FORMS_LABEL_MAIN(lbl_porezni_broj)
            SET_GUI_FORMS_LABEL_MAIN(lbl_note)
            SET_GUI_FORMS_LABEL_MAIN(lbl_kartica)
            SET_GUI_FORMS_LABEL_MAIN(lbl_popust)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_name)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_oib)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_company)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_djelatno_mjesto)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_tel_company)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_tel_private)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_mob_private)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_address)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_address_nr)

            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_place)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_postanski_broj)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_drzava)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_porezni_broj)

            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_note)

            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_kartica)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_popust)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_SelectCompany)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_SelectCompany_Clear)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            'optimize gui for prog type
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then

                ' On a PC build every touch button is hidden and the F-key hint labels take their
                ' place as the guide for keyboard use.
                UltraButton_SelectCompany.Visible = False
                UltraButton_SelectCompany_Clear.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
                ' With the company buttons hidden, the company textbox is widened to 426 to take
                ' up the row.
                txt_company.Width = 426
            Else

                ' Non-PC builds show the buttons and hide the F-key hints, since input there comes
                ' from the buttons and the on-screen keyboards.
                UltraButton_SelectCompany.Visible = True
                UltraButton_SelectCompany_Clear.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2591007" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the labels and hides the textboxes for every field, so nothing can be typed. On a PC
    ''' build the buttons stay hidden as Display_GUI left them; otherwise every button but Cancel is
    ''' hidden.
    ''' </summary>
    Public Sub SetView_ReadONLY()
        Try
            lbl_name.Visible = True
            txt_name.Visible = False
            lbl_oib.Visible = True
            txt_oib.Visible = False
            lbl_company.Visible = True
            txt_company.Visible = False
            lbl_djelatno_mjesto.Visible = True
            txt_djelatno_mjesto.Visible = False
            lbl_tel_company.Visible = True
            txt_tel_company.Visible = False
            lbl_tel_private.Visible = True
            txt_tel_private.Visible = False
            lbl_mob_private.Visible = True
            txt_mob_private.Visible = False

            lbl_address.Visible = True
            txt_address.Visible = False
            lbl_address_nr.Visible = True
            txt_address_nr.Visible = False

            lbl_place.Visible = True
            txt_place.Visible = False
            lbl_postanski_broj.Visible = True
            txt_postanski_broj.Visible = False
            lbl_drzava.Visible = True
            txt_drzava.Visible = False
            lbl_porezni_broj.Visible = True
            txt_porezni_broj.Visible = False

            lbl_note.Visible = True
            txt_note.Visible = False
            lbl_kartica.Visible = True
            txt_kartica.Visible = False
            lbl_popust.Visible = True
            txt_popust.Visible = False

            'buttons
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
            Else
                ' The company buttons are hidden here; SetView_Edit does not show them again, so
                ' after a switch from read-only to edit they stay hidden.
                UltraButton_SelectCompany.Visible = False
                UltraButton_SelectCompany_Clear.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                UltraButton_Cancel.Visible = True
            End If

            ' Focus goes to the name label so that no hidden textbox keeps it and its GotFocus
            ' styling does not fire.
            lbl_name.Select()
            lbl_name.Focus()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2591009" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of SetView_ReadONLY: textboxes visible, labels hidden. On non-PC builds it shows
    ''' keyboard, up, down and OK, and leaves the company buttons and Cancel as they already were.
    ''' </summary>
    Public Sub SetView_Edit()
        Try
            lbl_name.Visible = False
            txt_name.Visible = True
            lbl_oib.Visible = False
            txt_oib.Visible = True
            lbl_company.Visible = False
            txt_company.Visible = True
            lbl_djelatno_mjesto.Visible = False
            txt_djelatno_mjesto.Visible = True
            lbl_tel_company.Visible = False
            txt_tel_company.Visible = True
            lbl_tel_private.Visible = False
            txt_tel_private.Visible = True
            lbl_mob_private.Visible = False
            txt_mob_private.Visible = True

            lbl_address.Visible = False
            txt_address.Visible = True
            lbl_address_nr.Visible = False
            txt_address_nr.Visible = True

            lbl_place.Visible = False
            txt_place.Visible = True
            lbl_postanski_broj.Visible = False
            txt_postanski_broj.Visible = True
            lbl_drzava.Visible = False
            txt_drzava.Visible = True
            lbl_porezni_broj.Visible = False
            txt_porezni_broj.Visible = True

            lbl_note.Visible = False
            txt_note.Visible = True
            lbl_kartica.Visible = False
            txt_kartica.Visible = True
            lbl_popust.Visible = False
            txt_popust.Visible = True

            'buttons
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
            Else
                UltraButton_Keyboard.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_OK.Visible = True
            End If

            ' Focus goes to the name field, the one field OK requires; this also fires
            ' txt_ALL_GotFocus, which sets the focus style and the hints.
            txt_name.Select()
            txt_name.Focus()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2591010" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

#Region " Control events "

    ''' <summary>
    ''' Keyboard navigation shared by all sixteen textboxes: Enter or Down moves to the next tab
    ''' stop and Up to the previous one, wrapping at both ends.
    ''' </summary>
    Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_name.KeyDown, txt_tel_company.KeyDown, txt_mob_private.KeyDown, txt_place.KeyDown, _
    txt_oib.KeyDown, txt_djelatno_mjesto.KeyDown, txt_tel_private.KeyDown, txt_address.KeyDown, txt_note.KeyDown, _
    txt_postanski_broj.KeyDown, txt_drzava.KeyDown, txt_porezni_broj.KeyDown, _
    txt_kartica.KeyDown, txt_popust.KeyDown, txt_company.KeyDown, txt_address_nr.KeyDown
        Try
            Dim sender_txtbox As TextBox
            ' The cast is safe for every handled event, since each one comes from a TextBox.
            sender_txtbox = CType(sender, TextBox)

            If (e.KeyCode = Keys.Return) Or (e.KeyCode = Keys.Down) Then
                ' The arguments are forward, tab stops only, nested containers and wrap, so Enter
                ' on the last field goes back to the first.
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf (e.KeyCode = Keys.Up) Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If

            ' The company textbox is not edited as free text: Backspace clears the whole link,
            ' both key and name, and F4 opens the picker.
            If (sender_txtbox.Name = "txt_company") Then
                If (e.KeyCode = Keys.Back) Then

                    lbl_company.Text = ""
                    txt_company.Text = ""
                    lbl_company_ID.Text = ""
                ElseIf (e.KeyCode = Keys.F4) Then
                    Call StartOption_SelectCompany()
                End If
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2591011" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' On touch builds a tap on a textbox opens an on-screen keyboard, seeded with the current
    ''' text, the box's MaxLength and a field prompt. OK on the keyboard replaces the text, cancel
    ''' keeps it, and focus returns to the field either way. The keyboard button calls this too,
    ''' passing the focused textbox.
    ''' </summary>
    Private Sub txt_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_name.Click, txt_tel_company.Click, txt_mob_private.Click, txt_place.Click, _
    txt_oib.Click, txt_djelatno_mjesto.Click, txt_tel_private.Click, txt_address.Click, txt_note.Click, _
    txt_postanski_broj.Click, txt_drzava.Click, txt_porezni_broj.Click, _
    txt_kartica.Click, txt_popust.Click, txt_company.Click, txt_address_nr.Click
        Try
            ' On PC builds clicking a field does nothing extra; normal typing is used.
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then Return

            Dim sender_txtbox As TextBox
            sender_txtbox = CType(sender, TextBox)

            ' The field is chosen by control name, so renaming a textbox in the designer means
            ' changing its Case label here too.
            Select Case sender_txtbox.Name
                Case "txt_name"
                    ' memFrm_Touch_Keyboard_FULL is one shared instance, reloaded through SetData
                    ' before each ShowDialog, so its previous text does not carry over.
                    memFrm_Touch_Keyboard_FULL.SetData(txt_name.Text, txt_name.MaxLength, str_frmNarucitelji_Keyboard_NAME)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If (memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK) Then
                        txt_name.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_name.Select()
                    txt_name.Focus()
                Case "txt_oib"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_oib.Text, txt_oib.MaxLength, str_frmNarucitelji_Keyboard_OIB)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If (memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK) Then
                        txt_oib.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_oib.Select()
                    txt_oib.Focus()
                Case "txt_djelatno_mjesto"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_djelatno_mjesto.Text, txt_djelatno_mjesto.MaxLength, str_frmNarucitelji_Keyboard_DJEL_MJESTO)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If (memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK) Then
                        txt_djelatno_mjesto.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_djelatno_mjesto.Select()
                    txt_djelatno_mjesto.Focus()
                Case "txt_tel_company"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_tel_company.Text, txt_tel_company.MaxLength, str_frmNarucitelji_Keyboard_TEL_COMPANY)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If (memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK) Then
                        txt_tel_company.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_tel_company.Select()
                    txt_tel_company.Focus()
                Case "txt_tel_private"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_tel_private.Text, txt_tel_private.MaxLength, str_frmNarucitelji_Keyboard_TEL_PRIVATE)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If (memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK) Then
                        txt_tel_private.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_tel_private.Select()
                    txt_tel_private.Focus()
                Case "txt_mob_private"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_mob_private.Text, txt_mob_private.MaxLength, str_frmNarucitelji_Keyboard_MOB_PRIVATE)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If (memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK) Then
                        txt_mob_private.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_mob_private.Select()
                    txt_mob_private.Focus()
                Case "txt_address"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_address.Text, txt_address.MaxLength, str_frmNarucitelji_Keyboard_ADDRESS)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If (memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK) Then
                        txt_address.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_address.Select()
                    txt_address.Focus()
                Case "txt_address_nr"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_address_nr.Text, txt_address_nr.MaxLength, str_frmNarucitelji_Keyboard_ADDRESS_NUMER)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If (memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK) Then
                        txt_address_nr.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_address_nr.Select()
                    txt_address_nr.Focus()
                Case "txt_place"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_place.Text, txt_place.MaxLength, str_frmNarucitelji_Keyboard_PLACE)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If (memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK) Then
                        txt_place.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_place.Select()
                    txt_place.Focus()
                Case "txt_note"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_note.Text, txt_note.MaxLength, str_frmNarucitelji_Keyboard_ZABILJESKA)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If (memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK) Then
                        txt_note.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_note.Select()
                    txt_note.Focus()
                Case "txt_postanski_broj"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_postanski_broj.Text, txt_postanski_broj.MaxLength, str_frmNarucitelji_Keyboard_POSTANSKI_BROJ)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If (memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK) Then
                        txt_postanski_broj.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_postanski_broj.Select()
                    txt_postanski_broj.Focus()
                Case "txt_drzava"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_drzava.Text, txt_drzava.MaxLength, str_frmNarucitelji_Keyboard_DRZAVA)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If (memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK) Then
                        txt_drzava.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_drzava.Select()
                    txt_drzava.Focus()
                Case "txt_porezni_broj"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_porezni_broj.Text, txt_porezni_broj.MaxLength, str_frmNarucitelji_Keyboard_POREZNI_BROJ)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If (memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK) Then
                        txt_porezni_broj.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_porezni_broj.Select()
                    txt_porezni_broj.Focus()
                Case "txt_kartica"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_kartica.Text, txt_kartica.MaxLength, str_frmNarucitelji_Keyboard_KARTICA)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If (memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK) Then
                        txt_kartica.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_kartica.Select()
                    txt_kartica.Focus()
                Case "txt_popust"
                    ' The discount uses the numeric keyboard instead of the text one, seeded with
                    ' the current value.
                    Dim value As Double = 0
                    Try
                        If (txt_popust.Text <> "") Then
                            ' If the text does not parse, the empty Catch leaves value at 0, so
                            ' the numeric keyboard opens at 0 rather than failing.
                            value = CType(txt_popust.Text, Double)
                        End If
                    Catch ex As Exception
                    End Try
                    memFrm_Touch_Keyboard_NUMBER.SetData(value, str_frmNarucitelji_Keyboard_POPUST, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If (memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK) Then
                        value = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        ' The result is clamped to 0–100 the same way as in txt_ALL_Validating:
                        ' 120 becomes "100.00", -5 becomes "0.00" and 7.5 becomes "7.50".
                        If (value < 0) Then
                            value = 0
                        ElseIf (value > 100) Then
                            value = 100
                        End If
                        txt_popust.Text = value.ToString("####,##0.00")
                    End If
                    txt_popust.Select()
                    txt_popust.Focus()
                ' The company field opens the company picker instead of a keyboard.
                Case "txt_company"
                    Call StartOption_SelectCompany()
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2591012" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the focused style to the textbox and updates the helper controls for it: the touch
    ''' keyboard button and the F-key hint labels.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_name.GotFocus, txt_tel_company.GotFocus, txt_mob_private.GotFocus, txt_place.GotFocus, _
    txt_oib.GotFocus, txt_djelatno_mjesto.GotFocus, txt_tel_private.GotFocus, txt_address.GotFocus, txt_note.GotFocus, _
    txt_postanski_broj.GotFocus, txt_drzava.GotFocus, txt_porezni_broj.GotFocus, _
    txt_kartica.GotFocus, txt_popust.GotFocus, txt_company.GotFocus, txt_address_nr.GotFocus
        Try
            Dim sender_txtbox As TextBox
            sender_txtbox = CType(sender, TextBox)

            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(sender_txtbox)

            ' On touch builds the keyboard button is hidden for the company field, since its value
            ' comes only from the picker.
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC) Then
                'show keyboard button
                If (sender_txtbox.Name = "txt_company") Then
                    UltraButton_Keyboard.Visible = False
                Else
                    UltraButton_Keyboard.Visible = True
                End If
            End If

            'input options
            If (sender_txtbox.Name = "txt_company") Then
                ' The company field gets its own two-line hint for choosing or clearing a company;
                ' every other field shows the default hint. This replaces what SetAllStaticStrings
                ' set for the mode, including the read-only hint.
                lab_F_options_1.Text = str_frmNarucitelji_Foptions_ChooseCompany_1
                lab_F_options_2.Text = str_frmNarucitelji_Foptions_ChooseCompany_2
            Else
                lab_F_options_1.Text = ""
                lab_F_options_2.Text = str_frmNarucitelji_Foptions_Default
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2591013" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the textbox to its normal style when focus leaves, pairing with txt_ALL_GotFocus.
    ''' </summary>
    Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_name.LostFocus, txt_tel_company.LostFocus, txt_mob_private.LostFocus, txt_place.LostFocus, _
    txt_oib.LostFocus, txt_djelatno_mjesto.LostFocus, txt_tel_private.LostFocus, txt_address.LostFocus, txt_note.LostFocus, _
    txt_postanski_broj.LostFocus, txt_drzava.LostFocus, txt_porezni_broj.LostFocus, _
    txt_kartica.LostFocus, txt_popust.LostFocus, txt_company.LostFocus, txt_address_nr.LostFocus
        Try
            Dim sender_txtbox As TextBox
            sender_txtbox = CType(sender, TextBox)

            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(sender_txtbox)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2591014" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Attached only to the discount box: letters are dropped as they are typed, while digits,
    ''' separators, the minus sign and control keys get through; the range is enforced later in
    ''' Validating.
    ''' </summary>
    Private Sub txt_ALL_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txt_popust.KeyPress
        Try
            If Char.IsLetter(e.KeyChar) Then
                e.Handled = True
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77333515" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Normalizes the discount when it loses focus, and OK calls it directly before reading the
    ''' value. Text that is not numeric becomes 0; numbers are clamped to 0–100 and formatted with
    ''' two decimals. The event is never cancelled, so focus always moves on.
    ''' </summary>
    Private Sub txt_ALL_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_popust.Validating
        Dim sender_txtbox As TextBox
        sender_txtbox = CType(sender, TextBox)

        Try
            Select Case sender_txtbox.Name
                Case "txt_popust"
                    Dim value As Double = 0
                    ' The empty branch leaves value at 0, so for example "abc" is rewritten as
                    ' "0.00".
                    If (Not IsNumeric(sender_txtbox.Text)) Then
                    Else

                        ' Example: "55.5" gives 55.5, shown as "55.50"; "150" is clamped to 100,
                        ' shown as "100.00".
                        value = CDbl(sender_txtbox.Text)
                        If (value < 0) Then
                            value = 0
                        ElseIf (value > 100) Then
                            value = 100
                        End If
                    End If
                    ' The format matches DisplayData and the numeric keyboard path, so the box
                    ' always holds the same shape of text.
                    sender_txtbox.Text = value.ToString("####,##0.00")
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77333616" + vbNewLine + ex.ToString)
            ' If conversion or formatting throws, the box falls back to the plain "0".
            sender_txtbox.Text = "0"
        End Try
    End Sub

    ''' <summary>
    ''' Saves the record. The checks run in order: the name must not be blank, a given OIB must pass
    ''' mod_public_Check_OIB_OK, and a given card number must not belong to another record. Each
    ''' failure shows a message and returns with the form still open. Only then is the record
    ''' inserted or updated, and the form closes with OK.
    ''' </summary>
    Private Sub UltraButton_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click
        Try
            ' The name is the only required field; whitespace alone counts as empty.
            If (txt_name.Text.Trim = "") Then
                Dim myfrm As New frm_Pub_MESSAGEBOX(str_frmNarucitelji_MsgBox_Error_EmptyFields, Enum_MessageBox.MSG_ERROR)
                myfrm.ShowDialog()
                myfrm.Dispose()
                Return
            End If

            ' A new object is built from the textboxes instead of changing Var_CurrentNarucitelj,
            ' so a failed save leaves the caller's object untouched.
            Dim DataObj As New cls_osn_OSOBA_Item


            'set variables for forwarding
            If (enum_FormMode = Enum_DialogMode.VIEW_EDIT) Then
                ' Edit mode keeps the key of the record being edited; the card check below relies
                ' on it to recognise the record's own card.
                DataObj.ID = Var_CurrentNarucitelj.ID
            ElseIf (enum_FormMode = Enum_DialogMode.VIEW_NEW) Then
                ' -1 marks a new record, so no stored record can match it in the card check and
                ' any existing owner of the card blocks the save.
                DataObj.ID = -1
            End If

            DataObj.Naziv = txt_name.Text.Trim

            DataObj.OIB = txt_oib.Text.Trim

            ' OIB is optional; an empty value skips the check, a non-empty one must pass
            ' mod_public_Check_OIB_OK.
            If (DataObj.OIB <> "") Then
                Dim res_oib As Boolean
                res_oib = mod_public_Check_OIB_OK(DataObj.OIB)
                If (res_oib = False) Then
                    Dim myfrm As New frm_Pub_MESSAGEBOX(str_frmNarucitelji_MsgBox_Error_WrongOIB, Enum_MessageBox.MSG_ERROR)
                    myfrm.ShowDialog()
                    myfrm.Dispose()
                    Return
                End If
            End If

            ' The company key comes back from its text form in lbl_company_ID; an empty key means
            ' the company was cleared or never chosen.
            DataObj.Tvrtka_ID = mod_convert_data_STRING_To_INTEGER(lbl_company_ID.Text.Trim)
            ' The company name is taken as displayed and, unlike the other fields, is not trimmed.
            DataObj.Tvrtka_Naziv = txt_company.Text
            DataObj.DjelatnoMjesto = txt_djelatno_mjesto.Text.Trim

            DataObj.Tel_privatni = txt_tel_private.Text.Trim
            DataObj.Tel_poslovni = txt_tel_company.Text.Trim
            DataObj.Mobitel = txt_mob_private.Text.Trim

            DataObj.Adresa = txt_address.Text.Trim
            DataObj.Adresa_broj = txt_address_nr.Text.Trim

            DataObj.Mjesto = txt_place.Text.Trim
            DataObj.PostanskiBroj = txt_postanski_broj.Text.Trim
            DataObj.Drzava = txt_drzava.Text.Trim
            DataObj.PorezniBroj = txt_porezni_broj.Text.Trim

            DataObj.Zabiljeska = txt_note.Text.Trim

            DataObj.Kartica = txt_kartica.Text.Trim

            ' Runs the Validating logic first so the discount text is numeric and within 0–100
            ' before it is converted, even if the field never lost focus, as with F9 or a touch
            ' OK.
            Call txt_ALL_Validating(txt_popust, New System.ComponentModel.CancelEventArgs())
            DataObj.Popust = mod_convert_data_STRING_To_DOUBLE(txt_popust.Text.Trim)


            ' The card number must be unique across records: if a stored record holds it and its
            ' ID differs from this one, the save is refused.
            If (DataObj.Kartica <> "") Then
                'check DBase if card number EXIST
                Dim check_BarCode_object As cls_osn_OSOBA_Item

                ' Looks up the stored record that holds this card number; Nothing means the number
                ' is free.
                check_BarCode_object = var_DatabaseObject.DBase_Get_NARUCITELJ_BY_KARTICA(DataObj.Kartica)

                If (check_BarCode_object IsNot Nothing) Then
                    ' Example: editing record 42 whose own card is entered again returns ID 42 and
                    ' passes; a new record (ID -1) whose card is held by record 42 is refused.
                    If (check_BarCode_object.ID <> DataObj.ID) Then
                        Dim myfrm As New frm_Pub_MESSAGEBOX(str_frmNarucitelji_MsgBox_Error_KARTICA_EXISTS, Enum_MessageBox.MSG_ERROR)
                        myfrm.ShowDialog()
                        myfrm.Dispose()
                        Return
                    End If
                End If
            End If

            ' Read-only mode matches neither branch, so nothing is written; that path is not
            ' reached anyway, since OK is hidden and F9 is blocked there.
            If (enum_FormMode = Enum_DialogMode.VIEW_EDIT) Then
                DataObj = var_DatabaseObject.DBase_Update_NARUCITELJI(DataObj)
            ElseIf (enum_FormMode = Enum_DialogMode.VIEW_NEW) Then
                DataObj = var_DatabaseObject.DBase_Insert_NARUCITELJI(DataObj)
            End If

            ' The object returned by the insert or update becomes the current record, so the
            ' caller sees what the database returned, such as the key given to a new record.
            Var_CurrentNarucitelj = DataObj

            ' Setting DialogResult closes the modal form and ends the caller's ShowDialog with OK.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ' A database error keeps the form open with the entered values, since DialogResult is
            ' not set, so the user can correct the input and press OK again.
            Dim err_message As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim myfrm As New frm_Pub_MESSAGEBOX(err_message, Enum_MessageBox.MSG_ERROR)
            myfrm.ShowDialog()
            myfrm.Dispose()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2591015" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the dialog with Cancel without saving; Var_CurrentNarucitelj keeps whatever
    ''' DisplayData set.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2591016" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the on-screen keyboard for whichever textbox has focus by passing it to txt_ALL_Click
    ''' as if it had been tapped.
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Keyboard.Click
        Try
            Dim ctrl As Control = Me.ActiveControl
            ' txt_ALL_GotFocus hides this button while the company field has focus, so the focused
            ' control reaching here is one of the text fields.
            Dim txtbox As TextBox = CType(ctrl, TextBox)
            txt_ALL_Click(txtbox, Nothing)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2591017" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Touch version of the Down and Enter keys: moves to the next tab stop, wrapping at the end.
    ''' </summary>
    Private Sub UltraButton_down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2591018" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Touch version of the Up key: moves to the previous tab stop, wrapping at the start.
    ''' </summary>
    Private Sub UltraButton_up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2591019" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shared handler for the two company buttons, told apart by control name: one opens the
    ''' picker, the other clears the link. Both then return focus to the company field so its hints
    ''' and focus style show.
    ''' </summary>
    Private Sub UltraButton_SelectCompany_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_SelectCompany.Click, UltraButton_SelectCompany_Clear.Click
        Try
            Dim sender_button As Infragistics.Win.Misc.UltraButton
            sender_button = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case sender_button.Name
                Case "UltraButton_SelectCompany"
                    Call StartOption_SelectCompany()
                    txt_company.Select()
                    txt_company.Focus()
                Case "UltraButton_SelectCompany_Clear"
                    ' Clearing empties the key in lbl_company_ID as well as both name copies, so
                    ' the save that follows sends no company link, exactly as Backspace does in
                    ' the company field.
                    lbl_company.Text = ""
                    txt_company.Text = ""
                    lbl_company_ID.Text = ""
                    txt_company.Select()
                    txt_company.Focus()
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2591020" + vbNewLine + ex.ToString)
        End Try
    End Sub


#End Region

End Class
