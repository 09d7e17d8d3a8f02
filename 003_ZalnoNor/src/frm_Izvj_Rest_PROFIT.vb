''' <summary>
''' Modal dialog that shows a profit report for a date range: turnover at selling prices,
''' raw-material use at purchase prices, and profit. The constructor applies styling, sets button
''' visibility and fills the static texts. A caller then passes a report object to SetData, which
''' keeps it in var_CurrentObj and fills the value labels. Output goes through StartOption_TISAK,
''' reached by F7 or the print button, which asks for a target and dispatches to POS print, A4
''' print, PDF or e-mail. Each of those reads var_CurrentObj, so SetData must run first, and every
''' method catches and logs its own exceptions under a distinct numeric code.
''' </summary>
Public Class frm_Izvj_Rest_PROFIT
    ''' <summary>
    ''' Assigned only in SetData. Before that it is Nothing, so the output options throw, and their
    ''' catch blocks handle it.
    ''' </summary>
    Public var_CurrentObj As cls_izvj_Rest_PROFIT

    Public Sub New()
        Try
            InitializeComponent()
            ' If InitializeComponent throws, both later steps are skipped. Display_GUI and
            ' SetAllStaticStrings catch their own errors, so a failure in one does not stop the
            ' other.
            Display_GUI()
            SetAllStaticStrings()

        Catch ex As Exception
            mod_log_ErrorFileWrite("2885032000" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Private Sub frm_Izvjesca_Profit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' The keys repeat what the print and cancel buttons do, so the dialog stays usable
            ' when Display_GUI hides those buttons.
            If e.KeyCode = Keys.F7 Then
                StartOption_TISAK()


            ElseIf e.KeyCode = Keys.F10 Then
                memFrm_Calculator.ShowDialog()

            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()

            ElseIf e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel	' TE MORA BITI ZA MODAL
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("2885032001" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frmProfit_LblMain
            lbl_headline.Text = frmProfit_LblMain
            lbl_description.Text = frmProfit_LblDescription

            lab_F_options.Text = frmProfit_F_Options


            lbl_stat_promet_po_prodajnim_cijenama.Text = str_PT_PROMET_PO_PRODAJNIM_CIJENAMA
            lbl_stat_utrosak_po_nabavnim_cijenama.Text = str_PT_UTROSAK_PO_NABAVNIM_CIJENAMA
            lbl_stat_profit.Text = str_PT_PROFIT


            UltraButton_Tisak.Text = str_Btn_ISPIS


        Catch ex As Exception
            mod_log_ErrorFileWrite("2885032003" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub SetData(ByVal in_Obj As cls_izvj_Rest_PROFIT)
        Try

            var_CurrentObj = in_Obj
            ' Both dates use the dd.MM.yyyy pattern, so day, month and four-digit year are joined
            ' by dots, whatever the current culture.
            lbl_period.Text = str_PT_PERIOD & " " & in_Obj.Selected_Day_Start.ToString("dd.MM.yyyy") & " - " & in_Obj.Selected_Day_End.ToString("dd.MM.yyyy")

            ' The pattern always shows two decimals and at least one integer digit, with group
            ' separators. 1234.5 shows as 1,234.50 under an en-US culture, and zero shows as 0.00.
            ' The separator symbols come from the current culture.
            lbl_promet_po_prodajnim_cijenama.Text = in_Obj.Osnovica_PROMET_BEZ_REPREZENTACIJA.ToString("####,##0.00")
            lbl_utrosak_po_nabavnim_cijenama.Text = in_Obj.Res_UTROSAK_SIROVINE_Obj.Total.ToString("####,##0.00")
            ' Profit is taken from the report object as it stands; it is not recomputed here from
            ' the two values above.
            lbl_profit.Text = in_Obj.Total_PROFIT.ToString("####,##0.00")
        Catch ex As Exception
            mod_log_ErrorFileWrite("2885032004" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ' LABELS
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            SET_GUI_FORMS_LABEL_COUNT(lbl_period)

            ' STAT LABELS
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_promet_po_prodajnim_cijenama)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_utrosak_po_nabavnim_cijenama)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_profit)

            ' MAIN LABELS
            SET_GUI_FORMS_LABEL_MAIN(lbl_promet_po_prodajnim_cijenama)
            SET_GUI_FORMS_LABEL_MAIN(lbl_utrosak_po_nabavnim_cijenama)
            SET_GUI_FORMS_LABEL_MAIN(lbl_profit)

            ' F OPTIONS
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            ' BUTTONS
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)




            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' On the PC program type the buttons are hidden and the F-key hint is shown; on any
            ' other type it is the reverse.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = False
                lab_F_options.Visible = True

            Else
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True
                lab_F_options.Visible = False

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("2885032006" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click, UltraButton_Tisak.Click
        Try
            Dim obj_btn As Infragistics.Win.Misc.UltraButton

            obj_btn = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' Dispatch is by the control's Name string, so renaming a button in the designer sends
            ' its clicks to Case Else, where nothing happens.
            Select Case obj_btn.Name
                Case "UltraButton_Tisak"
                    StartOption_TISAK()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel	' TE MORA BITI ZA MODAL
                Case Else

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("2885032012" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_TISAK()
        Try


            Dim My_Answer As Integer
            Dim objPrint_SELECT As New frm_Pub_PRINT_SELECT
            ' None of the indexes handled below is an Excel export, so that choice is disabled.
            objPrint_SELECT.btn_print_excel.Enabled = False


            objPrint_SELECT.ShowDialog()

            ' Repaints this form after the selector closes and before the possibly slow output
            ' work starts.
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()


            ' The index is copied before the selector is disposed. Values other than 1, 2, 3 and 5
            ' fall to Case Else and do nothing.
            My_Answer = objPrint_SELECT.v_Selected_Index
            objPrint_SELECT.Dispose()
            Select Case My_Answer


                Case 1
                    StartOption_PRINT_POS()
                Case 2
                    StartOption_PRINT_A4()
                Case 3
                    StartOption_CREATE_PDF()
                Case 5
                    StartOption_EMAIL_SEND()

                Case Else
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("2885032022" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_PRINT_POS()
        Try


            ' The POS print form gets the profit total as a separate argument and also the whole
            ' report object through the next call.
            Dim objPrint_POS As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, var_CurrentObj.Total_PROFIT)

            ' Setiram ulazni objekt za ispis
            objPrint_POS.SetPrintObjectAndIndex(var_CurrentObj, Enum_PrintIndex.PRINT_IZVJ_PROFIT_OSNOVNO)


            objPrint_POS.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite("2885032023" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_PRINT_A4()
        Try


            Dim objPrint_A4 As New frm_Pub_PRINT_A4
            objPrint_A4.StartPrint_A4_SetData(var_CurrentObj, Enum_PrintIndex.PRINT_IZVJ_PROFIT_OSNOVNO)

            objPrint_A4.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite("2885032024" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_CREATE_PDF()
        Try


            Dim My_FileName As String

            ' Location and device codes are trimmed, then joined by an underscore. Title and
            ' period follow, each after a space, for example "A_B <title> dd.MM.yyyy-dd.MM.yyyy".
            ' The e-mail option builds the same name, so the two must be changed together.
            My_FileName = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" &
                varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_IZVJ_PROFIT & " " &
                  var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")

            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_PROFIT_OSNOVNO, My_FileName, var_CurrentObj)

        Catch Caught_Object As Exception
            ' Unlike the other methods, PDF and e-mail failures are shown to the user before being
            ' logged.
            Dim var_Return As New frm_Pub_MESSAGEBOX(Caught_Object.Message, Enum_MessageBox.MSG_ERROR)
            var_Return.ShowDialog()

            mod_log_ErrorFileWrite("2885032025" & vbCrLf & Caught_Object.ToString)

        End Try
    End Sub
    Public Sub StartOption_EMAIL_SEND()
        Try


            Dim My_FileName As String

            My_FileName = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" &
                varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_IZVJ_PROFIT & " " &
                  var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")


            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_PROFIT_OSNOVNO, My_FileName, var_CurrentObj)

        Catch Caught_Object As Exception
            Dim var_Return As New frm_Pub_MESSAGEBOX(Caught_Object.Message, Enum_MessageBox.MSG_ERROR)
            var_Return.ShowDialog()


            mod_log_ErrorFileWrite("2885032027" & vbCrLf & Caught_Object.ToString)

        End Try
    End Sub
End Class
