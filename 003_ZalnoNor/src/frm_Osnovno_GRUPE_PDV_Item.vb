' Edits one VAT group record, either an existing one or a new one, depending on the dialog mode
' given to the constructor. The constructor resets the controls, applies skin and layout, sets
' captions, then copies the record into the text boxes. The OK path reads them back, normalizes
' the values by tax type, and passes the object to the database object for update or insert,
' keeping what comes back. The label lbl_tip_poreza_int holds the chosen tax type number as text,
' and changing it switches which fields are shown. PC licences work through F-keys and Enter/arrow
' keys; other program types use on-screen buttons and touch keyboards.
Imports BluePOS.mod_CONFIGURATION
Imports BluePOS.mod_CONVERT_DATA
Imports BluePOS.mod_CONSTANTS
Imports BluePOS.mod_STARTUP
Imports BluePOS.mod_LOG_ERRORS
Imports BluePOS.mod_GUI_MAIN
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.Drawing.Printing
Imports BluePOS.mod_PUBLIC_FUNCTIONS

Public Class frm_Osnovno_GRUPE_PDV_Item
    ''' <summary>
    ''' Set once in the constructor. It picks the caption in SetAllStaticStrings and whether OK
    ''' calls update or insert. Any other mode leaves the designer caption, skips the database call
    ''' and still closes with OK.
    ''' </summary>
    Private enum_FormMode As Enum_DialogMode
    ''' <summary>
    ''' Public so the caller can read the result after DialogResult OK. The constructor replaces
    ''' this instance with its argument, and a successful save replaces it with the object the
    ''' database call returns.
    ''' </summary>
    Public var_CurrentPDVgroup As New cls_osn_GRUPA_PDV_Item

    ''' <summary>
    ''' Tax type list, loaded on the first selection and reused for later selections while this form
    ''' instance lives.
    ''' </summary>
    Private TipPoreza_DTable As DataTable

    ''' <summary>
    ''' The call order matters. Reset puts the label at -1, which selects the percentage-only
    ''' layout. Skin, visibility and captions follow. DisplayData_PDV runs last so the record values
    ''' overwrite the reset defaults. Any exception is only logged, so the caller still gets a form
    ''' that may be partly filled.
    ''' </summary>
    Public Sub New(ByVal inData As cls_osn_GRUPA_PDV_Item, ByVal ViewInfo As Enum_DialogMode)
        ' This call is required by the designer.

        Try

            InitializeComponent()

            enum_FormMode = ViewInfo
            var_CurrentPDVgroup = inData

            Me.ResetAllTextBoxesAndlabels()                 'Init all Textboxes and labels
            Me.Display_GUI()                                'Display Predefine GUI
            Me.SetAllStaticStrings()                        'Set all static strings.
            ' Writing the stored tax type into the label fires its TextChanged handler, so the
            ' layout matches the record as soon as the form opens.
            Me.DisplayData_PDV()


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("81413000" & vbNewLine & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Escape cancels through DialogResult. F10 and F11 open the shared calculator and calendar
    ''' forms modally. F9 runs the same save path as the OK button; that handler never reads its
    ''' sender or event arguments, so Nothing is passed for both.
    ''' </summary>
    Private Sub frm_admin_PDVgrupe_details_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F10 Then

                Call memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then

                Call memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.F9 Then
                Call UltraButton_OK_Click(Nothing, Nothing)
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("81413003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '
    'PREDEFINED Functions
    '************************************************************************************
    Public Sub ResetAllTextBoxesAndlabels()
        Try
            ' The literal uses a comma as the decimal separator, like the "0.00" format output
            ' under a comma-decimal culture.
            txt_postotak.Text = "0,00"
            txt_naziv.Text = ""
            txt_tip_poreza.Text = ""
            ' The Integer -1 is converted implicitly to the text "-1", meaning no tax type is
            ' chosen. The TextChanged handler treats it as the Else case, and OK turns it back
            ' into an integer.
            lbl_tip_poreza_int.Text = -1
            txt_tekst_porezne_obveze.Text = ""

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("81413004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetAllStaticStrings()
        'Set All Strings to GUI
        Try
            lbl_stat1.Text = str_PT_POSTOTAK_POREZA
            lbl_stat2.Text = str_PT_NAZIV
            lbl_stat3.Text = str_PT_TIP_POREZA
            lbl_stat4.Text = str_PT_TEKST_POREZNE_OBVEZE
            lbl_F_options_1.Text = str_frmPDVGroup_Foptions_Default_1
            lbl_F_options_2.Text = str_frmPDVGroup_Foptions_Default_2


            ' Modes other than VIEW_EDIT and VIEW_NEW match no case and keep whatever caption the
            ' form already has.
            Select Case enum_FormMode
                Case Enum_DialogMode.VIEW_EDIT
                    Me.Text = str_frmPDVGroup_Caption_PDV_Edit
                Case Enum_DialogMode.VIEW_NEW
                    Me.Text = str_frmPDVGroup_Caption_PDV_New
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("81413005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '
    'LOAD Functions
    '************************************************************************************
    Public Sub DisplayData_PDV()
        Try
            txt_naziv.Text = var_CurrentPDVgroup.Naziv
            ' "####,##0.00" always gives two decimals and group separators, and the culture picks
            ' the symbols. For example, 1234.5 becomes "1,234.50" with a dot decimal culture, or
            ' "1.234,50" with a comma decimal culture.
            txt_postotak.Text = var_CurrentPDVgroup.Postotak.ToString("####,##0.00")
            txt_tip_poreza.Text = var_CurrentPDVgroup.Tip_Poreza_Name
            lbl_tip_poreza_int.Text = var_CurrentPDVgroup.Tip_Poreza_Int
            txt_tekst_porezne_obveze.Text = var_CurrentPDVgroup.Tekst_Porezne_Obveze

        Catch ex As Exception
            ' Unlike the other handlers, a load failure here is shown to the user as a database
            ' error message before it is logged.
            Dim tmp_MsgBoxText As String = "Code Error 7732345" & vbNewLine
            tmp_MsgBoxText &= mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MessageForm As New frm_Pub_MESSAGEBOX(tmp_MsgBoxText, Enum_MessageBox.MSG_ERROR)
            Call MessageForm.ShowDialog()
            Call mod_log_ErrorFileWrite(ex.ToString)

        End Try
    End Sub
    Private Sub Display_GUI()
        Try
            ' --- Dodijeliti skin boje
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat3)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat4)

            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_postotak)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_tip_poreza)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_tekst_porezne_obveze)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_naziv)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_TipPoreza_Select)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' PC licences hide every touch button and show the F-key hint labels instead. All
            ' other program types get the reverse, so exactly one of the two input styles is
            ' visible.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_TipPoreza_Select.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True
            Else
                UltraButton_TipPoreza_Select.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("81413006" & vbNewLine & ex.ToString)

        End Try
    End Sub

    '
    'TEXTBOX/LABEL SPECIFIC FUNCTIONS
    '************************************************************************************
    Private Sub txt_All_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txt_tekst_porezne_obveze.KeyDown, txt_tip_poreza.KeyDown, txt_postotak.KeyDown, txt_naziv.KeyDown
        ' Enter and Down move forward through the tab order, and Up moves back. F4 opens the tax
        ' type list, but only when pressed in the tax type box.
        Try
            Dim txt As TextBox
            txt = DirectCast(sender, TextBox)
            If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Down Then
                ' The arguments are forward, tab stops only, nested controls included, and wrap.
                ' Pressing Down on the last field therefore moves to the first.
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            ElseIf e.KeyCode = Keys.F4 Then

                If txt.Name = "txt_tip_poreza" Then
                    Call StartOption_TIP_POREZA_SELECT()

                End If

            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("81413008" & vbNewLine & ex.ToString)
        End Try
    End Sub
    
    Private Sub txt_ALL_Click(sender As System.Object, e As System.EventArgs) Handles txt_tekst_porezne_obveze.Click, txt_tip_poreza.Click, txt_postotak.Click, txt_naziv.Click
        Try
            Dim txt As TextBox
            Dim CurrentActiveTextBox As String

            ' On PC licences a click only places the caret. Touch keyboards open only on other
            ' program types.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Exit Sub

            txt = DirectCast(sender, TextBox)
            CurrentActiveTextBox = txt.Name
            Select Case (CurrentActiveTextBox)
                Case "txt_postotak"
                    ' -1 is the value sent for an empty or unreadable field. A parse failure is
                    ' swallowed by the inner Try, so the keyboard still opens.
                    Dim local_Value As Double = -1
                    Try
                        If (txt_postotak.Text <> "") Then
                            local_Value = CDbl(txt_postotak.Text)
                        End If
                    Catch ex As Exception
                    End Try
                    memFrm_Touch_Keyboard_NUMBER.SetData(local_Value, str_frmPDVGroup_Keyboard_POSTOTAK, False)
                    Call memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim local_return_double As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        ' A keyboard result of -1 empties the field. The Validating handler later
                        ' turns the empty text into "0".
                        If local_return_double = -1 Then
                            txt_postotak.Text = ""
                        Else
                            txt_postotak.Text = local_return_double.ToString("####,##0.00")
                        End If
                    End If
                    ' Focus goes back to the edited box so its got-focus styling and the F-key
                    ' hints apply again after the modal keyboard closes.
                    txt_postotak.Select()
                    txt_postotak.Focus()
                Case "txt_tip_poreza"
                    Call StartOption_TIP_POREZA_SELECT()
                Case "txt_naziv"
                    ' The box's MaxLength is passed to the full keyboard together with the current
                    ' text and a prompt string.
                    memFrm_Touch_Keyboard_FULL.SetData(txt_naziv.Text, txt_naziv.MaxLength, str_frmPDVGroup_Keyboard_NAZIV)
                    Call memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then txt_naziv.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    txt_naziv.Select()
                    txt_naziv.Focus()
                Case "txt_tekst_porezne_obveze"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_tekst_porezne_obveze.Text, txt_tekst_porezne_obveze.MaxLength, str_frmPDVGroup_Keyboard_TEKST_POREZNE_OBVEZE)
                    Call memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then txt_tekst_porezne_obveze.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    txt_tekst_porezne_obveze.Select()
                    txt_tekst_porezne_obveze.Focus()
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("81413009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' When the tax type box gets focus, the hints change to selection hints, and on TOUCH the
    ''' keyboard button is hidden because that field is filled from a list. Every other box restores
    ''' the default hints and the button.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(sender As Object, e As System.EventArgs) Handles txt_tekst_porezne_obveze.GotFocus, txt_tip_poreza.GotFocus, txt_postotak.GotFocus, txt_naziv.GotFocus
        Try
            Dim txt As TextBox
            txt = DirectCast(sender, TextBox)
            Call SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(txt)
            Select Case txt.Name
                Case "txt_tip_poreza"
                    lbl_F_options_1.Text = str_frmPDVGroup_Foptions_Select_1
                    lbl_F_options_2.Text = str_frmPDVGroup_Foptions_Select_2
                    If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.TOUCH) Then UltraButton_Keyboard.Visible = False
                Case Else
                    lbl_F_options_1.Text = str_frmPDVGroup_Foptions_Default_1
                    lbl_F_options_2.Text = str_frmPDVGroup_Foptions_Default_2
                    If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.TOUCH) Then UltraButton_Keyboard.Visible = True
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("81413010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_LostFocus(sender As Object, e As System.EventArgs) Handles txt_tekst_porezne_obveze.LostFocus, txt_tip_poreza.LostFocus, txt_postotak.LostFocus, txt_naziv.LostFocus
        Try
            Dim txt As TextBox
            txt = DirectCast(sender, TextBox)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("81413011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only letters are blocked. Digits, separators, signs and other symbols still get through,
    ''' which is why Validating checks the value again.
    ''' </summary>
    Private Sub txt_postotak_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_postotak.KeyPress
        Try
            If (Char.IsLetter(e.KeyChar)) Then
                e.Handled = True
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("81413012" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Empty or non-numeric text becomes "0". Numbers are clamped to the 0–99 range and
    ''' reformatted. For example, "150" becomes 99 and shows as "99.00" (or "99,00"), and "-5"
    ''' becomes "0.00". e.Cancel is never set, so focus can always leave the box.
    ''' </summary>
    Private Sub txt_postotak_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles txt_postotak.Validating
        Try
            If txt_postotak.Text.Trim = "" Then
                txt_postotak.Text = "0"
                Exit Sub
            End If

            Dim proba As Double = 0.0
            ' IsNumeric and CDbl both parse with the current culture, so the decimal separator
            ' accepted depends on the machine's regional settings.
            If (Not (IsNumeric(txt_postotak.Text))) Then
                txt_postotak.Text = "0"
            Else
                proba = CDbl(txt_postotak.Text)
                If (proba < 0) Then
                    proba = 0
                ElseIf proba > 99 Then
                    proba = 99
                End If

                txt_postotak.Text = (proba).ToString("####,##0.00")
            End If

        Catch ex As Exception
            ' Any failure during the check still leaves a parseable "0", so the CDbl on OK has
            ' valid input.
            txt_postotak.Text = "0"
            Call mod_log_ErrorFileWrite("81413013" & vbNewLine & ex.ToString)
        End Try
    End Sub


    '
    'DATABASE FUNCTIONS
    '************************************************************************************
    'Insert Function
    Private Sub UltraButton_OK_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_OK.Click
        Try
            'Transfer All data from form controls to data object
            Call txt_postotak_Validating(txt_postotak, New System.ComponentModel.CancelEventArgs())
            var_CurrentPDVgroup.Postotak = CDbl(txt_postotak.Text)
            var_CurrentPDVgroup.Naziv = txt_naziv.Text.Trim
            ' The label text, for example "-1" or "2", is turned back into the integer tax type
            ' chosen in the list.
            var_CurrentPDVgroup.Tip_Poreza_Int = mod_convert_data_STRING_To_INTEGER(lbl_tip_poreza_int.Text)
            var_CurrentPDVgroup.Tip_Poreza_Name = txt_tip_poreza.Text.Trim

            var_CurrentPDVgroup.Tekst_Porezne_Obveze = txt_tekst_porezne_obveze.Text.Trim
            ' Type 1 builds its name from the percentage and clears the obligation text; for
            ' example, 25 gives "PDV (25%)". Types 2–4 force the percentage to 0. Any other value
            ' keeps the fields as entered.
            Select Case (var_CurrentPDVgroup.Tip_Poreza_Int)
                Case 1
                    var_CurrentPDVgroup.Naziv = "PDV (" & var_CurrentPDVgroup.Postotak.ToString & "%)"
                    var_CurrentPDVgroup.Tekst_Porezne_Obveze = ""
                Case 2
                    var_CurrentPDVgroup.Postotak = 0
                Case 3
                    var_CurrentPDVgroup.Postotak = 0
                Case 4
                    var_CurrentPDVgroup.Postotak = 0
            End Select



            ' This check runs after the type rules, so type 1 always has a generated name and
            ' never fails here. Other types must have a typed name, and the dialog stays open
            ' until they do.
            If var_CurrentPDVgroup.Naziv = "" Then
                Dim MessageForm As New frm_Pub_MESSAGEBOX(str_frmPDVGroup_MsgBox_Error_EMPTY_NAME, Enum_MessageBox.MSG_ERROR)
                Call MessageForm.ShowDialog()
            Else
                If enum_FormMode = Enum_DialogMode.VIEW_EDIT Then
                    'Update - save to database
                    var_CurrentPDVgroup = var_DatabaseObject.DBase_Update_PDV_GRUPA(var_CurrentPDVgroup)
                ElseIf enum_FormMode = Enum_DialogMode.VIEW_NEW Then
                    'New - save to database
                    var_CurrentPDVgroup = var_DatabaseObject.DBase_Insert_PDV_GRUPA(var_CurrentPDVgroup)
                End If
                ' Setting DialogResult closes the modal dialog, and the caller can then read
                ' var_CurrentPDVgroup.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If

        Catch ex As Exception
            ' On a database failure the form stays open. The record object may already hold the
            ' edited values from this attempt.
            Dim tmp_MsgBoxText As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MessageForm As New frm_Pub_MESSAGEBOX(tmp_MsgBoxText, Enum_MessageBox.MSG_ERROR)
            Call MessageForm.ShowDialog()
            Call mod_log_ErrorFileWrite("81413014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("81413015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    
    ''' <summary>
    ''' Sends the touch keyboard request to the click handler as if the focused text box had been
    ''' clicked. If the active control is not a TextBox, the cast or the handler throws and the
    ''' exception is logged.
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Keyboard.Click
        Try
            Dim tmp_ActiveControl As Control
            tmp_ActiveControl = Me.ActiveControl
            Dim TMP_Active_Textbox As TextBox
            TMP_Active_Textbox = CType(tmp_ActiveControl, TextBox)
            Call txt_ALL_Click(TMP_Active_Textbox, Nothing)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("81413016" & vbNewLine & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Does the same as the Down and Enter keys in the text boxes: moves to the next tab stop and
    ''' wraps at the end.
    ''' </summary>
    Private Sub UltraButton_down_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_down.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("81413017" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as the Up key: moves to the previous tab stop and wraps at the start.
    ''' </summary>
    Private Sub UltraButton_up_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_up.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("81413018" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The list dialog is given the cached table. On OK, the Index and Name cells of the selected
    ''' row become the tax type number and its display text.
    ''' </summary>
    Public Sub StartOption_TIP_POREZA_SELECT()
        Try
            ' The table is fetched only on the first call and reused after that.
            If (TipPoreza_DTable Is Nothing) Then TipPoreza_DTable = mod_datatables_get_TIPOVI_POREZA()

            Dim SelectThisForm As New frm_Pub_LIST_SELECT_SMALL
            SelectThisForm.enum_CurFormSelectListSmall = Enum_SelectListSmall.TIP_POREZA
            SelectThisForm.SetData(TipPoreza_DTable)
            Call SelectThisForm.ShowDialog()
            Dim Local_BarCodeType As Integer
            Dim Local_BarCodeName As String
            If SelectThisForm.DialogResult = Windows.Forms.DialogResult.OK Then
                Local_BarCodeType = mod_convert_data_DB_To_APP_Get_INTEGER(SelectThisForm.sel_SortByRow.Cells("Index").Value)
                Local_BarCodeName = mod_convert_data_DB_To_APP_Get_TEXT(SelectThisForm.sel_SortByRow.Cells("Name").Value)
                txt_tip_poreza.Text = Local_BarCodeName
                ' The Integer is stored as label text. Changing it fires TextChanged, which
                ' switches the layout for the new type right away.
                lbl_tip_poreza_int.Text = Local_BarCodeType

            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("623434037" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Gives the same list selection as F4 or a touch on the tax type box.
    ''' </summary>
    Private Sub UltraButton_TipPoreza_Select_Click(sender As Object, e As EventArgs) Handles UltraButton_TipPoreza_Select.Click
        Try
            Call StartOption_TIP_POREZA_SELECT()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub lbl_tip_poreza_int_Click(sender As Object, e As EventArgs) Handles lbl_tip_poreza_int.Click
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' "1" shows only the percentage and clears the name and obligation text. "2", "3" and "4" show
    ''' the name and obligation text and hide the percentage. Any other text, including "-1", shows
    ''' the percentage layout but clears nothing.
    ''' </summary>
    Private Sub lbl_tip_poreza_int_TextChanged(sender As Object, e As EventArgs) Handles lbl_tip_poreza_int.TextChanged
        Try
            Select Case (lbl_tip_poreza_int.Text)
                Case "1"
                    txt_tekst_porezne_obveze.Visible = False
                    lbl_stat4.Visible = False
                    lbl_stat2.Visible = False
                    txt_naziv.Visible = False
                    lbl_stat1.Visible = True
                    txt_postotak.Visible = True

                    ' The values are cleared because OK regenerates the name and blanks the text
                    ' for type 1, so typed values would be dropped anyway.
                    txt_naziv.Text = ""
                    txt_tekst_porezne_obveze.Text = ""

                Case "2"
                    txt_tekst_porezne_obveze.Visible = True
                    lbl_stat4.Visible = True
                    lbl_stat2.Visible = True
                    txt_naziv.Visible = True
                    lbl_stat1.Visible = False
                    txt_postotak.Visible = False

                Case "3"
                    txt_tekst_porezne_obveze.Visible = True
                    lbl_stat4.Visible = True
                    lbl_stat2.Visible = True
                    txt_naziv.Visible = True
                    lbl_stat1.Visible = False
                    txt_postotak.Visible = False

                Case "4"
                    txt_tekst_porezne_obveze.Visible = True
                    lbl_stat4.Visible = True
                    lbl_stat2.Visible = True
                    txt_naziv.Visible = True
                    lbl_stat1.Visible = False
                    txt_postotak.Visible = False
                Case Else
                    txt_tekst_porezne_obveze.Visible = False
                    lbl_stat4.Visible = False
                    lbl_stat2.Visible = False
                    txt_naziv.Visible = False
                    lbl_stat1.Visible = True
                    txt_postotak.Visible = True
            End Select
        Catch ex As Exception

        End Try
    End Sub
End Class
