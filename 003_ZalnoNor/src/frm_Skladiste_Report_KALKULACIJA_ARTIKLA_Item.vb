''' <summary>
''' Shows the calculation for one article, as a modal form. The constructor builds and styles the
''' controls. SetData then puts the article's details and totals into labels and binds its
''' ingredient table to the grid. Because every print and export routine reads CurrentKalkulacija,
''' SetData must run before the user can print. In PC mode the on-screen buttons are hidden and a
''' label listing the function keys is shown, so F7 and Escape become the only way to print or
''' close. In other modes the buttons are shown instead. Every handler catches its own exceptions
''' and logs them under a distinct numeric code.
''' </summary>
Public Class frm_Skladiste_Report_KALKULACIJA_ARTIKLA_Item

    ''' <summary>
    ''' Holds the item last passed to SetData and is Nothing until then. StartOption_CREATE_PDF,
    ''' StartOption_CREATE_EXCEL and StartOption_EMAIL_SEND read ArtikalObj.Naziv from it to build
    ''' file names. The print routines pass it on as the object to print.
    ''' </summary>
    Public CurrentKalkulacija As cls_man_KALKULACIJA_ARTIKLA_Item

    ''' <summary>
    ''' The order of the calls matters: InitializeComponent must create the controls before
    ''' Display_GUI styles them and SetAllStaticStrings sets their captions. If any step throws, the
    ''' error is only logged, and the form may open partly styled or with some captions unset.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            Display_GUI()
            SetAllStaticStrings()
        Catch ex As Exception
            ' Each method logs under its own code in the 8930000 series, so a log entry identifies
            ' the method that failed.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8930000" + vbNewLine + ex.ToString)
        End Try
    End Sub

#Region "**** SELF_FORM ****"

    ''' <summary>
    ''' F7 starts the same print chooser as the print button. F10 and F11 open the shared calculator
    ''' and calendar dialogs modally. Escape closes the form with a Cancel result.
    ''' </summary>
    Private Sub frm_KalkulacijaArtikala_Item_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F7
                    StartOption_TISAK()
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.Escape
                    ' On a form shown with ShowDialog, setting DialogResult closes the form and
                    ' returns that value to the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Case Keys.F8
                Case Keys.F9
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8930001" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

