''' <summary>
''' A dialog for creating or editing an article group's name, display order and category. The caller
''' passes a group object and a mode to SetData, then shows the form modally. On OK the name is
''' checked, the values are inserted or updated through var_DatabaseObject according to the mode,
''' and they are copied into var_CurrentObj before DialogResult is set to OK. The category is picked
''' from a list dialog whose table is loaded once per form instance; the chosen name goes into
''' txt_kategorija and the ID into lbl_kategorija_ID. The program type decides the layout: PC mode
''' shows F-key hint labels and hides the touch buttons, while other modes show the buttons and open
''' touch keyboards when a box is clicked.
''' </summary>
Public Class frm_Osnovno_GRUPE_ARTIKALA_Item
    '
    ' Item Group Form
    '
    Private enum_FormMode As Enum_DialogMode
    ''' <summary>
    ''' Filled the first time the category picker opens and kept for the life of the form, so later
    ''' picks reuse the same table without another database call.
    ''' </summary>
    Private ARTICLE_KAT_dtable As DataTable          ' decede sve kategorije iz SQL dbase-a
    '
    ' Public Variables
    '
    Public var_CurrentObj As New cls_osn_GRUPA_ARTIKALA_Item
    '
    ' Constructor
    '
    Public Sub New()

        ' Display_GUI runs right after InitializeComponent, so colours and button visibility are
        ' set before SetData or Load; the static texts are filled later, in Load.
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            Call Display_GUI()
        Catch ex As Exception
            ' Failures are logged and not rethrown, so the form is still created with whatever
            ' styling succeeded.
            Call mod_log_ErrorFileWrite("76735000" & vbNewLine & ex.ToString)
        End Try

    End Sub
    '
    ' FORMS EVENTS...
    '
    Private Sub frm_Osnovno_GRUPE_ARTIKALA_Item_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' static labels
            Call SetAllStaticStrings()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("76735001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Escape cancels, F9 saves, and F10/F11 open the shared calculator and calendar; in WinForms
    ''' the form sees keys typed into its text boxes only when KeyPreview is on.
    ''' </summary>
    Private Sub frm_Osnovno_GRUPE_ARTIKALA_Item_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            ' A DialogResult of Cancel closes the modal dialog without writing anything to the
            ' database or to var_CurrentObj.
            If (e.KeyCode = Keys.Escape) Then
                ' Cancel
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                Exit Sub
            ElseIf (e.KeyCode = Keys.F10) Then
                ' F10 - Calculator - Display
                Call memFrm_Calculator.ShowDialog()

            ElseIf (e.KeyCode = Keys.F11) Then
                ' F11 - Calendar - Display
                Call memFrm_Calendar.ShowDialog()

            ElseIf (e.KeyCode = Keys.F9) Then
                ' Validate runs the Validating handler of the focused control first, so for
                ' example an order of 250 is clamped to 100 before the OK handler reads the text.
                Me.Validate()
                ' The OK handler does not use its arguments, so calling it with Nothing behaves
                ' like pressing the button, empty-name check included.
                Call UltraButton_OK_Click(Nothing, Nothing)
                Exit Sub

            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("76735002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Used by SetData when no object is passed; it empties the three fields and the category ID
    ''' label but leaves var_CurrentObj as it was.
    ''' </summary>
    Public Sub ResetAllTextBoxesAndlabels()
        Try
            ' clear first
            Me.txt_redoslijed.Text = ""
            Me.txt_GroupName.Text = ""
            Me.txt_kategorija.Text = ""
            Me.lbl_kategorija_ID.Text = ""

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("76735003" & vbNewLine & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Called from Load; the F-key hint labels start with the normal texts and are swapped by the
    ''' GotFocus handler as focus moves.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            ' LABELS
            Me.Text = str_GRUPA_ARTIKALA
            Me.lbl_headline.Text = str_GRUPA_ARTIKALA
            Me.lbl_stat1.Text = str_PT_NAZIV
            Me.lbl_stat2.Text = str_PT_KATEGORIJA
            Me.lbl_stat3.Text = str_PT_REDOSLIJED
            '
            ' Additional Keys Menu
            '
            Me.lbl_F_options_1.Text = str_frmGroup_Foptions_Normal_1
            Me.lbl_F_options_2.Text = str_frmGroup_Foptions_Normal_2

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("76735004" & vbNewLine & ex.ToString)

        End Try
    End Sub
    '
    ' PUBLIC FUNCTIONS
    '
    Public Sub SetData(ByVal inData As cls_osn_GRUPA_ARTIKALA_Item, ByVal ViewInfo As Enum_DialogMode)
        ' The mode must be set before the form is shown, because OK chooses update or insert from
        ' it; with any other mode OK writes nothing but still closes with OK.
        Try
            ' save mode
            Me.enum_FormMode = ViewInfo

            ' set object value to form 
            If (inData Is Nothing) Then
                ' The mode has already been saved, so a VIEW_NEW dialog opened with Nothing still
                ' inserts and fills the default var_CurrentObj.
                Call ResetAllTextBoxesAndlabels()
                Exit Sub
            End If
            ' OK writes the saved values into var_CurrentObj, and that is where the caller reads
            ' the result.
            Me.var_CurrentObj = inData

            ' -1 is the "no order" value: it is shown as empty text, and OK turns the text back
            ' into a number through mod_convert_data_STRING_To_INTEGER.
            If (inData.ShowIndex <> -1) Then
                Me.txt_redoslijed.Text = CStr(inData.ShowIndex)
            Else
                Me.txt_redoslijed.Text = ""
            End If

            ' textovi...naziv
            Me.txt_GroupName.Text = inData.Naziv
            ' textovi...kategorija
            Me.txt_kategorija.Text = inData.Kategorija_Naziv

            ' -1 also means "no category". The ID is kept as text in the label and OK parses it
            ' back, so ID 7 becomes "7" and then 7 again, while an empty label gives -1.
            If (inData.Kategorija_ID <> -1) Then
                Me.lbl_kategorija_ID.Text = CStr(inData.Kategorija_ID)
            Else
                Me.lbl_kategorija_ID.Text = ""
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("76735005" & vbNewLine & ex.ToString)
            Call mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Opened by F4 in the category box, by clicking that box in touch mode, or by the category
    ''' Select button.
    ''' </summary>
    Public Sub StartOptions_SELECT_KATEGORIJA()
        Try
            '
            ' sve glavne kategorije sa servisa...
            '
            If (ARTICLE_KAT_dtable Is Nothing) Then
                ' The table is fetched only while the field is Nothing; if the fetch returns
                ' Nothing, it is tried again on the next call.
                ARTICLE_KAT_dtable = var_DatabaseObject.DBase_Get_SYS_ARTIKLI_KATEGORIJE()
            End If

            Dim frm_CUSTOMER_LIST As New frm_Pub_LIST_SELECT_SMALL
            frm_CUSTOMER_LIST.enum_CurFormSelectListSmall = Enum_SelectListSmall.KATEGORIJE_ARTIKALA

            Call frm_CUSTOMER_LIST.SetData(ARTICLE_KAT_dtable)            ' send to dialog
            Call frm_CUSTOMER_LIST.ShowDialog()                           ' show
            ' Repaints the form after the modal list closes and before its result is read.
            Me.Refresh()
            Application.DoEvents()

            ' Only OK changes the category, and a cancelled pick leaves name and ID untouched. The
            ' table must contain the columns syak_id_pk and syak_name, because they are read from
            ' the selected row.
            If (frm_CUSTOMER_LIST.DialogResult = Windows.Forms.DialogResult.OK) Then
                Dim bInt As String = CStr(frm_CUSTOMER_LIST.sel_SortByRow.Cells("syak_id_pk").Value)
                Dim bInt_NAME As String = CStr(frm_CUSTOMER_LIST.sel_SortByRow.Cells("syak_name").Value)
                Me.txt_kategorija.Text = bInt_NAME
                Me.lbl_kategorija_ID.Text = bInt
            End If
            ' Disposed only after the selected row's values have been read out of it.
            Call frm_CUSTOMER_LIST.Dispose()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("76735006" & vbNewLine & ex.ToString)

        End Try
    End Sub
    '
    ' FORM SHARED VALUES
    '
    Private Sub Display_GUI()                   ' setting visual variables

        Try
            ' Colours and control styles come from the shared skin and SET_GUI_FORMS helpers, so
            ' every form of this kind looks the same.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ' labele...
            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_headline)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat2)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat3)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options_2)

            ' textovi...
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_GroupName)
            ' The text boxes start with lost-focus styling; the GotFocus and LostFocus handlers
            ' switch it as focus moves.
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_redoslijed)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_kategorija)

            ' DUGMICI
            '
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Keyboard)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Kategorija_Select)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Kategorija_Clear)

            ' dugmici - arrows
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)

            ' dugmici - OK/CANCEL 
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            ' FORM_DESIGN
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                ' doesnt show in Retail
                UltraButton_OK.Visible = False
                ' PC mode works from the keyboard alone, so every touch button is hidden and the
                ' F-key hints are shown instead.
                UltraButton_Cancel.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_Kategorija_Select.Visible = False
                UltraButton_Kategorija_Clear.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                Me.lbl_F_options_1.Visible = True
                Me.lbl_F_options_2.Visible = True
            Else
                ' show in RESTORAN
                UltraButton_OK.Visible = True
                ' The other modes are driven by touch: the buttons appear and the F-key hint
                ' labels are hidden.
                UltraButton_Cancel.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_Kategorija_Select.Visible = True
                UltraButton_Kategorija_Clear.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                Me.lbl_F_options_1.Visible = False
                Me.lbl_F_options_2.Visible = False
            End If


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("76735007" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '
    ' TEXTBOX EVENTS
    '
    Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_GroupName.KeyDown, txt_kategorija.KeyDown, txt_redoslijed.KeyDown
        Try

            ' The cast holds because this handler is attached only to the three text boxes.
            Dim txt As TextBox = CType(sender, TextBox)

            ' Enter and Down move forward in tab order and Up moves back, visiting only tab-stop
            ' controls and wrapping around at the ends.
            If ((e.KeyCode = Keys.Enter) Or (e.KeyCode = Keys.Down)) Then
                Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                Exit Sub
            ElseIf (e.KeyCode = Keys.Up) Then
                Call Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                Exit Sub
            ElseIf (e.KeyCode = Keys.Back) Then
                ' backup
                Select Case txt.Name
                    ' Backspace in the category box clears the name and the ID together, so the
                    ' text can never show a category that differs from the stored ID.
                    Case "txt_kategorija"
                        txt_kategorija.Text = ""
                        lbl_kategorija_ID.Text = ""
                        Exit Sub
                End Select

            ElseIf (e.KeyCode = Keys.F4) Then
                ' richt toools
                Select Case txt.Name
                    ' F4 opens the picker only from the category box; the other boxes ignore it.
                    Case "txt_kategorija"
                        '
                        ' SERVICE LIST
                        '
                        Call StartOptions_SELECT_KATEGORIJA()
                        Exit Sub
                End Select

            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("76735008" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub txt_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_GroupName.Click, txt_kategorija.Click, txt_redoslijed.Click
        Try
            '
            ' click popups 
            '
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then Exit Sub

            Dim txt As TextBox = CType(sender, TextBox)
            Select Case txt.Name
                Case "txt_kategorija"
                    Call StartOptions_SELECT_KATEGORIJA()

                Case "txt_GroupName"
                    ' The shared full keyboard receives the current text, the box's MaxLength and
                    ' a caption, and its DialogResult is read right after ShowDialog returns.
                    Call memFrm_Touch_Keyboard_FULL.SetData(txt_GroupName.Text, txt_GroupName.MaxLength, str_frmGroup_Artikli_Keyboard_NAME)
                    Call memFrm_Touch_Keyboard_FULL.ShowDialog()
                    ' get output from Touch...
                    If (memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK) Then
                        ' Cancelling the keyboard keeps the old text.
                        txt_GroupName.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    ' Focus goes back to the box so that its focus styling and hint texts follow
                    ' it.
                    txt_GroupName.Select()
                    txt_GroupName.Focus()

                Case "txt_redoslijed"
                    ' -1.0 tells the number keyboard "no value" when the box is empty or not a
                    ' number; the inner Try swallows the conversion error so that bad text falls
                    ' back to -1.
                    Dim myDoubleValue As Double = -1.0
                    Try  ' try to get default value...
                        If (txt_redoslijed.Text <> "") Then
                            myDoubleValue = CDbl(txt_redoslijed.Text)
                        End If
                    Catch ex As Exception
                    End Try
                    ' Keyboard - Number
                    Call memFrm_Touch_Keyboard_NUMBER.SetData(myDoubleValue, str_frmGroup_Artikli_Keyboard_REDOSLIJED, False)
                    Call memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    ' get output from Touch...
                    If (memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK) Then
                        ' CInt rounds with banker's rounding, so 3.7 becomes 4 and 2.5 becomes 2,
                        ' and -1 clears the box. Range clamping happens only later, in Validating,
                        ' so 250 shows until the box is validated.
                        Dim str As Integer = CInt(memFrm_Touch_Keyboard_NUMBER.keyboard_Value)
                        If (str = -1) Then txt_redoslijed.Text = "" Else txt_redoslijed.Text = CStr(str)
                    End If
                    txt_redoslijed.Select()
                    txt_redoslijed.Focus()

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("76735009" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_GroupName.GotFocus, txt_kategorija.GotFocus, txt_redoslijed.GotFocus
        Try
            Dim txt As TextBox = CType(sender, TextBox)
            ' Applies the shared focus styling, then sets the hint labels and the keyboard button
            ' for the box that got focus.
            Call SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(txt)

            Select Case txt.Name
                Case "txt_GroupName"
                    lbl_F_options_1.Text = str_frmGroup_Foptions_Normal_1
                    lbl_F_options_2.Text = str_frmGroup_Foptions_Normal_2
                    If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC) Then Me.UltraButton_Keyboard.Visible = True

                Case "txt_kategorija"
                    ' The category box shows the select and clear hints, and the keyboard button
                    ' is hidden because a category is picked, not typed.
                    lbl_F_options_1.Text = str_frmGroup_Foptions_SelCategory_1
                    lbl_F_options_2.Text = str_frmGroup_Foptions_SelCategory_2
                    If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC) Then Me.UltraButton_Keyboard.Visible = False

                Case "txt_redoslijed"
                    lbl_F_options_1.Text = str_frmGroup_Foptions_Normal_1
                    lbl_F_options_2.Text = str_frmGroup_Foptions_Normal_2
                    If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC) Then Me.UltraButton_Keyboard.Visible = True

            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("76735010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_GroupName.LostFocus, txt_kategorija.LostFocus, txt_redoslijed.LostFocus
        Try
            Dim txt As TextBox = CType(sender, TextBox)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("76735011" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Non-numeric text is emptied, which is later saved as "no order"; numbers are clamped to
    ''' 1..100, so "0" becomes 1, "250" becomes 100 and "12.6" becomes 13. Cancel is never set, so
    ''' focus can always leave.
    ''' </summary>
    Private Sub txt_REDOSLIJED_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_redoslijed.Validating
        Try
            ' negative valu not allowed
            Dim txt As TextBox = CType(sender, TextBox)
            If (Not (IsNumeric(txt.Text))) Then
                txt.Text = ""
                Exit Sub
            End If

            Dim int As Integer = CInt(txt.Text)

            If (int < 1) Then int = 1
            If (int > 100) Then int = 100

            txt.Text = CStr(int)

        Catch ex As Exception
            ' Text such as "99999999999" passes IsNumeric, but CInt overflows; the catch then
            ' empties the box.
            Me.txt_redoslijed.Text = ""
            Call mod_log_ErrorFileWrite("76735012" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub txt_REDOSLIJED_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_redoslijed.KeyPress
        Try
            ' Only letters are blocked; digits, signs, separators and pasted text still get in,
            ' and Validating handles them.
            If Char.IsLetter(e.KeyChar) Then e.Handled = True

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("76735013" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '
    '  UltraButtons 
    '
    Private Sub UltraButton_REST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Kategorija_Select.Click, UltraButton_Kategorija_Clear.Click

        Try

            ' Buttons are told apart by their Name strings, so renaming one in the designer
            ' silently stops its case from running.
            Dim btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case btn.Name
                Case "UltraButton_Kategorija_Select"
                    ' Focus moves to the category box first, so its styling and hints show while
                    ' the picker is open or after clearing.
                    txt_kategorija.Select()
                    txt_kategorija.Focus()
                    Call StartOptions_SELECT_KATEGORIJA()

                Case "UltraButton_Kategorija_Clear"
                    txt_kategorija.Select()
                    txt_kategorija.Focus()
                    txt_kategorija.Text = ""
                    lbl_kategorija_ID.Text = ""

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("76735014" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The arrow buttons give touch users the same forward and backward field navigation that Down
    ''' and Up give on the keyboard.
    ''' </summary>
    Private Sub UltraButton_down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click

        Try
            ' neka Bude samo da radi...
            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("76735015" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click
        Try
            ' neka Bude samo da radi... 
            Call Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("76735016" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click
        Try
            '
            ' NEW/EDIT ITEM
            '
            If (txt_GroupName.Text = "") Then
                ' An empty name is rejected with a message and the form stays open; a name made
                ' only of spaces is not empty and passes.
                Dim msgBox As New frm_Pub_MESSAGEBOX(str_frmGroup_EmptyName, Enum_MessageBox.MSG_ERROR)
                Call msgBox.ShowDialog()
                Call msgBox.Dispose()
                Exit Sub
            End If
            Dim txt_name As String = CStr(txt_GroupName.Text)
            Dim txt_index As Integer = mod_convert_data_STRING_To_INTEGER(txt_redoslijed.Text)
            Dim txt_kategorija_naziv As String = CStr(txt_kategorija.Text)
            Dim txt_kategorija_ID As Integer = -1

            ' The ID stays -1 unless the label holds a number, which happens only after a pick or
            ' after SetData with a real ID.
            If (IsNumeric(lbl_kategorija_ID.Text)) Then txt_kategorija_ID = CInt(lbl_kategorija_ID.Text)

            Dim result As Integer = 0

            ' The mode chooses the database call: an edit updates the record under the existing
            ' var_CurrentObj.ID, and a new entry inserts one.
            If (Me.enum_FormMode = Enum_DialogMode.VIEW_EDIT) Then
                ' update
                Call var_DatabaseObject.DBase_Update_GRUPA_ARTIKALA(Me.var_CurrentObj.ID, txt_name, txt_index, txt_kategorija_ID)
                ' The object is changed only after the database call returns; if the call throws,
                ' the catch runs, var_CurrentObj stays as it was and the dialog stays open.
                var_CurrentObj.Naziv = txt_name
                var_CurrentObj.ShowIndex = txt_index
                var_CurrentObj.Kategorija_ID = txt_kategorija_ID
                var_CurrentObj.Kategorija_Naziv = txt_kategorija_naziv

            ElseIf (Me.enum_FormMode = Enum_DialogMode.VIEW_NEW) Then
                ' insert
                Dim txt_id As Integer = var_DatabaseObject.DBase_Insert_GRUPA_ARTIKALA(txt_name, txt_index, txt_kategorija_ID)
                ' The ID returned by the insert is stored so the caller gets the new record's key.
                var_CurrentObj.ID = txt_id
                var_CurrentObj.Naziv = txt_name
                var_CurrentObj.ShowIndex = txt_index
                var_CurrentObj.Kategorija_ID = txt_kategorija_ID
                var_CurrentObj.Kategorija_Naziv = txt_kategorija_naziv
            End If
            '
            ' FORM EXIT...
            '
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            ' Database errors become a user message and are logged; DialogResult is not set, so
            ' the user can correct the input and retry.
            Dim txt_Message As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim msgBox As New frm_Pub_MESSAGEBOX(txt_Message, Enum_MessageBox.MSG_ERROR)
            Call msgBox.ShowDialog()
            Call msgBox.Dispose()
            Call mod_log_ErrorFileWrite("76735017" & vbNewLine & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Nothing is written, and var_CurrentObj keeps the values SetData gave it.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            '
            ' FORM EXIT...
            '
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("76735018" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_Keyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Keyboard.Click
        Try
            ' ActiveControl must be a text box, which the GotFocus handler arranges by showing
            ' this button only for the name and order boxes; any other control makes CType throw,
            ' and the click is only logged.
            Dim txt As Control = Me.ActiveControl
            Dim newText As TextBox = CType(txt, TextBox)
            ' Reuses the click handler, so this button opens the same popup as tapping the focused
            ' box.
            Call Me.txt_ALL_Click(newText, Nothing)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("76735019" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
