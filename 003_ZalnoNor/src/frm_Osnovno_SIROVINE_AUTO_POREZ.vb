''' <summary>
''' Lets the user choose a current PDV group and a new PDV group, each from a small selection list,
''' and returns both IDs to the caller. The constructor styles the controls, loads the captions and
''' clears the fields. Each select routine fills an ID label and a name text box for its side, and
''' both share one group table that is loaded from the database on first use.
''' StartOptions_PRIHVATI_IZMJENE checks the two ID labels and asks for confirmation. Only then does
''' it write var_porez_ID_current and var_porez_ID_new and close with OK, so callers should read
''' those fields only after an OK result.
''' </summary>
Public Class frm_Osnovno_SIROVINE_AUTO_POREZ

    Dim GRUPE_PNP_dtable As DataTable
    ''' <summary>
    ''' Cached PDV group table, filled by whichever select routine runs first and reused by both, so
    ''' the database query normally happens once per form instance.
    ''' </summary>
    Dim GRUPE_PDV_dtable As DataTable

    ''' <summary>
    ''' Written only on a confirmed OK. Until then it keeps its default of 0 or whatever value a
    ''' caller assigned.
    ''' </summary>
    Public var_porez_ID_current As Integer
    Public var_porez_ID_new As Integer

#Region "INITIALIZE"

    ''' <summary>
    ''' Styling runs before the captions are set and the fields are cleared. Any exception is logged
    ''' under this code and not rethrown, so the form can still be shown partly initialised.
    ''' </summary>
    Public Sub New(ByVal ViewData As mod_CONSTANTS.Enum_DialogData)
        MyBase.New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            SetAllStaticStrings()
            ResetAllTextBoxesAndLabels()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("365721000" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' These keys mirror the buttons: F4 and F6 open the selection lists, F9 acts as OK and Escape
    ''' cancels. The click handlers are called with Nothing arguments because they ignore them. F10
    ''' and F11 open the shared calculator and calendar dialogs.
    ''' </summary>
    Private Sub frm_Osnovno_SIROVINE_AUTO_POREZ_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F4
                    btn_cur_porez_select_Click(Nothing, Nothing)
                Case Keys.F6
                    btn_new_porez_select_Click(Nothing, Nothing)
                Case Keys.F9
                    UltraButton_OK_Click(Nothing, Nothing)
                Case Keys.Escape
                    UltraButton_Cancel_Click(Nothing, Nothing)
                Case Keys.F10
                    mod_STARTUP.memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    mod_STARTUP.memFrm_Calendar.ShowDialog()
                ' F5, F7 and F8 are matched but deliberately do nothing.
                Case Keys.F5
                Case Keys.F7
                Case Keys.F8
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("365721001" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only the PDV variants of the captions are used here, for the headline, the two side labels
    ''' and the F-key hints.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            lbl_description.Text = str_frmSirovineAutoPorez_Description
            Me.Text = str_frmSirovineAutoPorez_Headline_PDV
            lbl_headline.Text = str_frmSirovineAutoPorez_Headline_PDV

            lbl_cur_porez_stat.Text = str_frmSirovineAutoPorez_lblStat_1_PDV
            lbl_new_porez_stat.Text = str_frmSirovineAutoPorez_lblStat_2_PDV

            lbl_F_options_1.Text = str_frmSirovineAutoPorez_F_options_PDV_1
            lbl_F_options_2.Text = str_frmSirovineAutoPorez_F_options_PDV_2

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("365721002" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' StartOptions_PRIHVATI_IZMJENE treats empty ID labels as "not selected", so after this reset
    ''' OK is rejected until both groups have been picked.
    ''' </summary>
    Public Sub ResetAllTextBoxesAndLabels()
        Try
            lbl_cur_porez_ID.Text = ""
            txt_cur_porez_name.Text = ""
            lbl_new_porez_ID.Text = ""
            txt_new_porez_name.Text = ""

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("365721003" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

    Private Sub Display_GUI()

        Try
            Me.BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_cur_porez_stat)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_new_porez_stat)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)

            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_cur_porez_name)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_new_porez_name)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(btn_cur_porez_select)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(btn_new_porez_select)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' The PC program type is driven by keyboard: it hides all four buttons and shows the
            ' F-key hint labels. Every other type shows the buttons and hides the hints.
            If mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC Then
                btn_cur_porez_select.Visible = False
                btn_new_porez_select.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True
            Else
                btn_cur_porez_select.Visible = True
                btn_new_porez_select.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("365721004" & vbCrLf & ex.ToString)
        End Try

    End Sub

#Region "TEXTBOX GUI"

    ''' <summary>
    ''' Enter and Down move focus forward and Up moves it backward. The movement follows tab-stop
    ''' controls, including nested ones, and wraps around at the ends of the tab order.
    ''' </summary>
    Private Sub txt_All_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles _
        txt_new_porez_name.KeyDown, txt_cur_porez_name.KeyDown
        Try
            Dim TextBox_SENDER As TextBox = CType(sender, TextBox)
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                SelectNextControl(ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                SelectNextControl(ActiveControl, False, True, True, True)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("365721005" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Got-focus and lost-focus styling are both delegated to mod_GUI_MAIN, so the two name boxes
    ''' look the same as other forms' text boxes.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(sender As Object, e As System.EventArgs) Handles _
       txt_cur_porez_name.GotFocus, txt_new_porez_name.GotFocus
        Try
            Dim TextBox_SENDER As TextBox = CType(sender, TextBox)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(TextBox_SENDER)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("365721006" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_LostFocus(sender As Object, e As System.EventArgs) Handles _
     txt_cur_porez_name.LostFocus, txt_new_porez_name.LostFocus
        Try
            Dim TextBox_SENDER As TextBox = CType(sender, TextBox)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(TextBox_SENDER)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("365721007" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

#Region "BUTTON CLICK EVENTS"

    Private Sub btn_cur_porez_select_Click(sender As System.Object, e As System.EventArgs) Handles btn_cur_porez_select.Click
        Try
            StartOptions_SELECT_GRUPA_PDV_TRENUTNA()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("365721008" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub btn_new_porez_select_Click(sender As System.Object, e As System.EventArgs) Handles btn_new_porez_select.Click
        Try
            StartOptions_SELECT_GRUPA_PDV_NOVA()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("365721009" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_OK_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_OK.Click
        Try
            StartOptions_PRIHVATI_IZMJENE()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("365721010" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Setting DialogResult on a modally shown form closes it, and the ID fields keep their
    ''' previous values.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            DialogResult = System.Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("365721011" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Fills the "current" side. The group table is loaded only if the cache is still Nothing, then
    ''' passed to a new list dialog set to PDV_GRUPE mode.
    ''' </summary>
    Sub StartOptions_SELECT_GRUPA_PDV_TRENUTNA()

        Try
            If IsNothing(GRUPE_PDV_dtable) = True Then
                GRUPE_PDV_dtable = mod_CONFIGURATION.var_DatabaseObject.DBase_Get_PDV_GRUPA
            End If

            Dim Enum_CurFormSelectListSmall As mod_CONSTANTS.Enum_SelectListSmall = mod_CONSTANTS.Enum_SelectListSmall.PDV_GRUPE
            Dim frm_AutoPorez_LIST_SELECT_SMALL As New ZalnoNor.frm_Pub_LIST_SELECT_SMALL
            frm_AutoPorez_LIST_SELECT_SMALL.enum_CurFormSelectListSmall = Enum_CurFormSelectListSmall
            frm_AutoPorez_LIST_SELECT_SMALL.SetData(GRUPE_PDV_dtable)
            frm_AutoPorez_LIST_SELECT_SMALL.ShowDialog()
            ' Repaints this form and pumps pending messages so the area left by the closed list
            ' dialog is redrawn before processing continues.
            Refresh()
            Application.DoEvents()

            ' Only an OK result copies the picked row. Cancelling the list keeps whatever group
            ' was selected earlier on this side.
            If frm_AutoPorez_LIST_SELECT_SMALL.DialogResult = DialogResult.OK Then
                ' The cells are read from the dialog's selected row and converted implicitly to
                ' String. For example, a gpdv_id_pk value of 4 becomes the text "4" in the ID
                ' label.
                Dim local_item_ID As String = frm_AutoPorez_LIST_SELECT_SMALL.sel_SortByRow.Cells("gpdv_id_pk").Value
                Dim local_item_NAME As String = frm_AutoPorez_LIST_SELECT_SMALL.sel_SortByRow.Cells("gpdv_name").Value
                txt_cur_porez_name.Text = local_item_NAME
                lbl_cur_porez_ID.Text = local_item_ID
            End If
            ' The dialog is disposed only after its selected row has been read, then focus returns
            ' to this side's name box.
            frm_AutoPorez_LIST_SELECT_SMALL.Dispose()
            txt_cur_porez_name.Select()
            txt_cur_porez_name.Focus()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("365721012" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the current-side routine, but the result goes into the "new" label and text
    ''' box. It shares the same cached table.
    ''' </summary>
    Sub StartOptions_SELECT_GRUPA_PDV_NOVA()

        Try
            If IsNothing(GRUPE_PDV_dtable) = True Then
                GRUPE_PDV_dtable = mod_CONFIGURATION.var_DatabaseObject.DBase_Get_PDV_GRUPA
            End If

            Dim Enum_CurFormSelectListSmall As mod_CONSTANTS.Enum_SelectListSmall = mod_CONSTANTS.Enum_SelectListSmall.PDV_GRUPE
            Dim frm_AutoPorez_LIST_SELECT_SMALL As New ZalnoNor.frm_Pub_LIST_SELECT_SMALL
            frm_AutoPorez_LIST_SELECT_SMALL.enum_CurFormSelectListSmall = Enum_CurFormSelectListSmall
            frm_AutoPorez_LIST_SELECT_SMALL.SetData(GRUPE_PDV_dtable)
            frm_AutoPorez_LIST_SELECT_SMALL.ShowDialog()
            Refresh()
            Application.DoEvents()

            If frm_AutoPorez_LIST_SELECT_SMALL.DialogResult = DialogResult.OK Then
                Dim local_item_ID As String = frm_AutoPorez_LIST_SELECT_SMALL.sel_SortByRow.Cells("gpdv_id_pk").Value
                Dim local_item_NAME As String = frm_AutoPorez_LIST_SELECT_SMALL.sel_SortByRow.Cells("gpdv_name").Value
                txt_new_porez_name.Text = local_item_NAME
                lbl_new_porez_ID.Text = local_item_ID
            End If
            frm_AutoPorez_LIST_SELECT_SMALL.Dispose()
            txt_new_porez_name.Select()
            txt_new_porez_name.Focus()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("365721013" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: current group chosen, new group chosen, then the two groups
    ''' differ. Each failure shows an error box and returns without touching the public fields or
    ''' closing the form.
    ''' </summary>
    Sub StartOptions_PRIHVATI_IZMJENE()

        Dim B_pnp_ID As Integer
        Dim D_pnp_ID As Integer

        Dim B_pnp_name As String
        Dim D_pnp_name As String

        Dim ask_text As String

        Dim frm_MSG_BOX As frm_Pub_MESSAGEBOX

        Try
            If lbl_cur_porez_ID.Text = "" Then
                'MSG:
                'Trenutna PDV grupa nije odabrana.
                frm_MSG_BOX = New frm_Pub_MESSAGEBOX(str_frmSirovineAutoPorez_msgErr_CurGroup_Empty, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                frm_MSG_BOX.ShowDialog()
                frm_MSG_BOX.Dispose()
                Exit Sub
            End If

            If lbl_new_porez_ID.Text = "" Then
                'MSG:
                'Nova PDV grupa nije odabrana.
                frm_MSG_BOX = New frm_Pub_MESSAGEBOX(str_frmSirovineAutoPorez_msgErr_NewGroup_Empty, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                frm_MSG_BOX.ShowDialog()
                frm_MSG_BOX.Dispose()
                Exit Sub
            End If

            ' The IDs are compared as label text. For example, "4" and "4" give the
            ' identical-groups error, while "4" and "7" pass.
            If lbl_cur_porez_ID.Text = lbl_new_porez_ID.Text Then
                'MSG:
                'Trenutna i nova PDV grupa su iste!
                frm_MSG_BOX = New frm_Pub_MESSAGEBOX(str_frmSirovineAutoPorez_msgErr_Groups_Identical, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                frm_MSG_BOX.ShowDialog()
                frm_MSG_BOX.Dispose()
                Exit Sub
            End If

            ' Implicit String-to-Integer conversion of the label text, so "7" becomes 7. The names
            ' are copied only for the confirmation text.
            B_pnp_ID = lbl_cur_porez_ID.Text
            D_pnp_ID = lbl_new_porez_ID.Text
            B_pnp_name = txt_cur_porez_name.Text
            D_pnp_name = txt_new_porez_name.Text

            ' The question is assembled from the ask text, the current caption and name followed
            ' by ". ", and the new caption and name followed by ".".
            ask_text = ""
            'MSG:
            'Želite li zamjenu PDV grupa? 
            ask_text = str_frmSirovineAutoPorez_msg_ask_change_PDV
            'MSG:
            'Trenutna PDV grupa:
            ask_text = ask_text & " " & str_frmSirovineAutoPorez_msg_ask_cur_PDV & " " & B_pnp_name & ". "
            'MSG:
            'Nova PDV grupa:
            ask_text = ask_text & " " & str_frmSirovineAutoPorez_msg_ask_new_PDV & " " & D_pnp_name & "."
            'ShowMSGBoxQuestion
            frm_MSG_BOX = New frm_Pub_MESSAGEBOX(ask_text, mod_CONSTANTS.Enum_MessageBox.MSG_QUESTION)
            frm_MSG_BOX.ShowDialog()
            ' Any answer other than OK disposes the box and leaves this form open with its
            ' selections unchanged.
            If frm_MSG_BOX.DialogResult <> System.Windows.Forms.DialogResult.OK Then
                frm_MSG_BOX.Dispose()
                Exit Sub
            End If
            frm_MSG_BOX.Dispose()

            ' Both ID fields are set before DialogResult, so the caller sees them as soon as its
            ' ShowDialog returns OK.
            var_porez_ID_current = B_pnp_ID
            var_porez_ID_new = D_pnp_ID
            DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("365721014" & vbCrLf & ex.ToString)
        End Try

    End Sub

End Class
