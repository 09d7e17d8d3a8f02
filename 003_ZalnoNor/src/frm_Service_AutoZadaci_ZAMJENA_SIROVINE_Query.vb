' Lets the user choose two cls_osn_SIROVINA_Item records, a current one and a new one, and closes
' with OK only when both are set and their IDs differ. Both choices go through the same
' list-picker dialog, fed from one item list that is loaded from the database on first use and
' kept in a field for reuse. On PC installs the user works through function keys. Otherwise
' on-screen buttons and clicks on the text boxes do the same work. The two public fields hold the
' chosen items when the form closes with OK, and each handler logs exceptions under its own
' numeric code.
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Service_AutoZadaci_ZAMJENA_SIROVINE_Query
    ''' <summary>
    ''' Cached item list. It stays Nothing until either picker first opens, then both pickers reuse
    ''' it, so the database is queried at most once per form instance.
    ''' </summary>
    Dim SIROVINElist As cls_osn_SIROVINA_List = Nothing
    ''' <summary>
    ''' Stays Nothing until the user confirms a row in the first picker. Cancelling the picker keeps
    ''' the earlier choice. StartOptions_PRIHVATI_IZMJENE checks it before allowing OK.
    ''' </summary>
    Public Obj_Sirovina_CURRENT As cls_osn_SIROVINA_Item
    ''' <summary>
    ''' Filled the same way as Obj_Sirovina_CURRENT, but by the second picker. Its ID must differ
    ''' from the current item's ID for the form to return OK.
    ''' </summary>
    Public Obj_Sirovina_NEW As cls_osn_SIROVINA_Item

    ''' <summary>
    ''' InitializeComponent must run first because the later steps style and fill controls that it
    ''' creates. Styling, static texts and clearing the text boxes follow in that order.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()

            Obj_Sirovina_CURRENT = Nothing
            Obj_Sirovina_NEW = Nothing

            Display_GUI()
            SetAllStaticStrings()

            ResetAllTextBoxesAndLabels()

        Catch ex As Exception
            mod_log_ErrorFileWrite(76765444000 & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "*** OPCENITO ***"

    ''' <summary>
    ''' Keyboard path for the form. F9 and Escape call the button click handlers directly with
    ''' Nothing arguments, so keys and touch buttons share one code path even when those buttons are
    ''' hidden. F5, F7 and F8 are caught but do nothing.
    ''' </summary>
    Private Sub Frm_ZamjenaSirovine_Query_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F4
                    StartOptions_SELECT_SIROVINA_TRENUTNA()
                Case Keys.F6
                    StartOptions_SELECT_SIROVINA_NOVA()

                Case Keys.F9
                    UltraButton_OK_Click(Nothing, Nothing)
                Case Keys.Escape
                    UltraButton_Cancel_Click(Nothing, Nothing)

                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.F5
                Case Keys.F7
                Case Keys.F8

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite(76765444001 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Texts come from shared string variables. The window caption and the headline label use the
    ''' same string.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_frm_ZamjenaSirovina_Headline

            lbl_headline.Text = str_frm_ZamjenaSirovina_Headline
            lbl_description.Text = str_frm_ZamjenaSirovina_Description

            lbl_stat_01.Text = str_frm_ZamjenaSirovina_Lbl_stat_01
            lbl_stat_02.Text = str_frm_ZamjenaSirovina_Lbl_stat_02

            lbl_F_options_1.Text = str_frm_ZamjenaSirovinaQuery_F_options_1
            lbl_F_options_2.Text = str_frm_ZamjenaSirovinaQuery_F_options_2

        Catch ex As Exception
            mod_log_ErrorFileWrite(76765444002 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clears only the displayed names. The two selected-item fields are not reset here.
    ''' </summary>
    Public Sub ResetAllTextBoxesAndLabels()
        Try
            txt_cur_sirovina.Text = ""
            txt_new_sirovina.Text = ""
        Catch ex As Exception
            mod_log_ErrorFileWrite(76765444003 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the skin colours and styles to every label, text box and button, then shows one
    ''' input style depending on the licence program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_01)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_02)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)

            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_cur_sirovina)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_new_sirovina)


            SET_GUI_FORMS_ULTRA_BUTTON(btn_cur_sirovina_select)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_new_sirovina_select)


            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            'provjera tipa programa -> TOUCH | PC
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                btn_cur_sirovina_select.Visible = False
                btn_new_sirovina_select.Visible = False

                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False

                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True
            Else
                btn_cur_sirovina_select.Visible = True
                btn_new_sirovina_select.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True

                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite(76765444004 & vbNewLine & ex.ToString)
        End Try
    End Sub


#Region "*** TEXT KONTROLE ***"
    ''' <summary>
    ''' Enter or Down moves focus to the next tab stop and Up moves it back. The last argument,
    ''' True, wraps focus around from the last control to the first and the other way.
    ''' </summary>
    Private Sub txt_All_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_new_sirovina.KeyDown, txt_cur_sirovina.KeyDown
        Try
            Dim txt_LOST As TextBox = sender

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            Else

            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite(76765444005 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Got-focus and lost-focus handlers only swap the text box style through the shared GUI
    ''' helpers.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(sender As Object, e As EventArgs) Handles txt_new_sirovina.GotFocus, txt_cur_sirovina.GotFocus
        Try
            Dim txt_Temp As TextBox = sender
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(txt_Temp)
        Catch ex As Exception
            mod_log_ErrorFileWrite(76765444006 & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub txt_ALL_LostFocus(sender As Object, e As EventArgs) Handles txt_new_sirovina.LostFocus, txt_cur_sirovina.LostFocus
        Try
            Dim txt_Temp As TextBox = sender
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_Temp)
        Catch ex As Exception
            mod_log_ErrorFileWrite(76765444007 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking a text box opens its picker only on non-PC installs. The choice depends on the
    ''' control's Name string, so renaming either text box would silently stop its click from
    ''' working.
    ''' </summary>
    Private Sub txt_ALL_Click(sender As Object, e As EventArgs) Handles txt_new_sirovina.Click, txt_cur_sirovina.Click
        Try
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                Exit Sub
            Else
                Dim txt_TEMP As TextBox = sender

                Select Case txt_TEMP.Name
                    Case "txt_cur_sirovina" : StartOptions_SELECT_SIROVINA_TRENUTNA()
                    Case "txt_new_sirovina" : StartOptions_SELECT_SIROVINA_NOVA()
                End Select
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite(76765444008 & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region
#Region "*** DEFINIRANJE GUMBA ***"
    Private Sub btn_cur_sirovina_select_Click(sender As Object, e As EventArgs) Handles btn_cur_sirovina_select.Click
        Try
            StartOptions_SELECT_SIROVINA_TRENUTNA()
        Catch ex As Exception
            mod_log_ErrorFileWrite(76765444009 & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub btn_new_sirovina_select_Click(sender As Object, e As EventArgs) Handles btn_new_sirovina_select.Click
        Try
            StartOptions_SELECT_SIROVINA_NOVA()
        Catch ex As Exception
            mod_log_ErrorFileWrite(76765444010 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' OK runs the validation. The form closes only if the validation sets DialogResult.
    ''' </summary>
    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click
        Try
            StartOptions_PRIHVATI_IZMJENE()
        Catch ex As Exception
            mod_log_ErrorFileWrite(76765444011 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Setting DialogResult on a modal form closes it, so Cancel needs no explicit Close call.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = DialogResult.Cancel
        Catch ex As Exception
            mod_log_ErrorFileWrite(76765444012 & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region


#End Region

#Region "*** Opcija - Selektiraj Novu Sirovinu ***"

    ''' <summary>
    ''' Opens the picker for the current item. After the dialog closes, Refresh and DoEvents repaint
    ''' this form before its fields change.
    ''' </summary>
    Public Sub StartOptions_SELECT_SIROVINA_TRENUTNA()
        Try
            If SIROVINElist Is Nothing Then
                SIROVINElist = New cls_osn_SIROVINA_List
                SIROVINElist.Query_IS_ACTIVE = 1
                SIROVINElist.Query_ONLY_ROBA = False
                ' Loads the list with Query_IS_ACTIVE = 1 and Query_ONLY_ROBA = False. The object
                ' the call returns replaces the one built just above.
                SIROVINElist = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(SIROVINElist)
            End If

            Dim frmTemp As New frm_Pub_LIST_SELECT_MEDIUM
            frmTemp.enum_FormSelectMedData = Enum_SelectListMedium.SIROVINE
            frmTemp.SetData(SIROVINElist.Lista_DView)
            frmTemp.ShowDialog()

            Me.Refresh()
            Application.DoEvents()

            If frmTemp.DialogResult = Windows.Forms.DialogResult.OK Then
                ' sel_Row is read before Dispose runs below. The new item replaces any earlier
                ' choice, and its Naziv is shown in the text box.
                Obj_Sirovina_CURRENT = mod_objects_from_row_Get_SIROVINA_From_UltraGridRow(frmTemp.sel_Row)
                txt_cur_sirovina.Text = Obj_Sirovina_CURRENT.Naziv
            End If
            frmTemp.Dispose()

            ' Focus returns to this text box whether the user confirmed or cancelled the picker.
            txt_cur_sirovina.Select()
            txt_cur_sirovina.Focus()

        Catch ex As Exception
            mod_log_ErrorFileWrite(76765444013 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as StartOptions_SELECT_SIROVINA_TRENUTNA, but the result goes to Obj_Sirovina_NEW
    ''' and txt_new_sirovina.
    ''' </summary>
    Public Sub StartOptions_SELECT_SIROVINA_NOVA()
        Try
            If SIROVINElist Is Nothing Then
                SIROVINElist = New cls_osn_SIROVINA_List
                SIROVINElist.Query_IS_ACTIVE = 1
                SIROVINElist.Query_ONLY_ROBA = False
                SIROVINElist = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(SIROVINElist)
            End If

            Dim frmTemp As New frm_Pub_LIST_SELECT_MEDIUM
            frmTemp.enum_FormSelectMedData = Enum_SelectListMedium.SIROVINE
            frmTemp.SetData(SIROVINElist.Lista_DView)
            frmTemp.ShowDialog()

            Me.Refresh()
            Application.DoEvents()

            If frmTemp.DialogResult = Windows.Forms.DialogResult.OK Then
                Obj_Sirovina_NEW = mod_objects_from_row_Get_SIROVINA_From_UltraGridRow(frmTemp.sel_Row)
                txt_new_sirovina.Text = Obj_Sirovina_NEW.Naziv
            End If
            frmTemp.Dispose()

            txt_new_sirovina.Select()
            txt_new_sirovina.Focus()

        Catch ex As Exception
            mod_log_ErrorFileWrite(76765444014 & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region

#Region "*** Opcija - PRIHVATI IZMJENE ***"

    ''' <summary>
    ''' Both checks show an error box and leave the form open. For example, current ID 5 with new ID
    ''' 5 fails the second check, while 5 with 7 passes and returns OK.
    ''' </summary>
    Public Sub StartOptions_PRIHVATI_IZMJENE()
        Try
            ' Or evaluates both sides. That is harmless here because each side is only a Nothing
            ' test.
            If Obj_Sirovina_CURRENT Is Nothing Or Obj_Sirovina_NEW Is Nothing Then
                Dim frmMSG As New frm_Pub_MESSAGEBOX(str_frm_ZamjenaSirovina_msgErr_Group_Empty, Enum_MessageBox.MSG_ERROR)
                frmMSG.ShowDialog()
                frmMSG.Dispose()
                Exit Sub
            End If

            If Obj_Sirovina_CURRENT.ID = Obj_Sirovina_NEW.ID Then
                Dim frmMSG As New frm_Pub_MESSAGEBOX(str_frm_ZamjenaSirovina_msgErr_Groups_Identical, Enum_MessageBox.MSG_ERROR)
                frmMSG.ShowDialog()
                frmMSG.Dispose()
                Exit Sub
            End If



            ' This is the only place that sets DialogResult to OK, so an OK result always means
            ' two different items have been chosen.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            mod_log_ErrorFileWrite(76765444015 & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
