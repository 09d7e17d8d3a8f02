' Shows one write-off document that has been prepared for automatic correction, and lets the user
' review its item lines, re-sort them and confirm the correction. A caller builds the form, which
' styles itself and loads its captions, and then passes the document to SetData. That object is
' kept in Current_Obj, and every later sort, recolor and save reads it. Sorting writes a Sort
' expression onto the document's own DataView, which the grid is bound to, and after each sort the
' rows are recolored by whether their total difference is zero. Confirming converts the document
' to a write-off item, writes it to the database and closes the dialog with OK; Escape or Cancel
' close it with Cancel.
#Region "Imports"

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

#End Region

''' <summary>
''' Current_Obj is assigned only in SetData and stays Nothing until then, so SetData must run before
''' the sort or correction options are used, because those paths read it; otherwise they throw and
''' only log an error.
''' </summary>
Public Class frm_Skladiste_OTPIS_AutoKorekcija_Item

#Region "Variables"

    ' object of pocetni iznos doc:
    Private Current_Obj As cls_sklad_OTPIS_AutoKorekcija_Item

#End Region

#Region "Form Constructor"

    ''' <summary>
    ''' Styling runs before the captions are set, and neither touches the document, so the form can
    ''' be built before any data is given to it. The border style depends only on the toolbar
    ''' configuration flag: a fixed single border when it is on, and no border otherwise.
    ''' </summary>
    Public Sub New()

        Try

            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.

            ''---------------------------------------------------------------------------------------------------------------------------------------------------
            'Set the style of form (graphic display):
            Display_GUI()

            ''---------------------------------------------------------------------------------------------------------------------------------------------------
            'Set all static text (multilanguage support) :
            SetAllStaticStrings()

            ''---------------------------------------------------------------------------------------------------------------------------------------------------
            ' Set window style (if this is main ZalnoNor Toolbar form or not): 
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception

            ' A failure during construction is only logged and the form is still returned,
            ' possibly partly styled. Each Catch in this class writes its own code ahead of the
            ' exception text, so a log entry can be traced back to its handler.
            mod_log_ErrorFileWrite("63916000" & vbNewLine & ex.ToString)

        End Try

    End Sub

#End Region

