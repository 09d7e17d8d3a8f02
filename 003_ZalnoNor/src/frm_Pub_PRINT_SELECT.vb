''' <summary>
''' Print options dialog: the user picks where a report or list goes. Written from its callers
''' (the tree held the callers but not this form): they show it with ShowDialog and branch on
''' v_Selected_Index, 1 POS printer, 2 A4 printer, 3 PDF document, 4 Excel document, 5 e-mail;
''' 0 (Cancel, Escape) starts nothing. A caller that offers no POS or Excel output sets
''' btn_print_pos / btn_print_excel .Enabled = False before ShowDialog.
''' </summary>
Public Class frm_Pub_PRINT_SELECT

    ''' <summary>The chosen output, 0 when the dialog was cancelled.</summary>
    Public v_Selected_Index As Integer = 0

    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
            '==================================================================================================================
            ' Add any initialization after the InitializeComponent() call.
            Call Display_GUI()
            Call SetAllStaticStrings()
        Catch ex As Exception
            mod_log_ErrorFileWrite("563050" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub SetAllStaticStrings()
        Try
            Me.Text = frm_PrintSel_Caption
            lbl_main.Text = frm_PrintSel_LblMain
            lbl_description.Text = frm_PrintSel_LblDescription

            btn_print_pos.Text = frm_PrintSel_Btn_Print_POS & " (F1)"
            btn_print_a4.Text = frm_PrintSel_Btn_Print_A4 & " (F2)"
            btn_print_pdf.Text = frm_PrintSel_Btn_Print_PDF & " (F3)"
            btn_print_excel.Text = frm_PrintSel_Btn_Print_ESCEL & " (F4)"
            btn_print_email.Text = frm_PrintSel_Btn_Print_EMAIL & " (F5)"
            UltraButton_Cancel.Text = str_Btn_ODUSTANI & " (ESC)"
        Catch ex As Exception
            mod_log_ErrorFileWrite("563051" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            SET_GUI_FORMS_LABEL_MAIN(lbl_main)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            For Each btn As Infragistics.Win.Misc.UltraButton In New Infragistics.Win.Misc.UltraButton() {btn_print_pos, btn_print_a4, btn_print_pdf, btn_print_excel, btn_print_email, UltraButton_Cancel}
                SET_GUI_FORMS_ULTRA_BUTTON(btn)
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite("563052" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>Closes the dialog with the chosen output; a disabled button chooses nothing.</summary>
    Private Sub SelectOutput(ByVal in_Index As Integer, ByVal in_Button As Infragistics.Win.Misc.UltraButton)
        If Not in_Button.Enabled Then Exit Sub
        v_Selected_Index = in_Index
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub frm_Pub_PRINT_SELECT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F1 : SelectOutput(1, btn_print_pos)
                Case Keys.F2 : SelectOutput(2, btn_print_a4)
                Case Keys.F3 : SelectOutput(3, btn_print_pdf)
                Case Keys.F4 : SelectOutput(4, btn_print_excel)
                Case Keys.F5 : SelectOutput(5, btn_print_email)
                Case Keys.Escape
                    v_Selected_Index = 0
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("563053" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub btn_print_pos_Click(sender As Object, e As EventArgs) Handles btn_print_pos.Click
        SelectOutput(1, btn_print_pos)
    End Sub

    Private Sub btn_print_a4_Click(sender As Object, e As EventArgs) Handles btn_print_a4.Click
        SelectOutput(2, btn_print_a4)
    End Sub

    Private Sub btn_print_pdf_Click(sender As Object, e As EventArgs) Handles btn_print_pdf.Click
        SelectOutput(3, btn_print_pdf)
    End Sub

    Private Sub btn_print_excel_Click(sender As Object, e As EventArgs) Handles btn_print_excel.Click
        SelectOutput(4, btn_print_excel)
    End Sub

    Private Sub btn_print_email_Click(sender As Object, e As EventArgs) Handles btn_print_email.Click
        SelectOutput(5, btn_print_email)
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        v_Selected_Index = 0
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
