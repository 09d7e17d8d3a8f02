' Shows the running and available program versions from a cls_ser_VERSION_Full object and lets the
' user start a manual download with F8 or a button. The constructor styles the controls and sets
' their captions, then the caller passes the data in through SetData. StartOption_PREUZIMANJE
' checks the version in varConfig_MASTER against the running version and stops unless the master
' version is newer. Depending on v_master_Index_UPDATE, it then asks for a confirmation or for a
' password before calling mod_version_update_START_DOWNLOAD. Each handler catches its own
' exceptions and writes them with a numeric code to the error log instead of letting them
' propagate.
Option Explicit On

Public Class frm_Service_Info_AZURIRANJE_Main

#Region " Deklaracije "
    ''' <summary>
    ''' Set only by SetData and stays Nothing until then; StartOption_PREUZIMANJE reads the global
    ''' configuration, not this object.
    ''' </summary>
    Public CurObj As cls_ser_VERSION_Full
#End Region

#Region " New "

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        Try
            InitializeComponent()

            ' Styling runs before the captions are set. SetAllStaticStrings also blanks the
            ' headline, so it stays empty until SetData fills it.
            Call Display_GUI()
            Call SetAllStaticStrings()
        Catch ex As Exception
            ' A failure here is only logged, so the form can still be created with part of its
            ' styling or captions missing.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("9931300" & vbNewLine & ex.ToString)
        End Try

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

    Private Sub frm_task_details_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.lbl_headline.Select()
            Me.lbl_headline.Focus()
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("9931301" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region " KeyDown Events "

    ''' <summary>
    ''' F8 takes the same path as the download button, and Escape gives the same Cancel result as
    ''' the cancel button.
    ''' </summary>
    Private Sub frm_task_details_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F8
                    Call StartOption_PREUZIMANJE()
                Case Keys.Escape
                    ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                    ' Cancel to the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("9931302" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " GUI "

    Private Sub SetAllStaticStrings()
        Try
            Me.Text = str_frmVersion_Headline
            Me.lbl_headline.Text = ""
            Me.lbl_stat_1.Text = str_PT_BLUE_POS_VERZIJA
            Me.lbl_stat_2.Text = str_PT_DOSTUPNA_VERZIJA
            Me.lbl_stat_3.Text = str_AKTUALNA_VERZIJA
            Me.lbl_stat_4.Text = str_PREDHODNE_VERZIJE
            Me.UltraButton_Preuzimanje.Text = str_Btn_PREUZIMANJE
            Me.lab_F_options.Text = str_frmVersion_Foption
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("9931303" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Call this after construction and before showing the form. If InObj is Nothing, the first
    ''' property read throws and is logged, leaving the labels unfilled.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_ser_VERSION_Full)
        Try
            Me.CurObj = InObj

            Me.lbl_program_version.Text = Me.CurObj.Version_PROGRAM
            Me.lbl_available_version.Text = Me.CurObj.Version_AVAILABLE

            ' For example, Version_UP_TO_DATE = True gives the "up to date" text in OK styling,
            ' and False gives the "new version" text in error styling.
            If CurObj.Version_UP_TO_DATE = True Then
                Me.lbl_headline.Text = str_VERZIJA_BLUEPOSA_JE_AZURIRANA
                Call SET_GUI_FORMS_LABEL_OK(Me.lbl_headline)
            Else
                Me.lbl_headline.Text = str_DOSTUPNA_NOVA_VERZIJA_BLUEPOSA
                Call SET_GUI_FORMS_LABEL_ERROR(Me.lbl_headline)
            End If


            Me.txt_new_version.Text = Me.CurObj.Version_Txt_CURRENT
            Me.txt_old_versions.Text = Me.CurObj.Version_Txt_OLD

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("9931304" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' For the PC program type, the on-screen buttons are hidden and the F-key hint label is shown.
    ''' Every other type shows the buttons and hides the hint.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = Color.Black

            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_headline)

            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_1)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_2)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_3)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_4)

            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_program_version)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_available_version)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options)

            Me.txt_new_version.ForeColor = Color.White
            Me.txt_old_versions.ForeColor = Color.Khaki

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Preuzimanje)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_Preuzimanje.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.lab_F_options.Visible = True
            Else
                Me.UltraButton_Preuzimanje.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.lab_F_options.Visible = False
            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("9931305" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " Click Events "

    ''' <summary>
    ''' Both buttons share this handler and are told apart by their Name strings, so renaming either
    ''' control silently stops its action.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Preuzimanje.Click, UltraButton_Cancel.Click
        Try
            Dim curButton As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            Select Case curButton.Name
                Case "UltraButton_Preuzimanje"
                    Call StartOption_PREUZIMANJE()
                Case "UltraButton_Cancel"
                    Me.DialogResult = DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("9931306" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " Options "
    Public Sub StartOption_PREUZIMANJE()
        Try
            Dim MasterVersion As New cls_ser_VERSION_Info(varConfig_MASTER.v_master_Var_ACTUAL_VERSION)
            Dim result As Enum_Program_Version_Compare = mod_PUBLIC_FUNCTIONS.mod_public_Check_CURRENT_And_NEW_PROGRAM_VERSION(varConfig_Version_PROGRAM, MasterVersion)
            ' Any comparison result other than NEW_BIGGER_THEN_OLD, such as equal versions, shows
            ' an error message and ends without downloading.
            If result <> Enum_Program_Version_Compare.NEW_BIGGER_THEN_OLD Then
                Dim msg As New frm_Pub_MESSAGEBOX(str_DownloadVersion_MsgBox_Download_Stopped_VerzijaUpToDate, Enum_MessageBox.MSG_ERROR)
                msg.ShowDialog()
                msg.Dispose()
                Exit Sub
            End If

            ' An index of 1, 2 or 3 only needs a yes/no confirmation. Any other value, for example
            ' 0 or 4, goes to the password branch.
            If varConfig_MASTER.v_master_Index_UPDATE = 1 Or varConfig_MASTER.v_master_Index_UPDATE = 2 Or varConfig_MASTER.v_master_Index_UPDATE = 3 Then
                Dim msg As New frm_Pub_MESSAGEBOX(str_DownloadVersion_MsgBox_Ask_Update, Enum_MessageBox.MSG_QUESTION)
                msg.ShowDialog()
                If msg.DialogResult = Windows.Forms.DialogResult.OK Then
                    Call mod_UPDATE.mod_version_update_START_DOWNLOAD(Enum_Info_VERSION_DOWNLOAD_TYPE.MANUALNO) ' Pokreni download programa.
                End If
            Else
                ' The password is read as an integer. A return equal to
                ' var_Enum_KEYBOARD_NR_CANCELED means the user cancelled and ends quietly.
                Dim varTmpIntPasswordEntered As Integer = CInt(mod_INPUT.mod_Input_INSERT_INTEGER_WITH_PASSWORD_CHARS(-1, frm_SistPos_MsgBox_SETTINGS_INSERT_PASSWORD, False))
                If varTmpIntPasswordEntered = var_Enum_KEYBOARD_NR_CANCELED Then Exit Sub

                ' Repaints and pumps pending messages before the next modal message box opens.
                Me.Refresh()
                Application.DoEvents() ' 21-08-2018 -> Pokusavam ShowDialog da bude Modal s ovim.

                ' The comparison uses the integer's text form, so leading zeros are dropped:
                ' typing 0123 is compared as "123".
                If varTmpIntPasswordEntered.ToString <> mod_CONFIGURATION.str_CONFIG_SUPER_ADMIN_Password Then
                    Dim tempMessage As New frm_Pub_MESSAGEBOX_TIMER(frm_SistPos_MsgBox_WRONG_PASSWORD, Enum_MessageBox.MSG_ERROR)
                    tempMessage.ShowDialog()
                    Exit Sub
                End If

                ' Reached only after the password matches, and starts the same manual download as
                ' the confirmation branch.
                Call mod_UPDATE.mod_version_update_START_DOWNLOAD(Enum_Info_VERSION_DOWNLOAD_TYPE.MANUALNO) ' Pokreni download programa.
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("9931307" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
