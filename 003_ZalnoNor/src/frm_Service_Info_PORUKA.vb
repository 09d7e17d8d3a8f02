' Shows one message in a dialog, along with the moment the dialog was created, styled with the
' shared skin and captioned from the language strings. The constructor fills the labels first,
' then applies styling and the static texts. Each step catches its own exceptions and writes them
' to the error log, so a failure leaves the form partly set up rather than throwing. The keyboard
' and the OK button close the form the same way, by setting DialogResult to Cancel.
#Region "Imports"

Imports Infragistics.Win.UltraWinGrid
Imports BluePOS.mod_CONSTANTS
Imports BluePOS.mod_LANGUAGE
Imports BluePOS.mod_GUI_COLORS
Imports BluePOS.mod_CONFIGURATION
Imports BluePOS.mod_DATABASE_CONFIGURATION_MODULE_LIST
Imports BluePOS.mod_STARTUP
Imports BluePOS.mod_GUI_MAIN

Imports BluePOS.mod_LOG_ERRORS

#End Region

Public Class frm_Service_Info_PORUKA

#Region "Variables and Enums"


#End Region

#Region "New"
    Sub New(InMessage As String)
        Try
            InitializeComponent()
            ' Now() is turned into text here, so the label shows the time the form was built, not
            ' the time it is displayed.
            lbl_vrijeme.Text = Now()
            lbl_message.Text = InMessage
            Display_GUI()
            SetAllStaticStrings()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40089800" & vbNewLine & ex.ToString)
        End Try


    End Sub

#End Region

#Region "Form Events"

    Private Sub frm_Service_Message_List_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode


                Case Keys.Escape
                    ' Setting DialogResult ends a modal ShowDialog call, so Escape closes the
                    ' form. The caller sees Cancel however the form is closed.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                Case Keys.F10
                    memFrm_Calculator.ShowDialog()

                Case Keys.F11
                    memFrm_Calendar.ShowDialog()


            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("49120001" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region "Functions & Subs"

    Public Sub SetAllStaticStrings()
        Try

            Me.Text = str_frmSer_Message_LblMain


            Me.lbl_main.Text = str_frmSer_Message_LblMain
            Me.lbl_stat_1.Text = str_frmSer_Message_LblStat1
            Me.lab_F_options.Text = str_frmSer_Message_Foptions


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40089801" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_1)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_vrijeme)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)

            ' On the PC program type the on-screen OK button is hidden and the function-key
            ' options label is shown instead. Any other type gets the button and no key hints.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                UltraButton_OK.Visible = False

                lab_F_options.Visible = True
            Else
                UltraButton_OK.Visible = True

                lab_F_options.Visible = False
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40089802" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "All buttons"

    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40089804" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
