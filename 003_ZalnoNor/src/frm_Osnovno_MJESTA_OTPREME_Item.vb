' Dialog form for adding or editing one dispatch location record, made of an oznaka text and an
' opis text. The caller passes an item and a mode to DisplayData before showing the form. The Load
' handler then sets captions for that mode. OK (button or F9) either updates the row by the item's
' ID or inserts a new row and stores the returned ID. It then writes the entered texts back into
' var_CurrentMjestoOtpreme and closes with DialogResult.OK, so the caller can read the result from
' that field. On non-PC program types, on-screen buttons and a shared touch keyboard replace the
' function-key shortcuts.
Imports BluePOS.mod_LOG_ERRORS

''' <summary>
''' The form talks to the database only through var_DatabaseObject when OK is accepted. Every other
''' handler only changes the screen, focus or DialogResult.
''' </summary>
Public Class frm_Osnovno_MJESTA_OTPREME_Item
    ''' <summary>
    ''' Current dispatch location item
    ''' </summary>
    Public var_CurrentMjestoOtpreme As New cls_osn_MJESTO_OTPREME_Item
    '------------------------------------
    ''' <summary>
    ''' Define what mode will be shown ENUM_DIALOG_MODE.VIEW_NEW, VIEW_EDIT, VIEW_DELETE
    ''' </summary>
    ''' <remarks></remarks>
    Private enum_FormMode As Enum_DialogMode
    '------------------------------------
    ''' <summary>
    ''' INIT SUB
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' This call is required by the designer.
        Try
            InitializeComponent()
            ' Skin colours and button visibility are applied once, in the constructor. They depend
            ' only on the licence program type, not on the mode later given to DisplayData.
            Display_GUI()
        Catch ex As Exception
            ' Each handler logs with its own numeric prefix, so a log entry shows which handler
            ' failed; a failure here leaves the form only partly styled.
            mod_log_ErrorFileWrite("172099000" & vbNewLine & ex.ToString)
        End Try
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    '------------------------------------------------------------------------------------------
    ''' <summary>
    ''' FORM LOAD
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frm_Osnovno_ListSmall_MjestoOtpreme_Details_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Load runs when the form is first shown, so captions follow whatever enum_FormMode
            ' DisplayData has stored by then; calling DisplayData after showing would not refresh
            ' the captions.
            SetAllStaticStrings()
        Catch ex As Exception
            mod_log_ErrorFileWrite("172099001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------
    ''' <summary>
    ''' KEY DOWN EVENT FOR SHORT KEY OPTIONS
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frm_Osnovno_ListSmall_MjestoOtpreme_Details_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Setting DialogResult on a modal form closes it, so Escape behaves exactly like the
            ' Cancel button.
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = DialogResult.Cancel
            Else
                If e.KeyCode = Keys.F10 Then
                    ' F10 and F11 open shared calculator and calendar forms modally; this form
                    ' waits until they close.
                    memFrm_Calculator.ShowDialog()

                    'ELSE IF F11
                ElseIf e.KeyCode = Keys.F11 Then
                    memFrm_Calendar.ShowDialog()

                    'ELSE IF F9 - SAVE
                ElseIf e.KeyCode = Keys.F9 Then
                    ' F9 reuses the OK handler directly; that handler ignores sender and e, so
                    ' passing Nothing is enough.
                    UltraButton_OK_Click(Nothing, Nothing)
                End If
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("172099003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------

    ''' <summary>
    ''' SET ALL STATIC STRINGS FOR LANGUAGE 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetAllStaticStrings()
        Try
            '================================================================================
            lbl_F_options.Text = str_frmMjesto_Foptions
            '================================================================================
            lbl_stat1.Text = str_PT_NAZIV
            ' The static label texts do not depend on the mode, so they are set even when the mode
            ' matches neither case below.
            lbl_stat2.Text = str_PT_OPIS
            '================================================================================
            Select Case enum_FormMode
                ' Only edit and new modes have captions; any other mode leaves the window and
                ' headline text as set in the designer.
                Case Enum_DialogMode.VIEW_EDIT
                    Me.Text = str_frmMjesto_Otpreme_MainLabel_Edit
                    lbl_main.Text = str_frmMjesto_Otpreme_MainLabel_Edit
                Case Enum_DialogMode.VIEW_NEW
                    Me.Text = str_frmMjesto_Otpreme_MainLabel_New
                    lbl_main.Text = str_frmMjesto_Otpreme_MainLabel_New
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("172099004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------
    ''' <summary>
    ''' DISPLAY DATA FOR VIEW
    ''' </summary>
    ''' <param name="inData"></param>
    ''' <param name="ViewInfo"></param>
    ''' <remarks></remarks>
    Public Sub DisplayData(ByVal inData As cls_osn_MJESTO_OTPREME_Item, ByVal ViewInfo As Enum_DialogMode)
        Try
            ' The mode is stored before the Nothing check, so a call with Nothing still picks
            ' between insert and update when OK is pressed.
            Me.enum_FormMode = ViewInfo
            '--------------------------------------------------------------------------------
            'CHECK IF ATTRIBUTE NOTHING THEN RESET ALL TEXTBOXES AND LABELS
            '--------------------------------------------------------------------------------
            If IsNothing(inData) Then
                ResetAllTextBoxesAndlabels()
                ' Returning here keeps the previous var_CurrentMjestoOtpreme, by default the
                ' instance created with the field; a later insert writes its new ID and texts into
                ' that object.
                Exit Sub
            End If
            '--------------------------------------------------------------------------------
            var_CurrentMjestoOtpreme = inData
            '--------------------------------------------------------------------------------
            txt_oznaka.Text = var_CurrentMjestoOtpreme.Oznaka
            ' The form keeps the caller's object, not a copy, so a successful OK changes that same
            ' instance the caller passed in.
            txt_opis.Text = var_CurrentMjestoOtpreme.Opis
            '--------------------------------------------------------------------------------
        Catch ex As Exception
            ' Unlike the other handlers, a failure here is shown to the user in an error message
            ' box and not written to the log file.
            Dim msg As String = "Code Error 766435634" & vbNewLine
            msg &= mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim mydialog = New frm_Pub_MESSAGEBOX(msg, Enum_MessageBox.MSG_ERROR)
            mydialog.ShowDialog()
        End Try
    End Sub
    '------------------------------------------------------------------------------------------
    ''' <summary>
    ''' RESET ALL TEXTBOXES AND LABELS TO EMPTY STRING
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ResetAllTextBoxesAndlabels()
        Try
            ' Only the two input boxes are cleared; labels and captions keep their texts.
            txt_oznaka.Text = ""
            txt_opis.Text = ""
        Catch ex As Exception
            mod_log_ErrorFileWrite("172099006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------
    ''' <summary>
    ''' SHOW CURRENT FRAME - DISPLAY GUI COLORS
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Display_GUI()
        Try
            ' All colours and fonts come from shared skin helpers, so this form follows the global
            ' skin settings.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            '-----------
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            '-----------
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)
            '-----------
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_oznaka)
            ' Both boxes start in the lost-focus style; the GotFocus and LostFocus handlers then
            ' switch styles as focus moves.
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_opis)
            '-----------
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            '------------
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' The PC program type hides all five on-screen buttons and shows the function-key
                ' hint label; every other type does the reverse, so exactly one of the two input
                ' methods is visible.
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                lbl_F_options.Visible = True
            Else
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                lbl_F_options.Visible = False
            End If
            '------------
        Catch ex As Exception
            mod_log_ErrorFileWrite("172099007" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------
    ''' <summary>
    ''' TEXTBOX ACTIVE - KEY DOWN EVENT TO ACTIVATE NEXT BOX WITH ENTER OR DOWN KEY OR PREVIOUS BOX WITH UP KEY
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txt_All_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_opis.KeyDown, txt_oznaka.KeyDown
        Try
            ' The cast needs a TextBox sender, which holds because only the two text boxes are
            ' wired to this handler.
            Dim frmTextBox As TextBox = CType(sender, TextBox)
            '--------------------------------------------------------------------
            If (e.KeyCode = Keys.Enter) Or (e.KeyCode = Keys.Down) Then
                ' Arguments are forward, tab stops only, nested controls and wrap, so Enter or
                ' Down on the last tab stop moves back to the first.
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                ' Same search run backwards, so Up on the first tab stop wraps round to the last
                ' one.
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If
            '--------------------------------------------------------------------
        Catch ex As Exception
            mod_log_ErrorFileWrite("172099009" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' CLICK EVENT
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txt_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_opis.Click, txt_oznaka.Click
        ' On the PC program type a click only places the caret. Other types open the touch
        ' keyboard for the clicked box, matched by control name, so renaming a box in the designer
        ' silently turns this off.
        Try
            '============================================================================================
            'CHECK/RETURN IF PROGRAM_TYPE = PC
            '============================================================================================
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Exit Sub
            '============================================================================================
            Dim UserTextBox As TextBox = CType(sender, TextBox)
            '============================================================================================
            ' CHECK WHICH TEXTBOX IS FOCUSED BY NAME
            '============================================================================================
            Select Case UserTextBox.Name
                                   '---------------------------------------------------
                Case "txt_oznaka" 'LABEL - OZNAKA
                    'OPEN KEYBOARD
                    memFrm_Touch_Keyboard_FULL.SetData(txt_oznaka.Text, txt_oznaka.MaxLength, str_frmMjesto_Otpreme_Keyboard_OZNAKA)
                    ' The keyboard gets the current text, the box's MaxLength and a prompt string.
                    ' It opens modally, and its result is read only after it closes.
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    'IF OK THEN SAVE DATA FROM KEYBOARD STRING
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then txt_oznaka.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    'ENABLE WRITING AND GETTING VIRTUAL KEYBOARD INPUT STRINGS
                    txt_oznaka.Select() : txt_oznaka.Focus()
                                   '---------------------------------------------------
                Case "txt_opis" 'LABEL - OPIS
                    'OPEN KEYBOARD
                    memFrm_Touch_Keyboard_FULL.SetData(txt_opis.Text, txt_opis.MaxLength, str_frmMjesto_Otpreme_Keyboard_OPIS)
                    ' As with oznaka, the box is changed only when the keyboard returns OK; Cancel
                    ' leaves the old text. Focus then goes back to the box so its got-focus style
                    ' applies again.
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    'IF OK THEN SAVE DATA FROM KEYBOARD STRING
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then txt_opis.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    'ENABLE WRITING AND GETTING VIRTUAL KEYBOARD INPUT STRINGS
                    txt_opis.Select() : txt_opis.Focus()
                                  '---------------------------------------------------
            End Select
            '=============================================================================================
        Catch ex As Exception
            mod_log_ErrorFileWrite("172099010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' TEXTBOX GOT FOCUS - CHANGE BACKCOLOR TO GOLD COLOR
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txt_ALL_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_oznaka.GotFocus, txt_opis.GotFocus
        Try
            Dim UserTextBox As TextBox = CType(sender, TextBox)
            ' A shared helper applies the highlight style to whichever box got focus, so both
            ' boxes look the same.
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(UserTextBox)
        Catch ex As Exception
            mod_log_ErrorFileWrite("172099011" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' TEXTBOX LOST FOCUS - SET BACKCOLOR TO SKIN DEFAULT COLOR
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txt_ALL_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_oznaka.LostFocus, txt_opis.LostFocus
        Try
            Dim UserTextBox As TextBox = CType(sender, TextBox)
            ' Restores the default skin style that Display_GUI first applied.
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(UserTextBox)
        Catch ex As Exception
            mod_log_ErrorFileWrite("172099012" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------
    ''' <summary>
    ''' SAVE DATA NEW OR UPDATE ITEM - BUTTON OK CLICK EVENT
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UltraButton_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click
        Try
            'CHECK DATA AND EXIT 
            If txt_oznaka.Text = "" Then
                ' Only oznaka is required, and the check compares with an empty string, so a value
                ' of spaces passes; opis may stay empty.
                Dim mydialog = New frm_Pub_MESSAGEBOX(str_frmMjesto_Error_EmptyOznaka, Enum_MessageBox.MSG_ERROR)
                mydialog.ShowDialog()
                mydialog.Dispose()
                Exit Sub
            End If

            '----------------------------------------
            'SET LOCAL VARS
            Dim password As String = txt_oznaka.Text
            ' The variable named password holds the oznaka text, and comment holds the opis text;
            ' both go to the database unchanged.
            Dim comment As String = txt_opis.Text
            ' The counter is declared but never read in this handler.
            Dim count As Integer = 0
            '----------------------------------------
            If enum_FormMode = Enum_DialogMode.VIEW_EDIT Then
                'set data to another table
                Call var_DatabaseObject.DBase_Update_MJESTA_OTPREME(var_CurrentMjestoOtpreme.ID, password, comment)
                '------------------------------------------------------------------------------------
                'reload data from database
                var_CurrentMjestoOtpreme.Oznaka = password
                ' The database call comes before these assignments. If it throws, the catch block
                ' runs, the in-memory item keeps its old values and the dialog stays open.
                var_CurrentMjestoOtpreme.Opis = comment
            ElseIf enum_FormMode = Enum_DialogMode.VIEW_NEW Then
                'set data to another table
                var_CurrentMjestoOtpreme.ID = var_DatabaseObject.DBase_Insert_MJESTA_OTPREME(password, comment)
                '------------------------------------------------------------------------------------
                'reload data from database
                var_CurrentMjestoOtpreme.Oznaka = password
                ' The insert returns the new row's ID, which is stored before the texts. The
                ' caller can then tell a saved new item by its ID.
                var_CurrentMjestoOtpreme.Opis = comment
            End If
            '-----------------------------------------------------
            'RETURN OK EXECTED CODE
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            ' On failure, a friendlier database message is shown first and the full exception is
            ' logged after. DialogResult is never set, so the user can correct the input and press
            ' OK again.
            Dim errormessage As String = ""
            errormessage = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim mydialog = New frm_Pub_MESSAGEBOX(errormessage, Enum_MessageBox.MSG_ERROR)
            mydialog.ShowDialog()
            mydialog.Dispose()
            mod_log_ErrorFileWrite("172099013" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------
    ''' <summary>
    ''' RETURN DIALOG CANCEL CODE 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        ' No validation or database work happens here. The item passed in through DisplayData
        ' stays unchanged because only OK writes to it.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    '------------------------------------------------------------------------------------------
    ''' <summary>
    ''' OPEN KEYBOARD FOR ACTIVE CONTROL - BUTTON CLICK EVENT 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UltraButton_Keyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Keyboard.Click
        Try
            Dim ActiveControl As Control = Me.ActiveControl
            ' If the active control is not a TextBox, the cast throws and the catch block only
            ' logs it, so the keyboard does not open.
            Dim frmTextBox As TextBox = CType(ActiveControl, TextBox)
            ' Reuses the click handler, so the keyboard opens for the focused box and the PC-type
            ' early exit still applies.
            txt_ALL_Click(frmTextBox, Nothing)
            '--------------------------------------------------------------------
        Catch ex As Exception
            mod_log_ErrorFileWrite("172099014" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------
    ''' <summary>
    ''' GOTO DOWN NEXT CONTROL - BUTTON CLICK EVENT
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UltraButton_down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click
        Try
            ' Same forward, wrapping move as Enter or Down inside a box, for touch screens without
            ' arrow keys.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            '--------------------------------------------------------------------
        Catch ex As Exception
            mod_log_ErrorFileWrite("172099015" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' GOTO UP PREVIOUS CONTROL - BUTTON CLICK EVENT
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UltraButton_up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click
        Try
            ' Same backward, wrapping move as the Up key inside a box.
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            '--------------------------------------------------------------------
        Catch ex As Exception
            mod_log_ErrorFileWrite("172099016" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------

End Class
