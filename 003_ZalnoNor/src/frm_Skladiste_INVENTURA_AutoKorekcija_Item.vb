' Shows one cls_sklad_INVENTURA_AutoKorekcija_Item in a dialog: header fields and three rows of
' financial totals in labels, and its row list in UltraGrid_Main, bound to the object's DataView.
' The constructor only styles controls and fills static captions, so the caller must then call
' SetData, which stores the object in Current_Obj for every later handler. Sorting works by
' setting SortBy_Index and calling Apply_GridListSort, which sorts the DataView, rewrites the grid
' caption and recolours rows by their _DIFF column. Confirming the correction converts the object,
' writes it through var_DatabaseObject and closes with OK. Escape or Cancel closes with Cancel.
Imports Infragistics.Win

Public Class frm_Skladiste_INVENTURA_AutoKorekcija_Item

    '   View (Object) Variables (only this Form)
    Dim Current_Obj As cls_sklad_INVENTURA_AutoKorekcija_Item

    ''' <summary>
    ''' Display_GUI applies colours and visibility before SetAllStaticStrings fills texts. If either
    ''' throws, the exception is logged and construction still finishes, so the form can be shown
    ''' half-styled.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Call Display_GUI()
            SetAllStaticStrings()
            ' With the toolbar flag on, the form keeps a fixed border. Otherwise it has no border
            ' at all, so it can only be closed through Escape or the Cancel button.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63914000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' F2 and F5 call the same routines as the Redoslijed and AutoKorekcija buttons. This matters
    ''' on PC, where Display_GUI hides those buttons and the keys are the only way in. Keys not
    ''' listed are ignored.
    ''' </summary>
    Private Sub frm_Skladiste_INVENTURA_AutoKorekcija_Item_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F2            '   REDOSLIJED
                    Call StartOption_REDOSLIJED()
                Case Keys.F5            '   AUTO KOREKCIJA
                    Call StartOption_AUTO_KOREKCIJA()
                Case Keys.F10           '   Calculator
                    ' Both helper forms are shown modally, so this dialog waits until they close.
                    ' Sorting and data stay untouched.
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11           '   Calendar
                    memFrm_Calendar.ShowDialog()
                Case Keys.Escape        '   EXIT
                    ' Setting DialogResult on a modally shown form closes it and returns Cancel to
                    ' the caller.
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63914001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Public, so it can be called again to refresh the captions. The window title and the headline
    ''' label share one string.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frm_Skladiste_INVENTURA_AutoKorekcija_Item_LblMain
            lbl_main.Text = frm_Skladiste_INVENTURA_AutoKorekcija_Item_LblMain

            lbl_description.Text = frm_Skladiste_INVENTURA_AutoKorekcija_Item_LblDescriptin

            lbl_Stat_1.Text = str_PT_BROJ
            lbl_Stat_2.Text = str_PT_NADNEVAK_INVENTURE
            lbl_Stat_3.Text = str_PT_KNJIZENJE_INVENTURE
            lbl_Stat_4.Text = str_PT_NAPOMENA

            lbl_Stat_5.Text = str_PT_UKUPNO_FIN_PO_BLAGAJNI
            lbl_Stat_6.Text = str_PT_UKUPNO_FIN_ZATECENO

            lbl_Stat_7.Text = str_PT_RAZLIKA_POV_NAK
            lbl_Stat_8.Text = str_PT_UKUPNA_FINANCIJSKA_RAZLIKA

            lbl_Stat_9.Text = str_PT_UKUPNO_ZA_INVENTURU
            lbl_Stat_10.Text = str_PT_UKUPNO_NOVE_VRIJEDNOSTI
            lbl_Stat_11.Text = str_PT_UKUPNO_RAZLIKA

            lab_F_options.Text = frm_Skladiste_INVENTURA_AutoKorekcija_Item__Fopt

            UltraButton_AutoKorekcija.Text = str_Btn_AUTOMATSKA_KOREKCIJA
            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63914002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Must run after construction and before the form is shown. The grid is bound to the object's
    ''' DataView, so later changes to the view's Sort reorder the grid without rebinding.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_sklad_INVENTURA_AutoKorekcija_Item)
        Try
            Me.Current_Obj = InObj
            UltraGrid_Main.DataSource = Current_Obj.SirovineList_DView

            '> Apply default SORT
            InObj.SortBy_Index = 1
            ' Runs after DataSource is set, so the caption's row count and the row colouring see
            ' the bound rows.
            Call Apply_GridListSort()

            '> Label Control Values
            lbl_broj.Text = Current_Obj.Broj.ToString
            ' Fixed day.month.four-digit-year pattern with zero padding, whatever the current
            ' culture.
            lbl_nadnevak.Text = Current_Obj.Nadnevak.ToString("dd.MM.yyyy")
            lbl_napomena.Text = Current_Obj.Napomena
            ' The pattern gives group separators, at least one integer digit and two decimals. For
            ' example, 1234.5 shows as "1,234.50" under en-US and "1.234,50" under hr-HR.
            lbl_UK_FIN_RAZLIKA.Text = Current_Obj.Total_Fin_Razlika.ToString("####,##0.00")
            ' The posting flag shows str_DA in the skin's OK colour when True, and str_NE in its
            ' error colour otherwise.
            If Current_Obj.Knjizenje = True Then
                lbl_knjizenje.Text = str_DA
                lbl_knjizenje.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            Else
                lbl_knjizenje.Text = str_NE
                lbl_knjizenje.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If

            ' First row of totals holds the current values. The New row below holds values after
            ' correction, and the Diff row holds their differences.
            lbl_UK_FIN_ZATECENO.Text = Current_Obj.Total_Fin_Zateceno.ToString("####,##0.00")
            lbl_UK_FIN_BLAGAJNA.Text = Current_Obj.Total_Fin_Blagajna.ToString("####,##0.00")
            lbl_UK_RAZLIKA_POV_NAK.Text = Current_Obj.Total_Fin_PovNak.ToString("####,##0.00")
            lbl_UK_FIN_RAZLIKA.Text = Current_Obj.Total_Fin_Razlika.ToString("####,##0.00")

            lbl_UK_New_FIN_BLAGAJNA.Text = Current_Obj.Total_New_Fin_Blagajna.ToString("####,##0.00")
            lbl_UK_New_FIN_ZATECENO.Text = Current_Obj.Total_New_Fin_Zateceno.ToString("####,##0.00")
            lbl_UK_New_RAZLIKA_POV_NAK.Text = Current_Obj.Total_New_Fin_PovNak.ToString("####,##0.00")
            lbl_UK_New_FIN_RAZLIKA.Text = Current_Obj.Total_New_Fin_Razlika.ToString("####,##0.00")

            ' Display_GUI styles these Diff labels as error labels, so they use that style
            ' whatever their value, zero included.
            lbl_UK_Diff_FIN_BLAGAJNA.Text = Current_Obj.Total_Diff_Fin_Blagajna.ToString("####,##0.00")
            lbl_UK_Diff_FIN_ZATECENO.Text = Current_Obj.Total_Diff_Fin_Zateceno.ToString("####,##0.00")
            lbl_UK_Diff_RAZLIKA_POV_NAK.Text = Current_Obj.Total_Diff_Fin_PovNak.ToString("####,##0.00")
            lbl_UK_Diff_FIN_RAZLIKA.Text = Current_Obj.Total_Diff_Fin_Razlika.ToString("####,##0.00")

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63914003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Supplies the options for the sort picker in StartOption_REDOSLIJED. Each SortIndex from 1 to
    ''' 7 must match a Case in Apply_GridListSort, so a new option needs a row here and a branch
    ''' there.
    ''' </summary>
    Public Function CreateSortBy_Datatable() As DataTable
        Dim DT As New DataTable
        DT.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        DT.Columns.Add("SortByName", Type.GetType("System.String"))
        DT.Rows.Add(1, str_SortBy_NAZIV_SIROVINE)
        DT.Rows.Add(2, str_SortBy_ZATECENO_STANJE)
        DT.Rows.Add(3, str_SortBy_FIN_STANJE)
        DT.Rows.Add(4, str_SortBy_STANJE_KASA)
        DT.Rows.Add(5, str_SortBy_RAZLIKA_STANJA)
        DT.Rows.Add(6, str_SortBy_FIN_RAZLIKA)
        DT.Rows.Add(7, str_SortBy_RAZLIKA)
        Return DT
    End Function

    ''' <summary>
    ''' Reads Current_Obj.SortBy_Index. An index outside 1–7 matches no Case, so Sort and
    ''' SortBy_Description keep their previous values, but the scroll, caption and recolouring below
    ''' still run. Each Sort string is a single column name, so DataView sorts it ascending.
    ''' </summary>
    Public Sub Apply_GridListSort()
        Try
            Select Case Current_Obj.SortBy_Index
                Case 1 '   NAZIV_SIROVINE
                    Current_Obj.SirovineList_DView.Sort = "si_ime"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NAZIV_SIROVINE
                Case 2 '   ZATECENO_STANJE
                    Current_Obj.SirovineList_DView.Sort = "ins_sir_stanje_zateceno"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_ZATECENO_STANJE
                Case 3 '   FIN_STANJE
                    Current_Obj.SirovineList_DView.Sort = "ins_fin_stanje_kasa"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_FIN_STANJE
                Case 4 '   STANJE_KASA
                    Current_Obj.SirovineList_DView.Sort = "ins_sir_stanje_kasa"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_STANJE_KASA
                Case 5 '   RAZLIKA_STANJA
                    Current_Obj.SirovineList_DView.Sort = "ins_sir_stanje_razlika"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_RAZLIKA_STANJA
                Case 6 '   FIN_RAZLIKA
                    Current_Obj.SirovineList_DView.Sort = "ins_fin_stanje_razlika"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_FIN_RAZLIKA

                ' Sorts on the same _DIFF column that decides row colour. In ascending order,
                ' negative differences come first, then zero rows, then positive ones.
                Case 7 '   DIFF FIN_RAZLIKA
                    Current_Obj.SirovineList_DView.Sort = "ins_fin_stanje_razlika_DIFF"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_RAZLIKA

            End Select
            ' Reordering can move the active row out of view, so it is scrolled back into the
            ' first row scroll region.
            If UltraGrid_Main.ActiveRow Is Nothing = False Then
                UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(UltraGrid_Main.ActiveRow)
            End If
            ' The caption is the sort description, six spaces, the row-count label and the count.
            ' With 25 rows it ends in str_PT_BROJ_STAVKI_U_LISTI followed by " 25".
            UltraGrid_Main.Text = Current_Obj.SortBy_Description & "      " & str_PT_BROJ_STAVKI_U_LISTI & " " & UltraGrid_Main.Rows.Count
            ' Because SetData reaches this method through Apply_GridListSort, rows get their first
            ' colouring here too.
            Call UltraGrid_Main_ReDisplay_RowsColor_BasedOnValues()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63914004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies only skin styling and layout, never data. It runs from the constructor, before
    ''' Current_Obj exists.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            '+ MainForm
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            '+ STANDARD FORM ITEMS
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_description)

            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_5)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_6)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_7)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_8)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_9)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_9)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_10)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_11)

            SET_GUI_FORMS_LABEL_MAIN(lbl_broj)
            SET_GUI_FORMS_LABEL_MAIN(lbl_nadnevak)
            SET_GUI_FORMS_LABEL_MAIN(lbl_knjizenje)
            SET_GUI_FORMS_LABEL_MAIN(lbl_napomena)

            SET_GUI_FORMS_LABEL_STATIC(lbl_UK_FIN_BLAGAJNA)
            SET_GUI_FORMS_LABEL_STATIC(lbl_UK_FIN_ZATECENO)
            SET_GUI_FORMS_LABEL_STATIC(lbl_UK_RAZLIKA_POV_NAK)
            SET_GUI_FORMS_LABEL_STATIC(lbl_UK_FIN_RAZLIKA)

            SET_GUI_FORMS_LABEL_MAIN(lbl_UK_New_FIN_BLAGAJNA)
            SET_GUI_FORMS_LABEL_MAIN(lbl_UK_New_FIN_ZATECENO)
            SET_GUI_FORMS_LABEL_MAIN(lbl_UK_New_RAZLIKA_POV_NAK)
            SET_GUI_FORMS_LABEL_MAIN(lbl_UK_New_FIN_RAZLIKA)

            SET_GUI_FORMS_LABEL_ERROR(lbl_UK_Diff_FIN_BLAGAJNA)
            SET_GUI_FORMS_LABEL_ERROR(lbl_UK_Diff_FIN_ZATECENO)
            SET_GUI_FORMS_LABEL_ERROR(lbl_UK_Diff_RAZLIKA_POV_NAK)
            SET_GUI_FORMS_LABEL_ERROR(lbl_UK_Diff_FIN_RAZLIKA)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_AutoKorekcija)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            '+ PC SPECIFIC
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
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
            Call mod_log_ErrorFileWrite("63914005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the panel height among four buttons with var_RazmakIzmedjuBotuna between them. For a
    ''' height of 400 and a gap of 10, (400 − 30) / 4 = 92.5, and CInt rounds this to even, giving
    ''' 92. The tops are then 0, 102, 204 and 306.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim iNoOfButtons As Integer = 4
            Dim iAvailableHeight As Integer = Panel_Buttons_UpDown.Height
            ' Only three gaps are subtracted, because there are gaps only between buttons and none
            ' at the edges.
            Dim iSingleButtonHeight As Integer = CInt((iAvailableHeight - ((iNoOfButtons - 1) * var_RazmakIzmedjuBotuna)) / iNoOfButtons)

            '   Set Buttons Height
            Me.UltraButton_page_up.Height = iSingleButtonHeight
            Me.UltraButton_up.Height = iSingleButtonHeight
            Me.UltraButton_down.Height = iSingleButtonHeight
            Me.UltraButton_page_down.Height = iSingleButtonHeight

            '   Set Buttons Top
            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, (iSingleButtonHeight + var_RazmakIzmedjuBotuna))
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, ((2 * iSingleButtonHeight) + (2 * var_RazmakIzmedjuBotuna)))
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, ((3 * iSingleButtonHeight) + (3 * var_RazmakIzmedjuBotuna)))
            ' The last button is stretched to the bottom edge and absorbs the rounding remainder.
            ' In the example above its height becomes 400 − 306 = 94.
            Me.UltraButton_page_down.Height = iAvailableHeight - Me.UltraButton_page_down.Location.Y
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63914006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Selects the newly active row. The selected-row background then takes that row's status
    ''' foreground colour from the recolouring, with black text, so the highlight still shows
    ''' whether the row balances. This is a layout-wide override, so it applies to any selected row.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            Me.UltraGrid_Main.ActiveRow.Selected = True
            Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = Me.UltraGrid_Main.ActiveRow.Appearance.ForeColor
            Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.ForeColor = Color.Black
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63914007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As System.Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            '> Header
            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 4
            Me.UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 4

            ' All columns pass through this helper first. The calls below then give the listed
            ' columns a caption, format string, width, two alignments and an increasing index from
            ' 0 to 16.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            Me.UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = 8

            '> Selected
            Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackGradientStyle = GradientStyle.None

            '> Caption
            Me.UltraGrid_Main.DisplayLayout.CaptionAppearance.FontData.SizeInPoints = 13
            Me.UltraGrid_Main.DisplayLayout.CaptionAppearance.FontData.Bold = DefaultableBoolean.True

            '> Header
            Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 8
            Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.Bold = DefaultableBoolean.False

            '> Set all Columns Apperance
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "si_ime", str_GridHeader_NAZIV_SIROVINE, "", 170, HAlign.Left, HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "si_jmj", str_GridHeader_JMJ, "", 50, HAlign.Right, HAlign.Right, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ins_sir_prosj_nab_cijena", str_GridHeader_PROSJECNA_NABAVNA_CIJENA_1 & vbNewLine & str_GridHeader_PROSJECNA_NABAVNA_CIJENA_2 & vbNewLine & str_GridHeader_PROSJECNA_NABAVNA_CIJENA_3, "N2", 80, HAlign.Right, HAlign.Right, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ins_sir_prosj_nab_cijena_NEW", str_GridHeader_CIJENA & vbNewLine & str_GridHeader_NOVO, "N2", 80, HAlign.Right, HAlign.Right, 3)
            ' Quantity columns use "N4", four decimals with group separators. Price and financial
            ' columns use "N2", two decimals.
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ins_sir_stanje_zateceno", str_GridHeader_ZATECENO_STANJE_NA_SKLADISTU_1 & vbNewLine & str_GridHeader_ZATECENO_STANJE_NA_SKLADISTU_2 & vbNewLine & str_GridHeader_ZATECENO_STANJE_NA_SKLADISTU_3, "N4", 90, HAlign.Right, HAlign.Right, 4)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ins_sir_stanje_kasa", str_GridHeader_STANJE_PREMA_BLAGAJNI_1 & vbNewLine & str_GridHeader_STANJE_PREMA_BLAGAJNI_2 & vbNewLine & str_GridHeader_STANJE_PREMA_BLAGAJNI_3, "N4", 90, HAlign.Right, HAlign.Right, 5)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ins_sir_stanje_razlika", str_GridHeader_RAZLIKA_U_STANJU_NA_SKLADISTU_1 & vbNewLine & str_GridHeader_RAZLIKA_U_STANJU_NA_SKLADISTU_2, "N4", 90, HAlign.Right, HAlign.Right, 6)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ins_pov_nak_razlika", str_GridHeader_RAZLIKA_POV_NAK_1 & vbNewLine & str_GridHeader_RAZLIKA_POV_NAK_2 & vbNewLine & str_GridHeader_RAZLIKA_POV_NAK_3, "N2", 90, HAlign.Right, HAlign.Right, 7)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ins_fin_stanje_zateceno", str_GridHeader_ZATECENO_FIN_STANJE_1 & vbNewLine & str_GridHeader_ZATECENO_FIN_STANJE_2 & vbNewLine & str_GridHeader_ZATECENO_FIN_STANJE_3, "N2", 90, HAlign.Right, HAlign.Right, 8)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ins_fin_stanje_kasa", str_GridHeader_FIN_STANJE_BLAGAJNA_1 & vbNewLine & str_GridHeader_FIN_STANJE_BLAGAJNA_2 & vbNewLine & str_GridHeader_FIN_STANJE_BLAGAJNA_3, "N2", 90, HAlign.Right, HAlign.Right, 9)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ins_fin_stanje_razlika", str_GridHeader_RAZLIKA_FIN_STANJA_1 & vbNewLine & str_GridHeader_RAZLIKA_FIN_STANJA_2 & vbNewLine & str_GridHeader_RAZLIKA_FIN_STANJA_3, "N2", 90, HAlign.Right, HAlign.Right, 10)

            ' The _NEW columns reuse the three header lines of their base column plus
            ' str_GridHeader_NOVO. The _DIFF columns below add str_GridHeader_RAZLIKA instead.
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ins_fin_stanje_zateceno_NEW", str_GridHeader_ZATECENO_FIN_STANJE_1 & vbNewLine & str_GridHeader_ZATECENO_FIN_STANJE_2 & vbNewLine & str_GridHeader_ZATECENO_FIN_STANJE_3 & vbNewLine & str_GridHeader_NOVO, "N2", 90, HAlign.Right, HAlign.Right, 11)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ins_fin_stanje_kasa_NEW", str_GridHeader_FIN_STANJE_BLAGAJNA_1 & vbNewLine & str_GridHeader_FIN_STANJE_BLAGAJNA_2 & vbNewLine & str_GridHeader_FIN_STANJE_BLAGAJNA_3 & vbNewLine & str_GridHeader_NOVO, "N2", 90, HAlign.Right, HAlign.Right, 12)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ins_fin_stanje_razlika_NEW", str_GridHeader_RAZLIKA_FIN_STANJA_1 & vbNewLine & str_GridHeader_RAZLIKA_FIN_STANJA_2 & vbNewLine & str_GridHeader_RAZLIKA_FIN_STANJA_3 & vbNewLine & str_GridHeader_NOVO, "N2", 90, HAlign.Right, HAlign.Right, 13)

            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ins_fin_stanje_zateceno_DIFF", str_GridHeader_ZATECENO_FIN_STANJE_1 & vbNewLine & str_GridHeader_ZATECENO_FIN_STANJE_2 & vbNewLine & str_GridHeader_ZATECENO_FIN_STANJE_3 & vbNewLine & str_GridHeader_RAZLIKA, "N2", 90, HAlign.Right, HAlign.Right, 14)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ins_fin_stanje_kasa_DIFF", str_GridHeader_FIN_STANJE_BLAGAJNA_1 & vbNewLine & str_GridHeader_FIN_STANJE_BLAGAJNA_2 & vbNewLine & str_GridHeader_FIN_STANJE_BLAGAJNA_3 & vbNewLine & str_GridHeader_RAZLIKA, "N2", 90, HAlign.Right, HAlign.Right, 15)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ins_fin_stanje_razlika_DIFF", str_GridHeader_RAZLIKA_FIN_STANJA_1 & vbNewLine & str_GridHeader_RAZLIKA_FIN_STANJA_2 & vbNewLine & str_GridHeader_RAZLIKA_FIN_STANJA_3 & vbNewLine & str_GridHeader_RAZLIKA, "N2", 90, HAlign.Right, HAlign.Right, 16)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63914008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Colours every grid row from its ins_fin_stanje_razlika_DIFF value, converted to Double. Only
    ''' an exact 0 gets the OK colour. A difference of 0.001 or −0.01 gets the error colour.
    ''' </summary>
    Sub UltraGrid_Main_ReDisplay_RowsColor_BasedOnValues()
        Try
            Dim Value As Double
            Dim iRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            For Each iRow In Me.UltraGrid_Main.Rows
                Value = mod_convert_data_DB_To_APP_Get_DOUBLE(iRow.Cells.Item("ins_fin_stanje_razlika_DIFF").Value)
                If Value = 0 Then
                    iRow.Appearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_OK_ForeColor
                Else
                    iRow.Appearance.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                End If
            Next
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63914009" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "BUTTONS"
    ''' <summary>
    ''' All four navigation buttons share this handler and pass their Name to
    ''' mod_ultra_grid_NavigateBtnPresseed. Renaming a button in the designer changes the string
    ''' that helper receives.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            Dim iControl As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, iControl.Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63914010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the button's Name string. A renamed button matches no Case and its click does
    ''' nothing.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Redoslijed.Click, UltraButton_Cancel.Click, UltraButton_AutoKorekcija.Click
        Try
            Dim iControl As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case iControl.Name
                Case "UltraButton_AutoKorekcija"  '   Auto Korekcija
                    Call StartOption_AUTO_KOREKCIJA()
                Case "UltraButton_Redoslijed"  '   REDOSLIJED
                    Call StartOption_REDOSLIJED()
                Case "UltraButton_Cancel"  '    EXIT
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63914011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Continues only if the question dialog returns OK. Current_Obj is converted to a
    ''' cls_sklad_INVENTURA_Item, and that item is passed to DBase_Skladiste_Update_INVENTURA_ALL.
    ''' If the conversion or the update throws, the error is logged and the form stays open without
    ''' an OK result.
    ''' </summary>
    Public Sub StartOption_AUTO_KOREKCIJA()
        Try
            Dim frm_Local_MSG As New frm_Pub_MESSAGEBOX(frm_Skladiste_INVENTURA_AutoKorekcija_Item_MsgBox_Ask, Enum_MessageBox.MSG_QUESTION)
            frm_Local_MSG.ShowDialog()
            If frm_Local_MSG.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim iObj_INVENTURA As cls_sklad_INVENTURA_Item = mod_object_to_object_Get_INVENTURA_From_INVENTURA_AUTOKOREKCIJA(Current_Obj)
                Dim Res_Id_inv As Integer = var_DatabaseObject.DBase_Skladiste_Update_INVENTURA_ALL(iObj_INVENTURA)
                ' Reached only after the update call returns without an exception, so an OK result
                ' tells the caller the update call completed.
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63914012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the sort picker filled from CreateSortBy_Datatable. If the picker is cancelled, the
    ''' current sort and caption stay as they are.
    ''' </summary>
    Public Sub StartOption_REDOSLIJED()
        Try
            Dim frm_Local As New frm_Pub_LIST_SELECT_SORTBY
            frm_Local.SetData(CreateSortBy_Datatable)
            frm_Local.ShowDialog()
            If frm_Local.DialogResult = System.Windows.Forms.DialogResult.OK Then
                ' Reads SortIndex from the picked row. If sel_SortByRow were Nothing, the
                ' exception would be logged and the sort left unchanged.
                Current_Obj.SortBy_Index = CInt(frm_Local.sel_SortByRow.Cells.Item("SortIndex").Value)
                Call Apply_GridListSort()
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63914013" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Class
