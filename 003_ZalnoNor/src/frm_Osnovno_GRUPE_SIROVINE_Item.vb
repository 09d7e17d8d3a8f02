' Dialog for creating or editing a raw-material group with a name, a display order and an optional
' category. The caller passes an object and a mode to SetData and then shows the form. On OK the
' form inserts or updates the row through var_DatabaseObject, copies the entered values back into
' var_CurrentObj and closes with DialogResult.OK. The category is picked from a list dialog filled
' from a cached DataTable, and its ID is held in lbl_kategorija_ID. The layout switches between a
' PC mode with F-key hints and a touch mode with on-screen buttons and keyboards, and each handler
' logs its own exceptions under a numeric code.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports System.Drawing.Printing

Public Class frm_Osnovno_GRUPE_SIROVINE_Item
    ''' <summary>
    ''' Set by SetData and read by the OK handler to choose between update and insert. If it holds
    ''' neither VIEW_EDIT nor VIEW_NEW, nothing is written, yet the dialog still closes with OK.
    ''' </summary>
    Private enum_FormMode As Enum_DialogMode
    ''' <summary>
    ''' The object handed back to the caller. SetData replaces it with the passed object, so in edit
    ''' mode the caller's own instance is changed on OK. When SetData gets Nothing, the default new
    ''' instance is kept, and in new mode it receives the inserted ID.
    ''' </summary>
    Public var_CurrentObj As New cls_osn_GRUPA_SIROVINA_Item
    ''' <summary>
    ''' Category table, loaded on the first category selection and reused for later selections while
    ''' this form instance lives.
    ''' </summary>
    Dim ARTICLE_KAT_dtable As DataTable

    Public Sub New()

        ' This call is required by the designer.
        Try
            InitializeComponent()
            ' Runs in the constructor, before Load, so skin colours and PC/touch visibility are in
            ' place before SetData and ShowDialog. The caption texts are set later, in Load.
            Call Display_GUI()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76738000" & vbCrLf & ex.ToString())
        End Try
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub frm_Osnovno_GRUPE_SIROVINE_Item_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Call SetAllStaticStrings()
        Catch ex As Exception
            ' ## MOD_ERR_1
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76738001" & vbCrLf & ex.ToString())
        End Try
    End Sub

    Private Sub frm_Osnovno_GRUPE_SIROVINE_Item_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            '##MOD_SUPRESS ## 
            If e.KeyCode = Keys.Escape Then
                ' Assigning DialogResult closes the form when it is shown modally.
                Me.DialogResult = DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F10 Then
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.F9 Then
                ' Validate raises Validating on the focused control first, so an order value typed
                ' with the keyboard is clamped before the OK handler reads it. F9 works in every
                ' program type, including PC where the OK button is hidden.
                Me.Validate()
                Call UltraButton_OK_Click(Nothing, Nothing)
            End If
            '##MOD_SUPRESS ## 
        Catch ex As Exception
            ' ## MOD_ERR_1
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76738002" & vbCrLf & ex.ToString())
        End Try

    End Sub
    ''' <summary>
    ''' Used when SetData receives Nothing. Clearing lbl_kategorija_ID makes the OK handler store a
    ''' category ID of -1.
    ''' </summary>
    Public Sub ResetAllTextBoxesAndlabels()
        Try
            txt_redoslijed.Text = ""
            txt_GroupName.Text = ""
            txt_kategorija.Text = ""
            lbl_kategorija_ID.Text = ""
        Catch ex As Exception
            ' ## MOD_ERR_1
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76738003" & vbCrLf & ex.ToString())
        End Try
    End Sub
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_GRUPA_SIROVINA
            lbl_headline.Text = str_GRUPA_SIROVINA
            lbl_stat1.Text = str_PT_NAZIV
            lbl_stat2.Text = str_PT_KATEGORIJA
            lbl_stat3.Text = str_PT_REDOSLIJED
            lbl_F_options_1.Text = str_frmGroup_Foptions_Normal_1
            lbl_F_options_2.Text = str_frmGroup_Foptions_Normal_2
        Catch ex As Exception
            ' ## MOD_ERR_1
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76738004" & vbCrLf & ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Must be called before ShowDialog. The mode is stored even when inData is Nothing, and in
    ''' that case all fields are simply cleared.
    ''' </summary>
    Public Sub SetData(ByVal inData As cls_osn_GRUPA_SIROVINA_Item, ByVal ViewInfo As Enum_DialogMode)
        Try
            enum_FormMode = ViewInfo
            If inData Is Nothing Then
                Call ResetAllTextBoxesAndlabels()
                Exit Sub
            End If

            var_CurrentObj = inData
            txt_GroupName.Text = inData.Naziv
            ' -1 means "not set" for both ShowIndex and Kategorija_ID and shows as empty text;
            ' e.g. ShowIndex 5 shows "5", while ShowIndex -1 shows "".
            If Not inData.ShowIndex = -1 Then
                txt_redoslijed.Text = inData.ShowIndex
            Else
                txt_redoslijed.Text = ""
            End If
            txt_kategorija.Text = inData.Kategorija_Naziv
            If Not inData.Kategorija_ID = -1 Then
                lbl_kategorija_ID.Text = inData.Kategorija_ID
            Else
                lbl_kategorija_ID.Text = ""
            End If
        Catch ex As Exception
            ' ## MOD_ERR_1
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76738005" & vbCrLf & ex.ToString())
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(ex.ToString())
        End Try
    End Sub


    ''' <summary>
    ''' Opens the small list dialog in category mode. On OK it copies the selected row's name into
    ''' txt_kategorija and its key into lbl_kategorija_ID. A cancel leaves the current category
    ''' unchanged.
    ''' </summary>
    Public Sub StartOptions_SELECT_KATEGORIJA()
        Try
            If ARTICLE_KAT_dtable Is Nothing Then
                ARTICLE_KAT_dtable = var_DatabaseObject.DBase_Get_SYS_ARTIKLI_KATEGORIJE()
            End If

            Dim dialog_sel_Category As New frm_Pub_LIST_SELECT_SMALL()
            dialog_sel_Category.enum_CurFormSelectListSmall = Enum_SelectListSmall.KATEGORIJE_ARTIKALA

            dialog_sel_Category.SetData(ARTICLE_KAT_dtable)
            dialog_sel_Category.ShowDialog()

            Me.Refresh() '## Fix for copying the form to overlay
            Application.DoEvents()
            If dialog_sel_Category.DialogResult = Windows.Forms.DialogResult.OK Then
                ' These column names must match the columns returned by
                ' DBase_Get_SYS_ARTIKLI_KATEGORIJE, otherwise the lookup throws and the error is
                ' logged.
                Dim id_pk As String = dialog_sel_Category.sel_SortByRow.Cells("syak_id_pk").Value
                Dim naziv As String = dialog_sel_Category.sel_SortByRow.Cells("syak_name").Value
                txt_kategorija.Text = naziv
                lbl_kategorija_ID.Text = id_pk
            End If
            ' A new list dialog is created on every call, so it is disposed once its selection has
            ' been read.
            dialog_sel_Category.Dispose()
        Catch ex As Exception
            ' ## MOD_ERR_1
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76738006" & vbCrLf & ex.ToString())
        End Try
    End Sub