#Region "**** GUI ****"

    ''' <summary>
    ''' Copies captions from global string variables into the title bar, the headings, the static
    ''' field labels, the print button and the function-key hint label.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frm_KalkulacijaArtikla_Header
            lbl_main.Text = frm_KalkulacijaArtikla_Header
            lbl_description.Text = frm_KalkulacijaArtikla_Description
            lbl_header_grid.Text = frm_KalkulacijaArtikla_GridDesc
            lbl_stat_0.Text = str_PT_NAZIV
            lbl_stat_1.Text = str_PT_SIFRA
            lbl_stat_2.Text = str_PT_JMJ
            lbl_stat_3.Text = str_PT_PRODAJNA_CIJENA
            lbl_stat_4.Text = str_PT_POPUSTNA_CIJENA
            lbl_stat_5.Text = str_PT_VRSTA_ARTIKLA
            lbl_stat_6.Text = str_PT_VRSTA_PICA
            lbl_stat_7.Text = str_PT_GRUPA_ARTIKALA
            lbl_stat_8.Text = str_PT_PNP_GRUPA
            lbl_stat_9.Text = str_PT_PDV_GRUPA
            lbl_stat_10.Text = str_PT_LOK_ISPORUKE
            lbl_stat_11.Text = str_PT_UKUPNA_NABAVNA_VPC
            lbl_stat_13.Text = str_PT_PRODAJNA_VPC
            lbl_stat_15.Text = str_PT_VRIJEDNOST_MARZE
            lbl_stat_16.Text = str_PT_TIP_ARTIKLA
            lbl_stat_17.Text = str_PT_POSTOTAK_MARZE
            UltraButton_Tisak.Text = str_Btn_ISPIS
            lab_F_options.Text = frm_KalkulacijaArtikla_Foptions
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8930003" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the item first so later print calls see it, then fills each value label. For the code
    ''' and both prices, -1 means "not set" and leaves the label blank. For the lookup fields the ID
    ''' is tested for -1, and when it is set the matching name is shown. For example, an ID of 5
    ''' shows that group's name, while -1 shows nothing even if a name is present.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_man_KALKULACIJA_ARTIKLA_Item)
        Try

            '---DATA TO STRINGS
            CurrentKalkulacija = inObj
            lbl_jmj.Text = CurrentKalkulacija.ArtikalObj.JMJ
            lbl_name.Text = CurrentKalkulacija.ArtikalObj.Naziv
            If CurrentKalkulacija.ArtikalObj.SIFRA1 = -1 Then
                lbl_sifra.Text = ""
            Else
                ' SIFRA1 is compared with -1 as a number and assigned straight to Text, so this
                ' line depends on VB's implicit conversion from number to string.
                lbl_sifra.Text = CurrentKalkulacija.ArtikalObj.SIFRA1
            End If
            lbl_type.Text = CurrentKalkulacija.ArtikalObj.Tip_Naziv
            If CurrentKalkulacija.ArtikalObj.Cijena = -1 Then
                lbl_price.Text = ""
            Else
                ' The format "####,##0.00" gives a grouped value with two decimals. For example,
                ' 1234.5 shows as 1,234.50, with the separators taken from the current culture. A
                ' Cijena of -1 was already turned into an empty label above.
                lbl_price.Text = CurrentKalkulacija.ArtikalObj.Cijena.ToString("####,##0.00")
            End If
            If CurrentKalkulacija.ArtikalObj.Cijena_Popust = -1 Then
                lbl_priceWithDiscount.Text = ""
            Else
                lbl_priceWithDiscount.Text = CurrentKalkulacija.ArtikalObj.Cijena_Popust.ToString("####,##0.00")
            End If
            If CurrentKalkulacija.ArtikalObj.GrupaPica_ID = -1 Then
                lbl_drinkGroup.Text = ""
            Else
                lbl_drinkGroup.Text = CurrentKalkulacija.ArtikalObj.GrupaPica_Naziv
            End If
            If CurrentKalkulacija.ArtikalObj.GrupaArtikala_ID = -1 Then
                lbl_articleGroup.Text = ""
            Else
                lbl_articleGroup.Text = CurrentKalkulacija.ArtikalObj.GrupaArtikala_Naziv
            End If
            If CurrentKalkulacija.ArtikalObj.Kategorija_ID = -1 Then
                lbl_articleType.Text = ""
            Else
                lbl_articleType.Text = CurrentKalkulacija.ArtikalObj.Kategorija_Naziv
            End If
            If CurrentKalkulacija.ArtikalObj.PNP_ID = -1 Then
                lbl_PNP.Text = ""
            Else
                lbl_PNP.Text = CurrentKalkulacija.ArtikalObj.PNP_Naziv
            End If
            If CurrentKalkulacija.ArtikalObj.PDV_ID = -1 Then
                lbl_PDV.Text = ""
            Else
                lbl_PDV.Text = CurrentKalkulacija.ArtikalObj.PDV_Naziv
            End If
            If CurrentKalkulacija.ArtikalObj.MjestoIzdavanja_ID = -1 Then
                lbl_MjestoIzdavanja.Text = ""
            Else
                lbl_MjestoIzdavanja.Text = CurrentKalkulacija.ArtikalObj.MjestoIzdavanja_Naziv
            End If
            ' The four totals are formatted without the -1 test, so every value is shown, zero
            ' included, as a number with two decimals. After these labels the grid is bound to
            ' DTable_Normativ, which raises UltraGrid_Main_InitializeLayout.
            lbl_uk_nab_VPC.Text = CurrentKalkulacija.uk_nab_VPC.ToString("####,##0.00")
            lbl_prod_VPC.Text = CurrentKalkulacija.prod_VPC.ToString("####,##0.00")
            lbl_marza.Text = CurrentKalkulacija.marza.ToString("####,##0.00")
            ' The margin percentage uses the same two-decimal number format and gets no percent
            ' sign.
            lbl_marza_postotak.Text = CurrentKalkulacija.marza_postotak.ToString("####,##0.00")

            '---NORMATIV
            UltraGrid_Main.DataSource = CurrentKalkulacija.DTable_Normativ

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8930004" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Styles the controls through shared skin helpers: the form background, the headline and
    ''' descriptions, the static captions, the value labels, the grid and the buttons. It then picks
    ''' the layout for the licensed program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            '---FORM
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            '---HEADER ANDDESCRIPTION
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_header_grid)

            '---STATIC 
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_0)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_5)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_6)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_7)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_8)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_9)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_10)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_11)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_13)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_15)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_16)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_17)

            '---STATIC DATA
            SET_GUI_FORMS_LABEL_MAIN(lbl_name)
            SET_GUI_FORMS_LABEL_MAIN(lbl_sifra)
            SET_GUI_FORMS_LABEL_MAIN(lbl_type)
            SET_GUI_FORMS_LABEL_MAIN(lbl_jmj)
            SET_GUI_FORMS_LABEL_MAIN(lbl_price)
            SET_GUI_FORMS_LABEL_MAIN(lbl_priceWithDiscount)
            SET_GUI_FORMS_LABEL_MAIN(lbl_articleType)
            SET_GUI_FORMS_LABEL_MAIN(lbl_drinkGroup)
            SET_GUI_FORMS_LABEL_MAIN(lbl_articleGroup)
            SET_GUI_FORMS_LABEL_MAIN(lbl_PNP)
            SET_GUI_FORMS_LABEL_MAIN(lbl_PDV)
            SET_GUI_FORMS_LABEL_MAIN(lbl_MjestoIzdavanja)
            SET_GUI_FORMS_LABEL_MAIN(lbl_uk_nab_VPC)
            SET_GUI_FORMS_LABEL_MAIN(lbl_prod_VPC)
            SET_GUI_FORMS_LABEL_MAIN(lbl_marza)
            SET_GUI_FORMS_LABEL_MAIN(lbl_marza_postotak)

            '---ULTRALIST
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' In PC mode the grid is docked to fill the form and every button is hidden, so
            ' printing and closing depend on F7 and Escape, which the F-options label lists. In
            ' other modes the buttons are shown and the label is hidden. The grid Dock is set only
            ' in the PC branch.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                '---GRID
                UltraGrid_Main.Dock = DockStyle.Fill

                '---BUTTONS
                UltraButton_Cancel.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                '---LABELS
                lab_F_options.Visible = True
            Else
                '---BUTTONS
                UltraButton_Cancel.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                '---LABELS
                lab_F_options.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8930005" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

