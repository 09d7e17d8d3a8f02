' Lets a user of an unregistered copy continue in demo mode, enter an activation key, or cancel,
' and returns the choice through DialogResult. The constructor styles the controls, fills their
' captions from shared string variables and shows the calculated hardware ID. All three buttons
' share one click handler. A matching key is written with the hardware ID into the licence config,
' which is serialized to a file in the application directory before the form closes with OK.
Imports System.Windows
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Shared
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolBars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinSchedule
Public Class frm_Main_LICENCE_DEMO_OPTION
    '#################################################################################################################

    Public Sub New()

        Try


            ' This call is required by the designer.
            InitializeComponent()

            Display_GUI()

            SetAllStaticStrings()
            ' Shows the same HW_ID_Calculated value that a successful activation stores in the
            ' licence config.
            lbl_HW_ID.Text = HW_ID_Calculated

        Catch ex As Exception
            ' Each method logs its own code, 1405000 to 1405004, then shows the message. Nothing
            ' is rethrown, so the form can still open after a failure here.
            mod_log_ErrorFileWrite("1405000" & vbNewLine & ex.ToString)
            Dim frm_msgbox_error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_msgbox_error.ShowDialog()
        End Try

    End Sub

    Public Sub SetAllStaticStrings()

        Try
            ' The window title and the headline label use the same caption string.
            Me.Text = str_CAP_NEREGISTRIRANA_VERZIJA_BLUE_CHEF_PROGRAMA


            lbl_main.Text = str_CAP_NEREGISTRIRANA_VERZIJA_BLUE_CHEF_PROGRAMA
            lbl_description.Text = str_NEREGISTRIRANA_VERZIJA_Description
            lbl_stat_HW_ID.Text = str_PT_HW_ID

            UltraButton_DEMO.Text = str_Btn_NASTAVAK_U_DEMO_MODU
            UltraButton_SERIAL.Text = str_Btn_UNOS_SERIJSKOG_BROJA


        Catch ex As Exception

            mod_log_ErrorFileWrite("1405001" & vbNewLine & ex.ToString)
            Dim frm_msgbox_error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_msgbox_error.ShowDialog()

        End Try

    End Sub

    Private Sub Display_GUI()

        Try

            Me.BackColor = pub_color_Form_BackColor

            SET_GUI_FORM_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORM_LABEL_STATIC(lbl_description)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_HW_ID)
            SET_GUI_FORM_LABEL_MAIN(lbl_HW_ID)



            SET_GUI_FORM_ULTRA_BUTTON(UltraButton_SERIAL)
            SET_GUI_FORM_ULTRA_BUTTON(UltraButton_DEMO)
            SET_GUI_FORM_ULTRA_BUTTON(UltraButton_Cancel)
        Catch ex As Exception
            mod_log_ErrorFileWrite("1405002" & vbNewLine & ex.ToString)
            Dim frm_msgbox_error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_msgbox_error.ShowDialog()
        End Try


    End Sub

    ''' <summary>
    ''' Dispatches on the control's Name, so renaming a button in the designer stops its Case from
    ''' matching, with no error.
    ''' </summary>
    Private Sub UltraButton_MAIN_Click(sender As Object, e As EventArgs) Handles UltraButton_SERIAL.Click, UltraButton_DEMO.Click, UltraButton_Cancel.Click
        Try

            Dim ButtonSender As UltraButton = DirectCast(sender, UltraButton)

            Select Case ButtonSender.Name
                Case "UltraButton_SERIAL"
                    ' The form stays open here unless the activation succeeds.
                    StartOptions_REGISTRACIJA()

                Case "UltraButton_DEMO"
                    ' Demo and a successful activation both close with OK, so callers can tell
                    ' them apart only by PubVar_IS_DEMO.
                    PubVar_IS_DEMO = True
                    Me.DialogResult = DialogResult.OK
                Case "UltraButton_Cancel"
                    Me.DialogResult = DialogResult.Cancel

            End Select


        Catch ex As Exception
            mod_log_ErrorFileWrite("1405003" & vbNewLine & ex.ToString)
            Dim frm_msgbox_error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_msgbox_error.ShowDialog()
        End Try
    End Sub


    Public Sub StartOptions_REGISTRACIJA()
        Dim Input_ActivationKey As String

        Try
            Input_ActivationKey = mod_Input_INSERT_TEXT("", 20, str_UNESITE_AKTIVACIJSKI_KOD_PROGRAMA)

            ' A cancelled prompt and an empty entry are both ignored and leave the form open.
            If (Input_ActivationKey <> str_SYS_KEYBOARD_CANCELED) Then
                If (Input_ActivationKey <> "") Then
                    ' The key is accepted only if it is equal as a string to ActKey_Calculated.
                    ' Nothing is trimmed or normalized first.
                    If (Input_ActivationKey = ActKey_Calculated) Then
                        varConfig_LICENCE.var_LIC_HW_ID_CALCULATED = HW_ID_Calculated
                        varConfig_LICENCE.var_LIC_ACTIVATION_CODE = ActKey_Calculated

                        ' The file is saved before the success message. If saving throws, control
                        ' jumps to Catch and the form does not close with OK.
                        modFile_SaveObject_Serialized(varConfig_LICENCE, app_directory & "\" & str_CONFIG_FILE_NAME_Licence)
                        Dim frm_z = New frm_Pub_MESSAGEBOX_TIMER(str_MsgBox_Info_PROGRAM_USPJESNO_AKTIVIRAN)
                        frm_z.ShowDialog()
                        Me.DialogResult = DialogResult.OK
                    Else
                        ' After a wrong key the form stays open, so the user can try again or
                        ' choose another button.
                        Dim frm_z = New frm_Pub_MESSAGEBOX_TIMER(str_MsgBox_Info_POGRESAN_AKTIVACIJSKI_KOD)
                        frm_z.ShowDialog()
                    End If
                End If

            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("1405004" & vbNewLine & ex.ToString)
            Dim frm_msgbox_error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_msgbox_error.ShowDialog()
        End Try
    End Sub


End Class
