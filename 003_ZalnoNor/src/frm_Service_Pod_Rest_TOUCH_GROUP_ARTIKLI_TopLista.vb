' Shows and edits a settings object holding an on/off flag, an article count (Broj_Artikala) and
' an order index (Redoslijed_Index). The caller hands in the current object through
' InitCurrentConfig, which fills a label for the read-only view and a textbox for the edit view of
' each value. Load opens the read-only view; F6 or the Izmjena button switches to edit. F9 or the
' OK button reads the controls back into a new object, stores it in the global config and a
' serialized file, redisplays it and returns to read-only. Count and order values come from pick
' lists in frm_Pub_LIST_SELECT_SMALL, built once and cached in two DataTable fields. On the PC
' program type the touch buttons are hidden and keys shown in lbl_F_options drive the form.
Option Strict Off
Option Explicit On

Public Class frm_Service_Pod_Rest_TOUCH_GROUP_ARTIKLI_TopLista

    ''' <summary>
    ''' Object last passed to InitCurrentConfig or rebuilt by OK. It is only read for display;
    ''' GetNewInsertedConfig builds its result from the controls, not from this field.
    ''' </summary>
    Private v_CurObj As cls_settings_touch_grupe_top_lista

    ''' <summary>
    ''' Set only by setView_READONLY_MODE and setView_START_EDIT_MODE. The form KeyDown handler
    ''' reads it so F6 acts only in the read-only view and F9 only in the edit view.
    ''' </summary>
    Public enum_FormMode As Enum_DialogMode
    ''' <summary>
    ''' Pick list rows, created on the first select call and reused for the life of the form.
    ''' </summary>
    Private REDOSLIJED_dtable As DataTable
    Private BROJ_ARTIKALA_dtable As DataTable

    ''' <summary>
    ''' Display_GUI runs before SetAllStaticStrings, and the value labels and textboxes are cleared,
    ''' so the form shows empty values until InitCurrentConfig is called.
    ''' </summary>
    Public Sub New()

        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            Display_GUI()
            SetAllStaticStrings()

            lbl_use_da_ne.Text = ""
            lbl_broj_artikala.Text = ""
            lbl_redoslijed.Text = ""
            lbl_redoslijed_index.Text = ""
            txt_use_da_ne.Text = ""
            txt_broj_artikala.Text = ""
            txt_redoslijed.Text = ""
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096000" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Every opening starts in the read-only view, whatever mode the caller set.
    ''' </summary>
    Private Sub frm_Service_Podesavanje_TopLista_TouchGroup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            setView_READONLY_MODE()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Escape sets DialogResult to Cancel, which closes a modal dialog without saving. F6 and F9
    ''' call the button handlers with Nothing, which is fine because neither reads sender or e.
    ''' </summary>
    Private Sub frm_Service_Podesavanje_TopLista_TouchGroup_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F6 Then
                If Me.enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                    UltraButton_Izmjena_Click(Nothing, Nothing)
                End If
            ElseIf e.KeyCode = Keys.F9 Then
                If Me.enum_FormMode = Enum_DialogMode.VIEW_EDIT Then
                    UltraButton_OK_Click(Nothing, Nothing)
                End If
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Captions come from shared string values. lbl_F_options starts with the read-only key hint;
    ''' the view methods and the focus handler swap it later.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try


            Me.Text = frm_TopListTouchGr_Caption
            lbl_main.Text = frm_TopListTouchGr_Lbl_Main
            lbl_description.Text = frm_TopListTouchGr_Lbl_Description
            lbl_stat_1.Text = frm_TopListTouchGr_Lbl_stat_1
            lbl_stat_2.Text = frm_TopListTouchGr_Lbl_stat_2
            lbl_stat_3.Text = frm_TopListTouchGr_Lbl_stat_3
            lbl_F_options.Text = frm_TopListTouchGr_Foption_READONLY

            UltraButton_Use_DA.Text = str_Btn_DA
            UltraButton_Use_NE.Text = str_Btn_NE
            UltraButton_Izmjena.Text = str_Btn_IZMJENA


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills both the label and the textbox of each setting, so switching views needs no refill.
    ''' Example: Redoslijed_Index 3 puts "3" in lbl_redoslijed_index and str_SortBy_CIJENA in both
    ''' order fields, while 0 or 5 leaves the names blank. Only lbl_redoslijed_index keeps the
    ''' number.
    ''' </summary>
    Public Sub InitCurrentConfig(InObj As cls_settings_touch_grupe_top_lista)
        Try
            v_CurObj = InObj

            ' The textbox holds the short str_Btn_D/str_Btn_N form that GetNewInsertedConfig
            ' tests. The label shows the long form, coloured with the skin's OK or error colour.
            If v_CurObj.Use_TopArtikliTouchGroup = True Then
                txt_use_da_ne.Text = str_Btn_D
                lbl_use_da_ne.Text = str_Btn_DA
                lbl_use_da_ne.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            Else

                txt_use_da_ne.Text = str_Btn_N
                lbl_use_da_ne.Text = str_Btn_NE
                lbl_use_da_ne.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If

            ' The count is shown as stored, even if it is not one of the pick list values.
            lbl_broj_artikala.Text = CStr(v_CurObj.Broj_Artikala)
            txt_broj_artikala.Text = CStr(v_CurObj.Broj_Artikala)

            lbl_redoslijed_index.Text = CStr(v_CurObj.Redoslijed_Index)
            ' Cases 1 to 4 must match the rows built in CreateRedoslijedDataTable.
            Select Case v_CurObj.Redoslijed_Index
                Case 1
                    lbl_redoslijed.Text = str_SortBy_SIFRA
                    txt_redoslijed.Text = str_SortBy_SIFRA
                Case 2
                    lbl_redoslijed.Text = str_SortBy_NAZIV
                    txt_redoslijed.Text = str_SortBy_NAZIV
                Case 3
                    lbl_redoslijed.Text = str_SortBy_CIJENA
                    txt_redoslijed.Text = str_SortBy_CIJENA
                Case 4
                    lbl_redoslijed.Text = str_SortBy_PRODAJA
                    txt_redoslijed.Text = str_SortBy_PRODAJA
                Case Else
                    lbl_redoslijed.Text = ""
                    txt_redoslijed.Text = ""
                    'no select
            End Select


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a fresh object from the edit controls. The flag is True only when the textbox text
    ''' equals str_Btn_D exactly. The order comes from lbl_redoslijed_index, because txt_redoslijed
    ''' holds the display name, not the number. If an exception occurs, the error is logged and the
    ''' partly filled object is still returned.
    ''' </summary>
    Public Function GetNewInsertedConfig() As cls_settings_touch_grupe_top_lista
        Dim mObj As New cls_settings_touch_grupe_top_lista
        Try
            If txt_use_da_ne.Text = str_Btn_D Then
                mObj.Use_TopArtikliTouchGroup = True
            Else
                mObj.Use_TopArtikliTouchGroup = False
            End If

            mObj.Broj_Artikala = mod_convert_data_STRING_To_INTEGER(txt_broj_artikala.Text.Trim)
            mObj.Redoslijed_Index = mod_convert_data_STRING_To_INTEGER(lbl_redoslijed_index.Text.Trim)

            Return mObj
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096005" & vbNewLine & ex.ToString)
            Return mObj
        End Try

    End Function

    ''' <summary>
    ''' Opens the order pick list as a modal dialog. On OK the chosen row's name goes into the label
    ''' and the textbox, and its index goes into lbl_redoslijed_index, which is the value that gets
    ''' saved. On Cancel all three stay unchanged.
    ''' </summary>
    Public Sub StartOptions_SELECT_REDOSLIJED()
        Try
            If REDOSLIJED_dtable Is Nothing Then
                REDOSLIJED_dtable = CreateRedoslijedDataTable()
            End If

            ' A new list form is made on every call. The cached table is passed in, so the rows
            ' are built only once.
            Dim mFormSelectList As frm_Pub_LIST_SELECT_SMALL = New frm_Pub_LIST_SELECT_SMALL
            mFormSelectList.enum_CurFormSelectListSmall = Enum_SelectListSmall.TOP_LISTA_TOUCH_ARTIKALA_REDOSLIJED
            mFormSelectList.SetData(REDOSLIJED_dtable)
            mFormSelectList.ShowDialog()

            If mFormSelectList.DialogResult = Windows.Forms.DialogResult.OK Then
                'nova vrijednost
                lbl_redoslijed.Text = mFormSelectList.sel_SortByRow.Cells("RedoslijedName").Value
                txt_redoslijed.Text = mFormSelectList.sel_SortByRow.Cells("RedoslijedName").Value

                lbl_redoslijed_index.Text = mFormSelectList.sel_SortByRow.Cells("RedoslijedIndex").Value

            End If
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' after its selection has been read.
            mFormSelectList.Dispose()


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the order picker, but only BrArt_Number is copied. It goes to both count
    ''' fields, and GetNewInsertedConfig later parses it from the textbox.
    ''' </summary>
    Public Sub StartOptions_SELECT_BROJ_ARTIKALA()
        Try
            If BROJ_ARTIKALA_dtable Is Nothing Then
                BROJ_ARTIKALA_dtable = CreateBrojArtikalaDataTable()
            End If

            Dim mFormSelectList As frm_Pub_LIST_SELECT_SMALL = New frm_Pub_LIST_SELECT_SMALL
            mFormSelectList.enum_CurFormSelectListSmall = Enum_SelectListSmall.TOP_LISTA_TOUCH_ARTIKALA_BROJ
            mFormSelectList.SetData(BROJ_ARTIKALA_dtable)
            mFormSelectList.ShowDialog()

            If mFormSelectList.DialogResult = Windows.Forms.DialogResult.OK Then
                'nova vrijednost
                lbl_broj_artikala.Text = mFormSelectList.sel_SortByRow.Cells("BrArt_Number").Value
                txt_broj_artikala.Text = mFormSelectList.sel_SortByRow.Cells("BrArt_Number").Value

            End If
            mFormSelectList.Dispose()


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The RedoslijedIndex values 1 to 4 are what Redoslijed_Index stores and what the Select Case
    ''' in InitCurrentConfig maps back to names. Keep the two in step.
    ''' </summary>
    Public Function CreateRedoslijedDataTable() As DataTable
        Dim mTbl As DataTable
        mTbl = New DataTable
        mTbl.Columns.Add("RedoslijedIndex", Type.GetType("System.Int32"))
        mTbl.Columns.Add("RedoslijedName", Type.GetType("System.String"))

        mTbl.Rows.Add(1, str_SortBy_SIFRA)
        mTbl.Rows.Add(2, str_SortBy_NAZIV)
        mTbl.Rows.Add(3, str_SortBy_CIJENA)
        mTbl.Rows.Add(4, str_SortBy_PRODAJA)

        Return mTbl
    End Function

    ''' <summary>
    ''' Seven allowed counts from 30 to 50. BrArt_Index is only the row number. Example: picking the
    ''' fourth row puts 40 in both count fields, saved as Broj_Artikala 40.
    ''' </summary>
    Public Function CreateBrojArtikalaDataTable() As DataTable
        Dim mTbl As DataTable
        mTbl = New DataTable
        mTbl.Columns.Add("BrArt_Index", Type.GetType("System.Int32"))
        mTbl.Columns.Add("BrArt_Number", Type.GetType("System.Int32"))

        mTbl.Rows.Add(1, 30)
        mTbl.Rows.Add(2, 32)
        mTbl.Rows.Add(3, 36)
        mTbl.Rows.Add(4, 40)
        mTbl.Rows.Add(5, 44)
        mTbl.Rows.Add(6, 48)
        mTbl.Rows.Add(7, 50)

        Return mTbl
    End Function

    ''' <summary>
    ''' Replaces the global varConfig_TOP_ARTIKLI_TOUCH_GROUP with a new object read from the
    ''' controls, then serializes that same object to a file in app_directory. Exceptions are logged
    ''' and not rethrown.
    ''' </summary>
    Public Sub SaveNewConfigParams()
        Try
            'snimimo objekt i u globalni objekt
            varConfig_TOP_ARTIKLI_TOUCH_GROUP = Me.GetNewInsertedConfig
            modFile_SaveObject_Serialized(varConfig_TOP_ARTIKLI_TOUCH_GROUP, app_directory & "\" & str_CONFIG_FILE_NAME_TopArtikliTouchGroup)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096010" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Applies the skin colours and styles to every label, textbox and button. Textboxes start with
    ''' the lost-focus style.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)

            SET_GUI_FORMS_LABEL_MAIN(lbl_use_da_ne)
            SET_GUI_FORMS_LABEL_MAIN(lbl_broj_artikala)
            SET_GUI_FORMS_LABEL_MAIN(lbl_redoslijed)
            SET_GUI_FORMS_LABEL_MAIN(lbl_redoslijed_index)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)


            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_use_da_ne)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_broj_artikala)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_redoslijed)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Use_DA)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Use_NE)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_BrArtikala)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)


            ' PC type hides every touch button and shows the key hint label. Other types do the
            ' reverse. The setView methods then narrow which buttons are visible.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                UltraButton_Use_DA.Visible = False
                UltraButton_Use_NE.Visible = False
                UltraButton_Izmjena.Visible = False
                UltraButton_Select_Redoslijed.Visible = False
                UltraButton_Select_BrArtikala.Visible = False

                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                lbl_F_options.Visible = True

            Else

                UltraButton_Use_DA.Visible = True
                UltraButton_Use_NE.Visible = True
                UltraButton_Izmjena.Visible = True
                UltraButton_Select_Redoslijed.Visible = True
                UltraButton_Select_BrArtikala.Visible = True

                UltraButton_Keyboard.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                lbl_F_options.Visible = False

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Read-only view shows the labels and hides the textboxes. On touch types only Izmjena and
    ''' Cancel stay visible. Focus goes to a label so no textbox keeps keyboard input.
    ''' </summary>
    Public Sub setView_READONLY_MODE()
        Try

            enum_FormMode = Enum_DialogMode.VIEW_READONLY

            lbl_use_da_ne.Visible = True
            lbl_broj_artikala.Visible = True
            lbl_redoslijed.Visible = True


            txt_use_da_ne.Visible = False
            txt_broj_artikala.Visible = False
            txt_redoslijed.Visible = False

            ' Nothing to change on PC, because Display_GUI has already hidden every button there.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then 'desktop

            Else
                UltraButton_Use_DA.Visible = False
                UltraButton_Use_NE.Visible = False

                UltraButton_Select_Redoslijed.Visible = False
                UltraButton_Select_BrArtikala.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Izmjena.Visible = True

                UltraButton_Cancel.Visible = True

            End If
            lbl_F_options.Text = frm_TopListTouchGr_Foption_READONLY


            lbl_use_da_ne.Select()
            lbl_use_da_ne.Focus()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the read-only view: textboxes shown, labels hidden, and on touch types Izmjena is
    ''' swapped for OK and the edit buttons. Focusing txt_use_da_ne fires its GotFocus handler,
    ''' which sets the key hint and keyboard button for that field.
    ''' </summary>
    Public Sub setView_START_EDIT_MODE()
        Try
            enum_FormMode = Enum_DialogMode.VIEW_EDIT

            lbl_use_da_ne.Visible = False
            lbl_broj_artikala.Visible = False
            lbl_redoslijed.Visible = False

            txt_use_da_ne.Visible = True
            txt_broj_artikala.Visible = True
            txt_redoslijed.Visible = True

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

            Else
                UltraButton_Use_DA.Visible = True
                UltraButton_Use_NE.Visible = True

                UltraButton_Select_Redoslijed.Visible = True
                UltraButton_Select_BrArtikala.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Izmjena.Visible = False

                UltraButton_Cancel.Visible = True

            End If
            lbl_F_options.Text = frm_TopListTouchGr_Foption_EDIT


            txt_use_da_ne.Select()
            txt_use_da_ne.Focus()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Enter and Down move forward and Up moves back through the tab order, wrapping at the ends.
    ''' F4 opens a pick list only for the count and order textboxes. The match is on control Name
    ''' strings, so renaming a control stops its case from matching.
    ''' </summary>
    Private Sub txt_All_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_use_da_ne.KeyDown, txt_broj_artikala.KeyDown, txt_redoslijed.KeyDown
        Try
            Dim txt_Current As TextBox
            txt_Current = CType(sender, TextBox)

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

            ElseIf e.KeyCode = Keys.F4 Then


                Select Case txt_Current.Name
                    Case "txt_broj_artikala"
                        StartOptions_SELECT_BROJ_ARTIKALA()

                    Case "txt_redoslijed"
                        StartOptions_SELECT_REDOSLIJED()

                End Select
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Tapping a textbox opens its pick list only on touch types; on PC the same lists open with
    ''' F4. A tap on txt_use_da_ne matches no case and does nothing.
    ''' </summary>
    Private Sub txt_ALL_Click(sender As Object, e As EventArgs) Handles txt_use_da_ne.Click, txt_broj_artikala.Click, txt_redoslijed.Click
        Try


            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Exit Sub
            End If

            Dim txt_Current As TextBox
            txt_Current = CType(sender, TextBox)

            Select Case txt_Current.Name
                Case "txt_redoslijed"
                    StartOptions_SELECT_REDOSLIJED()

                Case "txt_broj_artikala"
                    StartOptions_SELECT_BROJ_ARTIKALA()

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the focused style, then updates the hint. On touch types the keyboard button is
    ''' hidden for all three fields. The hint shows the plain edit keys for the flag field and the
    ''' edit-with-select keys for the two pick list fields.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(sender As Object, e As EventArgs) Handles txt_use_da_ne.GotFocus, _
        txt_broj_artikala.GotFocus, _
        txt_redoslijed.GotFocus
        Try
            Dim txt_Current As TextBox
            txt_Current = CType(sender, TextBox)
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(txt_Current)

            Select Case txt_Current.Name
                Case "txt_use_da_ne"
                    If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = False
                    End If
                    lbl_F_options.Text = frm_TopListTouchGr_Foption_EDIT

                Case "txt_redoslijed" 'choose
                    If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = False
                    End If
                    lbl_F_options.Text = frm_TopListTouchGr_Foption_EDIT_WITH_SELECT

                Case "txt_broj_artikala"
                    If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = False
                    End If
                    lbl_F_options.Text = frm_TopListTouchGr_Foption_EDIT_WITH_SELECT

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the style that Display_GUI gave the textboxes at start.
    ''' </summary>
    Private Sub txt_ALL_LostFocus(sender As Object, e As EventArgs) Handles txt_use_da_ne.LostFocus, _
        txt_broj_artikala.LostFocus, _
        txt_redoslijed.LostFocus
        Try
            Dim txt_Current As TextBox
            txt_Current = CType(sender, TextBox)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_Current)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The typed character is upper-cased and compared with str_D and str_N. Any other printable
    ''' key sets str_N, while control keys such as Backspace or Enter leave the text alone.
    ''' e.Handled is not set, so the TextChanged handler finally normalizes the text.
    ''' </summary>
    Private Sub txt_DA_NE_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_use_da_ne.KeyPress
        Try
            Dim txt_Current As TextBox
            txt_Current = CType(sender, TextBox)


            Select Case Char.ToUpper(e.KeyChar)
                Case str_D
                    txt_Current.Text = str_D
                Case str_N
                    txt_Current.Text = str_N

                Case Else
                    If Char.IsControl(e.KeyChar) Then
                        'move allong
                    Else
                        txt_Current.Text = str_N
                    End If

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096017" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Any text other than str_D or str_N, ignoring case and including empty text, becomes str_N.
    ''' The assignment raises TextChanged once more, but then the text already matches and setting
    ''' the same value ends the chain.
    ''' </summary>
    Private Sub txt_DA_NE_TextChanged(sender As Object, e As EventArgs) Handles txt_use_da_ne.TextChanged
        Try
            Dim txt_Current As TextBox
            txt_Current = CType(sender, TextBox)

            Select Case txt_Current.Text.ToUpper
                Case str_D
                    txt_Current.Text = str_D
                Case str_N
                    txt_Current.Text = str_N
                Case Else
                    txt_Current.Text = str_N
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096018" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Builds the new object, saves it (SaveNewConfigParams calls GetNewInsertedConfig again, so
    ''' the global and v_CurObj are separate objects with equal values) and redisplays it. Only then
    ''' does it return to the read-only view.
    ''' </summary>
    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click
        Try
            v_CurObj = Me.GetNewInsertedConfig

            SaveNewConfigParams()
            InitCurrentConfig(v_CurObj)


            ' The form is disabled and repainted before the one-second pause so the disabled state
            ' is visible. DoEvents lets the pending paint run first, because Sleep blocks the UI
            ' thread.
            Me.Enabled = False
            Me.Refresh()
            Application.DoEvents()
            System.Threading.Thread.Sleep(1000)


            setView_READONLY_MODE()

            Me.Enabled = True
            Me.Refresh()
            Application.DoEvents()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the dialog without saving. Values already saved by an earlier OK stay saved.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096020" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same disable, repaint and pause sequence as OK, then the edit view is shown.
    ''' </summary>
    Private Sub UltraButton_Izmjena_Click(sender As Object, e As EventArgs) Handles UltraButton_Izmjena.Click
        Try

            Me.Enabled = False
            Me.Refresh()
            Application.DoEvents()
            System.Threading.Thread.Sleep(1000)

            setView_START_EDIT_MODE()

            Me.Enabled = True
            Me.Refresh()
            Application.DoEvents()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096021" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same forward move as Enter or Down in a textbox.
    ''' </summary>
    Private Sub UltraButton_down_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096022" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same backward move as Up in a textbox.
    ''' </summary>
    Private Sub UltraButton_up_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096023" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Treats the focused control as a textbox and hands it to the tap handler, which opens the
    ''' pick list for the count or order field. If the active control is not a TextBox, the cast
    ''' throws and the error is logged.
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(sender As Object, e As EventArgs) Handles UltraButton_Keyboard.Click
        Try
            Dim ThisCNTRL As System.Windows.Forms.Control = ActiveControl
            Dim ThisTextBox As System.Windows.Forms.TextBox = CType(ThisCNTRL, System.Windows.Forms.TextBox)
            txt_ALL_Click(ThisTextBox, Nothing)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096024" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shared handler for four touch buttons, chosen by Name. Each first focuses its target textbox
    ''' so GotFocus updates the style and hint. The D/N buttons then set the flag text, which passes
    ''' through the TextChanged normalizer. The other two open the matching pick list.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) Handles UltraButton_Select_Redoslijed.Click, _
        UltraButton_Use_DA.Click, _
        UltraButton_Use_NE.Click, _
        UltraButton_Select_BrArtikala.Click
        Try
            Dim ThisUltraButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case ThisUltraButton.Name
                Case "UltraButton_Use_DA"
                    txt_use_da_ne.Select()
                    txt_use_da_ne.Focus()
                    txt_use_da_ne.Text = str_Btn_D

                Case "UltraButton_Use_NE"
                    txt_use_da_ne.Select()
                    txt_use_da_ne.Focus()
                    txt_use_da_ne.Text = str_Btn_N

                Case "UltraButton_Select_Redoslijed"
                    txt_redoslijed.Select()
                    txt_redoslijed.Focus()
                    StartOptions_SELECT_REDOSLIJED()

                Case "UltraButton_Select_BrArtikala"
                    txt_broj_artikala.Select()
                    txt_broj_artikala.Focus()
                    StartOptions_SELECT_BROJ_ARTIKALA()

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("561096025" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
