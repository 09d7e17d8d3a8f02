''' <summary>
''' Modal WinForms dialog that lets the user pick one of four option buttons for a price conversion
''' or leave through an exit button. The constructor styles the buttons and sets whether they take
''' focus, based on varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM. A click on an option asks for
''' confirmation, records that button's Name in Sel_Btn_Name and closes with DialogResult.OK. Exit,
''' or Escape, asks first and closes with DialogResult.Cancel. Each handler logs its own exceptions
''' with a distinct code and does not rethrow them.
''' </summary>
Public Class Frm_Konverzija_OTVARANJE_GODINE

#Region " PROPERTIES "

    ''' <summary>
    ''' Name of the last option button clicked, or Nothing before any click. It is set before the
    ''' confirmation prompt, so it keeps that name even when the user declines and the form stays
    ''' open.
    ''' </summary>
    Public Sel_Btn_Name As String

#End Region

#Region " CONSTRUCTOR "

    ''' <summary>
    ''' InitializeComponent has to run first, because the two setup calls that follow use the
    ''' buttons it creates. If either call throws, the error is logged and the form is still built.
    ''' </summary>
    Public Sub New()

        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.

            Call Display_GUI()

            Call SetAllButtons_ACCEPT_FOCUS()

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50230000" & vbNewLine & ex.ToString)

        End Try

    End Sub

#End Region

#Region " FORM EVENT "

    ''' <summary>
    ''' On Escape, the form closes only if the user answers OK to the prompt. Setting DialogResult
    ''' on a form shown with ShowDialog is what ends the dialog. Any other answer leaves the form
    ''' open, and other keys are ignored.
    ''' </summary>
    Private Sub Frm_Konverzija_OTVARANJE_GODINE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            Select Case e.KeyCode

                Case Keys.Escape

                    Dim Msg_Box As New frm_Pub_MESSAGEBOX("IZLAZ IZ BLUEPOS PROGRAMA?", Enum_MessageBox.MSG_QUESTION)
                    Msg_Box.ShowDialog()

                    If Msg_Box.DialogResult = Windows.Forms.DialogResult.OK Then

                        Me.DialogResult = Windows.Forms.DialogResult.Cancel

                    End If

            End Select

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50230001" & vbNewLine & ex.ToString)

        End Try

    End Sub

#End Region

#Region " GUI "

    ''' <summary>
    ''' On PC program types, every button starts in the lost-focus style and accepts focus.
    ''' UltraButton_ALL_GotFocus then switches whichever button gains focus to the normal style. On
    ''' any other type, the buttons take the normal style and cannot receive focus, so the focus
    ''' handlers are not expected to restyle them.
    ''' </summary>
    Public Sub Display_GUI()

        Try

            ' FORM
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ' BUTTON
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                Me.btn_Option_BEZ_ZAOKRUZIVANJA.AcceptsFocus = True
                Me.btn_Option_ZAOKRUZIVAJE_DESETICE.AcceptsFocus = True
                Me.btn_Option_ZAOKRUZIVAJE_PEDESETICE.AcceptsFocus = True
                Me.btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ.AcceptsFocus = True
                Me.btn_Option_EXIT.AcceptsFocus = True

                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_BEZ_ZAOKRUZIVANJA)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_ZAOKRUZIVAJE_DESETICE)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_ZAOKRUZIVAJE_PEDESETICE)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_EXIT)

            Else

                Me.btn_Option_BEZ_ZAOKRUZIVANJA.AcceptsFocus = False
                Me.btn_Option_ZAOKRUZIVAJE_DESETICE.AcceptsFocus = False
                Me.btn_Option_ZAOKRUZIVAJE_PEDESETICE.AcceptsFocus = False
                Me.btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ.AcceptsFocus = False
                Me.btn_Option_EXIT.AcceptsFocus = False

                SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_BEZ_ZAOKRUZIVANJA)
                SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_ZAOKRUZIVAJE_DESETICE)
                SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_ZAOKRUZIVAJE_PEDESETICE)
                SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ)
                SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_EXIT)

            End If

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50230003" & vbNewLine & ex.ToString)

        End Try

    End Sub


    ''' <summary>
    ''' Sets the same AcceptsFocus values as Display_GUI but does not change button styles, so
    ''' calling it does not undo the styling.
    ''' </summary>
    Public Sub SetAllButtons_ACCEPT_FOCUS()

        Try

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                Me.btn_Option_BEZ_ZAOKRUZIVANJA.AcceptsFocus = True
                Me.btn_Option_ZAOKRUZIVAJE_DESETICE.AcceptsFocus = True
                Me.btn_Option_ZAOKRUZIVAJE_PEDESETICE.AcceptsFocus = True
                Me.btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ.AcceptsFocus = True
                Me.btn_Option_EXIT.AcceptsFocus = True

            Else

                Me.btn_Option_BEZ_ZAOKRUZIVANJA.AcceptsFocus = False
                Me.btn_Option_ZAOKRUZIVAJE_DESETICE.AcceptsFocus = False
                Me.btn_Option_ZAOKRUZIVAJE_PEDESETICE.AcceptsFocus = False
                Me.btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ.AcceptsFocus = False
                Me.btn_Option_EXIT.AcceptsFocus = False

            End If

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50230004" & vbNewLine & ex.ToString)

        End Try

    End Sub