#Region "Functions"

    ''' <summary>
    ''' Keyboard mirror of the on-screen buttons: F2 and F5 call the same methods as the sort and
    ''' correction buttons, so both paths behave the same way. F10 and F11 open the shared
    ''' calculator and calendar modally. Escape sets DialogResult to Cancel, which closes a form
    ''' shown as a dialog without saving anything.
    ''' </summary>
    Private Sub frm_Skladiste_OTPIS_AutoKorekcija_Item_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            Select Case e.KeyCode

                Case Keys.F2

                    StartOption_REDOSLIJED()

                Case Keys.F5

                    StartOption_AUTO_KOREKCIJA()

                Case Keys.F10

                    memFrm_Calculator.ShowDialog()

                Case Keys.F11

                    memFrm_Calendar.ShowDialog()

                Case Keys.Escape

                    Me.DialogResult = DialogResult.Cancel

            End Select

        Catch ex As Exception

            mod_log_ErrorFileWrite("63916001" & vbNewLine & ex.ToString)

        End Try

    End Sub

    '3.
    Public Sub SetAllStaticStrings()

        Try

            ' The window title and the headline label share one caption string.
            Me.Text = frm_Skladiste_OTPIS_AutoKorekcija_Item_LblMain
            lbl_main.Text = frm_Skladiste_OTPIS_AutoKorekcija_Item_LblMain
            lbl_description.Text = frm_Skladiste_OTPIS_AutoKorekcija_Item_LblDescriptin
            lbl_Stat_1.Text = str_PT_BROJ_OTPISA
            lbl_Stat_2.Text = str_PT_DATUM_OTPISA
            lbl_Stat_3.Text = str_PT_DOZVOLJENI_OTPIS
            lbl_Stat_4.Text = str_PT_OPIS_OTPISA
            lbl_Stat_5.Text = str_PT_NAPOMENA

            ' These captions label the amounts that SetData writes into the Count, Count_New and
            ' Count_Diff labels.
            lbl_Stat_6.Text = str_PT_POV_NAK
            lbl_Stat_7.Text = str_PT_OSNOVICA
            lbl_Stat_8.Text = str_PT_PDV
            lbl_Stat_9.Text = str_PT_UKUPNO

            lbl_Stat_10.Text = str_PT_UKUPNO_ZA_OTPIS
            lbl_Stat_11.Text = str_PT_UKUPNO_NOVE_VRIJEDNOSTI
            lbl_Stat_12.Text = str_PT_UKUPNO_RAZLIKA

            lab_F_options.Text = frm_Skladiste_OTPIS_AutoKorekcija_Item__Fopt

            UltraButton_AutoKorekcija.Text = str_Btn_AUTOMATSKA_KOREKCIJA
            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED

        Catch ex As Exception

            mod_log_ErrorFileWrite("63916002" & vbNewLine & ex.ToString)

        End Try

    End Sub

    '4.
    Public Sub SetData(ByVal InObj As cls_sklad_OTPIS_AutoKorekcija_Item)

        ' Binds the grid to the document's DataView and fills the read-only summary on the right
        ' side. No amount is calculated here: every total shown is read ready-made from the
        ' document.
        Try

            'set current object:
            Current_Obj = InObj

            'GRID:
            UltraGrid_Main.DataSource = Current_Obj.SirovineList_DView

            '1. CONFIGURE UNBOUND COLUMNS FOR GRID LIST SORT:
            InObj.SortBy_Index = 1
            ' Sort index 1 selects the category column, so the list always opens sorted by
            ' category, whatever index the document arrived with. Apply_GridListSort also sets the
            ' grid caption and the row colors, so it needs the DataSource assigned just above.
            Apply_GridListSort()

            'sve informacije na desnoj stani:
            lbl_broj.Text = Current_Obj.Broj
            ' Shows a yes/no text, green when the write-off is allowed and red when it is not.
            If Current_Obj.DozvoljeniOtpis = True Then
                lbl_DozvoljeniOtpis.Text = str_DA
                lbl_DozvoljeniOtpis.ForeColor = Color.LimeGreen
            Else
                lbl_DozvoljeniOtpis.Text = str_NE
                lbl_DozvoljeniOtpis.ForeColor = Color.Red
            End If
            lbl_opis.Text = Current_Obj.Opis
            lbl_napomena.Text = Current_Obj.Napomena
            ' A DateTime left at its default has year 1 (DateTime.MinValue), so an unset date
            ' shows as an empty label instead of 01.01.0001.
            If Current_Obj.Time.Year <> 1 Then
                lbl_datum.Text = Current_Obj.Time.ToString("dd.MM.yyyy")
            Else
                lbl_datum.Text = ""
            End If

            '-----------------------------------------------------------------------------------------------------------
            'main labels:
            lbl_Count_POV_NAK.Text = Current_Obj.Count_POV_NAK.ToString("####,##0.00")
            ' The format groups thousands and keeps two decimals: 1234.5 becomes 1,234.50 and 0
            ' becomes 0.00, with separators taken from the current culture.
            lbl_Count_OSNOVICA.Text = Current_Obj.Count_OSNOVICA.ToString("####,##0.00")
            lbl_Count_PDV.Text = Current_Obj.Count_PDV.ToString("####,##0.00")
            lbl_Count_TOTAL.Text = Current_Obj.Count_TOTAL.ToString("####,##0.00")

            ' The New row shows the amounts after correction, and the Diff row below shows the
            ' differences, both as supplied by the document.
            lbl_Count_New_POV_NAK.Text = Current_Obj.Count_NEW_POV_NAK.ToString("####,##0.00")
            lbl_Count_New_OSNOVICA.Text = Current_Obj.Count_NEW_OSNOVICA.ToString("####,##0.00")
            lbl_Count_New_PDV.Text = Current_Obj.Count_NEW_PDV.ToString("####,##0.00")
            lbl_Count_New_TOTAL.Text = Current_Obj.Count_NEW_TOTAL.ToString("####,##0.00")

            lbl_Count_Diff_POV_NAK.Text = Current_Obj.Count_DIFF_POV_NAK.ToString("####,##0.00")
            lbl_Count_Diff_OSNOVICA.Text = Current_Obj.Count_DIFF_OSNOVICA.ToString("####,##0.00")
            lbl_Count_Diff_PDV.Text = Current_Obj.Count_DIFF_PDV.ToString("####,##0.00")
            lbl_Count_Diff_TOTAL.Text = Current_Obj.Count_DIFF_TOTAL.ToString("####,##0.00")

        Catch ex As Exception

            mod_log_ErrorFileWrite("63916003" & vbNewLine & ex.ToString)

        End Try

    End Sub

