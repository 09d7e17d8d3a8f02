Public Class frm_Service_Info_UVJETI_KORISTENJA
    Private Ask_On_Exit As Boolean = True       'Mora biti postavljeno kao True
    Private var_IS_INFO As Boolean              'IS_INFO = True, ako se forma poziva preko INFO izbornika, tada se nalazi u modu READ_ONLY

    Public Sub New(ByVal in_IS_INFO As Boolean)
        MyBase.New()

        Try

            Me.InitializeComponent()
            Me.var_IS_INFO = in_IS_INFO

            'Define Size of the FORM
            Me.Size = New System.Drawing.Size(900, 680)
            Me.UltraButton_Cancel_2.Location = Me.UltraButton_Cancel.Location               ' =========================== BOTUN PLACED ON DIFFERENT LOCATION

            Me.My_FlowLayoutPanel.Controls.Add(Me.panel_text)
            Me.panel_text.Location = New Point(0, 0)
            Me.My_FlowLayoutPanel.AutoScroll = True

            Display_GUI()
            SetAllStaticStrings()

            'Hide Required OPTIONS
            '==========================================================================================================================
            Me.UltraButton_OK.Visible = False
            Me.UltraButton_Cancel.Visible = False
            Me.UltraButton_Cancel_2.Visible = False
            Me.lbl_F_options.Visible = False


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10773401" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub frm_PUBLIC_Splash_Warning_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            'START SCROLLING BAR TIMER
            '==============================================================================================================================================================
            Me.Timer_Scrool.Enabled = True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10773402" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_PUBLIC_Splash_Warning_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                If var_IS_INFO = False Then
                    Me.StartOption_PRIHVACAM_UVJETE_KORISTENJA()
                End If
            ElseIf e.KeyCode = Keys.Escape Then
                If var_IS_INFO = False Then
                    Me.StartOption_NE_PRIHVACAM_UVJETE_KORISTENJA()
                Else
                    Me.StartOption_EXIT()
                End If
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10773403" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_PUBLIC_Splash_Warning_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            If Me.Timer_Scrool.Enabled = True Then
                e.Cancel = True
            Else

                If Me.Ask_On_Exit = True Then
                    Dim frmSiguran = New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.str_FrmWarning_msgBox_Exit_ASK, mod_CONSTANTS.Enum_MessageBox.MSG_QUESTION)
                    frmSiguran.ShowDialog()
                    If frmSiguran.DialogResult <> Windows.Forms.DialogResult.OK Then e.Cancel = True
                End If
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10773404" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            'LABELS' attributes
            '==========================================================================================================================
            Me.Text = mod_LANGUAGE_NEW.str_FrmWarning_Lbl_Headline_1
            lbl_headline_1.Text = mod_LANGUAGE_NEW.str_FrmWarning_Lbl_Headline_1
            lbl_headline_2.Text = mod_LANGUAGE_NEW.str_FrmWarning_Lbl_Headline_2
            lbl_description_1.Text = mod_LANGUAGE_NEW.str_FrmWarning_Lbl_Desc_1
            lbl_description_2.Text = mod_LANGUAGE_NEW.str_FrmWarning_Lbl_Desc_2
            lbl_description_3.Text = mod_LANGUAGE_NEW.str_FrmWarning_Lbl_Desc_3
            lbl_description_4.Text = mod_LANGUAGE_NEW.str_FrmWarning_Lbl_Desc_4

            'BUTTONS' attributes
            '==========================================================================================================================
            UltraButton_OK.Text = mod_LANGUAGE_NEW.str_Btn_PRIHVACAM_UVJETE_KORISTENJA
            UltraButton_Cancel.Text = mod_LANGUAGE_NEW.str_Btn_NE_PRIHVACAM_UVJETE_KORISTENJA


            'HIDE BACK/EXIT
            If var_IS_INFO = True Then
                Me.lbl_F_options.Text = mod_LANGUAGE_NEW.str_FrmWarning_Foptions_INFO        'PC --> Showing additional Options
            Else
                Me.lbl_F_options.Text = mod_LANGUAGE_NEW.str_FrmWarning_Foptions_WARNING        'PC --> Showing additional Options
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10773405" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try

            Dim var_Panel_Buttons_UpDownHeight_INT_i As Integer
            Dim var_Panel_Buttons_UpDownHeight As Integer
            Dim var_Panel_Buttons_UpDown_Length As Integer

            var_Panel_Buttons_UpDownHeight_INT_i = 4
            var_Panel_Buttons_UpDownHeight = Me.Panel_Buttons_UpDown.Height
            var_Panel_Buttons_UpDown_Length = CInt((var_Panel_Buttons_UpDownHeight - (var_Panel_Buttons_UpDownHeight_INT_i - 1) * var_RazmakIzmedjuBotuna) / var_Panel_Buttons_UpDownHeight_INT_i)

            'POSITION OF BUTTONS
            UltraButton_page_up.Height = var_Panel_Buttons_UpDown_Length
            UltraButton_up.Height = var_Panel_Buttons_UpDown_Length
            UltraButton_down.Height = var_Panel_Buttons_UpDown_Length
            UltraButton_page_down.Height = var_Panel_Buttons_UpDown_Length

            'Y Location
            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, (var_Panel_Buttons_UpDown_Length + var_RazmakIzmedjuBotuna))
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, (2 * var_Panel_Buttons_UpDown_Length + 2 * var_RazmakIzmedjuBotuna))
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, (3 * var_Panel_Buttons_UpDown_Length + 3 * var_RazmakIzmedjuBotuna))

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10773406" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Timer_Scrool_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Scrool.Tick
        Try
            Me.My_FlowLayoutPanel.AutoScrollPosition = New System.Drawing.Point(Me.My_FlowLayoutPanel.HorizontalScroll.Value, Me.My_FlowLayoutPanel.VerticalScroll.Value + 20)

            'Change the Increment Speed
            Me.Timer_Scrool.Interval = 100

            'Chacking The End of Scrolling ==> 290 has been determined by Trial and Error (or the text's own end, where it scrolls less)
            If Me.My_FlowLayoutPanel.VerticalScroll.Value > Math.Min(290, Me.My_FlowLayoutPanel.VerticalScroll.Maximum - Me.My_FlowLayoutPanel.VerticalScroll.LargeChange) Then

                'Disable TIMER
                Me.My_FlowLayoutPanel.AutoScrollPosition = New System.Drawing.Point(Me.My_FlowLayoutPanel.HorizontalScroll.Value, Me.My_FlowLayoutPanel.VerticalScroll.Maximum)      'Scroll the FowLay Completely to the BOTTOM
                Me.Timer_Scrool.Enabled = False

                'If PC - HIDE Buttons
                '=====================================================================================================================================================================
                If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC Then      'PC VERSION ==> Hide Back/OK/Cancel
                    Me.UltraButton_OK.Visible = False
                    Me.UltraButton_Cancel.Visible = False
                    Me.UltraButton_Cancel_2.Visible = False

                    'SHOW - LBL_F_options
                    Me.lbl_F_options.Visible = True
                Else

                    'ONLY IF IS_INFO = false
                    '===========================================================================================================================================
                    If var_IS_INFO = True Then
                        Me.UltraButton_OK.Visible = False
                        Me.UltraButton_Cancel.Visible = False
                        Me.UltraButton_Cancel_2.Visible = True      'Own Location
                    Else
                        Me.UltraButton_OK.Visible = True
                        Me.UltraButton_Cancel.Visible = True
                        Me.UltraButton_Cancel_2.Visible = False      'New - Own Location - Hide by deffault 
                    End If

                    'HIDE - LBL_F_options
                    Me.lbl_F_options.Visible = False

                End If
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10773407" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_headline_1)
            SET_GUI_FORMS_LABEL_ERROR(Me.lbl_headline_2)
            SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description_1)
            SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description_2)
            SET_GUI_FORMS_LABEL_OK(Me.lbl_description_3)
            SET_GUI_FORMS_LABEL_OK(Me.lbl_description_4)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel_2)


            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)


            My_FlowLayoutPanel.BackColor = Color.White
            Me.panel_text.BackColor = Color.White

            Me.lbl_txt_headline_01.BackColor = Color.White
            Me.lbl_txt_headline_02.BackColor = Color.White
            Me.lbl_txt_headline_03.BackColor = Color.White
            Me.lbl_txt_headline_04.BackColor = Color.White
            Me.lbl_txt_headline_05.BackColor = Color.White
            Me.lbl_txt_headline_06.BackColor = Color.White
            Me.lbl_txt_headline_07.BackColor = Color.White
            Me.lbl_txt_headline_08.BackColor = Color.White
            Me.lbl_txt_headline_09.BackColor = Color.White
            Me.lbl_txt_headline_10.BackColor = Color.White
            Me.lbl_txt_headline_11.BackColor = Color.White
            Me.lbl_txt_headline_12.BackColor = Color.White
            Me.lbl_txt_headline_13.BackColor = Color.White
            Me.lbl_txt_headline_14.BackColor = Color.White
            Me.lbl_txt_headline_15.BackColor = Color.White
            Me.lbl_txt_headline_16.BackColor = Color.White
            Me.lbl_txt_headline_17.BackColor = Color.White
            Me.lbl_txt_headline_18.BackColor = Color.White
            Me.lbl_txt_headline_19.BackColor = Color.White
            Me.lbl_txt_headline_20.BackColor = Color.White
            Me.lbl_txt_headline_21.BackColor = Color.White


            Me.lbl_txt_headline_01.ForeColor = Color.Black
            Me.lbl_txt_headline_02.ForeColor = Color.Black
            Me.lbl_txt_headline_03.ForeColor = Color.Black
            Me.lbl_txt_headline_04.ForeColor = Color.Black
            Me.lbl_txt_headline_05.ForeColor = Color.Black
            Me.lbl_txt_headline_06.ForeColor = Color.Black
            Me.lbl_txt_headline_07.ForeColor = Color.Black
            Me.lbl_txt_headline_08.ForeColor = Color.Black
            Me.lbl_txt_headline_09.ForeColor = Color.Black
            Me.lbl_txt_headline_10.ForeColor = Color.Black
            Me.lbl_txt_headline_11.ForeColor = Color.Black
            Me.lbl_txt_headline_12.ForeColor = Color.Black
            Me.lbl_txt_headline_13.ForeColor = Color.Black
            Me.lbl_txt_headline_14.ForeColor = Color.Black
            Me.lbl_txt_headline_15.ForeColor = Color.Black
            Me.lbl_txt_headline_16.ForeColor = Color.Black
            Me.lbl_txt_headline_17.ForeColor = Color.Black
            Me.lbl_txt_headline_18.ForeColor = Color.Black
            Me.lbl_txt_headline_19.ForeColor = Color.Black
            Me.lbl_txt_headline_20.ForeColor = Color.Black
            Me.lbl_txt_headline_21.ForeColor = Color.Black


            Me.lbl_txt_text_01.BackColor = Color.White
            Me.lbl_txt_text_02.BackColor = Color.White
            Me.lbl_txt_text_03.BackColor = Color.White
            Me.lbl_txt_text_04.BackColor = Color.White
            Me.lbl_txt_text_05.BackColor = Color.White
            Me.lbl_txt_text_06.BackColor = Color.White
            Me.lbl_txt_text_07.BackColor = Color.White
            Me.lbl_txt_text_08.BackColor = Color.White
            Me.lbl_txt_text_09.BackColor = Color.White
            Me.lbl_txt_text_10.BackColor = Color.White
            Me.lbl_txt_text_11.BackColor = Color.White
            Me.lbl_txt_text_12.BackColor = Color.White
            Me.lbl_txt_text_13.BackColor = Color.White
            Me.lbl_txt_text_14.BackColor = Color.White
            Me.lbl_txt_text_15.BackColor = Color.White
            Me.lbl_txt_text_16.BackColor = Color.White
            Me.lbl_txt_text_17.BackColor = Color.White
            Me.lbl_txt_text_18.BackColor = Color.White
            Me.lbl_txt_text_19.BackColor = Color.White
            Me.lbl_txt_text_20.BackColor = Color.White
            Me.lbl_txt_text_21.BackColor = Color.White


            Me.lbl_txt_text_01.ForeColor = Color.Black
            Me.lbl_txt_text_02.ForeColor = Color.Black
            Me.lbl_txt_text_03.ForeColor = Color.Black
            Me.lbl_txt_text_04.ForeColor = Color.Black
            Me.lbl_txt_text_05.ForeColor = Color.Black
            Me.lbl_txt_text_06.ForeColor = Color.Black
            Me.lbl_txt_text_07.ForeColor = Color.Black
            Me.lbl_txt_text_08.ForeColor = Color.Black
            Me.lbl_txt_text_09.ForeColor = Color.Black
            Me.lbl_txt_text_10.ForeColor = Color.Black
            Me.lbl_txt_text_11.ForeColor = Color.Black
            Me.lbl_txt_text_12.ForeColor = Color.Black
            Me.lbl_txt_text_13.ForeColor = Color.Black
            Me.lbl_txt_text_14.ForeColor = Color.Black
            Me.lbl_txt_text_15.ForeColor = Color.Black
            Me.lbl_txt_text_16.ForeColor = Color.Black
            Me.lbl_txt_text_17.ForeColor = Color.Black
            Me.lbl_txt_text_18.ForeColor = Color.Black
            Me.lbl_txt_text_19.ForeColor = Color.Black
            Me.lbl_txt_text_20.ForeColor = Color.Black
            Me.lbl_txt_text_21.ForeColor = Color.Black


            'If PC - HIDE Buttons
            '=====================================================================================================================================================================
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC Then      'PC VERSION ==> Hide Back/OK/Cancel
                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_Cancel_2.Visible = False

                'SHOW - LBL_F_options
                Me.lbl_F_options.Visible = True
            Else

                'ONLY IF IS_INFO = false
                '===========================================================================================================================================
                If var_IS_INFO = True Then
                    Me.UltraButton_OK.Visible = False
                    Me.UltraButton_Cancel.Visible = False
                    Me.UltraButton_Cancel_2.Visible = True      'Own Location
                Else
                    Me.UltraButton_OK.Visible = True
                    Me.UltraButton_Cancel.Visible = True
                    Me.UltraButton_Cancel_2.Visible = False      'New - Own Location - Hide by deffault 
                End If

                'HIDE - LBL_F_options
                Me.lbl_F_options.Visible = False
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10773408" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try


            'NAVIGATION - Scool UP and DOWN
            '==========================================================================================================================================================================================
            If Me.Timer_Scrool.Enabled = True Then Return

            Dim var_sender As Infragistics.Win.Misc.UltraButton
            var_sender = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            Select Case var_sender.Name
                Case "UltraButton_page_up"
                    Me.My_FlowLayoutPanel.AutoScrollPosition = New System.Drawing.Point(Me.My_FlowLayoutPanel.HorizontalScroll.Value, Me.My_FlowLayoutPanel.VerticalScroll.Minimum)


                Case "UltraButton_up"
                    Me.My_FlowLayoutPanel.AutoScrollPosition = New System.Drawing.Point(Me.My_FlowLayoutPanel.HorizontalScroll.Value, Me.My_FlowLayoutPanel.VerticalScroll.Value - 100)

                Case "UltraButton_down"
                    Me.My_FlowLayoutPanel.AutoScrollPosition = New System.Drawing.Point(Me.My_FlowLayoutPanel.HorizontalScroll.Value, Me.My_FlowLayoutPanel.VerticalScroll.Value + 100)

                Case "UltraButton_page_down"
                    Me.My_FlowLayoutPanel.AutoScrollPosition = New System.Drawing.Point(Me.My_FlowLayoutPanel.HorizontalScroll.Value, Me.My_FlowLayoutPanel.VerticalScroll.Maximum)

                Case Else
                    'DO NOTHING

            End Select


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10773409" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click, UltraButton_Cancel.Click, UltraButton_Cancel_2.Click
        Try

            If Me.Timer_Scrool.Enabled = True Then Return

            Dim var_sender As Infragistics.Win.Misc.UltraButton
            var_sender = DirectCast(sender, Infragistics.Win.Misc.UltraButton)


            Select Case var_sender.Name
                Case "UltraButton_OK"
                    Me.StartOption_PRIHVACAM_UVJETE_KORISTENJA()

                Case "UltraButton_Cancel"
                    Me.StartOption_NE_PRIHVACAM_UVJETE_KORISTENJA()

                Case "UltraButton_Cancel_2"
                    Me.StartOption_EXIT()

                Case Else
                    'Do Nothing
            End Select


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10773410" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRIHVACAM_UVJETE_KORISTENJA()
        Try

            If Me.Timer_Scrool.Enabled = True Then Return

            Me.Ask_On_Exit = False
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10773411" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_NE_PRIHVACAM_UVJETE_KORISTENJA()
        Try


            If Me.Timer_Scrool.Enabled = True Then Return

            Me.DialogResult = DialogResult.Cancel


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10773412" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_EXIT()
        Try


            If Me.Timer_Scrool.Enabled = True Then Return


            Me.Ask_On_Exit = False
            Me.DialogResult = DialogResult.Cancel

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10773413" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