#End Region

#Region " SHORTCUT METHODS "

    ''' <summary>
    ''' All five buttons share this handler, and the exit button is recognised by comparing its Name
    ''' to a literal string. If that control is renamed in the designer, exit would be handled as a
    ''' conversion option. A sender that is not an UltraButton makes DirectCast throw, and the
    ''' exception is logged.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) Handles btn_Option_BEZ_ZAOKRUZIVANJA.Click, _
                                                                                btn_Option_ZAOKRUZIVAJE_DESETICE.Click, btn_Option_ZAOKRUZIVAJE_PEDESETICE.Click, btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ.Click, btn_Option_EXIT.Click

        Try

            Dim obj As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            If obj.Name = "btn_Option_EXIT" Then

                Dim Msg_Box As New frm_Pub_MESSAGEBOX("IZLAZ IZ BLUEPOS PROGRAMA?", Enum_MessageBox.MSG_QUESTION)
                Msg_Box.ShowDialog()

                If Msg_Box.DialogResult = Windows.Forms.DialogResult.OK Then

                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                End If

            Else


                Dim obj_BTN As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

                ' DOHVATI NAZIV PRITISNUTOG BUTTONA
                Me.Sel_Btn_Name = obj_BTN.Name

                ' Only an OK answer closes the form with DialogResult.OK. If the user cancels, the
                ' form stays open so another option can be chosen.
                Dim Msg_Box As New frm_Pub_MESSAGEBOX("POKRETANJE ODABRANOG POSTUPKA KONVERZIJE CIJENA U EURE?", Enum_MessageBox.MSG_QUESTION)
                Msg_Box.ShowDialog()

                If Msg_Box.DialogResult = Windows.Forms.DialogResult.OK Then

                    Me.DialogResult = Windows.Forms.DialogResult.OK

                End If

            End If

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50230005" & vbNewLine & ex.ToString)

        End Try

    End Sub


    ''' <summary>
    ''' Applies the normal button style when a button gains focus; LostFocus reverses it. Together
    ''' they mark the focused button on PC program types.
    ''' </summary>
    Private Sub UltraButton_ALL_GotFocus(sender As Object, e As EventArgs) Handles btn_Option_BEZ_ZAOKRUZIVANJA.GotFocus, _
                                                                                   btn_Option_ZAOKRUZIVAJE_DESETICE.GotFocus, btn_Option_ZAOKRUZIVAJE_PEDESETICE.GotFocus, btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ.GotFocus, btn_Option_EXIT.GotFocus

        Try

            Dim obj As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            SET_GUI_FORMS_ULTRA_BUTTON(obj)

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50230006" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Applies the lost-focus style, returning the button to the resting look that Display_GUI
    ''' gives it on PC program types.
    ''' </summary>
    Private Sub UltraButton_ALL_LostFocus(sender As Object, e As EventArgs) Handles btn_Option_BEZ_ZAOKRUZIVANJA.LostFocus, _
                                                                                   btn_Option_ZAOKRUZIVAJE_DESETICE.LostFocus, btn_Option_ZAOKRUZIVAJE_PEDESETICE.LostFocus, btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ.LostFocus, btn_Option_EXIT.LostFocus


        Try

            Dim obj As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(obj)

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50230007" & vbNewLine & ex.ToString)

        End Try

    End Sub

#End Region

End Class
