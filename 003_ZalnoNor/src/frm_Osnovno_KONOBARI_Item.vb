' Dialog for viewing, editing or creating one KONOBAR record (cls_osn_KONOBAR_Item). The caller
' constructs it, calls SetData with a record (or Nothing for a blank one) and a dialog mode, then
' shows it modally. On DialogResult.OK the caller reads varCurrentKonobar, which then holds the
' object returned by the database call. Display_GUI, run once from the constructor, decides from
' the licence program type whether touch buttons or the F-key hint appear. SetData then shows
' labels for read-only mode or editors for edit and new, and UltraButton_OK_Click validates,
' checks the card code with frmParent and saves.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinSchedule
Public Class frm_Osnovno_KONOBARI_Item
    ''' <summary>
    ''' Record the dialog works on. SetData replaces it only when given a non-Nothing object, and a
    ''' successful save replaces it with the object returned by the database call. In VIEW_EDIT its
    ''' ID is what gets written back.
    ''' </summary>
    Public varCurrentKonobar As cls_osn_KONOBAR_Item = New cls_osn_KONOBAR_Item
    ''' <summary>
    ''' Form that opened this dialog. UltraButton_OK_Click calls its KonobarExistsWithCardCode
    ''' whenever the card code is not blank, so it has to be assigned before the user can save such
    ''' a record.
    ''' </summary>
    Public frmParent As frm_Osnovno_KONOBARI_List
    ''' <summary>
    ''' Current mode, set only by SetData. It drives which view SetData applies, the caption chosen
    ''' in SetAllStaticStrings, whether F9 may save, and whether the save runs Update or Insert.
    ''' </summary>
    Private enum_FormMode As Enum_DialogMode

    ''' <summary>
    ''' Load fills the captions. The caption depends on enum_FormMode, so SetData should run before
    ''' the form is first shown, or the mode-specific caption and hint will not match the mode.
    ''' </summary>
    Private Sub frm_admin_konobari_details_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SetAllStaticStrings()
        Catch ex As Exception
            ' Each handler catches its own exceptions and passes them with its own numeric prefix
            ' to mod_log_ErrorFileWrite, so a failure while loading does not propagate to the
            ' caller.
            mod_log_ErrorFileWrite("44309001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_admin_konobari_details_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then

                ' Escape closes the dialog only when neither date dropdown is open, so a first
                ' Escape can close an open calendar without cancelling the whole dialog.
                If (Not UltraCalCombo_Datum_START.DroppedDown) And (Not UltraCalCombo_Datum_END.DroppedDown) Then
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                End If

            ElseIf e.KeyCode = Keys.F10 Then
                ' F10 and F11 open shared calculator and calendar forms modally; this dialog waits
                ' until they close.
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.F9 Then
                ' F9 is the keyboard form of OK. It is blocked in read-only mode, so viewing a
                ' record through the keyboard never runs the save path.
                If Not enum_FormMode = Enum_DialogMode.VIEW_READONLY Then UltraButton_OK_Click(Nothing, Nothing)
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("44309003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Skinning and the PC versus touch visibility are applied once here, right after
    ''' InitializeComponent creates the controls. SetView_ReadONLY and SetView_EDIT later adjust the
    ''' same buttons for each mode.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            Display_GUI()

        Catch ex As Exception
            mod_log_ErrorFileWrite("44309000" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region " Printanje Static labela za HR_HR i EN_US Language "
    ''' <summary>
    ''' Static label and button texts come from shared str_ values, so they follow whatever those
    ''' hold when the form loads.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            lbl_Stat1.Text = str_PT_IME_I_PREZIME
            lbl_Stat2.Text = str_PT_LOZINKA_ZA_RAD
            lbl_Stat3.Text = str_PT_ADRESA
            lbl_Stat4.Text = str_PT_MJESTO
            lbl_Stat5.Text = str_PT_KONTAKT_TELEFON
            lbl_Stat6.Text = str_PT_KONTAKT_OSOBA
            lbl_Stat7.Text = str_PT_POCETAK_RADA
            lbl_Stat8.Text = str_PT_ZAVRSETAK_RADA
            lbl_Stat9.Text = str_PT_ZABILJESKA
            lbl_Stat10.Text = str_PT_BROJ_KARTICE
            lbl_Stat11.Text = str_PT_OIB
            lbl_Stat12.Text = str_PT_OZNAKA
            lbl_Stat13.Text = str_PT_STATUS
            lbl_Stat14.Text = str_PT_KONOBAR_AKTIVAN
            UltraButton_aktivan_DA.Text = str_Btn_DA
            UltraButton_aktivan_NE.Text = str_Btn_NE
            btn_status_Konobar.Text = str_frmKonobar_Btn_Konobar
            btn_status_Voditelj.Text = str_frmKonobar_Btn_Voditelj

            ' Caption and the F-key hint follow the mode; a value outside these three cases leaves
            ' both unchanged.
            Select Case enum_FormMode
                Case Enum_DialogMode.VIEW_READONLY
                    Me.Text = str_frmKonobar_Caption_View
                    lab_F_options.Text = str_frmKonobar_Foptions_View
                Case Enum_DialogMode.VIEW_EDIT
                    Me.Text = str_frmKonobar_Caption_Edit
                    lab_F_options.Text = str_frmKonobar_Foptions_Classic
                Case Enum_DialogMode.VIEW_NEW
                    Me.Text = str_frmKonobar_Caption_New
                    lab_F_options.Text = str_frmKonobar_Foptions_Classic
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("44309004" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " Upis iz objekta u labele  "
    ''' <summary>
    ''' Every value is written to both its label and its text box, so whichever of the two the
    ''' chosen view shows already holds it.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_osn_KONOBAR_Item, ByVal ViewInfo As Enum_DialogMode)
        Try
            ' The mode has to be stored before the view methods run, because SetView_EDIT reads it
            ' to decide between VIEW_NEW and VIEW_EDIT focus and enabled fields.
            enum_FormMode = ViewInfo

            If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                SetView_ReadONLY()
            Else
                SetView_EDIT()
            End If

            ' Nothing means a blank record: fields are reset to their defaults and
            ' varCurrentKonobar keeps the object it held before.
            If inObj Is Nothing Then
                ResetAllTextBoxesAndlabels()
                Return
            End If

            varCurrentKonobar = inObj

            lbl_name.Text = inObj.Naziv
            txt_name.Text = inObj.Naziv

            txt_oznaka.Text = inObj.Oznaka
            lbl_oznaka.Text = inObj.Oznaka

            lbl_password.Text = inObj.Lozinka
            txt_password.Text = inObj.Lozinka

            txt_oib.Text = inObj.OIB
            lbl_oib.Text = inObj.OIB

            lbl_address.Text = inObj.Adresa
            txt_address.Text = inObj.Adresa

            lbl_place.Text = inObj.Mjesto
            txt_place.Text = inObj.Mjesto

            lbl_tel1.Text = inObj.Tel1
            txt_tel1.Text = inObj.Tel1

            lbl_tel2.Text = inObj.Tel2
            txt_tel2.Text = inObj.Tel2

            lbl_card_code.Text = inObj.BarCode
            txt_card_code.Text = inObj.BarCode

            txt_status.Text = inObj.Status
            lbl_status.Text = inObj.Status

            ' Comparing a Date with Nothing tests against the default Date value, which is treated
            ' as no date: the combo is emptied and the label blanked. Any other date is shown in
            ' the label in dd.MM.yyyy form.
            If inObj.Datum_PocetakRada <> Nothing Then
                UltraCalCombo_Datum_START.Value = inObj.Datum_PocetakRada
                lbl_dateStart.Text = inObj.Datum_PocetakRada.ToString("dd.MM.yyyy")
            Else
                UltraCalCombo_Datum_START.Value = Nothing
                lbl_dateStart.Text = ""
            End If

            If inObj.Datum_ZavrsetakRada <> Nothing Then
                UltraCalCombo_Datum_END.Value = inObj.Datum_ZavrsetakRada
                lbl_dateEnd.Text = inObj.Datum_ZavrsetakRada.ToString("dd.MM.yyyy")
            Else
                UltraCalCombo_Datum_END.Value = Nothing
                lbl_dateEnd.Text = ""
            End If

            ' Active is shown as the short str_D or str_N value in the text box and the long
            ' str_DA or str_NE value in the label. UltraButton_OK_Click later reads back only the
            ' short form.
            If inObj.Aktivan = True Then
                txt_aktivan.Text = str_D
                lbl_aktivan.Text = str_DA
            Else
                txt_aktivan.Text = str_N
                lbl_aktivan.Text = str_NE
            End If

            lbl_note.Text = inObj.Zabiljeska
            txt_note.Text = inObj.Zabiljeska

        Catch ex As Exception
            ' Unlike the other handlers, a failure here is shown to the user in a message box
            ' before being passed to mod_log_ErrorFileWrite.
            Dim Message As String
            Message = "Code Error 654454" & vbNewLine
            Message &= mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MySQL_MSG As New frm_Pub_MESSAGEBOX(Message, Enum_MessageBox.MSG_ERROR)
            MySQL_MSG.ShowDialog()
            mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Blank state for a new record: all text cleared, dates emptied, active preset to the yes
    ''' value and status preset to the KONOBAR value. A new record therefore starts as active with
    ''' that status.
    ''' </summary>
    Public Sub ResetAllTextBoxesAndlabels()
        Try
            lbl_name.Text = ""
            txt_name.Text = ""

            txt_oznaka.Text = ""
            lbl_oznaka.Text = ""

            lbl_password.Text = ""
            txt_password.Text = ""

            txt_oib.Text = ""
            lbl_oib.Text = ""

            lbl_address.Text = ""
            txt_address.Text = ""

            lbl_place.Text = ""
            txt_place.Text = ""

            lbl_tel1.Text = ""
            txt_tel1.Text = ""

            lbl_tel2.Text = ""
            txt_tel2.Text = ""

            lbl_card_code.Text = ""
            txt_card_code.Text = ""


            lbl_aktivan.Text = str_DA
            txt_aktivan.Text = str_D


            txt_status.Text = str_frmKonobar_Status_KONOBAR
            lbl_status.Text = str_frmKonobar_Status_KONOBAR

            UltraCalCombo_Datum_START.Value = Nothing
            lbl_dateStart.Text = ""

            UltraCalCombo_Datum_END.Value = Nothing
            lbl_dateEnd.Text = ""

            lbl_note.Text = ""
            txt_note.Text = ""

        Catch ex As Exception
            mod_log_ErrorFileWrite("44309005" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " Podesavanje Vrijednosti za E_commerce licence "
    ''' <summary>
    ''' Runs once from the constructor. It applies the ObjSkin_FORMS colours to each label, text
    ''' box, calendar and button, then sets visibility by program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ' Vrijednosti za YELLOW_LABEL LABELE
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat5)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat6)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat7)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat8)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat9)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat10)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat11)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat12)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat13)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat14)

            SET_GUI_FORMS_LABEL_MAIN(lbl_name)
            SET_GUI_FORMS_LABEL_MAIN(lbl_password)
            SET_GUI_FORMS_LABEL_MAIN(lbl_oib)
            SET_GUI_FORMS_LABEL_MAIN(lbl_address)
            SET_GUI_FORMS_LABEL_MAIN(lbl_place)
            SET_GUI_FORMS_LABEL_MAIN(lbl_tel1)
            SET_GUI_FORMS_LABEL_MAIN(lbl_tel2)
            SET_GUI_FORMS_LABEL_MAIN(lbl_dateStart)
            SET_GUI_FORMS_LABEL_MAIN(lbl_dateEnd)
            SET_GUI_FORMS_LABEL_MAIN(lbl_note)
            SET_GUI_FORMS_LABEL_MAIN(lbl_card_code)
            SET_GUI_FORMS_LABEL_MAIN(lbl_oznaka)
            SET_GUI_FORMS_LABEL_MAIN(lbl_status)
            SET_GUI_FORMS_LABEL_MAIN(lbl_aktivan)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_name)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_oznaka)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_password)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_oib)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_address)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_place)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_tel1)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_tel2)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_note)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_card_code)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_status)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_aktivan)

            SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(UltraCalCombo_Datum_START)
            SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(UltraCalCombo_Datum_END)

            SET_GUI_FORMS_ULTRA_CALENDAR_LOOK(UltraCalendarLookMain)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Date_Start)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Date_End)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Date_Start_Clear)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Date_End_Clear)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_aktivan_DA)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_aktivan_NE)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_status_Konobar)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_status_Voditelj)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' CONFIG SECION -- All objects that are not needed for the current PROGRAM_TYPE are hidden on the form

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                ' The PC program type hides every touch button, including OK and Cancel, and shows
                ' lab_F_options instead. On PC the dialog is therefore driven by keys only: F9 to
                ' save and Escape to cancel.
                UltraButton_Date_Start.Visible = False
                UltraButton_Date_End.Visible = False
                UltraButton_Date_Start_Clear.Visible = False
                UltraButton_Date_End_Clear.Visible = False
                UltraButton_aktivan_DA.Visible = False
                UltraButton_aktivan_NE.Visible = False
                btn_status_Konobar.Visible = False
                btn_status_Voditelj.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False

                lab_F_options.Visible = True

            Else
                ' Other program types show the touch buttons and hide the F-key hint label.
                UltraButton_Date_Start.Visible = True
                UltraButton_Date_End.Visible = True
                UltraButton_Date_Start_Clear.Visible = True
                UltraButton_Date_End_Clear.Visible = True
                UltraButton_aktivan_DA.Visible = True
                UltraButton_aktivan_NE.Visible = True
                btn_status_Konobar.Visible = True
                btn_status_Voditelj.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True

                lab_F_options.Visible = False

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("443090006" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' Read-only view: each label is shown and its editor hidden. On PC nothing more is needed,
    ''' since Display_GUI already hid the buttons.
    ''' </summary>
    Public Sub SetView_ReadONLY()
        Try

            lbl_name.Visible = True
            txt_name.Visible = False
            lbl_oznaka.Visible = True
            txt_oznaka.Visible = False
            lbl_password.Visible = True
            txt_password.Visible = False
            lbl_oib.Visible = True
            txt_oib.Visible = False
            lbl_address.Visible = True
            txt_address.Visible = False
            lbl_place.Visible = True
            txt_place.Visible = False
            lbl_tel1.Visible = True
            txt_tel1.Visible = False
            lbl_tel2.Visible = True
            txt_tel2.Visible = False
            lbl_card_code.Visible = True
            txt_card_code.Visible = False
            lbl_status.Visible = True
            txt_status.Visible = False
            lbl_aktivan.Visible = True
            txt_aktivan.Visible = False
            lbl_dateStart.Visible = True
            UltraCalCombo_Datum_START.Visible = False
            lbl_dateEnd.Visible = True
            UltraCalCombo_Datum_END.Visible = False
            lbl_note.Visible = True
            txt_note.Visible = False

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then


            Else

                ' On touch types every button except Cancel is hidden, leaving Cancel as the only
                ' on-screen way to close the dialog.
                btn_status_Konobar.Visible = False
                btn_status_Voditelj.Visible = False
                UltraButton_Date_Start.Visible = False
                UltraButton_Date_End.Visible = False
                UltraButton_Date_Start_Clear.Visible = False
                UltraButton_Date_End_Clear.Visible = False
                UltraButton_aktivan_DA.Visible = False
                UltraButton_aktivan_NE.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                UltraButton_Cancel.Visible = True

            End If

            lbl_name.Select()
            lbl_name.Focus()

        Catch ex As Exception
            mod_log_ErrorFileWrite("44309008" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Edit and new view: editors are shown and labels hidden. On touch types the date, active,
    ''' status, keyboard, arrow and OK buttons are shown again in case a read-only view hid them
    ''' earlier. Cancel is not touched here and keeps the visibility Display_GUI gave it.
    ''' </summary>
    Public Sub SetView_EDIT()
        Try
            lbl_name.Visible = False
            txt_name.Visible = True
            lbl_oznaka.Visible = False
            txt_oznaka.Visible = True
            lbl_password.Visible = False
            txt_password.Visible = True
            lbl_oib.Visible = False
            txt_oib.Visible = True
            lbl_address.Visible = False
            txt_address.Visible = True
            lbl_place.Visible = False
            txt_place.Visible = True
            lbl_tel1.Visible = False
            txt_tel1.Visible = True
            lbl_tel2.Visible = False
            txt_tel2.Visible = True
            lbl_card_code.Visible = False
            txt_card_code.Visible = True
            lbl_status.Visible = False
            txt_status.Visible = True
            txt_aktivan.Visible = True
            lbl_aktivan.Visible = False
            lbl_dateStart.Visible = False
            UltraCalCombo_Datum_START.Visible = True
            lbl_dateEnd.Visible = False
            UltraCalCombo_Datum_END.Visible = True
            lbl_note.Visible = False
            txt_note.Visible = True

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

            Else

                UltraButton_Date_Start.Visible = True
                UltraButton_Date_End.Visible = True
                UltraButton_Date_Start_Clear.Visible = True
                UltraButton_Date_End_Clear.Visible = True
                UltraButton_aktivan_DA.Visible = True
                UltraButton_aktivan_NE.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_OK.Visible = True
                btn_status_Konobar.Visible = True
                btn_status_Voditelj.Visible = True

            End If

            ' Name and OIB are editable only when creating a record. In VIEW_EDIT, or any other
            ' mode reaching here, they are locked and focus starts on the password field instead.
            If enum_FormMode = Enum_DialogMode.VIEW_NEW Then
                txt_name.Enabled = True
                txt_oib.Enabled = True
                txt_name.Select()
                txt_name.Focus()
            Else
                txt_name.Enabled = False
                txt_oib.Enabled = False
                txt_password.Select()
                txt_password.Focus()
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("44309009" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region " KeyDOWN PressENTER LEAVE Sections below "

    ''' <summary>
    ''' Shared by the twelve text boxes. Enter or Down moves to the next control in tab order and Up
    ''' moves to the previous one; the last SelectNextControl argument wraps past either end.
    ''' </summary>
    Private Sub txt_All_KeyDown(sender As Object, e As KeyEventArgs) Handles _
        txt_name.KeyDown, txt_password.KeyDown, txt_oib.KeyDown, txt_oznaka.KeyDown,
        txt_card_code.KeyDown, txt_place.KeyDown, txt_status.KeyDown, txt_address.KeyDown,
        txt_tel1.KeyDown, txt_tel2.KeyDown, txt_note.KeyDown, txt_aktivan.KeyDown

        Try
            Dim varTXT As TextBox = sender
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("443090010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Touch input: a click opens an on-screen keyboard for the clicked field and writes its result
    ''' back only when that keyboard returns OK. txt_status and txt_aktivan are not in the Handles
    ''' list and are set by their own buttons. Dispatch is by control Name, so renaming a text box
    ''' stops its keyboard from opening.
    ''' </summary>
    Private Sub txt_ALL_Click(sender As Object, e As EventArgs) Handles _
        txt_name.Click, txt_password.Click, txt_oib.Click,
        txt_card_code.Click, txt_place.Click, txt_oznaka.Click, txt_address.Click,
        txt_tel1.Click, txt_tel2.Click, txt_note.Click

        Try
            ' Show Screen Keyboard onClick for THUCH VIEW_MODE
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Return

            Dim varTXT As TextBox = sender
            Select Case varTXT.Name
                Case "txt_name"
                    ' memFrm_Touch_Keyboard_FULL is one shared instance reused for each text
                    ' field. SetData passes the current text, the box's MaxLength and the prompt
                    ' before each ShowDialog.
                    memFrm_Touch_Keyboard_FULL.SetData(txt_name.Text, txt_name.MaxLength, str_frmKonobar_Keyboard_NAME)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_name.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_name.Select()
                    txt_name.Focus()

                Case "txt_oznaka"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_oznaka.Text, txt_oznaka.MaxLength, str_frmKonobar_Keyboard_OZNAKA)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_oznaka.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_oznaka.Select()
                    txt_oznaka.Focus()

                Case "txt_oib"
                    ' OIB uses its own single-line frm_Input_TEXT_Touch, which is created on each
                    ' click and disposed after it closes.
                    Dim frmKeyboard As frm_Input_TEXT_Touch = New frm_Input_TEXT_Touch
                    frmKeyboard.Display_GUI()
                    frmKeyboard.text_keyboard.Multiline = False
                    frmKeyboard.SetData(txt_oib.Text, txt_oib.MaxLength, str_frmKonobar_Keyboard_OIB)
                    frmKeyboard.ShowDialog()

                    If frmKeyboard.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_oib.Text = frmKeyboard.keyboard_string
                    End If
                    frmKeyboard.Dispose()
                    txt_oib.Select()
                    txt_oib.Focus()


                Case "txt_card_code"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_card_code.Text, txt_card_code.MaxLength, str_frmKonobar_Keyboard_CARD)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_card_code.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_card_code.Select()
                    txt_card_code.Focus()

                Case "txt_password"
                    ' The numeric keyboard takes an Integer, with -1 standing for empty. A blank
                    ' box, or text that does not convert to Integer, leaves -1 because the
                    ' conversion error is swallowed; for example, '0042' is passed as 42.
                    Dim varValue As Integer = -1
                    Try
                        If txt_password.Text <> "" Then varValue = txt_password.Text
                    Catch ex As Exception

                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(varValue, str_frmKonobar_Keyboard_PASSWORD, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim varCredit As Integer = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        ' A returned -1 maps back to an empty box; any other value is written as
                        ' its decimal text.
                        If varCredit = -1 Then
                            txt_password.Text = ""
                        Else
                            txt_password.Text = varCredit
                        End If
                    End If
                    txt_password.Select()
                    txt_password.Focus()

                Case "txt_address"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_address.Text, txt_address.MaxLength, str_frmKonobar_Keyboard_ADDRESS)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_address.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_address.Select()
                    txt_address.Focus()

                Case "txt_place"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_place.Text, txt_place.MaxLength, str_frmKonobar_Keyboard_PLACE)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_place.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_place.Select()
                    txt_place.Focus()

                Case "txt_tel1"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_tel1.Text, txt_tel1.MaxLength, str_frmKonobar_Keyboard_TEL1)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_tel1.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_tel1.Select()
                    txt_tel1.Focus()

                Case "txt_tel2"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_tel2.Text, txt_tel2.MaxLength, str_frmKonobar_Keyboard_TEL2)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_tel2.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_tel2.Select()
                    txt_tel2.Focus()

                Case "txt_note"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_note.Text, txt_note.MaxLength, str_frmKonobar_Keyboard_NOTE)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_note.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_note.Select()
                    txt_note.Focus()


            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("443090011" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the focus skin and restores the classic F-key hint, which the calendar handlers
    ''' replace while a calendar holds focus.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(sender As Object, e As EventArgs) Handles _
        txt_name.GotFocus, txt_password.GotFocus, txt_oib.GotFocus, txt_status.GotFocus,
        txt_card_code.GotFocus, txt_place.GotFocus, txt_oznaka.GotFocus, txt_address.GotFocus,
        txt_tel1.GotFocus, txt_tel2.GotFocus, txt_note.GotFocus, txt_aktivan.GotFocus

        Try
            Dim varTXT As TextBox = sender

            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(varTXT)
            lab_F_options.Text = str_frmKonobar_Foptions_Classic

            Select Case varTXT.Name
                Case "txt_aktivan"
                    ' On touch types the keyboard button is hidden for txt_aktivan, which is set
                    ' with the DA and NE buttons, and shown for every other field. This reverses
                    ' the hiding done when a calendar takes focus.
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = False

                Case Else
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = True
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("443090012" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Restores the unfocused skin, the same style Display_GUI applied to each box at start.
    ''' </summary>
    Private Sub txt_ALL_LostFocus(sender As Object, e As EventArgs) Handles _
        txt_name.LostFocus, txt_password.LostFocus, txt_oib.LostFocus, txt_aktivan.LostFocus,
        txt_card_code.LostFocus, txt_place.LostFocus, txt_oznaka.LostFocus, txt_address.LostFocus,
        txt_tel1.LostFocus, txt_tel2.LostFocus, txt_note.LostFocus, txt_status.LostFocus

        Try
            Dim varTXT As TextBox = sender
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(varTXT)
        Catch ex As Exception
            mod_log_ErrorFileWrite("443090013" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub txt_password_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_password.KeyPress
        Try
            ' Letters are dropped as they are typed. Digits, punctuation and control keys still
            ' pass, and txt_password_Validating clears whatever remains non-numeric.
            If Char.IsLetter(e.KeyChar) Then e.Handled = True

        Catch ex As Exception
            mod_log_ErrorFileWrite("443090014" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Normalises the password when focus leaves the box: blank or non-numeric text becomes empty,
    ''' numbers go to Integer and back, and negatives become 0. For example, '-5' becomes '0' and
    ''' '007' becomes '7'. A number too large for Integer throws on conversion, and the Catch clears
    ''' the box. e.Cancel is never set, so focus always moves on.
    ''' </summary>
    Private Sub txt_password_Validating(sender As Object, e As CancelEventArgs) Handles txt_password.Validating
        Try
            If txt_password.Text.Trim = "" Then
                txt_password.Text = ""
                Return
            End If

            Dim varPass As Integer = 0

            If Not IsNumeric(txt_password.Text) Then
                txt_password.Text = ""
            Else
                varPass = txt_password.Text
                If varPass < 0 Then varPass = 0
                txt_password.Text = varPass
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("443090015" & vbNewLine & ex.ToString)
            txt_password.Text = ""
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the status box to exactly one of two values. Text equal to the VODITELJ status after
    ''' upper-casing becomes that value, and anything else, including empty, becomes the KONOBAR
    ''' value.
    ''' </summary>
    Private Sub txt_Status_TextChanged(sender As Object, e As EventArgs) Handles txt_status.TextChanged
        Try
            Dim varTxt As TextBox = sender
            If varTxt.Text.ToUpper = str_frmKonobar_Status_VODITELJ Then
                varTxt.Text = str_frmKonobar_Status_VODITELJ
            Else
                varTxt.Text = str_frmKonobar_Status_KONOBAR
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("443090414" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Any letter key replaces the text with one of the two status values at once. Non-letters such
    ''' as Backspace are left to normal handling, and e.Handled stays false, so the TextChanged rule
    ''' then applies to whatever the box holds.
    ''' </summary>
    Private Sub txt_status_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_status.KeyPress
        Try
            Dim varTxt As TextBox = sender

            If Not Char.IsLetter(e.KeyChar) Then Return
            Select Case Char.ToUpper(e.KeyChar)
                Case str_frmKonobar_Status_VODITELJ
                    varTxt.Text = str_frmKonobar_Status_VODITELJ
                Case Else
                    varTxt.Text = str_frmKonobar_Status_KONOBAR
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("443090415" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Validating applies the same two-value rule when focus leaves, without cancelling.
    ''' </summary>
    Private Sub txt_status_Validating(sender As Object, e As CancelEventArgs) Handles txt_status.Validating
        Try
            Dim varText As String = txt_status.Text.ToUpper
            Select Case varText
                Case str_frmKonobar_Status_VODITELJ
                    txt_status.Text = str_frmKonobar_Status_VODITELJ
                Case Else
                    txt_status.Text = str_frmKonobar_Status_KONOBAR
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("443090416" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The active box is kept to str_D or str_N: text whose upper-case form matches str_D becomes
    ''' str_D, and everything else, including empty, becomes str_N.
    ''' </summary>
    Private Sub txt_DA_NE_TextChanged(sender As Object, e As EventArgs) Handles txt_aktivan.TextChanged
        Try
            Dim varTxt As TextBox = sender

            If varTxt.Text.ToUpper = str_D Then
                varTxt.Text = str_D
            ElseIf varTxt.Text.ToUpper = str_N Then
                varTxt.Text = str_N
            Else
                varTxt.Text = str_N
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("443450416" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub txt_txt_DA_NE_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_aktivan.KeyPress
        Try
            Dim varTxt As TextBox = sender

            ' A key whose upper-case form matches str_D or str_N sets that value, any other
            ' printable key sets str_N, and control keys such as Backspace change nothing here.
            Select Case Char.ToUpper(e.KeyChar)
                Case str_D
                    varTxt.Text = str_D
                Case str_N
                    varTxt.Text = str_N
                Case Else
                    If Not Char.IsControl(e.KeyChar) Then varTxt.Text = str_N
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("443480416" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraCalCombo_Datum_AfterCloseUp(sender As Object, e As EventArgs) Handles UltraCalCombo_Datum_START.AfterCloseUp, UltraCalCombo_Datum_END.AfterCloseUp
        Try
            ' After a dropdown closes the hint switches to the calendar variant, because focus
            ' stays on the combo.
            lab_F_options.Text = str_frmKonobar_Foptions_CalendarFocus
        Catch ex As Exception
            mod_log_ErrorFileWrite("443090016" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraCalCombo_Datum_KeyDown(sender As Object, e As KeyEventArgs) Handles _
        UltraCalCombo_Datum_START.KeyDown, UltraCalCombo_Datum_END.KeyDown

        Try
            Dim varCalenar As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo = sender
            ' While the dropdown is open the handler returns at once, leaving the keys to the open
            ' calendar.
            If varCalenar.DroppedDown Then Return

            Select Case e.KeyCode
                Case Keys.Enter
                    ' Handled is set so the combo does not also act on the key.
                    e.Handled = True
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                Case Keys.Down
                    e.Handled = True
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                Case Keys.Up
                    e.Handled = True
                    ' Up is mapped by hand: from the start date back to txt_status, and from the
                    ' end date back to the start date. UltraButton_up_Click uses the same mapping,
                    ' so changing the field order means updating both.
                    If varCalenar.Name = "UltraCalCombo_Datum_START" Then
                        txt_status.Select()
                        txt_status.Focus()
                    ElseIf varCalenar.Name = "UltraCalCombo_Datum_END" Then
                        UltraCalCombo_Datum_START.Select()
                        UltraCalCombo_Datum_START.Focus()
                    End If
                Case Keys.Escape
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("443090017" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Calendar combos are not text boxes, so they get the same focus colours by hand. The keyboard
    ''' button is hidden because txt_ALL_Click has no case for a calendar.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_END_Enter(sender As Object, e As EventArgs) Handles UltraCalCombo_Datum_START.Enter, UltraCalCombo_Datum_END.Enter
        Try
            Dim varCalenar As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo = sender
            varCalenar.Appearance.BackColor = ObjSkin_FORMS.TextBoxGotFocus_BackColor
            varCalenar.Appearance.ForeColor = ObjSkin_FORMS.TextBoxGotFocus_ForeColor
            lab_F_options.Text = str_frmKonobar_Foptions_CalendarFocus
            UltraButton_Keyboard.Visible = False

        Catch ex As Exception
            mod_log_ErrorFileWrite("443090018" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Restores the unfocused colours replaced on Enter.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_END_Leave(sender As Object, e As EventArgs) Handles UltraCalCombo_Datum_START.Leave, UltraCalCombo_Datum_END.Leave
        Try
            Dim varCalenar As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo = sender
            varCalenar.Appearance.BackColor = ObjSkin_FORMS.TextBoxLostFocus_BackColor
            varCalenar.Appearance.ForeColor = ObjSkin_FORMS.TextBoxLostFocus_ForeColor

        Catch ex As Exception
            mod_log_ErrorFileWrite("443090019" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraCalendarInfoMain_START_BeforeSelectedDateRangeChange(sender As Object, e As BeforeSelectedDateRangeChangeEventArgs) Handles UltraCalendarInfoMain_START.BeforeSelectedDateRangeChange
        Try
            ' When we click on Empty or Null Value for the Date we do not show Error MSG -- we do not need it
            e.DisplayMaxSelectedDaysErrorMsg = False
        Catch ex As Exception
            mod_log_ErrorFileWrite("443090020" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraCalendarInfoMain_END_BeforeSelectedDateRangeChange(sender As Object, e As BeforeSelectedDateRangeChangeEventArgs) Handles UltraCalendarInfoMain_END.BeforeSelectedDateRangeChange
        Try
            ' When we click on Empty or Null Value for the Date we do not show Error MSG -- we do not need it
            e.DisplayMaxSelectedDaysErrorMsg = False
        Catch ex As Exception
            mod_log_ErrorFileWrite("443090021" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' Validates and saves. The checks run in order, and each failure shows a message and returns
    ''' with the dialog still open: first a required field that is empty after trimming (name,
    ''' password, oznaka or OIB), then a card code already in use, then an OIB rejected by
    ''' mod_public_Check_OIB_OK, and last a name flagged by
    ''' mod_public_Check_Text_Contains_AndroidSpecialChars.
    ''' </summary>
    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click
        Try
            If (txt_name.Text.Trim = "") Or (txt_password.Text.Trim = "") Or (txt_oznaka.Text.Trim = "") Or (txt_oib.Text.Trim = "") Then
                Dim varError As New frm_Pub_MESSAGEBOX(str_frmKonobar_MsgBox_Error_EmptyFields, Enum_MessageBox.MSG_ERROR)
                varError.ShowDialog()
                varError.Dispose()
                Return
            End If

            ' A fresh object is filled from the controls, so varCurrentKonobar stays unchanged
            ' unless the save goes through.
            Dim varKonobar As cls_osn_KONOBAR_Item = New cls_osn_KONOBAR_Item

            ' VIEW_EDIT keeps the existing ID so the update targets the same record. VIEW_NEW uses
            ' -1, which is also the ID the card-code check receives for a new record.
            If enum_FormMode = Enum_DialogMode.VIEW_EDIT Then
                varKonobar.ID = varCurrentKonobar.ID
            ElseIf enum_FormMode = Enum_DialogMode.VIEW_NEW Then
                varKonobar.ID = -1
            End If

            ' Only the exact str_D text counts as active; txt_DA_NE_TextChanged keeps the box to
            ' str_D or str_N.
            If txt_aktivan.Text = str_D Then
                varKonobar.Aktivan = True
            Else
                varKonobar.Aktivan = False
            End If

            varKonobar.Naziv = txt_name.Text.Trim
            varKonobar.Oznaka = txt_oznaka.Text.Trim
            varKonobar.OIB = txt_oib.Text.Trim
            varKonobar.Lozinka = txt_password.Text.Trim
            varKonobar.BarCode = txt_card_code.Text.Trim
            varKonobar.Adresa = txt_address.Text.Trim
            varKonobar.Mjesto = txt_place.Text.Trim
            varKonobar.Tel1 = txt_tel1.Text.Trim
            varKonobar.Tel2 = txt_tel2.Text.Trim
            varKonobar.Zabiljeska = txt_note.Text.Trim
            varKonobar.Status = txt_status.Text.Trim
            ' Both date combo values go through mod_convert_data_DB_To_APP_Get_DATE, including
            ' when a combo has been emptied with its clear button.
            varKonobar.Datum_PocetakRada = mod_convert_data_DB_To_APP_Get_DATE(UltraCalCombo_Datum_START.Value)
            varKonobar.Datum_ZavrsetakRada = mod_convert_data_DB_To_APP_Get_DATE(UltraCalCombo_Datum_END.Value)

            ' A blank card code skips the uniqueness check, and frmParent is not used at all.
            ' Otherwise the record's ID is passed along with the code.
            If varKonobar.BarCode.Trim <> "" Then
                Dim varExists As Boolean = Me.frmParent.KonobarExistsWithCardCode(varKonobar.ID, varKonobar.BarCode)

                If varExists = True Then
                    Dim varError As New frm_Pub_MESSAGEBOX(str_frmKonobar_MsgBox_Error_BarCodeExists, Enum_MessageBox.MSG_ERROR)
                    varError.ShowDialog()
                    Return
                End If
            End If

            ' The OIB check runs after the card-code check, so a duplicate code is reported first
            ' even when the OIB is also wrong.
            Dim varResponse As Boolean = mod_public_Check_OIB_OK(varKonobar.OIB)
            If varResponse = False Then
                Dim varError As New frm_Pub_MESSAGEBOX(str_frmKonobar_MsgBox_Error_Wrong_OIB, Enum_MessageBox.MSG_ERROR)
                varError.ShowDialog()
                Return
            End If

            Dim varTestNaziv As Boolean = mod_public_Check_Text_Contains_AndroidSpecialChars(varKonobar.Naziv)
            If varTestNaziv = True Then
                Dim varError As New frm_Pub_MESSAGEBOX(str_frmKonobar_MsgBox_Error_Naziv_AndroidCharError, Enum_MessageBox.MSG_ERROR)
                varError.ShowDialog()
                Return
            End If

            ' Update or Insert returns the object that replaces varKonobar. For a new record the
            ' activity entry uses the name from that returned object.
            If enum_FormMode = Enum_DialogMode.VIEW_EDIT Then
                varKonobar = var_DatabaseObject.DBase_Update_KONOBAR(varKonobar)
            ElseIf enum_FormMode = Enum_DialogMode.VIEW_NEW Then
                varKonobar = var_DatabaseObject.DBase_Insert_KONOBAR(varKonobar)
                mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.ADMIN_KONOBAR_UNOS, str_ActLog_UNOS_KONOBARA, str_PT_KONOBAR & " " & varKonobar.Naziv)
            End If

            varCurrentKonobar = varKonobar

            ' Setting DialogResult closes the modal dialog, and the caller reads varCurrentKonobar
            ' for the saved record.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ' Save and validation errors are shown to the user through
            ' mod_public_Get_DBase_ErrorMessage and, unlike in the other handlers, are not passed
            ' to mod_log_ErrorFileWrite.
            Dim varMSG As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim varError As New frm_Pub_MESSAGEBOX(varMSG, Enum_MessageBox.MSG_ERROR)
            varError.ShowDialog()
        End Try
    End Sub
    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = DialogResult.Cancel
        Catch ex As Exception
            mod_log_ErrorFileWrite("443090023" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' One handler for the four date buttons, dispatched by button Name. The two pick buttons
    ''' toggle their combo's dropdown, and the two clear buttons empty the combo and its label and
    ''' put focus back on it.
    ''' </summary>
    Private Sub UltraButton_Dates_Click(sender As Object, e As EventArgs) Handles UltraButton_Date_Start.Click, UltraButton_Date_End.Click, UltraButton_Date_Start_Clear.Click, UltraButton_Date_End_Clear.Click
        Try
            Dim varTxt As Infragistics.Win.Misc.UltraButton = sender

            Select Case varTxt.Name
                Case "UltraButton_Date_Start"
                    If UltraCalCombo_Datum_START.DroppedDown = True Then
                        UltraCalCombo_Datum_START.DroppedDown = False
                    Else
                        UltraCalCombo_Datum_START.DroppedDown = True
                    End If

                Case "UltraButton_Date_End"
                    If UltraCalCombo_Datum_END.DroppedDown = True Then
                        UltraCalCombo_Datum_END.DroppedDown = False
                    Else
                        UltraCalCombo_Datum_END.DroppedDown = True
                    End If

                Case "UltraButton_Date_Start_Clear"
                    ' Clearing blanks the read-only label as well as the combo, so both views
                    ' agree.
                    UltraCalCombo_Datum_START.Value = Nothing
                    lbl_dateStart.Text = ""
                    UltraCalCombo_Datum_START.Select()
                    UltraCalCombo_Datum_START.Focus()

                Case "UltraButton_Date_End_Clear"
                    UltraCalCombo_Datum_END.Value = Nothing
                    lbl_dateEnd.Text = ""
                    UltraCalCombo_Datum_END.Select()
                    UltraCalCombo_Datum_END.Focus()

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("443090024" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Status is set to the fixed KONOBAR value, and focus moves to the box, which applies its
    ''' focus style through txt_ALL_GotFocus.
    ''' </summary>
    Private Sub btn_status_Konobar_Click(sender As Object, e As EventArgs) Handles btn_status_Konobar.Click
        Try
            txt_status.Text = str_frmKonobar_Status_KONOBAR
            txt_status.Select()
            txt_status.Focus()
        Catch ex As Exception
            mod_log_ErrorFileWrite("443093525" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub btn_status_Voditelj_Click(sender As Object, e As EventArgs) Handles btn_status_Voditelj.Click
        Try
            txt_status.Text = str_frmKonobar_Status_VODITELJ
            txt_status.Select()
            txt_status.Focus()
        Catch ex As Exception
            mod_log_ErrorFileWrite("443093425" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Focus goes to txt_aktivan before the text is set, and txt_DA_NE_TextChanged then keeps the
    ''' value to str_D or str_N.
    ''' </summary>
    Private Sub UltraButton_ACTIVE_Click(sender As Object, e As EventArgs) Handles UltraButton_aktivan_DA.Click, UltraButton_aktivan_NE.Click
        Try
            Dim varTxt As Infragistics.Win.Misc.UltraButton = sender
            Select Case varTxt.Name
                Case "UltraButton_aktivan_DA"
                    txt_aktivan.Select()
                    txt_aktivan.Focus()
                    txt_aktivan.Text = str_D
                Case "UltraButton_aktivan_NE"
                    txt_aktivan.Select()
                    txt_aktivan.Focus()
                    txt_aktivan.Text = str_N
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("77333522" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Reuses the click dispatch for whichever control has focus, so the keyboard opens for the
    ''' focused text box as if it had been clicked. A focused box with no case in txt_ALL_Click
    ''' opens nothing.
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(sender As Object, e As EventArgs) Handles UltraButton_Keyboard.Click
        Try
            Dim varActiveControl As Control = Me.ActiveControl
            Dim varTexbox As TextBox = varActiveControl

            txt_ALL_Click(varTexbox, Nothing)

        Catch ex As Exception
            mod_log_ErrorFileWrite("443090025" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_down_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click
        Try
            ' Same forward move as Enter or Down in a text box, including wrapping past the last
            ' control.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            mod_log_ErrorFileWrite("443090026" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_up_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click
        Try
            ' When a calendar combo has focus, ActiveControl is the Infragistics text box embedded
            ' in it, matched here by its full type name, and its Parent is the combo. Those two
            ' combos are mapped by hand to the same targets as the Up key in
            ' UltraCalCombo_Datum_KeyDown. Any other control moves back one step in tab order.
            If Me.ActiveControl.GetType.ToString = "Infragistics.Win.EmbeddableTextBoxWithUIPermissions" Then
                Dim varTxt As Infragistics.Win.EmbeddableTextBoxWithUIPermissions = Me.ActiveControl
                Dim varParentName As String = varTxt.Parent.Name
                Select Case varParentName
                    Case "UltraCalCombo_Datum_START"
                        txt_status.Select()
                        txt_status.Focus()
                    Case "UltraCalCombo_Datum_END"
                        UltraCalCombo_Datum_START.Select()
                        UltraCalCombo_Datum_START.Focus()
                End Select
            Else
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("443090027" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
