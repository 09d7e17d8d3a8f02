''' <summary>
''' A dialog that shows and changes two settings held in the shared varConfig_SQL_SERVER_SERVICE
''' object: the SQL Server Windows service name and the USE_MANUAL_START flag. The constructor
''' styles the controls, fills the static texts and then copies the current config into lbl_servis
''' and lbl_DA_NE. The F2 and F7 keys and the buttons lead to the same two actions, and each one
''' updates a label before calling SaveNewConfigParams. SaveNewConfigParams reads its values back
''' from those labels and serializes the whole config object to a file in app_directory.
''' </summary>
Public Class frm_Dbase_SQL_SERVER_SERVICE_Item

    Public Sub New()

        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()

            ' DisplayCurrentConfig runs last so that both value labels hold the stored config
            ' before any save reads them back; if any step throws, the error is logged with its
            ' code and the form still opens.
            SetAllStaticStrings()

            DisplayCurrentConfig()


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("6500800400" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' F2 and F7 start the same actions as the two buttons, and Escape matches Cancel; setting
    ''' DialogResult closes a form shown with ShowDialog.
    ''' </summary>
    Private Sub frm_Dbase_SQL_SERVER_SERVICE_Item_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then

                'lets exit this screen
                Me.DialogResult = Windows.Forms.DialogResult.Cancel

            ElseIf e.KeyCode = Keys.F2 Then ' Odabir servisa

                StartOption_ODABIR_SERVISA()

            ElseIf e.KeyCode = Keys.F7 Then ' Ukljuci ili Iskljuci manualno pokretanje servisa

                StartOption_UKLJUCI_ISKLJUCI()

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("6500800401" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The window title and the headline label both take str_Frm_SQL_SERVER_SERVICE_Item_LblMain.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        Try

            Me.Text = str_Frm_SQL_SERVER_SERVICE_Item_LblMain

            lbl_main.Text = str_Frm_SQL_SERVER_SERVICE_Item_LblMain

            lbl_description.Text = str_Frm_SQL_SERVER_SERVICE_Item_LblDescription

            lbl_stat1.Text = str_Frm_SQL_SERVER_SERVICE_Item_LblStat_1

            lbl_stat2.Text = str_Frm_SQL_SERVER_SERVICE_Item_LblStat_2

            UltraButton_Ukljuci_Iskljuci.Text = str_Btn_Turn_ON_OFF

            UltraButton_Odabir_Servisa.Text = str_Btn_ODABIR_SERVISA

            lab_F_options.Text = str_Frm_SQL_SERVER_SERVICE_Item_Foptions_1

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("6500800402" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' lbl_DA_NE gets the OK fore color when USE_MANUAL_START is True and the Error fore color when
    ''' it is False, the same pairing the toggle uses later.
    ''' </summary>
    Public Sub DisplayCurrentConfig()

        Try

            'Display servis
            lbl_servis.Text = varConfig_SQL_SERVER_SERVICE.SQL_Service_NAME

            'display manual start
            If varConfig_SQL_SERVER_SERVICE.USE_MANUAL_START = True Then
                'DA
                lbl_DA_NE.Text = str_DA
                lbl_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            Else
                'NE
                lbl_DA_NE.Text = str_NE
                lbl_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("6500800403" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The labels are the source here, not the controls' history, so callers must set lbl_servis or
    ''' lbl_DA_NE before calling; any lbl_DA_NE text other than str_DA, including an empty one,
    ''' saves USE_MANUAL_START as False.
    ''' </summary>
    Public Sub SaveNewConfigParams()

        Try

            'servis
            varConfig_SQL_SERVER_SERVICE.SQL_Service_NAME = lbl_servis.Text

            'manual start da/ne
            If lbl_DA_NE.Text = str_DA Then
                varConfig_SQL_SERVER_SERVICE.USE_MANUAL_START = True
            Else
                varConfig_SQL_SERVER_SERVICE.USE_MANUAL_START = False
            End If

            'and now serialize it to the file
            modFile_SaveObject_Serialized(varConfig_SQL_SERVER_SERVICE, app_directory & "\" & str_CONFIG_FILE_NAME_SQL_Server_Service)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("6500800404" & vbNewLine & ex.ToString)
            ' The exception is rethrown after logging so that the calling StartOption method's
            ' catch can show ex.Message to the user.
            Throw
        End Try

    End Sub


    ''' <summary>
    ''' The handler dispatches on the sender's Name string, so a button whose Name matches none of
    ''' the cases does nothing when clicked.
    ''' </summary>
    Private Sub UltraButtons_ALL_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Cancel.Click, UltraButton_Ukljuci_Iskljuci.Click, UltraButton_Odabir_Servisa.Click

        Try

            Dim ultraBtn_Sender As Infragistics.Win.Misc.UltraButton = sender

            Select Case ultraBtn_Sender.Name

                Case "UltraButton_Odabir_Servisa" ' Odabir servisa

                    StartOption_ODABIR_SERVISA()

                Case "UltraButton_Ukljuci_Iskljuci" ' uključi Iskljuci

                    StartOption_UKLJUCI_ISKLJUCI()

                Case "UltraButton_Cancel" 'Cancel

                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("6500800405" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub Display_GUI()

        Try

            'set main background color
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'labels Set Headline
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)

            'labels description
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)

            'labels stat 1  s2
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)

            'labels MAIN
            SET_GUI_FORMS_LABEL_MAIN(lbl_DA_NE)

            'labels MAIN
            SET_GUI_FORMS_LABEL_MAIN(lbl_servis)

            'set ultra buttons colors
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Odabir_Servisa)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Ukljuci_Iskljuci)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)


            'Dodatna logicka kontrola prikaza
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Odabir_Servisa.Visible = False
                UltraButton_Ukljuci_Iskljuci.Visible = False
                UltraButton_Cancel.Visible = False
                lab_F_options.Visible = True
            Else
                UltraButton_Odabir_Servisa.Visible = True
                UltraButton_Ukljuci_Iskljuci.Visible = True
                UltraButton_Cancel.Visible = True
                lab_F_options.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("6500800406" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Flips USE_MANUAL_START after a confirmation dialog whose question depends on the current
    ''' value; for example, when the flag is True, OK sets it to False, shows str_NE in the Error
    ''' color and then saves.
    ''' </summary>
    Public Sub StartOption_UKLJUCI_ISKLJUCI()

        Try

            'first check manual start params if is ON or OFF
            If varConfig_SQL_SERVER_SERVICE.USE_MANUAL_START = True Then ' ON

                'first ask user if he want this
                Using object_msgbox_question As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(str_Frm_SQL_SERVER_SERVICE_Item_MsgBox_AskUse_OFF, Enum_MessageBox.MSG_QUESTION)
                    object_msgbox_question.ShowDialog()

                    'if user say yes
                    If object_msgbox_question.DialogResult = System.Windows.Forms.DialogResult.OK Then

                        lbl_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                        lbl_DA_NE.Text = str_NE
                        varConfig_SQL_SERVER_SERVICE.USE_MANUAL_START = False

                    Else
                        ' Leaving here disposes the message box through Using and skips
                        ' SaveNewConfigParams, so the label, the config and the file stay as they
                        ' were.
                        Exit Sub
                    End If
                End Using

            Else ' OFF

                'first ask user if he want this
                Using object_msgbox_question As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(str_Frm_SQL_SERVER_SERVICE_Item_MsgBox_AskUse_ON, Enum_MessageBox.MSG_QUESTION)
                    object_msgbox_question.ShowDialog()

                    'if user say yes
                    If object_msgbox_question.DialogResult = System.Windows.Forms.DialogResult.OK Then

                        lbl_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                        lbl_DA_NE.Text = str_DA
                        varConfig_SQL_SERVER_SERVICE.USE_MANUAL_START = True

                    Else
                        Exit Sub
                    End If
                End Using

            End If

            'sacuvaj sve
            SaveNewConfigParams()

        Catch ex As Exception

            ' Errors from the dialog or from saving are shown to the user first and then logged
            ' with their code.
            Dim object_msgbox As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            object_msgbox.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("6500800407" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Loads the services into a DataTable, hands its DefaultView to the big selection form set to
    ''' WINDOWS_SERVICES, and on OK stores the chosen service name. Closing the form without OK
    ''' changes nothing.
    ''' </summary>
    Public Sub StartOption_ODABIR_SERVISA()

        Try

            Dim rest_WINDOWS_SERVICE As cls_rest_WINDOWS_SERVICES = New cls_rest_WINDOWS_SERVICES()

            Dim dt_services As DataTable = rest_WINDOWS_SERVICE.Get_Services_DTable()

            Dim lista_servises As cls_osn__LIST = New cls_osn__LIST()

            lista_servises.Lista_DTable = dt_services
            lista_servises.Lista_DView = lista_servises.Lista_DTable.DefaultView

            Using frm_spisak_servisa As frm_Pub_LIST_SELECT_BIG = New frm_Pub_LIST_SELECT_BIG()

                frm_spisak_servisa.enum_FormSelectBig = Enum_SelectListBig.WINDOWS_SERVICES

                'set data to frm_select_big
                frm_spisak_servisa.SetData(lista_servises.Lista_DView)

                'show dialog
                frm_spisak_servisa.ShowDialog()

                'if user clik ok then process data
                If frm_spisak_servisa.DialogResult = System.Windows.Forms.DialogResult.OK Then

                    ' The selected row has to carry a "service_name" cell, and its value goes
                    ' through mod_convert_data_DB_To_APP_Get_TEXT before use.
                    Dim str_servisname As String = mod_convert_data_DB_To_APP_Get_TEXT(frm_spisak_servisa.sel_Row.Cells("service_name").Value)

                    'set and save
                    lbl_servis.Text = str_servisname
                    ' The label is written first because SaveNewConfigParams takes the service
                    ' name from lbl_servis.Text and not from the selected row.
                    SaveNewConfigParams()

                End If
            End Using

        Catch ex As Exception
            Using object_msgbox As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
                object_msgbox.ShowDialog()
            End Using
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("6500800408" & vbNewLine & ex.ToString)
        End Try

    End Sub

End Class