#Region "--- GUI - DISPLAY THINGS ..."
    ''' <summary>
    ''' Applies the shared skin styles to labels, text boxes and buttons, then shows or hides the
    ''' controls for the program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat3)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)

            Call mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_GroupName)
            Call mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_redoslijed)
            Call mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_kategorija)


            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Kategorija_Select)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Kategorija_Clear)

            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            ''''''
            ' Check here what is set depending on what type of application we use PC/TOUCH/GASTRO
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' PC users work with F-keys, so the on-screen buttons are hidden and the two hint
                ' labels are shown. Touch and gastro types get the reverse.
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_Kategorija_Select.Visible = False
                UltraButton_Kategorija_Clear.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True
            Else ' / Touch ili Gastro
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_Kategorija_Select.Visible = True
                UltraButton_Kategorija_Clear.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False
            End If
        Catch ex As Exception
            ' ## MOD_ERR_1
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76738007" & vbCrLf & ex.ToString())
        End Try
    End Sub
#End Region

#Region "--- GUI - KEYBOARD FOCUS, DRAW COLORS, KEYPRESS ..."
    ''' <summary>
    ''' Enter and Down move forward in tab order and Up moves backward. Backspace and F4 only act on
    ''' the category box, because the category is chosen from a list rather than typed.
    ''' </summary>
    Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_redoslijed.KeyDown, txt_kategorija.KeyDown, txt_GroupName.KeyDown
        Try
            Dim sender_Obj As TextBox = CType(sender, TextBox)
            '#################################################################################
            '[1] Check what if KEY pressed [ENTER]
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

                '[2]Check if key BACK is pressed like on source control
            ElseIf e.KeyCode = Keys.Back Then
                ' Dispatch goes by control name, so renaming a text box in the designer silently
                ' disables its case here and in the other shared handlers.
                Select Case sender_Obj.Name
                    Case "txt_kategorija"
                        txt_kategorija.Text = ""
                        ' Backspace clears the whole category, not one character, so the name and
                        ' the ID always change together.
                        lbl_kategorija_ID.Text = ""
                End Select
                '[3]
            ElseIf e.KeyCode = Keys.F4 Then '' SELECT
                Select Case sender_Obj.Name
                    Case "txt_kategorija"
                        StartOptions_SELECT_KATEGORIJA()
                End Select
            End If
        Catch ex As Exception
            ' ## MOD_ERR_1
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76738008" & vbCrLf & ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Touch-only click handling: the category box opens the list, the name box opens the full
    ''' keyboard limited to the box's MaxLength, and the order box opens the numeric keyboard.
    ''' </summary>
    Private Sub txt_ALL_Click(sender As Object, e As EventArgs) Handles txt_redoslijed.Click, txt_kategorija.Click, txt_GroupName.Click
        Try
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Exit Sub
            End If
            Dim senderTextBox As TextBox = CType(sender, TextBox)
            Select Case senderTextBox.Name
                Case "txt_kategorija"
                    Call StartOptions_SELECT_KATEGORIJA()
                    '-----------
                Case "txt_GroupName" 'Naziv--------------------
                    Call memFrm_Touch_Keyboard_FULL.SetData(txt_GroupName.Text, txt_GroupName.MaxLength, str_frmGroup_Artikli_Keyboard_NAME)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_GroupName.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_GroupName.Select()
                    txt_GroupName.Focus()

                Case "txt_redoslijed"
                    '#############################################
                    ' REDOSLIJED --------------------
                    Dim CurrentNumber As Double = -1
                    ' Empty or unparseable text leaves -1, which is passed to the numeric keyboard
                    ' as the current value. A returned -1 is turned back into empty text below.
                    Try
                        If Not txt_redoslijed.Text = "" Then
                            CurrentNumber = CDbl(txt_redoslijed.Text)
                        End If
                    Catch ex As Exception
                    End Try
                    Call memFrm_Touch_Keyboard_NUMBER.SetData(CurrentNumber, str_frmGroup_Artikli_Keyboard_REDOSLIJED, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        ' CInt rounds a fractional keyboard value to a whole number.
                        Dim NewREDOSLIJED As Integer = CInt(memFrm_Touch_Keyboard_NUMBER.keyboard_Value)
                        If NewREDOSLIJED = -1 Then
                            txt_redoslijed.Text = ""
                        Else
                            ' This value is not clamped here. The 1 to 100 range is applied by
                            ' Validating when focus leaves the box, or when F9 calls Validate.
                            txt_redoslijed.Text = NewREDOSLIJED
                        End If

                    End If
                    txt_redoslijed.Select()
                    txt_redoslijed.Focus()
            End Select
        Catch ex As Exception
            ' ##MOD_ERR_5003 
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76738009" & vbCrLf & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Highlights the focused box and swaps the hint texts. The category box gets the selection
    ''' hints and loses the touch keyboard button, because its text comes only from the list.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_redoslijed.GotFocus, txt_kategorija.GotFocus, txt_GroupName.GotFocus
        Try
            Dim senderTextBox As TextBox = CType(sender, TextBox)
            Call mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(senderTextBox)
            Select Case senderTextBox.Name
                Case "txt_GroupName"  ' naziv
                    lbl_F_options_1.Text = str_frmGroup_Foptions_Normal_1
                    lbl_F_options_2.Text = str_frmGroup_Foptions_Normal_2
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = True
                    End If
                Case "txt_kategorija" 'Kategorija
                    lbl_F_options_1.Text = str_frmGroup_Foptions_SelCategory_1
                    lbl_F_options_2.Text = str_frmGroup_Foptions_SelCategory_2
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = False
                    End If
                Case "txt_redoslijed"
                    lbl_F_options_1.Text = str_frmGroup_Foptions_Normal_1
                    lbl_F_options_2.Text = str_frmGroup_Foptions_Normal_2
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = True
                    End If
            End Select
        Catch ex As Exception
            ' ## MOD_ERR_1
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76738010" & vbCrLf & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Restores the unfocused style that Display_GUI also applied at start-up.
    ''' </summary>
    Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_redoslijed.LostFocus, txt_kategorija.LostFocus, txt_GroupName.LostFocus
        Try
            Dim senderTextBox As TextBox = CType(sender, TextBox)
            Call mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(senderTextBox)
        Catch ex As Exception
            ' ## MOD_ERR_1
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76738011" & vbCrLf & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Non-numeric text becomes empty and numbers are clamped to 1 to 100; e.g. "0" gives "1",
    ''' "250" gives "100", "3.6" gives "4" and "abc" gives "". A value too large for Integer makes
    ''' CInt throw, and the catch block empties the box.
    ''' </summary>
    Private Sub txt_REDOSLIJED_Validating(sender As Object, e As CancelEventArgs) Handles txt_redoslijed.Validating
        Try
            Dim sender_Box As TextBox = CType(sender, TextBox)
            If Not IsNumeric(sender_Box.Text) Then
                sender_Box.Text = ""
                Exit Sub
            End If

            Dim NumValue As Integer = CInt(sender_Box.Text)
            If NumValue < 1 Then
                NumValue = 1
            ElseIf NumValue > 100 Then
                NumValue = 100
            End If
            sender_Box.Text = CStr(NumValue)
        Catch ex As Exception
            txt_redoslijed.Text = ""
            ' ## MOD_ERR_1
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76738012" & vbCrLf & ex.ToString())
        End Try
    End Sub
    Private Sub txt_REDOSLIJED_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_redoslijed.KeyPress
        Try
            ' Only letters are blocked here. Digits, punctuation and spaces still get through and
            ' are handled later by Validating.
            If Char.IsLetter(e.KeyChar) Then e.Handled = True : Exit Sub
        Catch ex As Exception
            ' ## MOD_ERR_1
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76738013" & vbCrLf & ex.ToString())
        End Try
    End Sub