#Region "LIST SORT BY"

    '6.
    Public Function CreateSortBy_Datatable() As DataTable

        'creating columns:
        Dim dt_temp As New DataTable

        ' Builds the option list for the sort picker. The SortIndex values 0 to 6 must match the
        ' Case values in Apply_GridListSort, because the picked row's SortIndex is stored as
        ' SortBy_Index and resolved there. Adding an option means adding both a row here and a
        ' Case there.
        dt_temp.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        dt_temp.Columns.Add("SortByName", Type.GetType("System.String"))

        'creating rows: 

        dt_temp.Rows.Add(0, str_SortBy_NAZIV_SIROVINE)
        dt_temp.Rows.Add(1, str_SortBy_KATEGORIJA)
        dt_temp.Rows.Add(2, str_SortBy_GRUPA)
        dt_temp.Rows.Add(3, str_SortBy_CIJENA)
        dt_temp.Rows.Add(4, str_SortBy_KOLICINA)
        dt_temp.Rows.Add(5, str_SortBy_IZNOS)
        dt_temp.Rows.Add(6, str_SortBy_RAZLIKA)

        Return dt_temp

    End Function

    '6.1
    Public Sub Apply_GridListSort()

        ' Turns SortBy_Index into a DataView Sort expression on the matching column, plus a
        ' readable description. Because the grid is bound to that DataView, setting Sort reorders
        ' the grid rows directly. An index outside 0 to 6 matches no Case, so the previous sort
        ' and description stay as they were.
        Try

            Select Case Current_Obj.SortBy_Index

                Case 0

                    Current_Obj.SirovineList_DView.Sort = "si_ime"
                    ' Each description is the sort word followed by the option name, and it
                    ' becomes the first part of the grid caption below.
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NAZIV_SIROVINE

                Case 1

                    Current_Obj.SirovineList_DView.Sort = "sysk_name"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KATEGORIJA

                Case 2

                    Current_Obj.SirovineList_DView.Sort = "gs_name"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_GRUPA

                Case 3

                    Current_Obj.SirovineList_DView.Sort = "os_si_cijena"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_CIJENA

                Case 4

                    Current_Obj.SirovineList_DView.Sort = "os_si_kolicina"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KOLICINA

                Case 5

                    Current_Obj.SirovineList_DView.Sort = "os_tot_ukupno"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_IZNOS

                Case 6

                    ' A DataView sort is ascending by default, so sorting by difference puts
                    ' negative differences first, then the zero lines, then the positive ones.
                    Current_Obj.SirovineList_DView.Sort = "os_tot_ukupno_DIFF"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_RAZLIKA

            End Select

            ' Re-sorting can move the active row out of sight; scrolling it into the first row
            ' scroll region keeps the user's place.
            If UltraGrid_Main.ActiveRow Is Nothing = False Then
                UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView((UltraGrid_Main.ActiveRow))
            End If
            ' The caption joins the sort description and the item-count label with the number of
            ' rows, so a list of 12 items ends in the count label followed by 12.
            UltraGrid_Main.Text = Current_Obj.SortBy_Description & "      " & str_PT_BROJ_STAVKI_U_LISTI & " " & UltraGrid_Main.Rows.Count

            '1.1. Redraw Colors:
            UltraGrid_Main_ReDisplay_RowsColor_BasedOnValues()

        Catch ex As Exception

            mod_log_ErrorFileWrite("63916004" & vbNewLine & ex.ToString)

        End Try

    End Sub

#End Region

#End Region

