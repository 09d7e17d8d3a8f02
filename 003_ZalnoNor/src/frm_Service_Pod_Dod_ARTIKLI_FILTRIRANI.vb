' Lets the user view and change a filter for the article list: an on/off flag, a starting article
' code and an ending article code. All three values live in the shared
' varConfig_LISTA_ARTIKALA_FILTER object, which this form reads and edits directly. Function keys
' and buttons both lead to the same StartOption procedures, and each of these updates the shared
' object and then refreshes the labels through DisplayCurrentConfig. The object is written to disk
' only when the form closes, by serializing it to a file in the application directory. Every
' procedure catches its own exceptions and writes them to the error log with its own numeric code.
Imports Infragistics.Win.UltraWinToolbars
Imports System.ComponentModel

Public Class frm_Service_Pod_Dod_ARTIKLI_FILTRIRANI

#Region " WINDOWS MESSAGE HANDLING "

    ''' <summary>
    ''' The order matters: DisplayCurrentConfig runs last, so the OK or error colour it gives the
    ''' status label comes after the general label styling in Display_GUI. If any step throws, the
    ''' error is only logged, and the form still opens with whatever had been set up before the
    ''' failure.
    ''' </summary>
    Public Sub New()

        Try

            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.

            Display_GUI()

            SetAllStaticStrings()

            DisplayCurrentConfig()

        Catch ex As Exception
            mod_log_ErrorFileWrite("43008900" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The save runs on every close, whether through Escape, the Cancel button or the window's
    ''' close box. Edits made here are therefore kept even though the dialog result is Cancel. If
    ''' the file write fails, the error is only logged and the changes are lost from disk.
    ''' </summary>
    Private Sub Frm_prikaz_artikala_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try

            modFile_SaveObject_Serialized(varConfig_LISTA_ARTIKALA_FILTER, app_directory & "\" & str_CONFIG_FILE_NAME_ListaArtikalaFilter)

        Catch ex As Exception
            mod_log_ErrorFileWrite("43008901" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' F3, F6 and F9 call the same procedures as the three option buttons, so the PC layout, where
    ''' the buttons are hidden, keeps full access to the options. Setting DialogResult closes the
    ''' form when it is shown modally.
    ''' </summary>
    Private Sub Frm_prikaz_artikala_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Try

            Select Case e.KeyCode

                Case Keys.F3
                    StartOption_UKLJUCI_ISKLJUCI()

                Case Keys.F6
                    StartOption_SIFRA_POCETNA()

                Case Keys.F9
                    StartOption_SIFRA_ZAVRSNA()

                Case Keys.Escape
                    DialogResult = System.Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("43008902" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region " GET LANGUAGE from LANGUAGE.vb file "

    ''' <summary>
    ''' The title bar and the headline label share one language string. The F-option labels get
    ''' their text in every mode, even though Display_GUI shows them only in the PC layout.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        Try

            ' FORM
            Me.Text = str_frmArtikliFilter_LblHeadline
            lbl_headline.Text = str_frmArtikliFilter_LblHeadline
            lbl_description.Text = str_frmArtikliFilter_LblDescription

            ' LABELS
            lbl_stat_1.Text = str_frmArtikliFilter_LblStat_1
            lbl_stat_2.Text = str_frmArtikliFilter_LblStat_2
            lbl_stat_3.Text = str_frmArtikliFilter_LblStat_3

            ' BTNs
            UltraButton_Ukljuci_Iskljuci.Text = str_Btn_TURN_ON_OFF_OPCIJU
            UltraButton_Pocetna_sifra.Text = str_Btn_POCETNA_SIFRA
            UltraButton_Zavrsna_sifra.Text = str_Btn_ZAVRSNA_SIFRA

            ' F OPTIONS ONLY for PC version
            lab_F_options_1.Text = str_frmArtikliFilter_Lbl_F_Option_1
            lab_F_options_2.Text = str_frmArtikliFilter_Lbl_F_Option_2

        Catch ex As Exception
            mod_log_ErrorFileWrite("43008903" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region " Procedures and functions "

    ''' <summary>
    ''' Rebuilds all three displayed values from the shared config object. It is called after every
    ''' successful change, so the labels always reflect the object that will be saved on close. The
    ''' flag label shows the yes/no string, coloured green-style OK or error-style depending on
    ''' whether the filter is on.
    ''' </summary>
    Public Sub DisplayCurrentConfig()

        Try

            If varConfig_LISTA_ARTIKALA_FILTER.v_UKLJUCENO = True Then
                lbl_Opcija_filtriranih_artikala.Text = str_DA
                lbl_Opcija_filtriranih_artikala.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            Else
                lbl_Opcija_filtriranih_artikala.Text = str_NE
                lbl_Opcija_filtriranih_artikala.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If

            lbl_pocetna_sifra_artikla.Text = varConfig_LISTA_ARTIKALA_FILTER.v_Sifra_POCETNA.ToString
            lbl_zavrsna_sifra_artikla.Text = varConfig_LISTA_ARTIKALA_FILTER.v_Sifra_ZAVRSNA.ToString


        Catch ex As Exception
            mod_log_ErrorFileWrite("43008904" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region " CONTROL GUI "

    Private Sub Display_GUI()

        Try

            ' FORM and others on FORM
            Me.BackColor = ObjSkin_FORMS.Form_BackColor


            ' LABELS FORM
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)

            SET_GUI_FORMS_LABEL_MAIN(lbl_Opcija_filtriranih_artikala)
            SET_GUI_FORMS_LABEL_MAIN(lbl_pocetna_sifra_artikla)
            SET_GUI_FORMS_LABEL_MAIN(lbl_zavrsna_sifra_artikla)

            ' F OPTIONS
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            ' BUTTONS
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Ukljuci_Iskljuci)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Pocetna_sifra)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Zavrsna_sifra)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            'Set the visibility for all buttons and F options ...
            'The PC part of the program uses the F option labels instead of the buttons:
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                UltraButton_Ukljuci_Iskljuci.Visible = False
                UltraButton_Pocetna_sifra.Visible = False
                UltraButton_Zavrsna_sifra.Visible = False
                UltraButton_Cancel.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True

            Else

                UltraButton_Ukljuci_Iskljuci.Visible = True
                UltraButton_Pocetna_sifra.Visible = True
                UltraButton_Zavrsna_sifra.Visible = True
                UltraButton_Cancel.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("43008905" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region " One procedure to call all different procedures "

    ''' <summary>
    ''' The action is chosen by matching the control's Name string. If a button is renamed in the
    ''' designer, no Case will match and its click will silently do nothing.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles UltraButton_Pocetna_sifra.Click, UltraButton_Ukljuci_Iskljuci.Click, UltraButton_Cancel.Click, UltraButton_Zavrsna_sifra.Click

        Try

            Dim btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case btn.Name

                Case "UltraButton_Ukljuci_Iskljuci"
                    StartOption_UKLJUCI_ISKLJUCI()

                Case "UltraButton_Pocetna_sifra"
                    StartOption_SIFRA_POCETNA()

                Case "UltraButton_Zavrsna_sifra"
                    StartOption_SIFRA_ZAVRSNA()

                Case "UltraButton_Cancel"
                    DialogResult = System.Windows.Forms.DialogResult.Cancel

            End Select


        Catch ex As Exception
            mod_log_ErrorFileWrite("43008906" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region " START OPTIONS "

    Public Sub StartOption_UKLJUCI_ISKLJUCI()

        Try

            ' Each branch asks for confirmation with the opposite question. Only an OK result
            ' flips the flag; any other result leaves it unchanged. DisplayCurrentConfig then runs
            ' either way.
            If varConfig_LISTA_ARTIKALA_FILTER.v_UKLJUCENO = True Then
                Dim msg_form As New frm_Pub_MESSAGEBOX(str_frmArtikliFilter_MsgBox_AskUse_OFF, Enum_MessageBox.MSG_QUESTION)
                msg_form.ShowDialog()
                If msg_form.DialogResult = Windows.Forms.DialogResult.OK Then
                    varConfig_LISTA_ARTIKALA_FILTER.v_UKLJUCENO = False
                End If
                msg_form.Dispose()
            Else
                Dim msg_form As New frm_Pub_MESSAGEBOX(str_frmArtikliFilter_MsgBox_AskUse_ON, Enum_MessageBox.MSG_QUESTION)
                msg_form.ShowDialog()
                If msg_form.DialogResult = Windows.Forms.DialogResult.OK Then
                    varConfig_LISTA_ARTIKALA_FILTER.v_UKLJUCENO = True
                End If
                msg_form.Dispose()
            End If

            DisplayCurrentConfig()

        Catch ex As Exception

            ' Unlike the other procedures here, this error path also shows the user an error
            ' message box built from the exception text, in addition to writing the log.
            Dim ErrMessage As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim msg_form As New frm_Pub_MESSAGEBOX(ErrMessage, Enum_MessageBox.MSG_ERROR)
            msg_form.ShowDialog()

            mod_log_ErrorFileWrite("43008907" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Public Sub StartOption_SIFRA_POCETNA()

        Try

            ' The current starting code is passed as the input's starting value, and the result is
            ' converted with CInt. The value var_Enum_KEYBOARD_NR_CANCELED marks a cancelled entry
            ' and leaves the config untouched. For example, with a starting code of 100, entering
            ' 250 stores 250 and the label then shows "250".
            Dim user_input As Integer = CInt(mod_Input_INSERT_INTEGER(varConfig_LISTA_ARTIKALA_FILTER.v_Sifra_POCETNA, str_frmArtikliFilter_keyboard_Msg_POCETNA_SIFRA, False))
            If user_input = var_Enum_KEYBOARD_NR_CANCELED Then
                'do nothing ... 
            Else
                varConfig_LISTA_ARTIKALA_FILTER.v_Sifra_POCETNA = user_input
                DisplayCurrentConfig()
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("43008908" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Public Sub StartOption_SIFRA_ZAVRSNA()

        Try

            ' Follows the same pattern as the starting code, but for the ending code. A cancelled
            ' entry changes nothing; any other integer replaces v_Sifra_ZAVRSNA and refreshes the
            ' labels.
            Dim user_input As Integer = CInt(mod_Input_INSERT_INTEGER(varConfig_LISTA_ARTIKALA_FILTER.v_Sifra_ZAVRSNA, str_frmArtikliFilter_keyboard_Msg_ZAVRSNA_SIFRA, False))
            If user_input = var_Enum_KEYBOARD_NR_CANCELED Then
                'do nothing ... 
            Else
                varConfig_LISTA_ARTIKALA_FILTER.v_Sifra_ZAVRSNA = user_input
                DisplayCurrentConfig()
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("43008909" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

End Class
