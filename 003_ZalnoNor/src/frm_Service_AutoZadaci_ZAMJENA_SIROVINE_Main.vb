''' <summary>
''' A modal dialog that shows two item names (current and new) and four quantities, one each for
''' primke, izdatnice, otpisi and inventure, and collects a D/N choice for each of those four
''' groups. SetData must be called before the dialog is shown, since every other path reads CurObj.
''' Each choice lives in a one-character text box that the keyboard handlers keep at str_D or str_N,
''' and the on-screen DA/NE buttons write to the same boxes. On confirmation the choices are copied
''' into CurObj's include flags. The dialog closes with OK only if the total from CurObj is non-zero
''' and the user answers the follow-up question with OK.
''' </summary>
Public Class frm_Service_AutoZadaci_ZAMJENA_SIROVINE_Main

    ''' <summary>
    ''' The object that SetData receives and the OK handler writes to; it stays Nothing until
    ''' SetData runs.
    ''' </summary>
    Public CurObj As cls_ser_ZAMJENA_SIROVINE
    Public Sub New()

        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Styling runs before the texts are set, and the default values are set last, so each
            ' box starts as str_D, meaning all four groups are included until the user changes
            ' one.
            Call Display_GUI()

            Call SetAllStaticStrings()

            ' Assigning Text raises TextChanged, which accepts str_D, so these defaults stay as
            ' written.
            txt_primke_da_ne.Text = mod_LANGUAGE.str_D
            txt_izdatnice_da_ne.Text = mod_LANGUAGE.str_D
            txt_otpisi_da_ne.Text = mod_LANGUAGE.str_D
            txt_inventure_da_ne.Text = mod_LANGUAGE.str_D

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("756658800" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Form-level shortcuts: Escape cancels, F10 and F11 open the shared calculator and calendar
    ''' modally, and F9 runs the same path as the OK button, which is the only way to confirm when
    ''' the buttons are hidden.
    ''' </summary>
    Private Sub Frm_ZamjenaSirovine_Info_KeyDown(ByVal sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F10 Then
                mod_STARTUP.memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                mod_STARTUP.memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.F9 Then
                ' Passing Nothing for sender and e is harmless because the OK handler reads
                ' neither.
                Call UltraButton_OK_Click(Nothing, Nothing)
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("756658802" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "ANONYMOUS PROCEDURE"
    ''' <summary>
    ''' Stores the object and fills the read-only labels from it; a Nothing argument fails on the
    ''' first dereference and is only logged.
    ''' </summary>
    Public Sub SetData(in_Obj As cls_ser_ZAMJENA_SIROVINE)
        Try
            CurObj = in_Obj

            lbl_MAIN_SIROVINA_CURRENT.Text = CurObj.Obj_Sirovina_CURRENT.Naziv
            lbl_MAIN_SIROVINA_NEW.Text = CurObj.Obj_Sirovina_NEW.Naziv

            ' With this pattern, 1234.5 shows as "1,234.500" under a culture with comma grouping
            ' and a point decimal, and 0 shows as "0.000".
            lbl_kolicina_primke.Text = CurObj.var_kolicina_primke.ToString("###,##0.000")
            lbl_kolicina_izdatnice.Text = CurObj.var_kolicina_izdatnice.ToString("###,##0.000")
            lbl_kolicina_otpisi.Text = CurObj.var_kolicina_otpisi.ToString("###,##0.000")
            lbl_kolicina_inventure.Text = CurObj.var_kolicina_inventure.ToString("###,##0.000")

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("756658803" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same text-to-flag mapping as the start of the OK handler. Any text other than
    ''' exactly str_D, including an empty box, counts as excluded.
    ''' </summary>
    Public Sub Update_IncludeInfo()
        Try
            If txt_primke_da_ne.Text = mod_LANGUAGE.str_D Then
                CurObj.var_Include_primke = True
            Else
                CurObj.var_Include_primke = False
            End If

            If txt_izdatnice_da_ne.Text = mod_LANGUAGE.str_D Then
                CurObj.var_Include_izdatnice = True
            Else
                CurObj.var_Include_izdatnice = False
            End If

            If txt_otpisi_da_ne.Text = mod_LANGUAGE.str_D Then
                CurObj.var_Include_otpisi = True
            Else
                CurObj.var_Include_otpisi = False
            End If

            If txt_inventure_da_ne.Text = mod_LANGUAGE.str_D Then
                CurObj.var_Include_inventure = True
            Else
                CurObj.var_Include_inventure = False
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("756658804" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Fills every caption from the language modules. The DA/NE buttons share two strings, so all
    ''' four pairs read the same.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = mod_LANGUAGE_NEW.str_frm_ZamjenaSirovina_Headline

            lbl_headline.Text = mod_LANGUAGE_NEW.str_frm_ZamjenaSirovina_Headline
            lbl_description.Text = mod_LANGUAGE_NEW.str_frm_ZamjenaSirovina_Description

            lbl_stat_01.Text = mod_LANGUAGE_NEW.str_frm_ZamjenaSirovina_Lbl_stat_01
            lbl_stat_02.Text = mod_LANGUAGE_NEW.str_frm_ZamjenaSirovina_Lbl_stat_02
            lbl_stat_03.Text = mod_LANGUAGE_NEW.str_frm_ZamjenaSirovina_Lbl_stat_03
            lbl_stat_04.Text = mod_LANGUAGE_NEW.str_frm_ZamjenaSirovina_Lbl_stat_04
            lbl_stat_05.Text = mod_LANGUAGE_NEW.str_frm_ZamjenaSirovina_Lbl_stat_05
            lbl_stat_06.Text = mod_LANGUAGE_NEW.str_frm_ZamjenaSirovina_Lbl_stat_06

            lab_F_options.Text = mod_LANGUAGE_NEW.str_frm_ZamjenaSirovinaInfo_F_options

            btn_primke_DA.Text = mod_LANGUAGE.str_Btn_DA
            btn_primke_NE.Text = mod_LANGUAGE.str_Btn_NE
            btn_izdatnice_DA.Text = mod_LANGUAGE.str_Btn_DA
            btn_izdatnice_NE.Text = mod_LANGUAGE.str_Btn_NE
            btn_otpisi_DA.Text = mod_LANGUAGE.str_Btn_DA
            btn_otpisi_NE.Text = mod_LANGUAGE.str_Btn_NE
            btn_inventure_DA.Text = mod_LANGUAGE.str_Btn_DA
            btn_inventure_NE.Text = mod_LANGUAGE.str_Btn_NE
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("756658805" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "GUI"

    ''' <summary>
    ''' Applies the shared skin helpers to every control, then chooses between keyboard mode and
    ''' button mode from the licence program type.
    ''' </summary>
    Private Sub Display_GUI()

        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'Labels
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_01)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_02)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_03)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_04)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_05)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_06)

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_kolicina_primke)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_kolicina_izdatnice)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_kolicina_otpisi)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_kolicina_inventure)

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_MAIN_SIROVINA_CURRENT)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_MAIN_SIROVINA_NEW)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_primke_da_ne)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_izdatnice_da_ne)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_otpisi_da_ne)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_inventure_da_ne)

            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_primke_DA)
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_primke_NE)
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_izdatnice_DA)
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_izdatnice_NE)
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_otpisi_DA)
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_otpisi_NE)
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_inventure_DA)
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_inventure_NE)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' In PC mode the DA/NE, OK and Cancel buttons are hidden and the F-key hint label is
            ' shown. Otherwise the reverse holds, so exactly one of the two input styles is
            ' visible.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                btn_primke_DA.Visible = False
                btn_primke_NE.Visible = False
                btn_izdatnice_DA.Visible = False
                btn_izdatnice_NE.Visible = False
                btn_otpisi_DA.Visible = False
                btn_otpisi_NE.Visible = False
                btn_inventure_DA.Visible = False
                btn_inventure_NE.Visible = False

                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                lab_F_options.Visible = True
            Else
                btn_primke_DA.Visible = True
                btn_primke_NE.Visible = True
                btn_izdatnice_DA.Visible = True
                btn_izdatnice_NE.Visible = True
                btn_otpisi_DA.Visible = True
                btn_otpisi_NE.Visible = True
                btn_inventure_DA.Visible = True
                btn_inventure_NE.Visible = True

                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                lab_F_options.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("756658806" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The four choice boxes share one handler per event, so their highlighting on focus and blur
    ''' stays consistent.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_inventure_da_ne.GotFocus, txt_primke_da_ne.GotFocus, txt_otpisi_da_ne.GotFocus, txt_izdatnice_da_ne.GotFocus


        Try
            Call SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(sender)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("756658807" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_inventure_da_ne.LostFocus, txt_primke_da_ne.LostFocus, txt_otpisi_da_ne.LostFocus, txt_izdatnice_da_ne.LostFocus


        Try
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(sender)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("756658808" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lets Enter and the arrow keys move between controls like Tab.
    ''' </summary>
    Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_inventure_da_ne.KeyDown, txt_primke_da_ne.KeyDown, txt_otpisi_da_ne.KeyDown, txt_izdatnice_da_ne.KeyDown
        Try
            Dim txt As TextBox = CType(sender, TextBox)

            ' Arguments are forward, tab stops only, nested controls included, and wrap around, so
            ' Down on the last stop goes to the first.
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("756658809" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Maps a keystroke to a choice. D or N in either case selects that value, any other printable
    ''' key selects str_N, and control characters such as Backspace are left to the box.
    ''' </summary>
    Private Sub txt_All_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_inventure_da_ne.KeyPress, txt_primke_da_ne.KeyPress, txt_otpisi_da_ne.KeyPress, txt_izdatnice_da_ne.KeyPress

        Try
            Dim txt As TextBox = CType(sender, TextBox)

            ' The character is upper-cased first, so typing d matches str_D the same as D does.
            Select Case Char.ToUpper(e.KeyChar())
                Case str_D
                    txt.Text = str_D

                Case str_N
                    txt.Text = str_N

                ' Any other printable key is read as "no", so stray typing never switches a group
                ' on.
                Case Else
                    If Not Char.IsControl(e.KeyChar) Then
                        txt.Text = str_N
                    End If
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("756658810" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Keeps each box at one of the two valid values. Any other text, such as an empty box after a
    ''' deletion, is reset to str_D.
    ''' </summary>
    Private Sub txt_All_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_inventure_da_ne.TextChanged, txt_primke_da_ne.TextChanged, txt_otpisi_da_ne.TextChanged, txt_izdatnice_da_ne.TextChanged
        Try
            Dim txt As TextBox = CType(sender, TextBox)

            ' Example: if the box goes from "N" to "", the test is true and the box returns to
            ' str_D. Setting Text here raises this event again, but that second pass finds str_D
            ' and stops.
            If txt.Text <> str_D And txt.Text <> str_N Then
                txt.Text = str_D
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("756658811" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "ULTRA BUTTON CLICK"

    ''' <summary>
    ''' Copies the four choices into CurObj, rejects a zero total and asks for confirmation. The
    ''' form's DialogResult is set to OK only after that confirmation.
    ''' </summary>
    Private Sub UltraButton_OK_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_OK.Click
        Try
            ' The flags are written before any check, so CurObj keeps the latest choices even when
            ' the dialog stays open after an error or a declined question.
            If txt_primke_da_ne.Text = mod_LANGUAGE.str_D Then
                CurObj.var_Include_primke = True
            Else
                CurObj.var_Include_primke = False
            End If

            If txt_izdatnice_da_ne.Text = mod_LANGUAGE.str_D Then
                CurObj.var_Include_izdatnice = True
            Else
                CurObj.var_Include_izdatnice = False
            End If

            If txt_otpisi_da_ne.Text = mod_LANGUAGE.str_D Then
                CurObj.var_Include_otpisi = True
            Else
                CurObj.var_Include_otpisi = False
            End If

            If txt_inventure_da_ne.Text = mod_LANGUAGE.str_D Then
                CurObj.var_Include_inventure = True
            Else
                CurObj.var_Include_inventure = False
            End If

            'NOTE: Ako nemam razloga za nastavak, nemoj ni nastavljati.. 
            Dim KolicinaUKUPNO As Double = CurObj.Get_Kolicine_Za_Zamjenu_UKUPNO()
            ' This is an exact Double comparison with zero. When it holds, an error message is
            ' shown and the dialog stays open without a DialogResult, so the user can change
            ' choices or cancel.
            If KolicinaUKUPNO = 0 Then
                Dim Frm_Msg As New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.str_frm_ZamjenaSirovina_msgErr_KolicinaZaZamjenu_NULA, Enum_MessageBox.MSG_ERROR)
                Frm_Msg.ShowDialog()
                Exit Sub
            End If

            ' A question box whose DialogResult is read after it closes; only OK counts as
            ' consent.
            Dim Frm_MSG_Confirmation_yes_no As New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.str_frm_ZamjenaSirovina_msgAsk_StartZamjena, Enum_MessageBox.MSG_QUESTION)
            Frm_MSG_Confirmation_yes_no.ShowDialog()
            ' Setting DialogResult on the modal form closes it and returns OK to the caller. Any
            ' other answer leaves the dialog open.
            If Frm_MSG_Confirmation_yes_no.DialogResult = Windows.Forms.DialogResult.OK Then
                Me.DialogResult = Windows.Forms.DialogResult.OK

            End If

        Catch ex As Exception
            ' Unlike the other handlers, this one also shows the full exception text to the user
            ' before logging it, for example when CurObj is still Nothing.
            Dim ExMessageBox As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            ExMessageBox.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("756658812" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Has the same effect as pressing Escape: the modal form closes with Cancel.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try

            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("756658813" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' One handler for all eight DA/NE buttons, matched by control Name. A renamed button matches
    ''' no case and does nothing.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) Handles btn_primke_DA.Click, btn_primke_NE.Click, btn_otpisi_NE.Click, btn_otpisi_DA.Click, btn_izdatnice_NE.Click, btn_izdatnice_DA.Click, btn_inventure_DA.Click, btn_inventure_NE.Click
        Try
            Dim curUltraButton As Infragistics.Win.Misc.UltraButton = sender

            ' Each case writes str_D or str_N to its paired box. That box's TextChanged handler
            ' accepts the value as it is.
            Select Case curUltraButton.Name
                Case "btn_primke_DA"
                    txt_primke_da_ne.Text = mod_LANGUAGE.str_D

                    ' Focus goes back to the changed box, so keyboard navigation and the focus
                    ' highlight continue from the group just edited.
                    txt_primke_da_ne.Select()
                    txt_primke_da_ne.Focus()

                Case "btn_primke_NE"
                    txt_primke_da_ne.Text = mod_LANGUAGE.str_N

                    txt_primke_da_ne.Select()
                    txt_primke_da_ne.Focus()

                Case "btn_izdatnice_DA"
                    txt_izdatnice_da_ne.Text = mod_LANGUAGE.str_D

                    txt_izdatnice_da_ne.Select()
                    txt_izdatnice_da_ne.Focus()

                Case "btn_izdatnice_NE"
                    txt_izdatnice_da_ne.Text = mod_LANGUAGE.str_N

                    txt_izdatnice_da_ne.Select()
                    txt_izdatnice_da_ne.Focus()

                Case "btn_otpisi_DA"
                    txt_otpisi_da_ne.Text = mod_LANGUAGE.str_D

                    txt_otpisi_da_ne.Select()
                    txt_otpisi_da_ne.Focus()

                Case "btn_otpisi_NE"
                    txt_otpisi_da_ne.Text = mod_LANGUAGE.str_N

                    txt_otpisi_da_ne.Select()
                    txt_otpisi_da_ne.Focus()

                Case "btn_inventure_DA"
                    txt_inventure_da_ne.Text = mod_LANGUAGE.str_D

                    txt_inventure_da_ne.Select()
                    txt_inventure_da_ne.Focus()

                Case "btn_inventure_NE"
                    txt_inventure_da_ne.Text = mod_LANGUAGE.str_N

                    txt_inventure_da_ne.Select()
                    txt_inventure_da_ne.Focus()

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("756658814" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
