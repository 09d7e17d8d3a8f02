''' <summary>
''' A modal form that shows one e-invoice status record read-only: its identifiers, dates, amount,
''' both parties, the current status and a text log of the earlier statuses. The constructor clears
''' every value label, sets the captions and applies the skin. The caller then passes the record to
''' SetData, which fills the labels, builds the history text and colours the status by its code. The
''' form is closed with Escape or the cancel button, and either one returns DialogResult.Cancel.
''' </summary>
Public Class Frm_Eracun_Eposlovanje_RACUN_STATUS

    ''' <summary>
    ''' The record last passed to SetData. It is only read inside SetData, right after it is stored.
    ''' </summary>
    Private CurObj As cls_eracun_eposlovanje_Racun_Status


    ''' <summary>
    ''' InitializeComponent has to run first, because the later calls write to controls it creates.
    ''' If any step throws, the error is logged and the form is still built, possibly only partly
    ''' filled.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            Reset_DisplayData()
            SetAllStaticStrings()
            Display_GUI()

        Catch ex As Exception
            mod_log_ErrorFileWrite("598714300" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Setting DialogResult on a form shown with ShowDialog closes it, so Escape acts like the
    ''' cancel button even when that button is hidden.
    ''' </summary>
    Private Sub Frm_Eracun_Eposlovanje_RACUN_STATUS_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("598714301" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each caption label takes the matching static string. The window title and the headline share
    ''' one string.
    ''' </summary>
    Private Sub SetAllStaticStrings()
        Try

            Me.Text = frm_Eracun_Eposl_RacunStatus_Lbl_Main
            lbl_headline.Text = frm_Eracun_Eposl_RacunStatus_Lbl_Main

            lbl_stat_id.Text = str_PT_ID
            lbl_stat_insertedOn.Text = str_PT_UNESEN
            lbl_stat_modifiedOn.Text = str_PT_MODIFICIRAN

            lbl_stat_documentId.Text = str_PT_ID_DOKUMENTA
            lbl_stat_documentType.Text = str_PT_TIP_DOKUMENTA
            lbl_stat_issuedOn.Text = str_PT_IZDAN
            lbl_stat_amount.Text = str_PT_IZNOS
            lbl_stat_currency.Text = str_PT_VALUTA


            lbl_stat_supplierPartyName.Text = str_PT_DOBAVLJAC
            lbl_stat_supplierPartyVATId.Text = str_PT_DOBAVLJAC_OIB

            lbl_stat_customerPartyName.Text = str_PT_KUPAC
            lbl_stat_customerPartyVATId.Text = str_PT_KUPAC_OIB


            lbl_stat_status.Text = str_PT_STATUS
            lbl_stat_status_povijest.Text = str_PT_POVIJEST_STATUSA


            lab_F_options.Text = frm_Eracun_Eposl_RacunStatus_Foption


        Catch ex As Exception
            mod_log_ErrorFileWrite("598714302" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Expects a non-null record with a history table. A null record or a missing column throws,
    ''' and the catch logs it, leaving the labels that were filled before the failure and the
    ''' colours unchanged.
    ''' </summary>
    Public Sub SetData(inObj As cls_eracun_eposlovanje_Racun_Status)
        Try
            CurObj = inObj

            lbl_id.Text = CurObj.var_id
            ' Dates use a fixed day-first, 24-hour pattern, for example 05.03.2024 14:07:09,
            ' whatever the current culture.
            lbl_insertedOn.Text = CurObj.var_insertedOn.ToString("dd.MM.yyyy HH:mm:ss")
            lbl_modifiedOn.Text = CurObj.var_modifiedOn.ToString("dd.MM.yyyy HH:mm:ss")

            lbl_documentId.Text = CurObj.var_documentId
            lbl_documentType.Text = CurObj.var_documentType
            lbl_issuedOn.Text = CurObj.var_issuedOn.ToString("dd.MM.yyyy HH:mm:ss")

            ' The pattern groups thousands and always shows two decimals, so 1234567.891 becomes
            ' 1,234,567.89 with en-US separators. The real separators follow the current culture.
            lbl_amount.Text = CurObj.var_amount_DBL.ToString("####,##0.00")
            lbl_currency.Text = CurObj.var_currency

            lbl_supplierPartyName.Text = CurObj.var_supplierPartyName
            lbl_supplierPartyVATId.Text = CurObj.var_supplierPartyVATId

            lbl_customerPartyName.Text = CurObj.var_customerPartyName
            lbl_customerPartyVATId.Text = CurObj.var_customerPartyVATId

            ' The status code is shown in brackets before its first description, so code 30 with
            ' text X displays as "(30) X".
            lbl_status.Text = "(" & CurObj.var_status & ") " & CurObj.var_status_opis_1
            lbl_status_opis.Text = CurObj.var_status_opis_2

            Dim i As Integer = 0
            Dim iCountRows = CurObj.var_HistoryStatus_DTable.Rows.Count

            Dim var_Hist_createdOn As DateTime
            Dim var_Hist_status As String
            Dim var_Hist_statusText As String
            Dim var_Hist_note As String
            Dim var_Hist_partialPaymentAmount_DBL As Double

            ' Each history row becomes a block of up to four lines. A part is written only when
            ' its value is present, and the text is appended, so rows appear in table order. A
            ' second SetData call without Reset_DisplayData appends after the earlier history.
            For i = 0 To iCountRows - 1

                ' Every cell goes through the DB-to-app converters before it is tested against the
                ' empty values below.
                var_Hist_createdOn = mod_convert_data_DB_To_APP_Get_DATE(CurObj.var_HistoryStatus_DTable.Rows(i).Item("var_Hist_createdOn"))
                var_Hist_status = mod_convert_data_DB_To_APP_Get_TEXT(CurObj.var_HistoryStatus_DTable.Rows(i).Item("var_Hist_status"))
                var_Hist_statusText = mod_convert_data_DB_To_APP_Get_TEXT(CurObj.var_HistoryStatus_DTable.Rows(i).Item("var_Hist_statusText"))
                var_Hist_note = mod_convert_data_DB_To_APP_Get_TEXT(CurObj.var_HistoryStatus_DTable.Rows(i).Item("var_Hist_note"))
                var_Hist_partialPaymentAmount_DBL = mod_convert_data_DB_To_APP_Get_DOUBLE(CurObj.var_HistoryStatus_DTable.Rows(i).Item("var_Hist_partialPaymentAmount_DBL"))

                ' A date with year 1, which is DateTime's default, counts as no date and prints no
                ' line.
                If Not var_Hist_createdOn.Year = 1 Then
                    txt_povijest_statusa.AppendText("Kreirano" & ": " & var_Hist_createdOn.ToString("dd.MM.yyyy HH:mm:ss"))
                    txt_povijest_statusa.AppendText(vbNewLine)
                End If

                ' The status line needs a status code. Without one, the status text is not printed
                ' at all.
                If var_Hist_status <> "" Then
                    txt_povijest_statusa.AppendText("Status" & ": (" & var_Hist_status & ") " & var_Hist_statusText)
                    txt_povijest_statusa.AppendText(vbNewLine)
                End If

                If var_Hist_note <> "" Then
                    txt_povijest_statusa.AppendText("Napomena" & ": " & var_Hist_note)
                    txt_povijest_statusa.AppendText(vbNewLine)
                End If

                ' A partial payment of exactly zero is left out, while negative amounts are still
                ' printed.
                If Not var_Hist_partialPaymentAmount_DBL = 0 Then
                    txt_povijest_statusa.AppendText("Djelomično plaćeno" & ": " & var_Hist_partialPaymentAmount_DBL.ToString("####,##0.00"))
                    txt_povijest_statusa.AppendText(vbNewLine)
                End If

                ' A blank line ends each row's block, even when all four parts were skipped.
                txt_povijest_statusa.AppendText(vbNewLine)
            Next


            '---- REFRESH UI COLOR---
            Dim curStatusColor = mod_ERacun_EPoslovanje_GET_STATUS_COLOR(CurObj.var_status)

            ' The colour comes from the status code, so the code and the description always share
            ' one colour.
            lbl_status.ForeColor = curStatusColor
            lbl_status_opis.ForeColor = curStatusColor
            '-------------------------


        Catch ex As Exception
            mod_log_ErrorFileWrite("598714303" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Empties every value label and the history box. This is the only place that clears the
    ''' history, which SetData only appends to.
    ''' </summary>
    Public Sub Reset_DisplayData()
        Try
            lbl_id.Text = ""
            lbl_insertedOn.Text = ""
            lbl_modifiedOn.Text = ""

            lbl_documentId.Text = ""
            lbl_documentType.Text = ""
            lbl_issuedOn.Text = ""

            lbl_amount.Text = ""
            lbl_currency.Text = ""

            lbl_supplierPartyName.Text = ""
            lbl_supplierPartyVATId.Text = ""

            lbl_customerPartyName.Text = ""
            lbl_customerPartyVATId.Text = ""

            lbl_status.Text = ""
            lbl_status_opis.Text = ""
            txt_povijest_statusa.Text = ""

        Catch ex As Exception
            mod_log_ErrorFileWrite("598777803" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Applies the skin colours and label styles, then shows exactly one way to close the form,
    ''' chosen by program type.
    ''' </summary>
    Public Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_id)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_insertedOn)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_modifiedOn)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_documentId)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_documentType)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_issuedOn)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_amount)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_currency)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_supplierPartyName)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_supplierPartyVATId)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_customerPartyName)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_customerPartyVATId)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_status)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_status_povijest)


            SET_GUI_FORMS_LABEL_MAIN(lbl_id)
            SET_GUI_FORMS_LABEL_MAIN(lbl_insertedOn)
            SET_GUI_FORMS_LABEL_MAIN(lbl_modifiedOn)

            SET_GUI_FORMS_LABEL_MAIN(lbl_documentId)
            SET_GUI_FORMS_LABEL_MAIN(lbl_documentType)
            SET_GUI_FORMS_LABEL_MAIN(lbl_issuedOn)

            SET_GUI_FORMS_LABEL_MAIN(lbl_amount)
            SET_GUI_FORMS_LABEL_MAIN(lbl_currency)

            SET_GUI_FORMS_LABEL_MAIN(lbl_supplierPartyName)
            SET_GUI_FORMS_LABEL_MAIN(lbl_supplierPartyVATId)

            SET_GUI_FORMS_LABEL_MAIN(lbl_customerPartyName)
            SET_GUI_FORMS_LABEL_MAIN(lbl_customerPartyVATId)

            SET_GUI_FORMS_LABEL_MAIN(lbl_status)
            SET_GUI_FORMS_LABEL_MAIN(lbl_status_opis)


            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' On PC the cancel button is hidden and the function-key hint is shown. Every other
            ' program type shows the button instead.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Cancel.Visible = False
                lab_F_options.Visible = True
            Else
                UltraButton_Cancel.Visible = True
                lab_F_options.Visible = False

            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("598714304" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Gives the same result as Escape: DialogResult.Cancel, which closes the modal form.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_log_ErrorFileWrite("598714305" & vbNewLine & ex.ToString)
        End Try
    End Sub


End Class