#Region "GUI"

    '1.
    Private Sub Display_GUI()

        ' Applies the shared skin through helper calls for headline, static, main and error label
        ' styles, for the grid and for the buttons, and then adapts the layout to the program
        ' type. It is called from the constructor, before any document is present.
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ''--------------------------------------------------------------------------------------------------------------------------------------------------
            'labels: 
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_description)

            '-----------------------------------------------------------------------------------------------------------
            'static labels:
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_5)

            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_6)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_7)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_8)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_9)

            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_10)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_11)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_12)

            '-----------------------------------------------------------------------------------------------------------
            'main labels:
            SET_GUI_FORMS_LABEL_MAIN(lbl_broj)
            SET_GUI_FORMS_LABEL_MAIN(lbl_datum)
            SET_GUI_FORMS_LABEL_MAIN(lbl_DozvoljeniOtpis)
            SET_GUI_FORMS_LABEL_MAIN(lbl_opis)
            SET_GUI_FORMS_LABEL_MAIN(lbl_napomena)

            ' The original totals use the static style, the new totals the main style and the
            ' differences the error style, so the three groups of totals look different.
            SET_GUI_FORMS_LABEL_STATIC(lbl_Count_POV_NAK)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Count_OSNOVICA)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Count_PDV)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Count_TOTAL)

            SET_GUI_FORMS_LABEL_MAIN(lbl_Count_New_POV_NAK)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Count_New_OSNOVICA)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Count_New_PDV)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Count_New_TOTAL)

            SET_GUI_FORMS_LABEL_ERROR(lbl_Count_Diff_POV_NAK)
            SET_GUI_FORMS_LABEL_ERROR(lbl_Count_Diff_OSNOVICA)
            SET_GUI_FORMS_LABEL_ERROR(lbl_Count_Diff_PDV)
            SET_GUI_FORMS_LABEL_ERROR(lbl_Count_Diff_TOTAL)

            'legen F
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            ''--------------------------------------------------------------------------------------------------------------------------------------------------
            'ultragrid list:
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            ''--------------------------------------------------------------------------------------------------------------------------------------------------
            'buttons:
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_AutoKorekcija)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)           'bottom
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)     'up
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)          'up
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)      'down
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)     'down

            ''--------------------------------------------------------------------------------------------------------------------------------------------------
            'Visibility:
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                ' In the PC program type the navigation and bottom panels and the on-screen
                ' buttons are hidden, the grid fills the form and the F-key legend is shown
                ' instead. There, the shortcuts in KeyDown are the only way to sort, correct or
                ' cancel.
                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False
                Me.UltraGrid_Main.Dock = DockStyle.Fill

                Me.UltraButton_Redoslijed.Visible = False

                Me.UltraButton_AutoKorekcija.Visible = False

                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False
                Me.lab_F_options.Visible = True

            Else

                ' Any other program type shows all the buttons and hides the F-key legend.
                Me.UltraButton_Redoslijed.Visible = True

                Me.UltraButton_AutoKorekcija.Visible = True

                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True
                Me.lab_F_options.Visible = False

            End If

        Catch ex As Exception

            mod_log_ErrorFileWrite("63916005" & vbNewLine & ex.ToString)

        End Try

    End Sub

    '2.
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize

        ' Spreads the four navigation buttons evenly down the panel, with var_RazmakIzmedjuBotuna
        ' between neighbours. Each height is the panel height minus three gaps, divided by four;
        ' "/" gives a Double that is rounded to Integer when it is assigned.
        Try

            '------------------------------------------------------------------------------------------------------------
            Dim btn_NavHeight As Integer
            Dim temp_H As Integer
            ' This count must match the buttons positioned below; changing one without the other
            ' misplaces them.
            Dim NumberOfButtons As Integer = 4 'promjeniti ukoliko se promjeni broj buttona u panelu

            '-----------------------------------------------------------------------------------------------------------
            temp_H = Panel_Buttons_UpDown.Height

            ' Example: a panel 200 high with a gap of 5 gives (200 - 15) / 4 = 46.25, stored as
            ' 46.
            btn_NavHeight = ((temp_H - ((NumberOfButtons - 1) * var_RazmakIzmedjuBotuna)) / NumberOfButtons)

            '-----------------------------------------------------------------------------------------------------------
            'height:
            UltraButton_page_up.Height = btn_NavHeight
            UltraButton_up.Height = btn_NavHeight
            UltraButton_down.Height = btn_NavHeight
            UltraButton_page_down.Height = btn_NavHeight

            'location:
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            ' Each button starts one height plus one gap below the previous one; with the numbers
            ' above, the tops are at 0, 51, 102 and 153.
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, btn_NavHeight + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, (btn_NavHeight * 2) + (var_RazmakIzmedjuBotuna * 2))
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, (btn_NavHeight * 3) + (var_RazmakIzmedjuBotuna * 3))

            ' The last button is stretched to the bottom edge of the panel to absorb the rounding
            ' remainder; in the example its height becomes 200 - 153 = 47 instead of 46.
            UltraButton_page_down.Height = temp_H - UltraButton_page_down.Location.Y

        Catch ex As Exception

            mod_log_ErrorFileWrite("63916006" & vbNewLine & ex.ToString)

        End Try

    End Sub