#Region "**** ULTRALIST ****"

    ''' <summary>
    ''' Selects the row that becomes active, so the highlight follows keyboard moves and the
    ''' navigation buttons.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8930006" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when SetData assigns the DataSource. The first call hides every column and turns off
    ''' editing. The calls after it show five columns by name, each with a header, number format,
    ''' width, header and cell alignment, and position from 0 to 4. These names must match the
    ''' columns of DTable_Normativ. A column missing from the table would throw here and only be
    ''' logged.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            '---DEFAULT SETTINGS FOR KOLONE
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' The last three headers are joined with vbNewLine, so the header rows need two lines.
            ' Otherwise the second half of each header would be cut off.
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_ime", str_GridHeader_NAZIV_SIROVINE, "", 170, _
                                                 Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_jmj", str_GridHeader_JMJ, "", 50, _
                                                 Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)

            ' The ingredient quantity uses N4, four decimals, while the two price columns below
            ' use N2.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "no_kolicina", str_GridHeader_KOLICINA_U_NORMATIVU_1 + vbNewLine + _
                                                 str_GridHeader_KOLICINA_U_NORMATIVU_2, "N4", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ProsNab_VPC", str_GridHeader_PROSJECNA_NABAVNA_VPC_CIJENA_1 + vbNewLine + _
                                                 str_GridHeader_PROSJECNA_NABAVNA_VPC_CIJENA_2, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Total_VPC", str_GridHeader_VPC_CIJENA_ZA_ARTIKAL_1 + vbNewLine + _
                                                 str_GridHeader_VPC_CIJENA_ZA_ARTIKAL_2, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8930007" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

#Region "**** BUTTONS ****"

    ''' <summary>
    ''' All four navigation buttons share this handler. The button's Name is passed on to the
    ''' helper, so the designer names of these buttons are part of how they work.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles _
            UltraButton_up.Click, UltraButton_page_up.Click, _
            UltraButton_down.Click, UltraButton_page_down.Click
        Try
            Dim cUltraButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, cUltraButton.Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8930008" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the button's Name string. A name that matches neither case falls through and
    ''' does nothing.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Tisak.Click, UltraButton_Cancel.Click
        Try
            Dim cUltraButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case cUltraButton.Name
                Case "UltraButton_Tisak"
                    StartOption_TISAK()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8930009" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

#Region "**** PRINT ****"

    ''' <summary>
    ''' Opens the output chooser modally, then runs the routine for the chosen index. When the index
    ''' matches none of the five cases, for example because the chooser was closed without a choice,
    ''' nothing runs. The chooser is disposed once the chosen routine returns.
    ''' </summary>
    Public Sub StartOption_TISAK()
        Try
            '---SELECT PRINTER
            Dim new_frm_Pub_PRINT_SELECT As New frm_Pub_PRINT_SELECT
            new_frm_Pub_PRINT_SELECT.ShowDialog()
            ' Repaints the form and processes pending messages, so the area under the closed
            ' chooser is redrawn before a routine that may take a while.
            Me.Refresh() : System.Windows.Forms.Application.DoEvents()

            '---CALL PRINT FUNCTION
            Select Case new_frm_Pub_PRINT_SELECT.v_Selected_Index
                Case Enum_PrintSelect_Index.PRINT_POS
                    StartOption_PRINT_POS()
                Case Enum_PrintSelect_Index.PRINT_A4
                    StartOption_PRINT_A4()
                Case Enum_PrintSelect_Index.PRINT_PDF
                    StartOption_CREATE_PDF()
                Case Enum_PrintSelect_Index.PRINT_EXCEL
                    StartOption_CREATE_EXCEL()
                Case Enum_PrintSelect_Index.PRINT_EMAIL_SEND
                    StartOption_EMAIL_SEND()
            End Select
            new_frm_Pub_PRINT_SELECT.Dispose()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8930010" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the POS print form with the configured POS printer, hands it the current item and the
    ''' report index for this calculation, and shows it modally.
    ''' </summary>
    Public Sub StartOption_PRINT_POS()
        Try
            Dim new_POS_PRINT As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
            new_POS_PRINT.SetPrintObjectAndIndex(CurrentKalkulacija, Enum_PrintIndex.PRINT_SKLADISTE_KALKULACIJA_ARTIKALA_ITEM)
            new_POS_PRINT.ShowDialog()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8930011" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Hands the current item and the same report index to the A4 print form, which is then shown
    ''' modally.
    ''' </summary>
    Public Sub StartOption_PRINT_A4()
        Try
            Dim new_A4_PRINT As New frm_Pub_PRINT_A4
            new_A4_PRINT.StartPrint_A4_SetData(CurrentKalkulacija, Enum_PrintIndex.PRINT_SKLADISTE_KALKULACIJA_ARTIKALA_ITEM)
            new_A4_PRINT.ShowDialog()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8930012" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The file name is built from v_PoslProstor and v_NapUredaj, each trimmed and joined by an
    ''' underscore, then a space, the report title, a space and the article name. For example, "A1 "
    ''' and " 3" give "A1_3 " followed by the title and the name. Unlike the print paths, a failure
    ''' here is shown to the user in an error box as well as logged.
    ''' </summary>
    Public Sub StartOption_CREATE_PDF()
        Try
            Dim FILE_NAME As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " " + _
                                      str_Report_Title_KALKULACIJA_ARTIKLA + " " + CurrentKalkulacija.ArtikalObj.Naziv
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_SKLADISTE_KALKULACIJA_ARTIKALA_ITEM, FILE_NAME, CurrentKalkulacija)
        Catch ex As Exception
            Dim new_frm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            new_frm_Pub_MESSAGEBOX.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8930013" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_CREATE_EXCEL()
        Try
            Dim FILE_NAME As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " " + _
                                      str_Report_Title_KALKULACIJA_ARTIKLA + " " + CurrentKalkulacija.ArtikalObj.Naziv
            ' Uses the same file name as the PDF export. The numeric report code 414 is passed
            ' rather than the enum, and the grid is handed over together with the item.
            mod_print_excel_CREATE_EXCEL(414, FILE_NAME, CurrentKalkulacija, UltraGrid_Main)
        Catch ex As Exception
            Dim new_frm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            new_frm_Pub_MESSAGEBOX.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8930014" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the same file name as the PDF and Excel exports and sends the report by email under
    ''' the calculation's report index. Errors are shown in a message box and logged.
    ''' </summary>
    Public Sub StartOption_EMAIL_SEND()
        Try
            Dim FILE_NAME As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " " + _
                                      str_Report_Title_KALKULACIJA_ARTIKLA + " " + CurrentKalkulacija.ArtikalObj.Naziv
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_SKLADISTE_KALKULACIJA_ARTIKALA_ITEM, FILE_NAME, CurrentKalkulacija)
        Catch ex As Exception
            Dim new_frm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            new_frm_Pub_MESSAGEBOX.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8930015" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

End Class
