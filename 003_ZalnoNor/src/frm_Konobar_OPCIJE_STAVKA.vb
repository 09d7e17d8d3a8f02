''' <summary>
''' Shows a small modal option dialog with three option buttons and an exit button, and hands the
''' chosen button back to the caller through DialogResult and Sel_Btn_Name. The constructor first
''' styles the form and buttons for PC or touch mode, then sets the texts, then sets keyboard focus
''' behaviour. In PC mode, the GotFocus and LostFocus handlers switch each button between its
''' focused and unfocused look. Each method catches its own exceptions and logs them with its own
''' numeric code, from 50340000 to 50340007, so a log entry points to the method that failed.
''' </summary>
Public Class frm_Konobar_OPCIJE_STAVKA
    ' public variables
    Public Sel_Btn_Name As String

#Region "FORM KEYDOWN"

    ''' <summary>
    ''' Escape returns Cancel without touching Sel_Btn_Name, so the caller must check DialogResult
    ''' before it trusts that field.
    ''' </summary>
    Private Sub frm_Konobar_Opcije_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            Select Case e.KeyCode

                Case Keys.Escape
                    'SEND FORM CLOSE
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            'WRITE EXCEPTION ERROR
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("50340001" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region "SETTINGS DISPLAY DATA AND SET OBJECTS"

    ''' <summary>
    ''' A failure in any step is logged and skips the steps after it, but the form is still created,
    ''' so it can open unstyled or without texts.
    ''' </summary>
    Public Sub New()

        Try

            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()

            Call SetAllStaticStrings()

            Call SetAllButtons_ACCEPT_FOCUS()


        Catch ex As Exception
            'WRITE EXCEPTION ERROR
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("50340000" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Only the caption and the three option buttons get texts from the shared string values; the
    ''' exit button keeps its designer text.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        Try

            'Form_Caption
            Me.Text = str_frmUserTools_Caption


            'Language(s)
            ' Set Language
            btn_Option_NAPOMENA_ZA_STAVKU.Text = str_frmUserTools_Option_StavkaNapomena
            btn_Option_POPUST_NA_STAVKU.Text = str_frmUserTools_Option_StavkaPopust
            btn_Option_CIJENA_STAVKE.Text = str_frmUserTools_Option_StavkaCijena


        Catch ex As Exception
            'WRITE EXCEPTION ERROR
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("50340002" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' In PC mode the buttons start with the unfocused look and the focus handlers restyle them
    ''' later. In touch mode every button gets the same look that the GotFocus handler applies.
    ''' </summary>
    Public Sub Display_GUI()

        Try

            ' Set Colors
            Me.BackColor = ObjSkin_FORMS.Form_BackColor


            'Get GUI IMAGES by CONFIGURATION (TOUCH or PC)
            If mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                ' make button ACCEPT FOCUS
                Me.btn_Option_NAPOMENA_ZA_STAVKU.AcceptsFocus = True
                Me.btn_Option_POPUST_NA_STAVKU.AcceptsFocus = True
                Me.btn_Option_CIJENA_STAVKE.AcceptsFocus = True
                Me.btn_Option_EXIT.AcceptsFocus = True

                'It is PC
                Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_NAPOMENA_ZA_STAVKU)
                Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_POPUST_NA_STAVKU)
                Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_CIJENA_STAVKE)
                Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_EXIT)

            Else

                ' make button ACCEPT FOCUS - NO
                Me.btn_Option_NAPOMENA_ZA_STAVKU.AcceptsFocus = False
                Me.btn_Option_POPUST_NA_STAVKU.AcceptsFocus = False
                Me.btn_Option_CIJENA_STAVKE.AcceptsFocus = False
                Me.btn_Option_EXIT.AcceptsFocus = False

                ' It is TOUCH
                Call SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_NAPOMENA_ZA_STAVKU)
                Call SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_POPUST_NA_STAVKU)
                Call SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_CIJENA_STAVKE)
                Call SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_EXIT)

            End If


        Catch ex As Exception
            'WRITE EXCEPTION ERROR
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("50340003" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' This repeats the AcceptsFocus assignments already made in Display_GUI, so a change to the PC
    ''' or touch rule must be made in both places.
    ''' </summary>
    Public Sub SetAllButtons_ACCEPT_FOCUS()

        Try

            ' make button ACCEPT FOCUS
            If mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                ' make button ACCEPT FOCUS
                Me.btn_Option_NAPOMENA_ZA_STAVKU.AcceptsFocus = True
                Me.btn_Option_POPUST_NA_STAVKU.AcceptsFocus = True
                Me.btn_Option_CIJENA_STAVKE.AcceptsFocus = True
                Me.btn_Option_EXIT.AcceptsFocus = True

            Else
                ' make button ACCEPT FOCUS - NO
                Me.btn_Option_NAPOMENA_ZA_STAVKU.AcceptsFocus = False
                Me.btn_Option_POPUST_NA_STAVKU.AcceptsFocus = False
                Me.btn_Option_CIJENA_STAVKE.AcceptsFocus = False
                Me.btn_Option_EXIT.AcceptsFocus = False
            End If

        Catch ex As Exception
            'WRITE EXCEPTION ERROR
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("50340004" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region "OBJECTS FOCUS EVENTS"

    ''' <summary>
    ''' Setting DialogResult on a form shown with ShowDialog closes it. For example, clicking
    ''' btn_Option_CIJENA_STAVKE sets Sel_Btn_Name to "btn_Option_CIJENA_STAVKE" and returns OK.
    ''' Clicking exit returns Cancel.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) Handles btn_Option_NAPOMENA_ZA_STAVKU.Click, btn_Option_POPUST_NA_STAVKU.Click, btn_Option_CIJENA_STAVKE.Click, btn_Option_EXIT.Click

        Try
            Dim sender_Conv As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' Buttons are told apart by their designer Name string, so renaming a control in the
            ' designer changes both this check and the value that callers compare against.
            If sender_Conv.Name = "btn_Option_EXIT" Then

                'SEND FORM CLOSE
                Me.DialogResult = Windows.Forms.DialogResult.Cancel

            Else

                'SET SENDER NAME
                Sel_Btn_Name = CType(sender, Infragistics.Win.Misc.UltraButton).Name

                'SEND FORM EXIT
                Me.DialogResult = Windows.Forms.DialogResult.OK

            End If

        Catch ex As Exception
            'WRITE EXCEPTION ERROR
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("50340005" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' All four buttons share this handler, so the cast holds for each sender it is wired to.
    ''' </summary>
    Private Sub UltraButton_ALL_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Option_NAPOMENA_ZA_STAVKU.GotFocus, btn_Option_POPUST_NA_STAVKU.GotFocus, btn_Option_CIJENA_STAVKE.GotFocus, btn_Option_EXIT.GotFocus

        Try

            Call SET_GUI_FORMS_ULTRA_BUTTON(CType(sender, Infragistics.Win.Misc.UltraButton))

        Catch ex As Exception
            'WRITE EXCEPTION ERROR
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("50340006" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Restores the unfocused look that Display_GUI gave each button in PC mode.
    ''' </summary>
    Private Sub UltraButton_ALL_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Option_NAPOMENA_ZA_STAVKU.LostFocus, btn_Option_POPUST_NA_STAVKU.LostFocus, btn_Option_CIJENA_STAVKE.LostFocus, btn_Option_EXIT.LostFocus

        Try

            Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(CType(sender, Infragistics.Win.Misc.UltraButton))

        Catch ex As Exception
            'WRITE EXCEPTION ERROR
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("50340007" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region


End Class