#Region "UltraGrid_Main"

    '3.
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate

        ' Selects the newly active row and uses its text colour as the selection background with
        ' black text. That text colour is set by the recolor routine to the OK or error colour, so
        ' the highlight still shows whether the row's difference is zero. The selected appearance
        ' belongs to the whole layout, so it changes with each activation.
        Try

            'Set selected row appearance:
            UltraGrid_Main.ActiveRow.Selected = True
            Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = Me.UltraGrid_Main.ActiveRow.Appearance.ForeColor
            Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.ForeColor = Color.Black

        Catch ex As Exception

            mod_log_ErrorFileWrite("63916007" & vbNewLine & ex.ToString)

        End Try

    End Sub

    '4.
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        ' Runs when the grid builds its layout for the bound DataView. Two header lines are
        ' reserved because several captions below join two strings with vbNewLine. Each listed
        ' column then gets a header, a format, a width, header and cell alignment, and a position
        ' from 0 to 12; "N2" shows two decimals.
        Try

            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            Me.UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2

            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            '---------------------------------------------------------------------------------------------------------------------------
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = 9
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackGradientStyle = GradientStyle.None

            UltraGrid_Main.DisplayLayout.CaptionAppearance.FontData.SizeInPoints = 13
            UltraGrid_Main.DisplayLayout.CaptionAppearance.FontData.Bold = DefaultableBoolean.True

            UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 9
            UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.Bold = DefaultableBoolean.False

            '---------------------------------------------------------------------------------------------------------------------------
            'columns: 
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_ime", str_GridHeader_NAZIV_SIROVINE, "", 180, HAlign.Left, HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_jmj", str_GridHeader_JMJ, "", 40, HAlign.Right, HAlign.Right, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sysk_name", str_GridHeader_KATEGORIJA, "", 80, HAlign.Right, HAlign.Right, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gpdv_name", str_GridHeader_PDV_GRUPA, "", 90, HAlign.Right, HAlign.Right, 3)

            ' Each new-value column is placed right after the original it is compared with: the
            ' new price follows the price, and the new total and the difference follow the total.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "os_si_cijena", str_GridHeader_CIJENA_SIROVINE_1 & vbNewLine & str_GridHeader_CIJENA_SIROVINE_2, "N2", 80, HAlign.Right, HAlign.Right, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "os_si_cijena_NEW", str_GridHeader_CIJENA & vbNewLine & str_GridHeader_NOVO, "N2", 80, HAlign.Right, HAlign.Right, 5)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "os_si_kolicina", str_GridHeader_KOLICINA_U_JMJ_1 & vbNewLine & str_GridHeader_KOLICINA_U_JMJ_2, "N2", 70, HAlign.Right, HAlign.Right, 6)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "os_tot_pov_nak", str_GridHeader_POV & vbNewLine & str_GridHeader_NAK, "N2", 60, HAlign.Right, HAlign.Right, 7)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "os_tot_osnovica", str_GridHeader_OSNOVICA, "N2", 70, HAlign.Right, HAlign.Right, 8)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "os_tot_pdv", str_GridHeader_PDV, "N2", 60, HAlign.Right, HAlign.Right, 9)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "os_tot_ukupno", str_GridHeader_UKUPNO, "N2", 80, HAlign.Right, HAlign.Right, 10)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "os_tot_ukupno_NEW", str_GridHeader_UKUPNO & vbNewLine & str_GridHeader_NOVO, "N2", 80, HAlign.Right, HAlign.Right, 11)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "os_tot_ukupno_DIFF", str_GridHeader_UKUPNO & vbNewLine & str_GridHeader_RAZLIKA, "N2", 80, HAlign.Right, HAlign.Right, 12)

        Catch ex As Exception

            mod_log_ErrorFileWrite("63916008" & vbNewLine & ex.ToString)

        End Try

    End Sub

#End Region

