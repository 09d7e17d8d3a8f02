''' <summary>
''' Shows one task item in a read-only detail dialog. The constructor first styles the controls and
''' sets their fixed captions, then the caller passes a cls_ser_TASK_Item to SetData, which copies
''' its fields into labels and the script text box. The dialog closes with a Cancel result, either
''' from the Escape key or from the cancel button, and the program type decides whether the button
''' or the F-options hint is shown. Each routine catches its own exceptions and writes them to the
''' error log with its own numeric prefix, so a failure leaves the form partly filled rather than
''' raising.
''' </summary>
Public Class frm_Service_Pod_Dod_AUTO_TASK_Item

    ''' <summary>
    ''' Holds the item last passed to SetData and is Nothing until SetData runs.
    ''' </summary>
    Public CurObj As cls_ser_TASK_Item

    Public Sub New()

        ' This call is required by the designer.
        Try
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()

            ' Both setup calls share one Try, so an exception in Display_GUI also skips the
            ' captions.
            SetAllStaticStrings()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("450700400" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub frm_task_details_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Puts focus on the headline label on load rather than on the script text box.
            lbl_headline.Select()
            lbl_headline.Focus()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("450700401" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_task_details_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape

                    ' Assigning DialogResult on a modal form closes it, so Escape ends the dialog
                    ' the same way as the cancel button.
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("450700402" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "SET ALL STATIC STRINGS"

    Private Sub SetAllStaticStrings()
        Try
            Me.Text = str_frmTask_Headline
            lbl_headline.Text = str_frmTask_Headline

            lbl_stat_1.Text = str_PT_NAZIV
            lbl_stat_2.Text = str_DATOTEKA
            lbl_stat_3.Text = str_PT_TIP
            lbl_stat_4.Text = str_PT_ZADATAK_ISPRAVAN
            lbl_stat_5.Text = str_PT_ZADATAK_IZVRSEN
            lbl_stat_6.Text = str_PT_PLANIRANO_VRIJEME
            lbl_stat_7.Text = str_PT_VRIJEME_IZVRSETKA
            lbl_stat_8.Text = str_PT_OPIS_GRESKE


            lab_F_options.Text = str_frmTask_Foption


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("450700403" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Call this after construction to fill the values. A Nothing InObj fails on the first property
    ''' read, is logged, and leaves the labels as they were.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_ser_TASK_Item)
        Try
            CurObj = InObj

            lbl_naziv.Text = CurObj.v_Name
            lbl_datoteka.Text = CurObj.main_full_file_name
            lbl_tip.Text = CurObj.v_Type

            ' Each flag becomes a yes or no text, and the label switches between OK and error
            ' styling, overriding the main style set in Display_GUI.
            If CurObj.p_Task_OK Then
                lbl_zadatak_ispravan.Text = str_DA
                SET_GUI_FORMS_LABEL_OK(lbl_zadatak_ispravan)
            Else
                lbl_zadatak_ispravan.Text = str_NE
                SET_GUI_FORMS_LABEL_ERROR(lbl_zadatak_ispravan)
            End If

            If CurObj.v_Finished Then
                lbl_zadatak_izvrsen.Text = str_DA
                SET_GUI_FORMS_LABEL_OK(lbl_zadatak_izvrsen)
            Else
                lbl_zadatak_izvrsen.Text = str_NE
                SET_GUI_FORMS_LABEL_ERROR(lbl_zadatak_izvrsen)
            End If

            ' Year 1 is the default DateTime value, treated as not set, so an item that was never
            ' executed shows an empty label instead of that default date.
            If CurObj.v_Planned_Time.Year <> 1 Then
                ' The Date is converted to text implicitly, so its format follows the current
                ' culture.
                lbl_planirano_vrijeme.Text = CurObj.v_Planned_Time
            Else
                lbl_planirano_vrijeme.Text = ""
            End If

            If CurObj.v_Execution_Time.Year <> 1 Then
                lbl_vrijeme_izvrsetka.Text = CurObj.v_Execution_Time
            Else
                lbl_vrijeme_izvrsetka.Text = ""
            End If

            txt_script.Text = CurObj.v_SQL_script

            ' This label keeps the error styling from Display_GUI whether or not the text is
            ' empty.
            lbl_opis_greske.Text = CurObj.p_Task_Error

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("450700404" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "DISPLAY GUI"

    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_5)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_6)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_7)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_8)

            SET_GUI_FORMS_LABEL_MAIN(lbl_naziv)
            SET_GUI_FORMS_LABEL_MAIN(lbl_datoteka)
            SET_GUI_FORMS_LABEL_MAIN(lbl_tip)
            SET_GUI_FORMS_LABEL_MAIN(lbl_zadatak_ispravan)
            SET_GUI_FORMS_LABEL_MAIN(lbl_zadatak_izvrsen)
            SET_GUI_FORMS_LABEL_MAIN(lbl_planirano_vrijeme)
            SET_GUI_FORMS_LABEL_MAIN(lbl_vrijeme_izvrsetka)

            SET_GUI_FORMS_LABEL_ERROR(lbl_opis_greske)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' The PC program type hides the button and shows the F-options hint. Every other type
            ' shows the button and hides the hint.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Cancel.Visible = False
                lab_F_options.Visible = True

            Else

                UltraButton_Cancel.Visible = True
                lab_F_options.Visible = False

            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("450700405" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Chooses the action by the sender's control name. Only the cancel button is wired to this
    ''' handler, and a sender that is not an UltraButton throws on the cast, which is then logged.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            Dim ButName As String

            Dim ObjUlteabutton As Infragistics.Win.Misc.UltraButton
            ObjUlteabutton = sender
            ButName = ObjUlteabutton.Name

            Select Case ButName
                Case "UltraButton_Cancel"

                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("450700406" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
