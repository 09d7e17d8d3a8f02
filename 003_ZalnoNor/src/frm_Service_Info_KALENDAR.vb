' Shows a small dialog that takes its caption from a shared string, closes with a Cancel result on
' Escape or the Cancel button, and styles itself from the shared skin. Display_GUI sets the layout
' by program type. Every method catches its own exceptions and logs them with a distinct numeric
' prefix instead of rethrowing.
Imports Infragistics.Win.Misc

Public Class frm_Service_Info_KALENDAR

    Public Sub New()
        Try

            ' This call is required by the designer.
            InitializeComponent()
        Catch ex As Exception
            ' A failure here is only logged, so the caller still gets a form object that may be
            ' only partly built.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45511000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_adminService_Kalendar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            SetAllStaticStrings()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45511001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_adminService_Kalendar_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then

                ' Setting DialogResult on a form opened with ShowDialog closes it and returns
                ' Cancel to the caller.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45511002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try


            Me.Text = frmServ_Kalendar_Caption

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45511003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try


            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45511004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Load does not call this method, so a caller must run it to apply the skin and layout.
    ''' </summary>
    Public Sub Display_GUI()
        Try


            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' On PC builds the Cancel button is hidden and the form is 44 pixels shorter (392
            ' instead of 436).
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Cancel.Visible = False
                Me.Height = 392
            Else
                UltraButton_Cancel.Visible = True
                Me.Height = 436
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45511005" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
