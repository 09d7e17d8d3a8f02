''' <summary>
''' A modal dialog that lets the user pick a "current" and a "new" group, either PDV or PNP
''' depending on the mode passed to the constructor, and returns both IDs to the caller. Each pick
''' opens a small shared list picker fed by a DataTable that is loaded from the database on first
''' use and kept for the life of the form. The chosen name goes into a textbox and the ID into a
''' label, so the labels are the only state the accept step reads. Accepting checks that both picks
''' exist and differ, then asks for confirmation. Only after that does it fill var_porez_ID_current
''' and var_porez_ID_new and close with DialogResult.OK. Function keys and on-screen buttons reach
''' the same handlers, and which of them the user sees depends on the program type.
''' </summary>
Public Class frm_Osnovno_ARTIKLI_AUTO_POREZ

    ''' <summary>
    ''' Decides which group family the whole form works on; only GRUPA_PDV and GRUPA_PNP get texts
    ''' in SetAllStaticStrings, and the select handlers treat every value other than GRUPA_PDV as
    ''' PNP.
    ''' </summary>
    Public enum_FormData As Enum_DialogData

    '-----------------
    'PUBLIC DTABLE
    '-----------------
    Private GRUPE_PNP_dtable As DataTable
    ''' <summary>
    ''' Both tables start as Nothing and are filled on the first picker open of their kind; the
    ''' "current" and "new" pickers then share the same table, so the database is queried at most
    ''' once per kind per form instance.
    ''' </summary>
    Private GRUPE_PDV_dtable As DataTable

    ''' <summary>
    ''' Written only at the end of a confirmed accept, just before DialogResult becomes OK; on
    ''' Cancel both fields keep their Integer default of 0, so callers should read them only after
    ''' an OK result.
    ''' </summary>
    Public var_porez_ID_current As Integer
    Public var_porez_ID_new As Integer


    ''' <summary>
    ''' The order matters: enum_FormData must be stored before SetAllStaticStrings runs, because
    ''' that method chooses the captions from it.
    ''' </summary>
    Public Sub New(ByVal ViewData As Enum_DialogData)
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.

            'ODABRANA TABELA
            Me.enum_FormData = ViewData

            'SET SKIN
            Display_GUI()



            'SET ALL STATIC STRINGS
            SetAllStaticStrings()

            'RESET ALL textBoxes and labels
            ResetAllTextBoxesAndLabels()

        Catch ex As Exception
            ' Any failure is logged under its own code and swallowed, so the form can still be
            ' shown partly initialised.
            mod_log_ErrorFileWrite("300821000" + vbNewLine + ex.ToString)
        End Try
    End Sub
    '-----------------------------------------------------------------------------


    Private Sub frm_Osnovno_ListBig_Artikli_AutoPorez_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try


            ' The shortcut keys call the same handlers as the buttons with Nothing arguments; on
            ' PC builds the buttons are hidden, so these keys are the only way to pick, accept or
            ' exit.
            Select Case e.KeyCode

                Case Keys.F4
                    'F4 = Select current group - User Shortcut Key
                    btn_cur_porez_select_Click(Nothing, Nothing)
                ' F6 = Select new group - User Shortcut Key
                Case Keys.F6
                    btn_new_porez_select_Click(Nothing, Nothing)
                Case Keys.F9
                    'F9 = Accept - User Shortcut Key
                    UltraButton_OK_Click(Nothing, Nothing)
                Case Keys.Escape
                    'Escape = Exit - User Shortcut Key
                    UltraButton_Cancel_Click(Nothing, Nothing)

                Case Keys.F10
                    'F10 = OPEN_CALCULATOR - User Shortcut Key
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    'F11 = OPEN_CALENDAR - User Shortcut Key
                    memFrm_Calendar.ShowDialog()

                ' F5, F7 and F8 are caught but have no action here.
                Case Keys.F5

                Case Keys.F7



                Case Keys.F8


            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("300821002" + vbNewLine + ex.ToString)
        End Try
    End Sub
    '-----------------------------------------------------------------------------

    Public Sub SetAllStaticStrings()

        Try


            'OPIS FORME
            lbl_description.Text = str_frmArticlesAutoPorez_Description

            ' With any mode other than these two, the headline, stat labels and F-option labels
            ' keep their designer text.
            Select Case enum_FormData
                Case Enum_DialogData.GRUPA_PDV
                    'HEADLINE
                    Me.Text = str_frmArticlesAutoPorez_Headline_PDV
                    Me.lbl_headline.Text = str_frmArticlesAutoPorez_Headline_PDV

                    'LABELE
                    Me.lbl_cur_porez_stat.Text = str_frmArticlesAutoPorez_lblStat_1_PDV
                    Me.lbl_new_porez_stat.Text = str_frmArticlesAutoPorez_lblStat_2_PDV

                    Me.lbl_F_options_1.Text = str_frmArticlesAutoPorez_F_options_PDV_1
                    Me.lbl_F_options_2.Text = str_frmArticlesAutoPorez_F_options_PDV_2

                Case Enum_DialogData.GRUPA_PNP
                    'HEADLINE
                    Me.Text = str_frmArticlesAutoPorez_Headline_PNP
                    Me.lbl_headline.Text = str_frmArticlesAutoPorez_Headline_PNP

                    'LABELE
                    Me.lbl_cur_porez_stat.Text = str_frmArticlesAutoPorez_lblStat_1_PNP
                    Me.lbl_new_porez_stat.Text = str_frmArticlesAutoPorez_lblStat_2_PNP

                    Me.lbl_F_options_1.Text = str_frmArticlesAutoPorez_F_options_PNP_1
                    Me.lbl_F_options_2.Text = str_frmArticlesAutoPorez_F_options_PNP_2

            End Select


        Catch ex As Exception
            mod_log_ErrorFileWrite("300821003" + vbNewLine + ex.ToString)
        End Try

    End Sub
    '----------------------------------------------------

    Public Sub ResetAllTextBoxesAndLabels()
        ' Clearing the ID labels matters more than clearing the names, because
        ' StartOptions_PRIHVATI_IZMJENE tests the labels for "" to decide whether a group has been
        ' chosen.
        Try

            'Reset all textboxes
            Me.lbl_cur_porez_ID.Text = ""
            Me.txt_cur_porez_name.Text = ""

            Me.lbl_new_porez_ID.Text = ""
            Me.txt_new_porez_name.Text = ""

        Catch ex As Exception
            mod_log_ErrorFileWrite("300821004" + vbNewLine + ex.ToString)
        End Try
    End Sub
    '----------------------------------------------------

    Private Sub Display_GUI()
        Try

            'GUI SKIN
            Me.BackColor = ObjSkin_FORMS.Form_BackColor


            'LABELS, TEXTBOXES AND BUTTONS SKIN
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)

            SET_GUI_FORMS_LABEL_STATIC(lbl_cur_porez_stat)
            SET_GUI_FORMS_LABEL_STATIC(lbl_new_porez_stat)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)


            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_cur_porez_name)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_new_porez_name)

            SET_GUI_FORMS_ULTRA_BUTTON(btn_cur_porez_select)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_new_porez_select)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)


            ' PC builds hide all four buttons and show the shortcut hints in the two labels; every
            ' other program type shows the buttons and hides the labels, so exactly one of the two
            ' is visible.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                'PC
                'SKRIVANJE UltraButtons ----------------------------------
                Me.btn_cur_porez_select.Visible = False
                Me.btn_new_porez_select.Visible = False

                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False

                'shortcuti se ispisuju na labelima
                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True
                '---------------------------------------------------------
            Else
                'POS_MINIMAL
                'POS_STANDARD
                'POS_ADVANCE

                'SKRIVANJE UltraButtons ----------------------------------
                Me.btn_cur_porez_select.Visible = True
                Me.btn_new_porez_select.Visible = True

                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True

                'shortcuti se ispisuju na UltraButtonima
                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False
                '---------------------------------------------------------
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("300821005" + vbNewLine + ex.ToString)
        End Try
    End Sub
    '--------------------------------------------------------------------


    Private Sub txt_All_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_cur_porez_name.KeyDown, txt_new_porez_name.KeyDown
        Try


            Dim current_tb As TextBox = CType(sender, TextBox)


            ' SelectNextControl is called with forward, tab-stop-only, nested and wrap flags, so
            ' Enter or Down moves to the next tab stop and Up to the previous one, wrapping at
            ' either end of the tab order.
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("300821007" + vbNewLine + ex.ToString)
        End Try
    End Sub
    '-----------------------------------------------------------------------------

    Private Sub txt_ALL_GotFocus(sender As Object, e As EventArgs) Handles txt_cur_porez_name.GotFocus, txt_new_porez_name.GotFocus
        Try


            Dim curTextbox As TextBox = CType(sender, TextBox)
            ' Pairs with the LostFocus handler below so that the focused textbox always carries
            ' the focused skin and the other one the unfocused skin.
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(curTextbox)

        Catch ex As Exception
            mod_log_ErrorFileWrite("300821008" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_LostFocus(sender As Object, e As EventArgs) Handles txt_cur_porez_name.LostFocus, txt_new_porez_name.LostFocus
        Try


            Dim curTextbox As TextBox = CType(sender, TextBox)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(curTextbox)


        Catch ex As Exception
            mod_log_ErrorFileWrite("300821009" + vbNewLine + ex.ToString)
        End Try
    End Sub
    '---------------------------------------------------------------------

    Private Sub btn_cur_porez_select_Click(sender As Object, e As EventArgs) Handles btn_cur_porez_select.Click
        Try

            ' Picks the PDV picker only for GRUPA_PDV; every other mode opens the PNP picker.
            If enum_FormData = Enum_DialogData.GRUPA_PDV Then
                StartOptions_SELECT_GRUPA_PDV_TRENUTNA()
            Else
                StartOptions_SELECT_GRUPA_PNP_TRENUTNA()
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("300821010" + vbNewLine + ex.ToString)
        End Try
    End Sub
    '---------------------------------------------------------------------------

    Private Sub btn_new_porez_select_Click(sender As Object, e As EventArgs) Handles btn_new_porez_select.Click
        Try

            If enum_FormData = Enum_DialogData.GRUPA_PDV Then
                StartOptions_SELECT_GRUPA_PDV_NOVA()
            Else
                StartOptions_SELECT_GRUPA_PNP_NOVA()
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("300821011" + vbNewLine + ex.ToString)
        End Try
    End Sub
    '---------------------------------------------------------------------------

    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click
        Try

            StartOptions_PRIHVATI_IZMJENE()

        Catch ex As Exception
            mod_log_ErrorFileWrite("300821012" + vbNewLine + ex.ToString)
        End Try
    End Sub
    '--------------------------------------------------------------------------

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try

            ' Setting DialogResult on a modal form closes it; var_porez_ID_current and
            ' var_porez_ID_new are left untouched.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_log_ErrorFileWrite("300821013" + vbNewLine + ex.ToString)
        End Try
    End Sub
    '--------------------------------------------------------------------------

    Public Sub StartOptions_SELECT_GRUPA_PDV_TRENUTNA()

        Try

            ' Lazy load shared with StartOptions_SELECT_GRUPA_PDV_NOVA; a table loaded here is
            ' reused there without another query.
            If GRUPE_PDV_dtable Is Nothing Then
                GRUPE_PDV_dtable = var_DatabaseObject.DBase_Get_PDV_GRUPA()
            End If

            Dim frmSelect As New frm_Pub_LIST_SELECT_SMALL

            ' The list mode must be set before SetData so the picker knows the table holds PDV
            ' groups.
            frmSelect.enum_CurFormSelectListSmall = Enum_SelectListSmall.PDV_GRUPE
            frmSelect.SetData(GRUPE_PDV_dtable)
            frmSelect.ShowDialog()

            'NECE GA FOCUSIRAT
            'POPRAVKA za Focus - forma opet updatea listu sljedeci put kad se otvori
            Me.Refresh()
            Windows.Forms.Application.DoEvents()

            If frmSelect.DialogResult = Windows.Forms.DialogResult.OK Then

                ' The ID is kept as text in the label, and StartOptions_PRIHVATI_IZMJENE converts
                ' it back to Integer, so the label must hold only the ID digits.
                Dim ID As String = CType(frmSelect.sel_SortByRow.Cells("gpdv_id_pk").Value, String)
                Dim name As String = CType(frmSelect.sel_SortByRow.Cells("gpdv_name").Value, String)

                'SET selected group
                Me.txt_cur_porez_name.Text = name
                Me.lbl_cur_porez_ID.Text = ID


            End If
            ' Disposed only after sel_SortByRow has been read; moving this line above the OK
            ' branch would read a disposed form's row.
            frmSelect.Dispose()

            'TRIGGERS LOSTFOCUS EVENT
            Me.txt_cur_porez_name.Select()
            Me.txt_cur_porez_name.Focus()

        Catch ex As Exception
            mod_log_ErrorFileWrite("300821014" + vbNewLine + ex.ToString)
        End Try
    End Sub
    '--------------------------------------------------------------------------

    Public Sub StartOptions_SELECT_GRUPA_PDV_NOVA()

        Try


            ' Same lazy load as in the "current" picker; whichever picker opens first fills the
            ' table for both.
            If GRUPE_PDV_dtable Is Nothing Then
                GRUPE_PDV_dtable = var_DatabaseObject.DBase_Get_PDV_GRUPA()
            End If


            Dim frmSelect As New frm_Pub_LIST_SELECT_SMALL

            frmSelect.enum_CurFormSelectListSmall = Enum_SelectListSmall.PDV_GRUPE
            frmSelect.SetData(GRUPE_PDV_dtable)
            frmSelect.ShowDialog()

            'NECE GA FOCUSIRAT
            'POPRAVKA za Focus - forma opet updatea listu sljedeci put kad se otvori
            Me.Refresh()
            Windows.Forms.Application.DoEvents()

            If frmSelect.DialogResult = Windows.Forms.DialogResult.OK Then

                ' Same reading as the "current" picker, but the result goes to the "new" textbox
                ' and label, which is the pair PRIHVATI_IZMJENE reads as the target group.
                Dim ID As String = CType(frmSelect.sel_SortByRow.Cells("gpdv_id_pk").Value, String)
                Dim name As String = CType(frmSelect.sel_SortByRow.Cells("gpdv_name").Value, String)

                'SET selected group
                Me.txt_new_porez_name.Text = name
                Me.lbl_new_porez_ID.Text = ID


            End If
            frmSelect.Dispose()

            'TRIGGERS LOSTFOCUS EVENT
            Me.txt_new_porez_name.Select()
            Me.txt_new_porez_name.Focus()

        Catch ex As Exception
            mod_log_ErrorFileWrite("300821015" + vbNewLine + ex.ToString)
        End Try
    End Sub
    '--------------------------------------------------------------------------

    '-----------------------------------------------------------------------------

    Public Sub StartOptions_SELECT_GRUPA_PNP_TRENUTNA()

        Try


            ' PNP groups use their own cached table, separate from the PDV one, so switching modes
            ' never mixes the two lists.
            If GRUPE_PNP_dtable Is Nothing Then
                GRUPE_PNP_dtable = var_DatabaseObject.DBase_Get_PNP_GRUPA()
            End If


            Dim frmSelect As New frm_Pub_LIST_SELECT_SMALL

            frmSelect.enum_CurFormSelectListSmall = Enum_SelectListSmall.PNP_GRUPE
            frmSelect.SetData(GRUPE_PNP_dtable)
            frmSelect.ShowDialog()

            'NECE GA FOCUSIRAT
            'POPRAVKA za Focus - forma opet updatea listu sljedeci put kad se otvori
            Me.Refresh()
            Windows.Forms.Application.DoEvents()

            If frmSelect.DialogResult = Windows.Forms.DialogResult.OK Then

                ' PNP cells are read through the conversion helpers instead of CType; the integer
                ' ID is stored as a String so it fits the label like the PDV IDs do.
                Dim ID As String = mod_convert_data_DB_To_APP_Get_INTEGER(frmSelect.sel_SortByRow.Cells("gpnp_id_pk").Value)
                Dim name As String = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_SortByRow.Cells("gpnp_name").Value)
                Dim postotak As Double = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_SortByRow.Cells("gpnp_postotak").Value)

                'SET selected group
                Me.txt_cur_porez_name.Text = name
                Me.lbl_cur_porez_ID.Text = ID


            End If
            frmSelect.Dispose()

            'TRIGGERS LOSTFOCUS EVENT
            Me.txt_cur_porez_name.Select()
            Me.txt_cur_porez_name.Focus()

        Catch ex As Exception
            mod_log_ErrorFileWrite("300821016" + vbNewLine + ex.ToString)
        End Try
    End Sub
    '--------------------------------------------------------------------------

    Public Sub StartOptions_SELECT_GRUPA_PNP_NOVA()

        Try


            If GRUPE_PNP_dtable Is Nothing Then
                GRUPE_PNP_dtable = var_DatabaseObject.DBase_Get_PNP_GRUPA()
            End If


            Dim frmSelect As New frm_Pub_LIST_SELECT_SMALL

            frmSelect.enum_CurFormSelectListSmall = Enum_SelectListSmall.PNP_GRUPE
            frmSelect.SetData(GRUPE_PNP_dtable)
            frmSelect.ShowDialog()

            'NECE GA FOCUSIRAT
            'POPRAVKA za Focus - forma opet updatea listu sljedeci put kad se otvori
            Me.Refresh()
            Windows.Forms.Application.DoEvents()

            If frmSelect.DialogResult = Windows.Forms.DialogResult.OK Then

                ' Fills the "new" pair from the PNP picker, the same way the "current" pair is
                ' filled above.
                Dim ID As String = mod_convert_data_DB_To_APP_Get_INTEGER(frmSelect.sel_SortByRow.Cells("gpnp_id_pk").Value)
                Dim name As String = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_SortByRow.Cells("gpnp_name").Value)
                Dim postotak As Double = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_SortByRow.Cells("gpnp_postotak").Value)

                'SET selected group
                Me.txt_new_porez_name.Text = name
                Me.lbl_new_porez_ID.Text = ID


            End If
            frmSelect.Dispose()

            'TRIGGERS LOSTFOCUS EVENT
            Me.txt_new_porez_name.Select()
            Me.txt_new_porez_name.Focus()

        Catch ex As Exception
            mod_log_ErrorFileWrite("300821017" + vbNewLine + ex.ToString)
        End Try
    End Sub
    '--------------------------------------------------------------------------

    Public Sub StartOptions_PRIHVATI_IZMJENE()

        Try
            ' Checks run in a fixed order, current empty, then new empty, then identical, and each
            ' one shows its own error and leaves the dialog open.
            If Me.lbl_cur_porez_ID.Text = "" Then
                'NEMA TRENUTNE GRUPE
                Dim frm As New frm_Pub_MESSAGEBOX(str_frmArticlesAutoPorez_msgErr_CurGroup_Empty, Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
                Exit Sub
            End If

            If Me.lbl_new_porez_ID.Text = "" Then
                'NEMA NOVE GRUPE
                Dim frm As New frm_Pub_MESSAGEBOX(str_frmArticlesAutoPorez_msgErr_NewGroup_Empty, Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
                Exit Sub
            End If

            ' Compares the label texts, so two picks with the same ID text count as the same
            ' group; for example, 3 and 3 are rejected while 3 and 4 pass.
            If Me.lbl_cur_porez_ID.Text = Me.lbl_new_porez_ID.Text Then
                'ISTE GRUPE
                Dim frm As New frm_Pub_MESSAGEBOX(str_frmArticlesAutoPorez_msgErr_Groups_Identical, Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
                Exit Sub
            End If


            'SET VALUES
            Dim trenutna As Integer = Me.lbl_cur_porez_ID.Text
            Dim novi As Integer = Me.lbl_new_porez_ID.Text

            Dim trenutna_txt As String = Me.txt_cur_porez_name.Text
            Dim novi_txt As String = Me.txt_new_porez_name.Text

            ' Stays "" for any mode other than PDV or PNP, so the confirmation box would then show
            ' an empty question.
            Dim myStr As String = ""

            'CONFIRMATION MESSAGE
            Select Case enum_FormData
                Case Enum_DialogData.GRUPA_PDV
                    myStr = str_frmArticlesAutoPorez_msg_ask_change_PDV
                    myStr &= " " & str_frmArticlesAutoPorez_msg_ask_cur_PDV & " " & trenutna_txt & ". "
                    myStr &= " " & str_frmArticlesAutoPorez_msg_ask_new_PDV & " " & novi_txt & "."
                Case Enum_DialogData.GRUPA_PNP
                    myStr = str_frmArticlesAutoPorez_msg_ask_change_PNP
                    myStr &= " " & str_frmArticlesAutoPorez_msg_ask_cur_PNP & " " & trenutna_txt & ". "
                    myStr &= " " & str_frmArticlesAutoPorez_msg_ask_new_PNP & " " & novi_txt & "."
            End Select

            'SHOW MSG
            Dim var_new_msg As New frm_Pub_MESSAGEBOX(myStr, Enum_MessageBox.MSG_QUESTION)
            var_new_msg.ShowDialog()

            'IF NOT OK RET
            If var_new_msg.DialogResult <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If


            ' The fields are filled before DialogResult is set, because setting DialogResult ends
            ' ShowDialog and the caller reads them right after.
            Me.var_porez_ID_current = trenutna
            Me.var_porez_ID_new = novi

            Me.DialogResult = Windows.Forms.DialogResult.OK


        Catch ex As Exception
            mod_log_ErrorFileWrite("300821018" + vbNewLine + ex.ToString)
        End Try
    End Sub
    '--------------------------------------------------------------------------

End Class
