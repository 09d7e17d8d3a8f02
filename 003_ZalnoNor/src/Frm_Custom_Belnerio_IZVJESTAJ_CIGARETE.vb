' Shows a stock and margin report for the cigarette article group, taken from a
' cls_custom_Belnerio_IZVJ_CIGARETE object, and offers A4 printing, PDF creation and Excel export
' of it. The constructor only styles the controls. The caller must then hand over the report
' object through SetData before the output buttons are used, because printing, PDF and Excel all
' read the stored object. Grid navigation and layout work through shared grid helpers. Each
' handler catches its own exceptions and logs them with a distinct numeric code.
Imports System.ComponentModel
Imports BluePOS.mod_STARTUP
Imports BluePOS.mod_CUSTOM

Public Class Frm_Custom_Belnerio_IZVJESTAJ_CIGARETE
    ''' <summary>
    ''' Stays Nothing until SetData runs. The output methods dereference it, so using them earlier
    ''' ends in their own catch blocks.
    ''' </summary>
    Dim Current_Obj As cls_custom_Belnerio_IZVJ_CIGARETE
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Styling runs after InitializeComponent because it needs the designer-created labels,
            ' grid and buttons to exist.
            Display_GUI()

        Catch ex As Exception
            mod_log_ErrorFileWrite("49120000" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the form from the report object. It binds the article table to the grid and writes the
    ''' period and the three totals into labels.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_custom_Belnerio_IZVJ_CIGARETE)
        Try
            Current_Obj = InObj
            lbl_main.Text = "IZVJEŠTAJ ZA GRUPU ARTIKALA (CIGARETE ID=" & mod_CUSTOM.mod_custom_BELNERIO_GRUPA_ARTIKALA_CIGARETE_ID.ToString & ")"
            ' Binding the table makes the grid raise InitializeLayout. There the report columns
            ' are configured and the row count is written into the caption.
            UltraGrid_Main.DataSource = Current_Obj.Artikli_DTable_CIGARETE

            lbl_period.Text = Current_Obj.DateStart.ToString("dd.MM.yyyy") & " - " & Current_Obj.DateEnd.ToString("dd.MM.yyyy")
            ' With this format, 12345.6 is shown as 12,345.60. The separators follow the current
            ' culture, and the leading # signs add no extra grouping beyond thousands.
            lbl_Total_Nabava_VPC.Text = Current_Obj.Total_Nabava_VPC.ToString("####,##0.00")
            lbl_Total_Prodaja_MPC.Text = Current_Obj.Total_Prodaja_MPC.ToString("####,##0.00")
            lbl_Total_Marza.Text = Current_Obj.Total_MARZA_UKUPNO.ToString("####,##0.00")
        Catch ex As Exception
            ' Unlike the constructor's handler, this one also shows the error to the user before
            ' logging it, because a failed load leaves the report blank.
            Dim sMsg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MsgForm As New frm_Pub_MESSAGEBOX(sMsg, Enum_MessageBox.MSG_ERROR)
            MsgForm.ShowDialog()
            mod_log_ErrorFileWrite("49120003" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    Sub Display_GUI()
        Try

            BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_period)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)

            SET_GUI_FORMS_LABEL_MAIN(lbl_Total_Nabava_VPC)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Total_Prodaja_MPC)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Total_Marza)

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Ispis_A4)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Ispis_Excel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Ispis_PDF)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

        Catch ex As Exception
            mod_log_ErrorFileWrite("49120006" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the panel height evenly among the four buttons, minus the gaps between them. For
    ''' example, a height of 200 with a gap of 5 gives CInt(185 / 4) = 46, so the buttons sit at Y =
    ''' 0, 51, 102 and 153.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim nButtons As Integer = 4
            Dim PanelHeight As Integer = Panel_Buttons_UpDown.Height
            Dim BtnHeigth As Integer = CInt((PanelHeight - (nButtons - 1) * var_RazmakIzmedjuBotuna) / nButtons)

            UltraButton_page_up.Height = BtnHeigth
            UltraButton_up.Height = BtnHeigth
            UltraButton_down.Height = BtnHeigth
            UltraButton_page_down.Height = BtnHeigth

            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, BtnHeigth + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * BtnHeigth + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * BtnHeigth + 3 * var_RazmakIzmedjuBotuna)
            ' The last button is stretched to the panel's bottom to absorb the rounding remainder.
            ' In the example above its height becomes 200 - 153 = 47.
            UltraButton_page_down.Height = PanelHeight - UltraButton_page_down.Location.Y
        Catch ex As Exception
            mod_log_ErrorFileWrite("49120007" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' All four scroll buttons share this handler. The helper is given the button's Name, so
    ''' renaming a button changes which move it performs.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_up.Click, UltraButton_down.Click
        Try
            Dim BtnCurr As Infragistics.Win.Misc.UltraButton
            BtnCurr = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, BtnCurr.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("49120009" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the control's Name string, so renaming any of these buttons requires the
    ''' matching Case to be updated. A name that matches no Case does nothing.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Ispis_A4.Click, UltraButton_Ispis_Excel.Click, UltraButton_Ispis_PDF.Click, UltraButton_Cancel.Click
        Try
            Dim BtnCurr As Infragistics.Win.Misc.UltraButton
            BtnCurr = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            Select Case BtnCurr.Name
                Case "UltraButton_Ispis_A4"
                    StartOption_PRINT_A4()
                Case "UltraButton_Ispis_Excel"
                    StartOption_CREATE_EXCEL()
                Case "UltraButton_Ispis_PDF"
                    StartOption_CREATE_PDF()
                Case "UltraButton_Cancel"
                    ' Setting DialogResult closes the form when it was shown modally, and returns
                    ' Cancel to the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("49120010" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Keeps the highlighted selection on the row that keyboard or button navigation has
            ' just activated.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("49120011" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Every bound column is first hidden and made read-only. Only the ten columns
            ' configured below are shown again, so a new table column stays invisible unless it is
            ' added here.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            ' Two header lines make room for the captions below that contain a CR+LF line break.
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 9

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_sifra", "Šifra" + Chr(13) + Chr(10) + "sirovine", "", 50, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_ime", str_GridHeader_SIROVINA, "", 120, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_naziv", str_GridHeader_NAZIV_ARTIKLA, "", 120, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
            ' The normative quantity is shown with three decimals, while quantities and prices
            ' below use two. The last argument runs 0 to 9 in the order the columns are listed.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ADD_NORMATIV", "Norm.", "N3", 40, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ADD_KOLICINA_NA_SKLADISTU", "Količina" + Chr(13) + Chr(10) + "na skladištu", "N2", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ADD_CIJENA_PROS_NABAVNA_VPC", "Prosječna" + Chr(13) + Chr(10) + "nabavna VPC", "N2", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ADD_CIJENA_MPC", "MPC" + Chr(13) + Chr(10) + "cijena", "N2", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ADD_UKUPNO_NABAVNA_VPC", "Ukupno" + Chr(13) + Chr(10) + "nabavna VPC", "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ADD_UKUPNO_PRODAJNA_MPC", "Ukupno" + Chr(13) + Chr(10) + "prodajna MPC", "N2", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ADD_MARZA_UKUPNO", "Ukupno" + Chr(13) + Chr(10) + "Marža", "N2", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 9)

            ' Appends the number of bound rows to the caption, for example the articles caption
            ' followed by " 37".
            UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_ARTIKLI & " " & UltraGrid_Main.Rows.Count
        Catch ex As Exception
            mod_log_ErrorFileWrite("49120012" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub
    Sub StartOption_PRINT_A4()
        Try
            Dim PrintForm As New frm_Pub_PRINT_A4
            ' The print form receives the whole report object together with the cigarette print
            ' index, which selects the layout.
            PrintForm.StartPrint_A4_SetData(Current_Obj, Enum_PrintIndex.PRINT_BELNERIO_CIGARETE)
            PrintForm.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("49120018" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub
    Sub StartOption_CREATE_PDF()
        Try
            ' The PDF name combines the trimmed business premises and device codes from the fiscal
            ' configuration with the report period. Each date is written as eight digits in
            ' yyyyMMdd form. Errors are shown to the user and also logged.
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_BELNERIO_CIGARETE, varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " Belnerio_Izvjestaj_Cigarete_" + Current_Obj.DateStart.ToString("yyyyMMdd") + "_" + Current_Obj.DateEnd.ToString("yyyyMMdd"), Current_Obj)
        Catch ex As Exception
            Dim MsgForm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MsgForm.ShowDialog()
            mod_log_ErrorFileWrite("49120019" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub
    Sub StartOption_CREATE_EXCEL()
        Try
            ' Builds a suggested file name from the period, then capitalises the first letter and
            ' converts Croatian letters. Spaces are replaced with underscores and the .xls
            ' extension is added.
            Dim sFileFormat As String = "Belnerio_Izvjestaj_Cigarete_" + Current_Obj.DateStart.ToString("yyyyMMdd") + "_" + Current_Obj.DateEnd.ToString("yyyyMMdd")
            sFileFormat = mod_public_Get_String_UppercaseFirstLetter(sFileFormat)
            sFileFormat = mod_text_format_CORRECT_CROATIAN_LETTERS(sFileFormat)
            sFileFormat = sFileFormat.Replace(" ", "_")
            sFileFormat = sFileFormat + ".xls"

            ' The user picks the target path, with the prepared name offered as the default.
            Dim FilePath As String = mod_public_Select_File(sFileFormat, "xls")

            ' An empty path means the selection was cancelled, so no file is written and no
            ' message is shown.
            If FilePath = "" Then Exit Sub

            ' Exports from the grid control rather than from the bound table, so the output
            ' follows the grid's current layout.
            ExcelExporterObj.mod_excel_SAVE(UltraGrid_Main, FilePath, "BLUE POS SHEET", "IZVJESTAJ ZA GRUPU ARTIKALA (CIGARETE)")
            ' The print options decide between offering to open the new file and simply confirming
            ' where it was saved.
            If varConfig_PRINT_OPTIONS.Config_OPEN_FILE_AFTER_PRINT_XLS = True Then
                Dim MsgForm As New frm_Pub_MESSAGEBOX(str_Excel_MsgBox_FILE_CREATED + Chr(13) + Chr(10) + FilePath + ". " + str_DA_LI_ZELITE_OTVORITI_DATOTEKU, Enum_MessageBox.MSG_QUESTION)
                MsgForm.ShowDialog()
                If MsgForm.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' Opening the file has its own handler, so a failure to launch it is shown to
                    ' the user. That failure is neither logged nor treated as a failed export.
                    Try
                        System.Diagnostics.Process.Start(FilePath)
                    Catch ex As Exception
                        Dim MsgForm1 As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
                        MsgForm1.ShowDialog()
                    End Try
                End If
            Else
                Dim MsgForm As New frm_Pub_MESSAGEBOX(str_Excel_MsgBox_FILE_CREATED + Chr(13) + Chr(10) + FilePath + ".", Enum_MessageBox.MSG_INFO)
                MsgForm.ShowDialog()
            End If

        Catch ex As Exception
            ' Any failure while naming, selecting or saving the file is shown with the exception
            ' message and then logged with its own code.
            Dim MsgForm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MsgForm.ShowDialog()
            mod_log_ErrorFileWrite("49120020" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

End Class