#End Region

#Region "--- BUTTON CLICK EVENTS ..."
    ''' <summary>
    ''' Focus is moved to the category box first, so GotFocus shows the category hints and hides the
    ''' keyboard button before the list opens or the value is cleared.
    ''' </summary>
    Private Sub UltraButton_REST_Click(sender As Object, e As EventArgs) Handles UltraButton_Kategorija_Clear.Click, UltraButton_Kategorija_Select.Click
        Try
            Dim senderBTN As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            Select Case senderBTN.Name
                Case "UltraButton_Kategorija_Select"
                    ' SELECT
                    txt_kategorija.Select()
                    txt_kategorija.Focus()
                    StartOptions_SELECT_KATEGORIJA()
                Case "UltraButton_Kategorija_Clear"
                    ' CLEAR
                    txt_kategorija.Select()
                    txt_kategorija.Focus()
                    txt_kategorija.Text = ""
                    lbl_kategorija_ID.Text = ""
            End Select
        Catch ex As Exception
            ' ## MOD_ERR_1
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76738014" & vbCrLf & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' On-screen equivalent of the Down/Enter keys, and the up button below mirrors Up.
    ''' </summary>
    Private Sub UltraButton_down_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            ' ## MOD_ERR_1
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76738015" & vbCrLf & ex.ToString())
        End Try
    End Sub
    Private Sub UltraButton_up_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        Catch ex As Exception
            ' ## MOD_ERR_1
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76738016" & vbCrLf & ex.ToString())
        End Try
    End Sub
    
    ''' <summary>
    ''' Saves the entered values. A missing name stops the save and keeps the form open. An empty or
    ''' non-numeric category label is stored as ID -1, and the order text is converted by
    ''' mod_convert_data_STRING_To_INTEGER.
    ''' </summary>
    Private Sub UltraButton_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click
        Try
            'VALIDATE BEFORE SAVING TO DB OR OBJECT -------------------------------------------------------------------------------
            If txt_GroupName.Text = "" Then
                ' The message box is modal and is disposed straight away. Exit Sub leaves
                ' DialogResult unset, so the form stays open for correction.
                Dim MsgFrm_Error1 As New frm_Pub_MESSAGEBOX(str_frmGroup_EmptyName, Enum_MessageBox.MSG_ERROR)
                MsgFrm_Error1.ShowDialog()
                MsgFrm_Error1.Dispose()
                Exit Sub
            End If
            'Get Things that are valid to insert to Database
            Dim insertNazivGrupe As String = txt_GroupName.Text
            Dim insertRedoslijed As Integer = mod_convert_data_STRING_To_INTEGER(txt_redoslijed.Text)
            Dim insertKategorija_Naziv As String = txt_kategorija.Text
            Dim insertKategorija_ID As Integer = -1
            If IsNumeric(lbl_kategorija_ID.Text) Then
                insertKategorija_ID = CInt(lbl_kategorija_ID.Text)
            End If
            Dim AffectedRows As Integer = 0

            '... Insert to Database
            If Me.enum_FormMode = Enum_DialogMode.VIEW_EDIT Then '"EDIT"
                ' Edit mode updates the row by the ID already held in var_CurrentObj. The object's
                ' fields are only assigned after the update returns, so a failed update leaves
                ' them untouched.
                Call var_DatabaseObject.DBase_Update_GRUPA_SIROVINA(var_CurrentObj.ID, insertNazivGrupe, insertRedoslijed, insertKategorija_ID)

                var_CurrentObj.Naziv = insertNazivGrupe
                var_CurrentObj.ShowIndex = insertRedoslijed
                var_CurrentObj.Kategorija_ID = insertKategorija_ID
                ' Kategorija_Naziv is kept only on the object and is not passed to the database;
                ' it mirrors the name chosen in the list.
                var_CurrentObj.Kategorija_Naziv = insertKategorija_Naziv
            ElseIf Me.enum_FormMode = Enum_DialogMode.VIEW_NEW Then  '"NEW"              
                ' New mode stores the key returned by the insert, so the caller can use the new
                ' record's ID.
                var_CurrentObj.ID = var_DatabaseObject.DBase_Insert_GRUPA_SIROVINA(insertNazivGrupe, insertRedoslijed, insertKategorija_ID)

                var_CurrentObj.Naziv = insertNazivGrupe
                var_CurrentObj.ShowIndex = insertRedoslijed
                var_CurrentObj.Kategorija_ID = insertKategorija_ID
                var_CurrentObj.Kategorija_Naziv = insertKategorija_Naziv
            End If
            ' END 

            ' #### EXIT ###
            Me.DialogResult = Windows.Forms.DialogResult.OK
            ' #### End ###

        Catch ex As Exception
            ' Any failure, including a database error, is turned into a readable message.
            ' DialogResult is not set, so the dialog stays open with the entered values.
            Dim newErrorString As String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
            Dim MsgFrm_Error1 As New frm_Pub_MESSAGEBOX(newErrorString, Enum_MessageBox.MSG_ERROR)
            MsgFrm_Error1.ShowDialog()
            MsgFrm_Error1.Dispose()
            '##MOD_ERR_19001
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76738017" & vbCrLf & ex.ToString())
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            ' Cancel does not touch var_CurrentObj, so in edit mode the caller's object keeps its
            ' original values.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            ' ## MOD_ERR_1
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76738018" & vbCrLf & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Opens the matching touch keyboard for the currently active text box by reusing
    ''' txt_ALL_Click. If the active control is not a TextBox, DirectCast throws and the error is
    ''' only logged.
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Keyboard.Click
        Try
            Dim txtBox As Control = Me.ActiveControl
            Dim ptxtSender As TextBox = DirectCast(txtBox, TextBox)
            Call txt_ALL_Click(ptxtSender, Nothing)
        Catch ex As Exception
            ' ## MOD_ERR_1
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76738019" & vbCrLf & ex.ToString())
        End Try
    End Sub
#End Region

End Class
