' Lays out the bill-item grid, sizes and positions the four scroll buttons beside it, and reprints
' or exports the bill held in CurrentBill. The Tisak button calls StartOption_TISAK, which checks
' the waiter's reprint permission and opens the print-choice dialog. Each of the five choices maps
' to one StartOption_* method, and every one of them first checks varConfig_ALLOW_RACUN_PRINT. All
' of them read the shared CurrentBill and configuration globals rather than parameters. Every
' handler catches its own exceptions and writes the exception text, prefixed by a fixed numeric
' code, through mod_log_ErrorFileWrite, so failures never reach the caller.
Partial Public Class frm_Pregledi_RACUN_Item
    Inherits System.Windows.Forms.Form

#Region "Private: Window Events (Grid, Resize...)"

    ''' <summary>
    ''' Keeps the selection in step with the active row, so keyboard moves and the navigation
    ''' buttons also highlight the row.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' If no row is active, ActiveRow is Nothing and this throws; the Catch below logs it
            ' and nothing else happens.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("840015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid binds its data. Every column is first hidden and locked, and then only
    ''' the listed columns are set up. If any column key named here is missing from band 0, the
    ''' exception jumps to the Catch and every later setting in this method is skipped.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            'grid: hide ALL columns
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            'APPEARENCE
            UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            ' Together with AutoFree row sizing and layout-wide multiline cells, a row can grow to
            ' at most four text lines.
            UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 4
            UltraGrid_Main.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            'grid : column settings + visible
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                  "ar_sifra",
                                                  str_GridHeader_SIFRA,
                                                  "",
                                                  60, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)

            ' The last argument counts up from 0 to 13 in call order. A new column should take a
            ' value in that sequence.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                  "ar_kpd_sifra",
                                                  str_GridHeader_KPD_SIFRA,
                                                  "",
                                                  60, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                  "ar_jmj",
                                                  str_GridHeader_JMJ,
                                                  "",
                                                  30, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                  "ar_naziv",
                                                  str_GridHeader_NAZIV_ARTIKLA,
                                                  "",
                                                  170, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 3)
            ' Format "N2" shows two decimals, so a price of 12.5 appears as 12.50. Empty-format
            ' columns show the raw value.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                  "rs_cijena_bez_popusta",
                                                  str_GridHeader_CIJ_BEZ_POP,
                                                  "N2",
                                                  80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)


            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                 "rs_cijena",
                                                  str_GridHeader_CIJENA,
                                                  "N2",
                                                  80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                  "gpdv_name",
                                                  str_GridHeader_PDV_GRUPA,
                                                  "",
                                                  90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                 "rs_pdv",
                                                  str_GridHeader_PDV,
                                                  "",
                                                  80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)


            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                  "gpnp_name",
                                                  str_GridHeader_PNP_GRUPA,
                                                  "",
                                                  90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                   "rs_pnp",
                                                  str_GridHeader_PNP,
                                                  "",
                                                  70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 9)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                  "rs_popust",
                                                  str_GridHeader_POP,
                                                  "N2",
                                                  56, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 10)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                "rs_kolicina",
                                                  str_GridHeader_KOLICINA,
                                                  "N2",
                                                  70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 11)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                  "rs_iznos",
                                                  str_GridHeader_IZNOS,
                                                  "N2",
                                                  80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 12)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                  "rs_narudzba_napomena",
                                                  str_GridHeader_NAPOMENA,
                                                  "",
                                                  90, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 13)


            'Set allMULTILINE
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_sifra").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            ' These per-column values override the layout-wide multiline setting above. ar_jmj,
            ' gpdv_name and rs_narudzba_napomena are not listed, so they keep the layout default
            ' of True and can wrap.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_kpd_sifra").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rs_cijena_bez_popusta").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rs_cijena").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            ' rs_pdv is set to True here, so it can still wrap like the columns left at the
            ' default.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rs_pdv").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("gpnp_name").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rs_pnp").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rs_popust").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rs_kolicina").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rs_iznos").CellMultiLine = Infragistics.Win.DefaultableBoolean.False


            'APPERAECNCE Font BIGGER for some columns
            'kolona naziv u lijevom uglu
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").CellAppearance.FontData.SizeInPoints = 10
            ' The item name is the only left-side column drawn in bold.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            ' The note column uses a smaller 8-point font than the 10-point grid default.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rs_narudzba_napomena").CellAppearance.FontData.SizeInPoints = 8
            'kolicina
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rs_kolicina").CellAppearance.FontData.SizeInPoints = 11
            ' Quantity and amount use 11-point bold, larger than the rest of the row.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rs_kolicina").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            'iznos
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rs_iznos").CellAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rs_iznos").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Catch ex As Exception
            mod_log_ErrorFileWrite("840016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all four scroll buttons.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As System.EventArgs) Handles UltraButton_up.Click, UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            ' The button's designer Name is the only thing passed to the helper, so renaming a
            ' button changes what the helper receives. A sender that is not an UltraButton makes
            ' DirectCast throw, and the Catch logs it.
            Dim currName As String = DirectCast(sender, Infragistics.Win.Misc.UltraButton).Name
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, currName)
        Catch ex As Exception
            mod_log_ErrorFileWrite("565833" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Tisak_Click(sender As Object, e As EventArgs) Handles UltraButton_Tisak.Click, UltraButton_Cancel.Click
        Try
            ' Dispatches on the control's Name string. A name matching neither case does nothing,
            ' because there is no Case Else.
            Select Case DirectCast(sender, Infragistics.Win.Misc.UltraButton).Name
                Case "UltraButton_Tisak"
                    StartOption_TISAK()
                Case "UltraButton_Cancel"
                    ' Setting DialogResult on a form shown modally closes it with Cancel.
                    Me.DialogResult = DialogResult.Cancel
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("840013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the panel height among four buttons separated by gaps of var_RazmakIzmedjuBotuna. No
    ''' Handles clause is on this method, so it runs only where it is wired up elsewhere.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs)
        Try
            Dim btn_Count As Integer = 4
            Dim pnl_button_Ht As Integer = Me.Panel_Buttons_UpDown.Height
            ' The / operator gives a floating-point result, and CInt rounds half to even. With a
            ' gap of 4 and a height of 202: (202 - 12) / 4 = 47.5, which rounds to 48.
            Dim btn_height As Integer = CInt((pnl_button_Ht - ((btn_Count - 1) * var_RazmakIzmedjuBotuna)) / btn_Count)


            UltraButton_page_up.Height = btn_height
            UltraButton_up.Height = btn_height
            UltraButton_down.Height = btn_height
            UltraButton_page_down.Height = btn_height

            ' The buttons are stacked from the top at multiples of the button height plus the gap.
            ' With height 48 and gap 4, they start at Y = 0, 52, 104 and 156.
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, btn_height + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, (2 * btn_height) + (2 * var_RazmakIzmedjuBotuna))
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, (3 * btn_height) + (3 * var_RazmakIzmedjuBotuna))
            ' The last button takes whatever height is left, which absorbs the rounding. At a
            ' panel height of 202 it gets 202 - 156 = 46. At 201 it gets 48 while the others are
            ' 47.
            UltraButton_page_down.Height = pnl_button_Ht - UltraButton_page_down.Location.Y

        Catch ex As Exception
            mod_log_ErrorFileWrite("200643008" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

    'FUNCTIONS
    Public Sub StartOption_TISAK()

        ' Runs the reprint flow: permission check, then the format dialog, then one output method.
        Try
            'When is konobar ADMIN/voditelj/komercijalist => NO LIMIT for PRINTS MADE
            If Not varConfig_KONOBAR_VODITELJ_USED Is Nothing Then
                ' The permission check runs only when a waiter configuration is loaded. If
                ' varConfig_KONOBAR_VODITELJ_USED is Nothing, the check is skipped and printing
                ' goes ahead. A False flag shows an error and stops before the choice dialog
                ' opens.
                If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_RACUN_NAKNADNI_ISPIS = False Then
                    Dim msg_box As New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_ACTION_STOPPED_KONOBAR_NAKNADNI_ISPIS_RACUNA, Enum_MessageBox.MSG_ERROR)
                    msg_box.ShowDialog()
                    Exit Sub
                End If
            End If

            Dim form_Print_Selectin As New frm_Pub_PRINT_SELECT
            form_Print_Selectin.ShowDialog()
            ' Repaints this form after the modal dialog closes and lets pending messages run
            ' before the output work starts.
            Me.Refresh()
            Application.DoEvents()


            ' Choices 1 to 5 map to POS, A4, PDF, Excel and email. Any other value ends the method
            ' with no output.
            Select Case form_Print_Selectin.v_Selected_Index
                Case 1
                    StartOption_PRINT_POS()
                Case 2
                    StartOption_PRINT_A4()
                Case 3
                    StartOption_CREATE_PDF()
                Case 4
                    StartOption_CREATE_EXCEL()
                Case 5
                    StartOption_EMAIL_SEND()
                Case Else
                    Exit Sub
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("340065006000" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Sends a copy of the bill to the receipt printer through the POS print form.
    ''' </summary>
    Public Sub StartOption_PRINT_POS()

        Try
            ' When printing is not allowed, a timed error message is shown instead and nothing is
            ' logged or printed.
            If varConfig_ALLOW_RACUN_PRINT = True Then
                'naknadni ispis
                CurrentBill.IsCopy = True

                'insert into klijent_activity_log
                mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.RACUN_ISPIS_POS,
                                             str_ActLog_ISPIS_RACUNA_POS,
                                             str_PT_BROJ_RACUNA & " " & CurrentBill.Racun_Full_Nr & "    " & str_PT_IZNOS & " " & CurrentBill.Total_Ukupno.ToString("####,##0.00"))

                ' Only interfaces other than COM and LPT reach the print form. The activity entry
                ' above is written before this check, so a COM or LPT refusal is still logged as a
                ' POS print.
                If Not varConfig_PRINTER_POS.CurrentPRINTER_INTERFACE = Enum_PrintInterface.COM And Not varConfig_PRINTER_POS.CurrentPRINTER_INTERFACE = Enum_PrintInterface.LPT Then
                    ' The print form receives the printer configuration and the bill total. The
                    ' bill and print index are set through SetPrintObjectAndIndex before
                    ' ShowDialog.
                    Dim form_print_pos As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, CurrentBill.Total_Ukupno)
                    form_print_pos.SetPrintObjectAndIndex(CurrentBill, Enum_PrintIndex.PRINT_PREGLEDI_TISAK_RACUNA_POS)
                    form_print_pos.ShowDialog()

                Else
                    Dim msg_box As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_PrintNotAlowed_COM_LPT, Enum_MessageBox.MSG_ERROR)
                    msg_box.ShowDialog()
                End If


            Else

                'demo MSGBOX
                Dim msg_Box As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_PrintNotAlowedInDemo, Enum_MessageBox.MSG_ERROR)
                msg_Box.ShowDialog()
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("340065006001" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Same permission, copy-flag and activity-log steps as the POS path, then the bill goes to the
    ''' A4 print form. There is no printer-interface check on this path.
    ''' </summary>
    Public Sub StartOption_PRINT_A4()

        Try

            If varConfig_ALLOW_RACUN_PRINT = True Then
                'naknadni ispis
                CurrentBill.IsCopy = True

                'insert into klijent_activity_log
                mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.RACUN_ISPIS_A4,
                                             str_ActLog_ISPIS_RACUNA_A4,
                                             str_PT_BROJ_RACUNA & " " & CurrentBill.Racun_Full_Nr & "    " & str_PT_IZNOS & " " & CurrentBill.Total_Ukupno.ToString("####,##0.00"))

                ' The data and print index are set before ShowDialog, so the form has them when it
                ' opens.
                Dim form_print_A4 As New frm_Pub_PRINT_A4()
                form_print_A4.StartPrint_A4_SetData(CurrentBill, Enum_PrintIndex.PRINT_PREGLEDI_TISAK_RACUNA_A4)
                form_print_A4.ShowDialog()

            Else

                'demo MSGBOX
                Dim msg_Box As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_PrintNotAlowedInDemo, Enum_MessageBox.MSG_ERROR)
                msg_Box.ShowDialog()
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("340065006002" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Exports the bill as a PDF laid out with the A4 print index. Unlike the POS and A4 paths, no
    ''' activity-log entry is written here.
    ''' </summary>
    Public Sub StartOption_CREATE_PDF()

        Try
            ' CurrentBill.IsCopy is set on the shared bill object and nothing in this method
            ' resets it.
            If varConfig_ALLOW_RACUN_PRINT = True Then
                'naknadni ispis
                CurrentBill.IsCopy = True

                'file naam for report
                Dim file_naziv As String = _
                    varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & _
                    varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_RACUN & " " & _
                    CurrentBill.Racun_Full_Nr

                'nacin ispisa A4 data
                mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_PREGLEDI_TISAK_RACUNA_A4, file_naziv, CurrentBill)

            Else

                'demo MSGBOX
                Dim msg_Box As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_PrintNotAlowedInDemo, Enum_MessageBox.MSG_ERROR)
                msg_Box.ShowDialog()
            End If

        Catch ex As Exception
            ' Unlike the print paths, a failure here is also shown to the user with the exception
            ' message before it is logged.
            Dim msg_box As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msg_box.ShowDialog()
            mod_log_ErrorFileWrite("340065006003" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Exports to Excel with the same file name as the PDF path. It is the only output that also
    ''' receives the grid, and it does not set IsCopy on the bill.
    ''' </summary>
    Public Sub StartOption_CREATE_EXCEL()
        Try

            If varConfig_ALLOW_RACUN_PRINT = True Then
                'file naam for report
                Dim file_naziv As String = _
                    varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & _
                    varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_RACUN & " " & _
                    CurrentBill.Racun_Full_Nr

                ' The A4 print index is passed here too, so all exports share one print index.
                mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_PREGLEDI_TISAK_RACUNA_A4, file_naziv, CurrentBill, UltraGrid_Main)

            Else
                'demo MSGBOX
                Dim msg_Box As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_PrintNotAlowedInDemo, Enum_MessageBox.MSG_ERROR)
                msg_Box.ShowDialog()
            End If

        Catch ex As Exception
            Dim msg_box As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msg_box.ShowDialog()
            mod_log_ErrorFileWrite("340065006003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Emails the bill using the A4 print index and the same file-name scheme as the PDF and Excel
    ''' paths. Like the Excel path, it does not set IsCopy.
    ''' </summary>
    Public Sub StartOption_EMAIL_SEND()

        Try

            ' When printing is not allowed, the email is not sent and only the timed message
            ' appears.
            If varConfig_ALLOW_RACUN_PRINT = True Then
                'file naam for report
                Dim file_naziv As String = _
                    varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & _
                    varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_RACUN & " " & _
                    CurrentBill.Racun_Full_Nr

                'nacin ispisa A4 data
                mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_PREGLEDI_TISAK_RACUNA_A4, file_naziv, CurrentBill)

            Else

                'demo MSGBOX
                Dim msg_Box As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_PrintNotAlowedInDemo, Enum_MessageBox.MSG_ERROR)
                msg_Box.ShowDialog()
            End If

        Catch ex As Exception
            ' Errors are shown to the user first and written to the log file after the message box
            ' closes.
            Dim msg_box As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msg_box.ShowDialog()
            mod_log_ErrorFileWrite("340065006004" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