#Region "BottomButtons"

    '1.
    Public Sub UltraGrid_Main_ReDisplay_RowsColor_BasedOnValues()

        ' Colours every grid row by its os_tot_ukupno_DIFF value after it passes through the
        ' DB-to-app conversion helper. Exactly 0 gets the OK colour; anything else, positive or
        ' negative, gets the error colour, so a difference of 0.01 is shown as an error.
        ' Apply_GridListSort calls it after each sort, so the colours follow the current rows.
        Try

            Dim temp_PRZ_NC As Double
            Dim new_row As UltraGridRow

            For Each new_row In UltraGrid_Main.Rows

                temp_PRZ_NC = mod_convert_data_DB_To_APP_Get_DOUBLE(new_row.Cells("os_tot_ukupno_DIFF").Value)

                If temp_PRZ_NC = 0 Then '0

                    new_row.Appearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_OK_ForeColor

                Else '-- error

                    new_row.Appearance.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error

                End If

            Next

        Catch ex As Exception

            mod_log_ErrorFileWrite("63916009" & vbNewLine & ex.ToString)

        End Try

    End Sub

    '2.
    Private Sub UltraButton_NAVIGATION_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_page_down.Click, UltraButton_page_up.Click, UltraButton_down.Click, UltraButton_up.Click

        ' The four navigation buttons share this handler, which passes the grid and the clicked
        ' button's Name to the shared grid navigation helper.
        Try

            'ovdje je namjerno CTYPE jer neki places koriste button umjesto sender:
            Dim tempButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, tempButton.Name)

        Catch ex As Exception

            mod_log_ErrorFileWrite("63916010" & vbNewLine & ex.ToString)

        End Try

    End Sub

    '2.
    Private Sub UltraButton_All_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_AutoKorekcija.Click, UltraButton_Redoslijed.Click, UltraButton_Cancel.Click

        ' Clicks are dispatched on the control's Name string, so renaming a button in the designer
        ' without updating its Case leaves the click doing nothing. The correction and sort
        ' buttons call the same methods as F5 and F2.
        Try

            Dim objBtn As Infragistics.Win.Misc.UltraButton
            objBtn = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case objBtn.Name

                Case "UltraButton_AutoKorekcija"

                    StartOption_AUTO_KOREKCIJA()

                Case "UltraButton_Redoslijed"

                    StartOption_REDOSLIJED()

                Case "UltraButton_Cancel" '-----------------------------------------------------------------------------------------------------

                    Me.DialogResult = DialogResult.Cancel

            End Select

        Catch ex As Exception

            mod_log_ErrorFileWrite("63916011" & vbNewLine & ex.ToString)

        End Try

    End Sub

#End Region

#End Region

#Region "Database"

    '1.
    Public Sub StartOption_AUTO_KOREKCIJA()

        ' Asks for confirmation first, and only an OK from the message box continues; any other
        ' result leaves the document and the form untouched. On OK the document is converted into
        ' a write-off item and passed to the database update, and then DialogResult OK closes the
        ' form so the caller can react. If the conversion or the update throws, the error is
        ' logged and the form stays open without OK.
        Try

            Dim frmX As New frm_Pub_MESSAGEBOX(frm_Skladiste_OTPIS_AutoKorekcija_Item_MsgBox_Ask, Enum_MessageBox.MSG_QUESTION)
            frmX.ShowDialog()

            ''------------------------------------------------------------------------------------------------------------------------------------------------
            If frmX.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim new_objSetAutoKor As cls_sklad_OTPIS_Item = mod_object_to_object_Get_OTPIS_From_OTPIS_AUTOKOREKCIJA(Current_Obj)

                Dim var_temp_result As Integer = var_DatabaseObject.DBase_Skladiste_Update_OTPIS_ALL(new_objSetAutoKor)

                Me.DialogResult = Windows.Forms.DialogResult.OK                    'Close form!

            End If

        Catch ex As Exception

            mod_log_ErrorFileWrite("63916012" & vbNewLine & ex.ToString)

        End Try

    End Sub

    '2.
    Public Sub StartOption_REDOSLIJED()

        ' Opens the sort picker filled from CreateSortBy_Datatable. On OK, the picked row's
        ' SortIndex becomes the document's SortBy_Index, and Apply_GridListSort re-sorts,
        ' recaptions and recolors the list. Cancelling the picker keeps the current sort.
        Try

            Dim new_SelectIndex As New frm_Pub_LIST_SELECT_SORTBY

            new_SelectIndex.SetData(CreateSortBy_Datatable)
            new_SelectIndex.ShowDialog()
            If new_SelectIndex.DialogResult = Windows.Forms.DialogResult.OK Then

                ' For example, picking the quantity row stores 4, which Apply_GridListSort maps to
                ' os_si_kolicina.
                Current_Obj.SortBy_Index = CType(new_SelectIndex.sel_SortByRow.Cells("SortIndex").Value, Integer)
                Apply_GridListSort()

            End If

        Catch ex As Exception

            mod_log_ErrorFileWrite("63916013" & vbNewLine & ex.ToString)

        End Try

    End Sub

#End Region

End Class
