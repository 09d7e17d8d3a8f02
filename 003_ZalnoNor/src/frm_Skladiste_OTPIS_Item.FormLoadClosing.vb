' Handles how the form is built, loaded and closed. The constructor sets the exit flags, builds
' the controls and picks a fixed or borderless frame from a configuration flag. Load applies the
' static strings, picks a layout from enum_FormMode and then clears IsFormDirty. FormClosing,
' outside read-only mode, asks for confirmation when the form is dirty and NeedMsgBoxOnExit is
' True. On OK it calls StartOption_EXIT, and otherwise it cancels the close.
Partial Public Class frm_Skladiste_OTPIS_Item
    Inherits System.Windows.Forms.Form

#Region "KONSTRUKTOR"
    Public Sub New()
        NeedToSaveOnExit = True
        ' The closing handler prompts only while NeedMsgBoxOnExit stays True.
        NeedMsgBoxOnExit = True
        IsFormDirty = False
        Try
            InitializeComponent()
            Display_GUI()

            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If
        Catch ex As Exception
            ' Exceptions are logged with code 2504000 and swallowed, so the form may exist partly
            ' initialised.
            mod_log_ErrorFileWrite("2504000" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "FORM LOAD/CLOSING"

    Private Sub frm_adminSklad_OtpisDetails_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            SetAllStaticStrings()

            ' Modes other than VIEW_READONLY and VIEW_EDIT match no case, so no layout setter
            ' runs.
            Select Case enum_FormMode

                Case Enum_DialogMode.VIEW_READONLY

                    SetView_READ_ONLY()

                Case Enum_DialogMode.VIEW_EDIT

                    SetView_EDIT()

            End Select

            ' Reset after setup so that anything the setters marked dirty does not trigger the
            ' exit prompt.
            IsFormDirty = False

        Catch ex As Exception
            mod_log_ErrorFileWrite("2504001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_adminSklad_OtpisDetails_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            ' Read-only forms close without any prompt.
            If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                Exit Sub
            End If

            If NeedMsgBoxOnExit = True Then

                If IsFormDirty = True Then

                    ' The branches differ only in the message text chosen by enum_ExitPoruka.
                    If enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_SNIMANJE_PROMJENA_NEPROKNJIZENO Then
                        Using msgInfo As New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.frm_Otpis_AskToExit_PORUKA_SNIMANJE_ALI_NIJE_PROKNJIZENO, Enum_MessageBox.MSG_QUESTION)
                            msgInfo.ShowDialog()
                            If msgInfo.DialogResult = Windows.Forms.DialogResult.OK Then

                                StartOption_EXIT()
                            Else
                                ' Cancelling keeps the form open with its edits intact.
                                e.Cancel = True
                            End If
                        End Using
                    Else
                        Using msgInfo As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_Otpis_AskToExit_PORUKA_BEZ_SNIMANJA_PROMJENA, Enum_MessageBox.MSG_QUESTION)
                            msgInfo.ShowDialog()
                            If msgInfo.DialogResult = Windows.Forms.DialogResult.OK Then

                                StartOption_EXIT()
                            Else
                                e.Cancel = True
                            End If
                        End Using
                    End If

                End If

            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("2504002" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class ' End of class
