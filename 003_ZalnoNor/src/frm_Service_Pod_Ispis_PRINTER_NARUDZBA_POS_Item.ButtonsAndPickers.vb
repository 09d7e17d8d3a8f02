' Handles this form's buttons: moving focus, triggering the keyboard, and a set of pickers that
' fill the form's text boxes. One shared click handler identifies the pressed button by its Name,
' focuses the matching text box and then opens a picker. Each picker shows a modal list or a font
' dialog and copies the chosen values into the form's controls only when the user confirms with
' OK. Choosing the DRIVER interface also overwrites the font, margin and width fields with
' defaults. Choosing a printer type stores the selected row in SelectedPrinterRow for other code
' on the form.
Imports System.IO.Ports
Imports System.Runtime.Serialization.Formatters.Binary

Partial Public Class frm_Service_Pod_Ispis_PRINTER_NARUDZBA_POS_Item
    Inherits System.Windows.Forms.Form

    Private Sub UltraButton_down_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click
        Try
            ' Moves focus forward through tab-stop controls, including nested ones, and wraps from
            ' the last control back to the first.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8190926" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_up_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click
        Try
            ' Same as the down button but moves backward, so wrapping goes from the first control
            ' to the last.
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8190927" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_Keyboard_Click(sender As Object, e As EventArgs) Handles UltraButton_Keyboard.Click
        Try
            Dim activeC As Control = Me.ActiveControl
            ' The active control must be a TextBox. Any other control makes DirectCast throw, and
            ' the exception is only logged.
            Dim inTextBox As TextBox = DirectCast(activeC, TextBox)
            ' Reuses the text boxes' own click handler, so the keyboard button acts as if the
            ' active box had been clicked. The event args are passed as Nothing.
            txt_ALL_Click(inTextBox, Nothing)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8190928" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) Handles btn_font_normal.Click, btn_font_bold_1.Click, btn_font_bold_2.Click,
        btn_naziv_printera.Click, btn_SpecCharCorrection_DA.Click, btn_SpecCharCorrection_NE.Click, UltraButton_Select_MjIzdavanja.Click,
         UltraButton_Select_Interface.Click, UltraButton_Select_Speed.Click, UltraButton_Select_Type.Click

        Try
            ' Every button listed in Handles is an UltraButton, so the cast succeeds for each of
            ' them.
            Dim obj As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            Dim Name As String = obj.Name

            ' Matching uses the control's Name string, so renaming a button in the designer
            ' silently stops its case from running. A name with no case falls through and nothing
            ' happens.
            Select Case Name
                Case "UltraButton_Select_MjIzdavanja"
                    ' Each case selects and focuses its text box before opening the picker. That
                    ' box is therefore the active control for the up, down and keyboard buttons
                    ' once the dialog closes.
                    txt_mjesto_izdavanja_name.Select()
                    txt_mjesto_izdavanja_name.Focus()
                    StartOption_MJESTO_IZDAVANJA()

                Case "UltraButton_Select_Interface"
                    txt_sucelje.Select()
                    txt_sucelje.Focus()
                    StartOption_INTERFACE_TYPE()

                Case "UltraButton_Select_Speed"
                    txt_port_speed.Select()
                    txt_port_speed.Focus()
                    StartOption_COM_SPEED()

                Case "UltraButton_Select_Type"
                    txt_tip.Select()
                    txt_tip.Focus()
                    StartOption_PRINTER_TYPE()

                Case "btn_SpecCharCorrection_DA"
                    txt_SpecCharCorrection.Select()
                    txt_SpecCharCorrection.Focus()
                    ' The two correction buttons write str_D or str_N directly without opening a
                    ' dialog.
                    txt_SpecCharCorrection.Text = str_D

                Case "btn_SpecCharCorrection_NE"
                    txt_SpecCharCorrection.Select()
                    txt_SpecCharCorrection.Focus()
                    txt_SpecCharCorrection.Text = str_N

                Case "btn_naziv_printera"
                    txt_naziv_printera.Select()
                    txt_naziv_printera.Focus()
                    StartOption_WINDOWS_PRINTERS()

                Case "btn_font_normal"
                    txt_font_normal.Select()
                    txt_font_normal.Focus()
                    ' The three font buttons share one picker and pass in the text box that
                    ' receives the chosen font name.
                    StartOption_SELECT_FONT(txt_font_normal)

                Case "btn_font_bold_1"
                    txt_font_bold_1.Select()
                    txt_font_bold_1.Focus()
                    StartOption_SELECT_FONT(txt_font_bold_1)

                Case "btn_font_bold_2"
                    txt_font_bold_2.Select()
                    txt_font_bold_2.Focus()
                    StartOption_SELECT_FONT(txt_font_bold_2)

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8190929" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Public Sub StartOption_MJESTO_IZDAVANJA()
        Try

            ' Opens the small list picker modally on MJESTO_IZDAVANJA_dtable. The enum value tells
            ' the picker which kind of list it is showing.
            Dim frm_AL_SM As New frm_Pub_LIST_SELECT_SMALL
            frm_AL_SM.enum_CurFormSelectListSmall = Enum_SelectListSmall.MJESTO_IZDAVANJA

            frm_AL_SM.SetData(MJESTO_IZDAVANJA_dtable)
            frm_AL_SM.ShowDialog()

            If frm_AL_SM.DialogResult = Windows.Forms.DialogResult.OK Then
                ' sel_SortByRow is read only after OK. The id goes into a label and the mi_oznaka
                ' text goes into the text box, so the two stay paired.
                Dim selV_ID As String = CStr(frm_AL_SM.sel_SortByRow.Cells("mi_id_pk").Value)
                Dim selV_name = CStr(frm_AL_SM.sel_SortByRow.Cells("mi_oznaka").Value)

                txt_mjesto_izdavanja_name.Text = selV_name
                lbl_mjesto_izdavanja_ID.Text = selV_ID
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8190913" & vbNewLine & ex.ToString)
        End Try

    End Sub
    Public Sub StartOption_INTERFACE_TYPE()
        Try

            Dim frm_AL_SM As New frm_Pub_LIST_SELECT_SMALL
            frm_AL_SM.enum_CurFormSelectListSmall = Enum_SelectListSmall.PRINT_INTERFACE

            frm_AL_SM.SetData(PrinterTarget_DTable)
            frm_AL_SM.ShowDialog()

            If frm_AL_SM.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Interface_Const is converted with CInt, so a non-numeric value throws and none
                ' of the fields are filled in.
                Dim selV_ID As Integer = CInt(frm_AL_SM.sel_SortByRow.Cells("Interface_Const").Value)
                Dim selV_name = CStr(frm_AL_SM.sel_SortByRow.Cells("Interface_name").Value)

                txt_sucelje.Text = selV_name

                ' ToUpper makes the check case-insensitive, so "Driver" also matches. For any
                ' other interface the font, margin and width fields keep their current values.
                If selV_name.ToUpper = "DRIVER" Then
                    ' Overwrites whatever the user entered. The three font fields get Microsoft
                    ' Sans Serif at sizes 9, 12 and 14, the left margin gets 0 and the width gets
                    ' 280.
                    Dim default_font_name As String = "Microsoft Sans Serif"
                    Dim default_font_size As String = "9" 'MediumChar
                    txt_font_normal.Text = default_font_name
                    txt_size_font_normal.Text = default_font_size

                    Dim default_font_name_bold As String = "Microsoft Sans Serif"
                    Dim default_font_size_bold As String = "12" 'NaglasenTekst(Bold)
                    txt_font_bold_1.Text = default_font_name_bold
                    txt_size_font_bold_1.Text = default_font_size_bold

                    Dim default_font_name_boldlines As String = "Microsoft Sans Serif"
                    Dim default_font_size_boldlines As String = "14" 'Jedinice(bold)
                    txt_font_bold_2.Text = default_font_name_boldlines
                    txt_size_font_bold_2.Text = default_font_size_boldlines

                    Dim default_lijeva_margina As String = "0"
                    Dim default_sirina_trake As String = "280"

                    txt_lijeva_margina.Text = default_lijeva_margina
                    txt_sirina_trake.Text = default_sirina_trake


                End If
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8190914" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_COM_SPEED()
        Try

            Dim frm_AL_SM As New frm_Pub_LIST_SELECT_SMALL
            frm_AL_SM.enum_CurFormSelectListSmall = Enum_SelectListSmall.COM_PORT_SPEED

            frm_AL_SM.SetData(ComSpeed_DTable)
            frm_AL_SM.ShowDialog()

            If frm_AL_SM.DialogResult = Windows.Forms.DialogResult.OK Then
                ' CInt throws on a non-numeric COMspeed, which leaves txt_port_speed unchanged.
                ' The integer is converted to text when it is assigned.
                Dim selV_speed As Integer = CInt(frm_AL_SM.sel_SortByRow.Cells("COMspeed").Value)
                txt_port_speed.Text = selV_speed

            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8190915" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_PRINTER_TYPE()
        Try

            ' Uses the big list picker, fed with Printers_List.Lista_DView. Its result is read
            ' from sel_Row rather than sel_SortByRow.
            Dim frm_AL_SM As New frm_Pub_LIST_SELECT_BIG
            frm_AL_SM.enum_FormSelectBig = Enum_SelectListBig.PRINTERS

            frm_AL_SM.SetData(Printers_List.Lista_DView)
            frm_AL_SM.ShowDialog()

            If frm_AL_SM.DialogResult = Windows.Forms.DialogResult.OK Then
                ' SelectedPrinterRow is form-level state, so the chosen printer row stays
                ' available to other code on the form after this method returns.
                SelectedPrinterRow = frm_AL_SM.sel_Row

                ' The name and description go through mod_convert_data_DB_To_APP_Get_TEXT instead
                ' of CStr, unlike the small pickers.
                Dim selV_name As String = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_name").Value)
                Dim selV_desc = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_description").Value)

                txt_tip.Text = selV_name
                lbl_printer_description.Text = selV_desc

            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8190916" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_WINDOWS_PRINTERS()
        Try
            Dim frm_AL_SM As New frm_Pub_LIST_SELECT_SMALL
            frm_AL_SM.enum_CurFormSelectListSmall = Enum_SelectListSmall.WINDOWS_PRINTERS

            ' The printer table is rebuilt by mod_datatables_get_PRINTER_WINDOWS on each call
            ' rather than kept in a form field.
            Dim dT As DataTable = mod_datatables_get_PRINTER_WINDOWS()
            frm_AL_SM.SetData(dT)
            frm_AL_SM.ShowDialog()

            If frm_AL_SM.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim selV_name As String = CStr(frm_AL_SM.sel_SortByRow.Cells("Printer_name").Value)
                txt_naziv_printera.Text = selV_name

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("85452335" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_SELECT_FONT(InTextBox As System.Windows.Forms.TextBox)
        Try
            'font
            Dim F As New FontDialog
            ' Only the font name is copied. The size chosen in the dialog is ignored, so the
            ' separate size text boxes keep their own values.
            If F.ShowDialog = Windows.Forms.DialogResult.OK Then
                InTextBox.Text = F.Font.Name
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("85452335" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
