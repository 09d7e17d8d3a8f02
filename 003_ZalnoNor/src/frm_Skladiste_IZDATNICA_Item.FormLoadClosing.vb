Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.ComponentModel
Imports System.Windows.Forms

Partial Public Class frm_Skladiste_IZDATNICA_Item
    Inherits System.Windows.Forms.Form

#Region " VIRTUAL FORM FUNCTIONS"

    Public Sub New()

        ' NeedMsgBoxOnExit starts True, so a dirty form asks before closing unless a caller turns
        ' it off.
        Me.NeedToSaveOnExit = True
        Me.NeedMsgBoxOnExit = True


        '--- This call is required by the Windows Form Designer. 
        Try
            InitializeComponent()
            Call Display_GUI()

            ' With the toolbar option on, the form keeps a fixed border that cannot be resized.
            ' Otherwise it has no border.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            ' Errors are logged and not rethrown, so the form can still be created with a partial
            ' layout. Each handler uses its own numeric prefix to locate the failure in the log.
            mod_log_ErrorFileWrite("56340800" & vbNewLine & ex.ToString)
        End Try

        'Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' funkcija koja se okida kada se kreira objekt
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frm_adminSklad_PrimkeDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters here. The view is built first and IsFormDirty is cleared last, so changes
        ' raised while the form is filled are not taken as user edits.
        Try
            '
            '--- Preklopio string varijable gdje su poruke i td.. po zadnjem jezicnom setu
            '
            Call SetAllStaticStrings()

            '
            '--- First set the datasource and then refill - so when returning in form multiple time there is no lag in the grid
            '
            If Me.enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                ' Modes other than VIEW_READONLY and VIEW_EDIT get neither view set-up.
                Call SetView_READ_ONLY()
            ElseIf Me.enum_FormMode = Enum_DialogMode.VIEW_EDIT Then
                Call SetView_EDIT()
            End If

            '
            '-- Call to set the bottom buttons right
            '
            Call Panel_Bottom_Buttons_Resize(Nothing, Nothing)

            '
            '--- Init form to clean status
            '
            Me.IsFormDirty = False

        Catch ex As Exception
            mod_log_ErrorFileWrite("56340801" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' reakcija na zatvaranje objekta
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frm_adminSklad_IzdatnicaDetails_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Read-only mode closes at once, with no prompt and no call to StartOption_EXIT. Every
        ' other mode, not just VIEW_EDIT, goes on to the checks below.
        Try
            If Me.enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                Exit Sub
            End If


            '--- Check if you need to alarm somtething on exit
            If Me.NeedMsgBoxOnExit = False Then
                ' With prompting switched off the form closes without StartOption_EXIT, even when
                ' it has unsaved changes.
                Exit Sub
            End If

            ' A clean form closes silently. Only unsaved changes bring up a prompt.
            If Me.IsFormDirty Then

                '
                '--- Velja ista poruka kao i kod primke.. to znaci ispituj vrstu formata
                '
                If Me.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_SNIMANJE_PROMJENA_NEPROKNJIZENO Then

                    ' The unposted-save message is used only for this exit kind. Every other
                    ' enum_ExitPoruka value gets the generic message below. Both branches act the
                    ' same: OK runs StartOption_EXIT and lets the close go on, and any other
                    ' result cancels it.
                    Dim objNewDialog As New frm_Pub_MESSAGEBOX(frm_Izdatnica_AskToExit_PORUKA_SNIMANJE_ALI_NIJE_PROKNJIZENO, Enum_MessageBox.MSG_QUESTION)
                    ' ShowDialog blocks until the dialog is closed, so its DialogResult is settled
                    ' when it is read below.
                    objNewDialog.ShowDialog()

                    If objNewDialog.DialogResult = Windows.Forms.DialogResult.OK Then
                        '
                        '--- EXIT
                        '
                        Call StartOption_EXIT()

                    Else
                        '
                        '--- Abort exit
                        '
                        e.Cancel = True

                    End If
                    objNewDialog.Dispose()

                Else

                    Dim objNewDialog As New frm_Pub_MESSAGEBOX(frm_Izdatnica_AskToExit_PORUKA_BEZ_SNIMANJA_PROMJENA, Enum_MessageBox.MSG_QUESTION)
                    objNewDialog.ShowDialog()

                    If objNewDialog.DialogResult = Windows.Forms.DialogResult.OK Then
                        '
                        '--- EXIT
                        '
                        Call StartOption_EXIT()

                    Else
                        '
                        '--- Abort exit
                        '
                        e.Cancel = True

                    End If
                    objNewDialog.Dispose()

                End If

            End If

        Catch ex As Exception
            ' An error here is only logged. e.Cancel keeps whatever value it had, so a failure
            ' before it is set lets the form close without confirmation.
            mod_log_ErrorFileWrite("56340802" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

End Class
