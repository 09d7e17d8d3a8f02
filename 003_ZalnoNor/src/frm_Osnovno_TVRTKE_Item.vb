' Implements a modal dialog for viewing, editing or creating one company record held as a
' cls_osn_TVRTKA_Item. A caller passes the record and a mode to DisplayData, which fills a
' read-only label and an editable text box for each field and shows one or the other. When the
' dialog closes with OK, the caller reads the saved record back from VarCurrentCompany. On the PC
' program type the form is driven by function keys. On other program types it shows on-screen
' buttons and opens the shared touch keyboards when a text box is clicked. UltraButton_OK_Click
' validates the fields, builds a fresh object from the trimmed text, and has the database object
' update or insert it.
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Osnovno_TVRTKE_Item
    ''' <summary>
    ''' Holds the record the dialog works on. DisplayData replaces it with the object passed in, and
    ''' a successful save replaces it with the object returned by the database call. The edit path
    ''' copies its ID into the object it saves. A null input to DisplayData leaves the previous
    ''' object in place.
    ''' </summary>
    Public VarCurrentCompany As New cls_osn_TVRTKA_Item
    ''' <summary>
    ''' Set only by DisplayData. It decides which view is shown, which caption SetAllStaticStrings
    ''' picks, whether F9 saves, and whether OK calls update or insert.
    ''' </summary>
    Private enum_FormMode As Enum_DialogMode

    Sub New()

        ' This call is required by the designer.
        Try


            InitializeComponent()

            ' Styling and the PC/touch button layout are applied once, in the constructor.
            ' Per-record visibility is decided later by DisplayData through SetView_ReadONLY or
            ' SetView_Edit, which run after this and can override it.
            Call Display_GUI()
        Catch ex As Exception
            ' Each handler in this form logs with its own fixed prefix, so a log entry can be
            ' traced back to the method that failed.
            Call mod_log_ErrorFileWrite("337721000" & vbNewLine & ex.ToString)
        End Try

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    Private Sub frm_admin_tvrtke_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try


            ' Form.Load fires only before the form is first shown, so the caption chosen here
            ' reflects the mode DisplayData set before that first showing. A reused instance keeps
            ' that caption unless SetAllStaticStrings is called again.
            Call SetAllStaticStrings()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("337721001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' ****************************************************************************************************************************************	
    ' *** IMPLEMENTACIJA HOT KEY-EVA F9, ESC
    ' ****************************************************************************************************************************************	
    Private Sub frm_admin_tvrtke_details_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Setting DialogResult on a form shown with ShowDialog closes it and returns that
            ' value to the caller, which is how Escape ends the dialog without saving.
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F10 Then
                ' The calculator and calendar are shared form instances that are opened modally
                ' over this dialog; their results are not read here.
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.F9 Then
                ' In read-only mode F9 is ignored. In edit and new mode it runs exactly the same
                ' checks and save as pressing the OK button.
                If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then

                Else
                    Call UltraButton_OK_Click(Nothing, Nothing)
                End If
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("337721003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' ****************************************************************************************************************************************	
    ' *** IMPLEMENTACIJA PROMJENIVIH JEZIKA
    ' ****************************************************************************************************************************************	
    Public Sub SetAllStaticStrings()
        Try
            ' Fills the static captions next to each field pair from the current language strings;
            ' the numbering of the lbl_stat controls has gaps (10 and 11 are not set here).
            lbl_stat1.Text = str_PT_NAZIV_TVRTKE
            lbl_stat2.Text = str_PT_MJESTO
            lbl_stat3.Text = str_PT_ADRESA
            lbl_stat4.Text = str_PT_MB
            lbl_stat5.Text = str_PT_TELEFON
            lbl_stat6.Text = str_PT_EMAIL
            lbl_stat7.Text = str_PT_IBAN
            lbl_stat8.Text = str_PT_KONTAKT_OSOBA
            lbl_stat9.Text = str_PT_NAPOMENA
            lbl_stat12.Text = str_PT_ODGODA_PLAC
            lbl_stat13.Text = str_PT_TVRTKA_DUZNIK
            lbl_stat14.Text = str_PT_ADRESA_BROJ
            lbl_stat15.Text = str_PT_POSTANSKI_BROJ
            lbl_stat16.Text = str_PT_OIB
            lbl_stat17.Text = str_PT_DRZAVA
            lbl_stat18.Text = str_PT_POREZNI_BROJ
            lbl_stat19.Text = str_PT_SIFRA_TVRTKE


            UltraButton_StopLista_YES.Text = str_Btn_DA
            UltraButton_StopLista_No.Text = str_Btn_NE

            ' Caption and function-key hint depend on enum_FormMode. A mode other than these three
            ' leaves both texts unchanged.
            Select Case enum_FormMode
                Case Enum_DialogMode.VIEW_READONLY
                    Me.Text = str_frmTvrtke_Caption_View
                    lab_F_options.Text = str_frmTvrtke_Foptions_View
                Case Enum_DialogMode.VIEW_EDIT
                    Me.Text = str_frmTvrtke_Caption_Edit
                    lab_F_options.Text = str_frmTvrtke_Foptions_Edit
                Case Enum_DialogMode.VIEW_NEW
                    Me.Text = str_frmTvrtke_Caption_New
                    lab_F_options.Text = str_frmTvrtke_Foptions_New
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("337721004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' ****************************************************************************************************************************************	
    ' *** RESET SVIH CONTROL-a
    ' ****************************************************************************************************************************************	
    Public Sub ResetAllTextBoxesAndlabels()
        Try


            ' Both the label and the text box of every pair are cleared, so whichever of the two
            ' the current view shows appears empty.
            lbl_name.Text = ""
            txt_name.Text = ""
            lbl_place.Text = ""
            txt_place.Text = ""
            lbl_address.Text = ""
            txt_address.Text = ""
            lbl_drzava.Text = ""
            txt_drzava.Text = ""
            lbl_sifra.Text = ""
            txt_sifra.Text = ""
            lbl_porezni_broj.Text = ""
            txt_porezni_broj.Text = ""
            lbl_mb.Text = ""
            txt_mb.Text = ""
            lbl_oib.Text = ""
            txt_oib.Text = ""
            lbl_tel.Text = ""
            txt_tel.Text = ""
            lbl_adresa_broj.Text = ""
            txt_adresa_broj.Text = ""
            lbl_email.Text = ""
            txt_email.Text = ""
            lbl_IBAN.Text = ""
            txt_IBAN.Text = ""
            lbl_ContactPerson.Text = ""
            txt_ContactPerson.Text = ""
            lbl_mjesto_postanski_broj.Text = ""
            txt_mjesto_postanski_broj.Text = ""
            lbl_note.Text = ""
            txt_note.Text = ""
            ' Here the delay is shown as "0". When a record is loaded, a stored -1 is shown as an
            ' empty box instead, so a reset form and a record without a delay look different.
            txt_broj_dana_odgode.Text = "0"
            lbl_broj_dana_odgode.Text = "0"
            ' The stop-list label is first cleared and then set to str_N. The second assignment is
            ' the one that remains, so a reset form shows the short "no" code rather than the
            ' str_Btn_NE text DisplayData uses.
            lbl_StopLista.Text = ""
            txt_StopLista.Text = str_N
            lbl_StopLista.Text = str_N
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("337721005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' ****************************************************************************************************************************************	
    ' ***  DISPLAY ALL DATA
    ' ****************************************************************************************************************************************	
    Public Sub DisplayData(ByVal inObj As cls_osn_TVRTKA_Item, ByVal ViewInfo As Enum_DialogMode)
        Try


            ' The mode is stored and the view switched before the null check, so even a reset form
            ' shows the labels or text boxes that match the requested mode.
            enum_FormMode = ViewInfo

            If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then Call SetView_ReadONLY() Else Call SetView_Edit()


            ' ******************** RESET I EXIT 
            If inObj Is Nothing Then
                ' With no record the fields are blanked and the method returns early, without
                ' touching VarCurrentCompany.
                Call ResetAllTextBoxesAndlabels()
                Exit Sub
            End If

            ' The caller's object itself is kept, not a copy. Saving builds a new object, so the
            ' caller's instance is not modified by edits in the text boxes.
            VarCurrentCompany = inObj

            ' Every value goes into both the label and the text box. This lets SetView_ReadONLY
            ' and SetView_Edit switch between them without reloading the record.
            lbl_name.Text = inObj.Naziv
            txt_name.Text = inObj.Naziv
            lbl_place.Text = inObj.Mjesto
            txt_place.Text = inObj.Mjesto
            lbl_address.Text = inObj.Adresa
            txt_address.Text = inObj.Adresa

            lbl_drzava.Text = inObj.Drzava
            txt_drzava.Text = inObj.Drzava

            txt_sifra.Text = inObj.Sifra
            lbl_sifra.Text = inObj.Sifra

            lbl_porezni_broj.Text = inObj.PorezniBroj
            txt_porezni_broj.Text = inObj.PorezniBroj

            lbl_mb.Text = inObj.MB
            txt_mb.Text = inObj.MB

            lbl_oib.Text = inObj.OIB
            txt_oib.Text = inObj.OIB


            lbl_tel.Text = inObj.Tel
            txt_tel.Text = inObj.Tel

            lbl_adresa_broj.Text = inObj.Adresa_Broj
            txt_adresa_broj.Text = inObj.Adresa_Broj

            lbl_email.Text = inObj.EMail
            txt_email.Text = inObj.EMail

            lbl_IBAN.Text = inObj.IBAN
            txt_IBAN.Text = inObj.IBAN

            lbl_ContactPerson.Text = inObj.KontaktOsoba
            txt_ContactPerson.Text = inObj.KontaktOsoba

            lbl_mjesto_postanski_broj.Text = inObj.Mjesto_PostanskiBroj
            txt_mjesto_postanski_broj.Text = inObj.Mjesto_PostanskiBroj

            lbl_note.Text = inObj.Zabiljeska
            txt_note.Text = inObj.Zabiljeska

            ' -1 is treated as "no delay set" and shown empty. For example, a value of 30 shows
            ' "30", while -1 shows "".
            If inObj.BrDanaOdgode = -1 Then
                txt_broj_dana_odgode.Text = ""
                lbl_broj_dana_odgode.Text = ""
            Else
                txt_broj_dana_odgode.Text = CStr(inObj.BrDanaOdgode)
                lbl_broj_dana_odgode.Text = CStr(inObj.BrDanaOdgode)
            End If

            ' The label gets the long yes/no button text for display, while the text box gets the
            ' one-character str_D/str_N code. The save path and the key and validation handlers
            ' compare against that code.
            If inObj.StopLista = True Then
                lbl_StopLista.Text = str_Btn_DA
                txt_StopLista.Text = str_D
            Else
                lbl_StopLista.Text = str_Btn_NE
                txt_StopLista.Text = str_N
            End If

        Catch ex As Exception
            ' Unlike the other handlers, a failure here is also shown to the user, with the text
            ' produced by mod_public_Get_DBase_ErrorMessage, before being logged.
            Dim errorMSG As String = "Code Error 45643335" & vbCrLf
            errorMSG += mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim winMsgBoxPOPUP As New frm_Pub_MESSAGEBOX(errorMSG, Enum_MessageBox.MSG_ERROR)
            winMsgBoxPOPUP.ShowDialog()
            Call mod_log_ErrorFileWrite(ex.ToString)
        End Try


    End Sub



    ' ****************************************************************************************************************************************	
    ' ***  DISPLAY GUI
    ' ****************************************************************************************************************************************	
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat3)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat4)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat5)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat6)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat7)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat8)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat9)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat12)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat13)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat14)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat15)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat16)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat17)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat18)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat19)


            Call SET_GUI_FORMS_LABEL_MAIN(lbl_name)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_place)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_address)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_drzava)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_sifra)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_porezni_broj)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_mb)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_oib)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_tel)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_adresa_broj)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_email)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_IBAN)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_ContactPerson)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_mjesto_postanski_broj)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_note)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_broj_dana_odgode)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_StopLista)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)


            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_name)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_place)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_address)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_drzava)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_sifra)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_porezni_broj)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_mb)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_oib)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_tel)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_adresa_broj)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_email)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_IBAN)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_ContactPerson)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_mjesto_postanski_broj)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_note)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_broj_dana_odgode)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_StopLista)


            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_StopLista_YES)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_StopLista_No)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)


            ' On the PC program type all touch buttons are hidden and the function-key hint label
            ' is shown instead. Any other program type gets the buttons and no hint.
            ' SetView_ReadONLY and SetView_Edit only adjust the buttons in the non-PC branch, so
            ' this layout stands on PC.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_StopLista_YES.Visible = False
                UltraButton_StopLista_No.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                lab_F_options.Visible = True
            Else
                UltraButton_StopLista_YES.Visible = True
                UltraButton_StopLista_No.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                lab_F_options.Visible = False
            End If


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("337721006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' ****************************************************************************************************************************************	
    ' *** SETS GUI for READONLY
    ' ****************************************************************************************************************************************	
    Public Sub SetView_ReadONLY()
        Try


            ' Each field shows its label and hides its text box, so the values cannot be edited.
            ' The delay and stop-list pairs are not switched here and keep whatever visibility
            ' they had before.
            lbl_name.Visible = True
            txt_name.Visible = False

            lbl_place.Visible = True
            txt_place.Visible = False

            lbl_address.Visible = True
            txt_address.Visible = False

            lbl_drzava.Visible = True
            txt_drzava.Visible = False

            lbl_sifra.Visible = True
            txt_sifra.Visible = False

            lbl_porezni_broj.Visible = True
            txt_porezni_broj.Visible = False

            lbl_mb.Visible = True
            txt_mb.Visible = False

            lbl_oib.Visible = True
            txt_oib.Visible = False

            lbl_tel.Visible = True
            txt_tel.Visible = False

            lbl_adresa_broj.Visible = True
            txt_adresa_broj.Visible = False

            lbl_email.Visible = True
            txt_email.Visible = False

            lbl_IBAN.Visible = True
            txt_IBAN.Visible = False

            lbl_ContactPerson.Visible = True
            txt_ContactPerson.Visible = False

            lbl_mjesto_postanski_broj.Visible = True
            txt_mjesto_postanski_broj.Visible = False

            lbl_note.Visible = True
            txt_note.Visible = False

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            Else
                ' On touch layouts every editing button is hidden and only Cancel stays, which is
                ' the only way to leave the dialog by touch in this mode.
                UltraButton_StopLista_YES.Visible = False
                UltraButton_StopLista_No.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                UltraButton_Cancel.Visible = True
            End If

            ' Focus goes to a label, so no text box has focus and none of the text box GotFocus
            ' handling runs.
            lbl_name.Select()
            lbl_name.Focus()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("337721008" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ' ****************************************************************************************************************************************	
    ' *** SETS GUI for NEW / EDIT
    ' ****************************************************************************************************************************************	
    Public Sub SetView_Edit()
        Try


            ' The reverse of the read-only view: text boxes are shown and labels hidden. This
            ' includes the delay and stop-list pairs.
            lbl_name.Visible = False
            txt_name.Visible = True

            lbl_place.Visible = False
            txt_place.Visible = True

            lbl_address.Visible = False
            txt_address.Visible = True

            lbl_drzava.Visible = False
            txt_drzava.Visible = True

            lbl_sifra.Visible = False
            txt_sifra.Visible = True

            lbl_porezni_broj.Visible = False
            txt_porezni_broj.Visible = True

            lbl_mb.Visible = False
            txt_mb.Visible = True

            lbl_oib.Visible = False
            txt_oib.Visible = True

            lbl_tel.Visible = False
            txt_tel.Visible = True

            lbl_adresa_broj.Visible = False
            txt_adresa_broj.Visible = True

            lbl_email.Visible = False
            txt_email.Visible = True

            lbl_IBAN.Visible = False
            txt_IBAN.Visible = True

            lbl_ContactPerson.Visible = False
            txt_ContactPerson.Visible = True

            lbl_mjesto_postanski_broj.Visible = False
            txt_mjesto_postanski_broj.Visible = True

            lbl_note.Visible = False
            txt_note.Visible = True

            lbl_broj_dana_odgode.Visible = False
            txt_broj_dana_odgode.Visible = True

            lbl_StopLista.Visible = False
            txt_StopLista.Visible = True


            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            Else
                ' Cancel is not touched here and keeps the visibility set in Display_GUI or by an
                ' earlier read-only view.
                UltraButton_StopLista_YES.Visible = True
                UltraButton_StopLista_No.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_OK.Visible = True
            End If

            ' The name box gets focus first. It is the one field the OK handler requires to be
            ' non-blank.
            txt_name.Select()
            txt_name.Focus()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("337721009" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ' ****************************************************************************************************************************************	
    ' *** METODE i TEXT BOX_ovi
    ' ****************************************************************************************************************************************	
    Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_name.KeyDown, txt_place.KeyDown, txt_address.KeyDown, txt_drzava.KeyDown, txt_sifra.KeyDown, txt_porezni_broj.KeyDown, txt_mb.KeyDown, txt_oib.KeyDown, txt_tel.KeyDown, txt_adresa_broj.KeyDown, txt_email.KeyDown, txt_IBAN.KeyDown, txt_ContactPerson.KeyDown, txt_mjesto_postanski_broj.KeyDown, txt_note.KeyDown, txt_broj_dana_odgode.KeyDown, txt_StopLista.KeyDown
        Try
            Dim DisplayText As TextBox = CType(sender, TextBox)

            ' Enter and Down both move forward through the tab order, and Up moves backward. The
            ' arguments ask for tab stops only, include nested controls and wrap around at the
            ' ends.
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("337721010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub txt_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_name.Click, txt_place.Click, txt_address.Click, txt_drzava.Click, txt_sifra.Click, txt_porezni_broj.Click, txt_mb.Click, txt_oib.Click, txt_tel.Click, txt_adresa_broj.Click, txt_email.Click, txt_IBAN.Click, txt_ContactPerson.Click, txt_mjesto_postanski_broj.Click, txt_note.Click, txt_broj_dana_odgode.Click, txt_StopLista.Click
        Try
            ' Clicking a text box opens a touch keyboard only on non-PC program types. On PC the
            ' click is left to the text box.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Exit Sub
            End If

            Dim DisplayText As TextBox = CType(sender, TextBox)
            Select Case DisplayText.Name
                Case "txt_name"
                    ' The shared full keyboard gets the current text, the box's MaxLength and a
                    ' prompt. Only an OK result copies keyboard_string back, so cancelling keeps
                    ' the old text. Focus is then returned to the same box. Every text field below
                    ' follows this pattern.
                    memFrm_Touch_Keyboard_FULL.SetData(txt_name.Text, txt_name.MaxLength, str_frmTvrtke_Keyboard_NAME)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then txt_name.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    txt_name.Select()
                    txt_name.Focus()
                Case "txt_address"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_address.Text, txt_address.MaxLength, str_frmTvrtke_Keyboard_ADDRESS)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then txt_address.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    txt_address.Select()
                    txt_address.Focus()
                Case "txt_place"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_place.Text, txt_place.MaxLength, str_frmTvrtke_Keyboard_PLACE)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then txt_place.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    txt_place.Select()
                    txt_place.Focus()
                Case "txt_drzava"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_drzava.Text, txt_drzava.MaxLength, str_frmTvrtke_Keyboard_DRZAVA)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then txt_drzava.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    txt_drzava.Select()
                    txt_drzava.Focus()
                Case "txt_sifra"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_sifra.Text, txt_sifra.MaxLength, str_frmTvrtke_Keyboard_SIFRA)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then txt_sifra.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    txt_sifra.Select()
                    txt_sifra.Focus()
                Case "txt_porezni_broj"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_porezni_broj.Text, txt_porezni_broj.MaxLength, str_frmTvrtke_Keyboard_POREZNI_BROJ)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then txt_porezni_broj.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    txt_porezni_broj.Select()
                    txt_porezni_broj.Focus()
                Case "txt_mb"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_mb.Text, txt_mb.MaxLength, str_frmTvrtke_Keyboard_MB)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then txt_mb.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    txt_mb.Select()
                    txt_mb.Focus()
                Case "txt_oib"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_oib.Text, txt_oib.MaxLength, str_frmTvrtke_Keyboard_OIB)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then txt_oib.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    txt_oib.Select()
                    txt_oib.Focus()
                Case "txt_tel"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_tel.Text, txt_tel.MaxLength, str_frmTvrtke_Keyboard_TEL)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then txt_tel.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    txt_tel.Select()
                    txt_tel.Focus()
                Case "txt_adresa_broj"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_adresa_broj.Text, txt_adresa_broj.MaxLength, str_frmTvrtke_Keyboard_ADRESA_BROJ)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then txt_adresa_broj.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    txt_adresa_broj.Select()
                    txt_adresa_broj.Focus()
                Case "txt_email"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_email.Text, txt_email.MaxLength, str_frmTvrtke_Keyboard_EMAIL)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then txt_email.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    txt_email.Select()
                    txt_email.Focus()
                Case "txt_IBAN"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_IBAN.Text, txt_IBAN.MaxLength, str_frmTvrtke_Keyboard_IBAN)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then txt_IBAN.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    txt_IBAN.Select()
                    txt_IBAN.Focus()
                Case "txt_ContactPerson"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_ContactPerson.Text, txt_ContactPerson.MaxLength, str_frmTvrtke_Keyboard_CONTACT_PERSON)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then txt_ContactPerson.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    txt_ContactPerson.Select()
                    txt_ContactPerson.Focus()
                Case "txt_mjesto_postanski_broj"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_mjesto_postanski_broj.Text, txt_mjesto_postanski_broj.MaxLength, str_frmTvrtke_Keyboard_POSTANSKI_BROJ)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then txt_mjesto_postanski_broj.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    txt_mjesto_postanski_broj.Select()
                    txt_mjesto_postanski_broj.Focus()
                Case "txt_note"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_note.Text, txt_note.MaxLength, str_frmTvrtke_Keyboard_NOTE)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then txt_note.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    txt_note.Select()
                    txt_note.Focus()

                Case "txt_broj_dana_odgode"
                    ' The previous value passed to the numeric keyboard is -1 when the box is
                    ' empty or its text cannot be converted; the inner Try swallows the conversion
                    ' error. For example, "12" becomes 12, while "" or "x" becomes -1.
                    Dim PrevValue As Double = -1
                    Try
                        If txt_broj_dana_odgode.Text <> "" Then PrevValue = CDbl(txt_broj_dana_odgode.Text)
                    Catch ex As Exception
                    End Try
                    memFrm_Touch_Keyboard_NUMBER.SetData(PrevValue, str_frmTvrtke_Keyboard_DANI_ODGODE, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        ' CInt rounds the returned value to the nearest integer, with halves going
                        ' to the even neighbour: 2.5 becomes 2 and 3.5 becomes 4. A result of -1
                        ' clears the box, matching how DisplayData shows -1.
                        Dim ret As Integer = CInt(memFrm_Touch_Keyboard_NUMBER.keyboard_Value)
                        If ret = -1 Then
                            txt_broj_dana_odgode.Text = ""
                        Else
                            txt_broj_dana_odgode.Text = CStr(ret)
                        End If

                    End If
                    txt_broj_dana_odgode.Select()
                    txt_broj_dana_odgode.Focus()

                ' No keyboard is opened for the stop-list box. It is set through the yes/no
                ' buttons, key presses and validation instead.
                Case "txt_StopLista"


            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("337721011" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub txt_ALL_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_name.GotFocus, txt_place.GotFocus, txt_address.GotFocus, txt_drzava.GotFocus, txt_sifra.GotFocus, txt_porezni_broj.GotFocus, txt_mb.GotFocus, txt_oib.GotFocus, txt_tel.GotFocus, txt_adresa_broj.GotFocus, txt_email.GotFocus, txt_IBAN.GotFocus, txt_ContactPerson.GotFocus, txt_mjesto_postanski_broj.GotFocus, txt_note.GotFocus, txt_broj_dana_odgode.GotFocus, txt_StopLista.GotFocus
        Try
            Dim DisplayText As TextBox = CType(sender, TextBox)
            ' The focus style is always applied, on every program type, before the PC check
            ' returns.
            Call SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(DisplayText)

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Exit Sub
            Else

                ' On touch layouts the keyboard button is hidden while the stop-list box has
                ' focus, since its click case opens nothing. It is shown again for any other box.
                Select Case DisplayText.Name
                    Case "txt_StopLista"
                        UltraButton_Keyboard.Visible = False
                    Case Else
                        UltraButton_Keyboard.Visible = True
                End Select
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("337721012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_name.LostFocus, txt_place.LostFocus, txt_address.LostFocus, txt_drzava.LostFocus, txt_sifra.LostFocus, txt_porezni_broj.LostFocus, txt_mb.LostFocus, txt_oib.LostFocus, txt_tel.LostFocus, txt_adresa_broj.LostFocus, txt_email.LostFocus, txt_IBAN.LostFocus, txt_ContactPerson.LostFocus, txt_mjesto_postanski_broj.LostFocus, txt_note.LostFocus, txt_broj_dana_odgode.LostFocus, txt_StopLista.LostFocus
        Try
            Dim DisplayText As TextBox = CType(sender, TextBox)
            ' Restores the unfocused style set on every box in Display_GUI, pairing with the focus
            ' style applied in txt_ALL_GotFocus.
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(DisplayText)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("337721013" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub txt_ALL_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_StopLista.KeyPress, txt_broj_dana_odgode.KeyPress

        Try
            Dim txtPublic As TextBox = CType(sender, TextBox)
            Select Case txtPublic.Name

                Case "txt_broj_dana_odgode"
                    ' Only letters are blocked, so digits, signs, separators and other symbols can
                    ' still be typed. txt_ALL_Validating removes anything that does not convert to
                    ' a whole number.
                    If Char.IsLetter(e.KeyChar) Then e.Handled = True
                Case "txt_StopLista"
                    ' The typed key is upper-cased and compared with the first character of str_D
                    ' and of str_N. A match sets the box to that code; any other printable key
                    ' sets str_N. Control keys such as Backspace are left alone.
                    Dim ch As Char = Char.ToUpper(e.KeyChar)
                    If ch = CChar(str_D) Then
                        txtPublic.Text = str_D
                    ElseIf ch = CChar(str_N) Then
                        txtPublic.Text = str_N
                    ElseIf Not Char.IsControl(e.KeyChar) Then
                        txtPublic.Text = str_N
                    End If

            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("337721015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_StopLista.Validating, txt_broj_dana_odgode.Validating

        Try
            Dim txtPublic As TextBox = CType(sender, TextBox)
            Select Case txtPublic.Name

                Case "txt_broj_dana_odgode"
                    Try
                        ' Blank or whitespace-only text becomes empty, and empty is later saved
                        ' through mod_convert_data_STRING_To_INTEGER. e.Cancel is never set, so
                        ' focus can always leave the box.
                        If txt_broj_dana_odgode.Text.Trim = "" Then
                            txt_broj_dana_odgode.Text = ""
                            Exit Sub
                        End If

                        Dim VarInt As Integer = 0
                        ' Non-numeric text is cleared. Numeric text is converted with CInt, and
                        ' negatives are raised to 0. For example, "-5" becomes "0", "7.6" rounds
                        ' to "8", and a value too large for Integer overflows into the Catch and
                        ' becomes "".
                        If IsNumeric(txt_broj_dana_odgode.Text) = False Then
                            txt_broj_dana_odgode.Text = ""
                        Else
                            VarInt = CInt(txt_broj_dana_odgode.Text)

                            If VarInt < 0 Then VarInt = 0
                            txt_broj_dana_odgode.Text = CStr(VarInt)
                        End If
                    Catch ex As Exception
                        txt_broj_dana_odgode.Text = ""
                    End Try
                Case "txt_StopLista"
                    ' The upper-cased text is compared with str_D and str_N; anything that matches
                    ' neither is forced to str_N. After validation the box therefore holds exactly
                    ' one of the two codes.
                    If txtPublic.Text.ToUpper = str_D Then
                        txtPublic.Text = str_D
                    ElseIf txtPublic.Text.ToUpper = str_N Then
                        txtPublic.Text = str_N
                    Else
                        txtPublic.Text = str_N
                    End If

            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("337721064" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ' ****************************************************************************************************************************************	
    ' *** UltraButton_OK
    ' ****************************************************************************************************************************************	
    Private Sub UltraButton_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click
        Try
            ' *** Check Obligatory Field
            If txt_name.Text.Trim = "" Then
                ' The checks run in a fixed order: name first, then the tax-number rules, then
                ' e-mail. The first failure shows an error, disposes the message form and returns
                ' without saving, so the dialog stays open.
                Dim winMsgBoxPOPUP As New frm_Pub_MESSAGEBOX(str_frmTvrtke_MsgBox_Error_EmptyName, Enum_MessageBox.MSG_ERROR)
                winMsgBoxPOPUP.ShowDialog()
                winMsgBoxPOPUP.Dispose()
                Exit Sub
            End If


            ' ***** TVRTKA_PROVJERA_OIB
            If varConfig_RAD_OSNOVNO.varConfig_TVRTKE_PROVJERA_OIB Then
                If (txt_porezni_broj.Text.Trim = "") And (txt_oib.Text.Trim = "") Then
                    Dim winMsgBoxPOPUP As New frm_Pub_MESSAGEBOX(str_frmTvrtke_MsgBox_Error_Empty_OIB_OR_POREZNI_BROJ, Enum_MessageBox.MSG_ERROR)
                    winMsgBoxPOPUP.ShowDialog()
                    winMsgBoxPOPUP.Dispose()
                    Exit Sub
                End If

                If (txt_porezni_broj.Text.Trim <> "") And (txt_oib.Text.Trim <> "") Then
                    Dim winMsgBoxPOPUP As New frm_Pub_MESSAGEBOX(str_frmTvrtke_MsgBox_Error_Filled_OIB_AND_POREZNI_BROJ, Enum_MessageBox.MSG_ERROR)
                    winMsgBoxPOPUP.ShowDialog()
                    winMsgBoxPOPUP.Dispose()
                    Exit Sub
                End If

                If txt_oib.Text.Trim <> "" Then
                    Dim chk As Boolean = mod_public_Check_OIB_OK(txt_oib.Text.Trim)
                    If chk = False Then
                        Dim winMsgBoxPOPUP As New frm_Pub_MESSAGEBOX(str_frmTvrtke_MsgBox_Error_Wrong_OIB, Enum_MessageBox.MSG_ERROR)
                        winMsgBoxPOPUP.ShowDialog()
                        winMsgBoxPOPUP.Dispose()
                        Exit Sub
                    End If
                End If
            End If

            ' An e-mail address is optional, but a non-blank one must pass
            ' mod_public_Check_Email_Address.
            If txt_email.Text.Trim <> "" Then
                Dim chk As Boolean = mod_public_Check_Email_Address(txt_email.Text.Trim)
                If chk = False Then
                    Dim winMsgBoxPOPUP As New frm_Pub_MESSAGEBOX(str_frmTvrtke_MsgBox_Error_Wrong_EMAIL, Enum_MessageBox.MSG_ERROR)
                    winMsgBoxPOPUP.ShowDialog()
                    winMsgBoxPOPUP.Dispose()
                    Exit Sub
                End If
            End If

            ' A fresh object is built instead of changing VarCurrentCompany, so a failed database
            ' call leaves the loaded record as it was.
            Dim retOBJ As New cls_osn_TVRTKA_Item


            If enum_FormMode = Enum_DialogMode.VIEW_EDIT Then
                ' Edit keeps the loaded record's ID so the update targets it. New uses ID -1 and
                ' stamps VrijemeUnosa with the current time. No other mode sets either value.
                retOBJ.ID = VarCurrentCompany.ID

            ElseIf enum_FormMode = Enum_DialogMode.VIEW_NEW Then
                retOBJ.ID = -1
                retOBJ.VrijemeUnosa = Now
            End If

            retOBJ.Naziv = txt_name.Text.Trim
            retOBJ.Adresa = txt_address.Text.Trim
            retOBJ.Mjesto = txt_place.Text.Trim
            retOBJ.Drzava = txt_drzava.Text.Trim
            retOBJ.Sifra = txt_sifra.Text.Trim
            retOBJ.PorezniBroj = txt_porezni_broj.Text.Trim
            retOBJ.MB = txt_mb.Text.Trim
            retOBJ.OIB = txt_oib.Text.Trim
            retOBJ.Tel = txt_tel.Text.Trim
            retOBJ.Adresa_Broj = txt_adresa_broj.Text.Trim
            retOBJ.EMail = txt_email.Text.Trim
            retOBJ.IBAN = txt_IBAN.Text.Trim
            retOBJ.KontaktOsoba = txt_ContactPerson.Text.Trim
            retOBJ.Mjesto_PostanskiBroj = txt_mjesto_postanski_broj.Text.Trim
            retOBJ.Zabiljeska = txt_note.Text.Trim
            ' The delay text is already normalised by validation to "" or a non-negative whole
            ' number. How "" is stored depends on mod_convert_data_STRING_To_INTEGER.
            retOBJ.BrDanaOdgode = mod_convert_data_STRING_To_INTEGER(txt_broj_dana_odgode.Text.Trim)

            ' Only text exactly equal to str_D counts as true; anything else is saved as false.
            If txt_StopLista.Text = str_D Then
                retOBJ.StopLista = True
            Else
                retOBJ.StopLista = False
            End If

            If enum_FormMode = Enum_DialogMode.VIEW_EDIT Then
                ' The database call's return value replaces retOBJ. After OK the caller therefore
                ' sees whatever the update or insert returned, such as the stored ID for a new
                ' row.
                retOBJ = var_DatabaseObject.DBase_Update_TVRTKE(retOBJ)
            ElseIf enum_FormMode = Enum_DialogMode.VIEW_NEW Then
                retOBJ = var_DatabaseObject.DBase_Insert_TVRTKE(retOBJ)
            End If
            VarCurrentCompany = retOBJ


            ' DialogResult is set only after the database call succeeds. On an exception the Catch
            ' shows the error and the dialog stays open with the user's input intact.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Dim errorMSG As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim winMsgBoxPOPUP As New frm_Pub_MESSAGEBOX(errorMSG, Enum_MessageBox.MSG_ERROR)
            winMsgBoxPOPUP.ShowDialog()
            Call mod_log_ErrorFileWrite("337721016" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            ' Closes the dialog with Cancel, the same result Escape produces; nothing is saved and
            ' VarCurrentCompany is not changed.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("337721017" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub UltraButton_Keyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Keyboard.Click
        Try
            ' Reuses the text box click handler for whichever control is active. This relies on
            ' that control being one of the text boxes; any other control fails the cast and is
            ' only logged.
            Dim ctl1 As Control = Me.ActiveControl
            Dim tctl1 As TextBox = CType(ctl1, TextBox)
            Call txt_ALL_Click(tctl1, Nothing)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("337721018" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' ****************************************************************************************************************************************	
    ' *** UltraButton_up ili down
    ' ****************************************************************************************************************************************	
    Private Sub UltraButton_down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click
        Try
            ' Same forward and wrap-around movement as Enter or Down in a text box, for touch
            ' layouts without a keyboard.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("337721019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click
        Try
            ' Same backward movement as the Up key in a text box.
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("337721020" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' ****************************************************************************************************************************************	
    ' *** ULTRA BUTTONI - SVI SAMO PRITISKANJEM ONO što nama treba!
    ' ****************************************************************************************************************************************	
    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_StopLista_YES.Click, _
            UltraButton_StopLista_No.Click


        Try
            Dim Button_Pressed As UltraButton = CType(sender, UltraButton)

            ' The two stop-list buttons write the one-character codes directly, the same values
            ' the save path compares against.
            Select Case Button_Pressed.Name
                Case "UltraButton_StopLista_YES"
                    txt_StopLista.Text = str_D
                Case "UltraButton_StopLista_No"
                    txt_StopLista.Text = str_N

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("337721021" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
