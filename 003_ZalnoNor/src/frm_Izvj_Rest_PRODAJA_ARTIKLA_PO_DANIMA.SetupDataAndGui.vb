' Builds a report form for one article's sales per day, showing the article's details, a grid of
' daily rows, a column chart of daily quantity and overall totals. The constructor styles the
' controls, sets their captions and picks the grid/chart split, but loads no data. SetData must be
' called afterwards: it stores the result object in Current_ResObj, fills the labels, binds the
' grid, sorts by date and draws the chart. Apply_SortByCurrentIndex depends on Current_ResObj
' having been set by SetData. Every method catches its own exceptions and writes a numeric code
' plus the exception text to the error log, so callers never see a failure.
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared.Events
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinGrid
Imports System.Drawing

Partial Public Class frm_Izvj_Rest_PRODAJA_ARTIKLA_PO_DANIMA
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Creates the form in a fixed order, leaving it ready for SetData to supply the report
    ''' contents.
    ''' </summary>
    Public Sub New()
        Try

            InitializeComponent()
            ' InitializeComponent has to run first because each of these calls touches
            ' designer-created controls. Styling runs before the captions are set, and the split
            ' layout is applied last.
            Call Display_GUI()
            Call SetAllStaticStrings()
            Call DisplayGraphAndList()

            ' With the toolbar option on, the form keeps a fixed single border. Otherwise it is
            ' borderless and can be closed through Escape or the Cancel button.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            ' If any step fails, the failure is logged and construction continues, so the form may
            ' open partly styled.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("55186000" & vbNewLine & ex.ToString)
        End Try
    End Sub


#Region " Region FR_FORMS "


#Region " Region KEYDOWN_EVENT "

    ''' <summary>
    ''' Maps function keys to the same actions as the on-screen buttons, so the report can be driven
    ''' by keyboard when those buttons are hidden in PC mode.
    ''' </summary>
    Private Sub frm_adminReport_ProdajaArtiklaPoDanima_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            Select Case e.KeyCode
                Case System.Windows.Forms.Keys.F1 : StartOption_Graf()
                Case System.Windows.Forms.Keys.F2 : StartOption_REDOSLIJED()
                Case System.Windows.Forms.Keys.F5 : StartOption_Graf_TEXT()
                Case System.Windows.Forms.Keys.F6 : StartOption_Graf_ALL()
                Case System.Windows.Forms.Keys.Oemplus : StartOption_Graf_PLUS()
                Case System.Windows.Forms.Keys.OemMinus : StartOption_Graf_MINUS()
                ' The Left and Right arrows scroll the chart and are marked handled, so they are
                ' not also passed on for further key processing.
                Case System.Windows.Forms.Keys.Left : StartOption_Graf_LEFT() : e.Handled = True
                Case System.Windows.Forms.Keys.Right : StartOption_Graf_RIGHT() : e.Handled = True
                Case System.Windows.Forms.Keys.F8 : StartOption_Graf_LEFT_ALL()
                Case System.Windows.Forms.Keys.F9 : StartOption_Graf_RIGHT_ALL()
                Case System.Windows.Forms.Keys.F7 : StartOption_TISAK()
                ' The calculator and calendar are shown modally, so this form waits until they are
                ' closed.
                Case System.Windows.Forms.Keys.F10 : memFrm_Calculator.ShowDialog()
                Case System.Windows.Forms.Keys.F11 : memFrm_Calendar.ShowDialog()
                ' Setting DialogResult on a form opened with ShowDialog closes it and returns
                ' Cancel to the caller.
                Case System.Windows.Forms.Keys.Escape : Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("55186001" & vbNewLine & ex.ToString)
        End Try

    End Sub
#End Region '########################################################################################## END Region KEYDOWN_EVENT '##########################################################################################


	''' <summary>
	''' Runs when the chart has no usable data, for example when the result view is empty. The
	''' chart's default message is replaced with the localized empty-chart text, centred in the
	''' headline colour.
	''' </summary>
	Private Sub UltraChart_Main_InvalidDataReceived(ByVal sender As Object, ByVal e As ChartDataInvalidEventArgs) Handles UltraChart_Main.InvalidDataReceived
		Try

			e.Text = str_frmAdRep_ProdArtPoDanima_Chart_Empty
			e.LabelStyle.FontColor = ObjSkin_FORMS.Form_ForeColor_Headline
			e.LabelStyle.Font = New Font("Tahoma", 18)
			' Best-fit sizing lets the chart scale the 18 pt font to fit the available area.
			e.LabelStyle.FontSizeBestFit = True
			e.LabelStyle.HorizontalAlign = StringAlignment.Center
			e.LabelStyle.VerticalAlign = StringAlignment.Center

		Catch ex As Exception
			Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("55186033" & vbNewLine & ex.ToString)
		End Try
	End Sub

#End Region '########################################################################################## END Region FR_FORMS '##########################################################################################


#Region "SetText fnk."

    ''' <summary>
    ''' Takes every caption from module-level string variables, so the displayed language depends on
    ''' what those variables hold at the time of the call. The method can be called again to refresh
    ''' the captions.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            Me.Text = str_frmAdRep_ProdArtPoDanima_LblMain
            Me.lbl_main.Text = str_frmAdRep_ProdArtPoDanima_LblMain

            Me.gbox_artikal.Text = str_frmAdRep_ProdArtPoDanima_Gbox_Artikal

            ' lblstat_1 to lblstat_11 caption the article group box, and lblstat_12 to lblstat_15
            ' caption the totals box.
            Me.lblstat_1.Text = str_PT_NAZIV_ARTIKLA
            Me.lblstat_2.Text = str_PT_SIFRA
            Me.lblstat_3.Text = str_PT_JMJ
            Me.lblstat_4.Text = str_PT_CIJENA
            Me.lblstat_5.Text = str_PT_CIJENA_S_POPUSTOM
            Me.lblstat_6.Text = str_PT_VRSTA_ARTIKLA
            Me.lblstat_7.Text = str_PT_PP_MI_PO
            Me.lblstat_8.Text = str_PT_GRUPA_ARTIKALA
            Me.lblstat_9.Text = str_PT_PNP
            Me.lblstat_10.Text = str_PT_PDV_GRUPA
            Me.lblstat_11.Text = str_PT_UKUPNA_PRODANA_KOLICINA

            Me.gbox_ukupne_vrijednosti.Text = str_frmAdRep_ProdArtPoDanima_Gbox_UkVrij
            Me.lblstat_12.Text = str_PT_POREZ_NA_POTROSNJU_PNP
            Me.lblstat_13.Text = str_PT_POREZ_NA_DOD_VRIJEDNOST_PDV
            Me.lblstat_14.Text = str_PT_UKUPNA_FINANCIJSKA_VRIJEDNOST
            Me.lblstat_15.Text = str_PT_OSNOVICA_BEZ_POPUSTA

            Me.UltraButton_Graf.Text = str_Btn_GRAF
            Me.UltraButton_Graf_Text.Text = str_Btn_GRAF_TEXT
            Me.UltraButton_Graf_All.Text = str_Btn_GRAF_ALL
            Me.UltraButton_Graf_Plus.Text = str_Btn_GRAF_PLUS
            Me.UltraButton_Graf_Minus.Text = str_Btn_GRAF_MINUS
            Me.UltraButton_Graf_Left.Text = str_Btn_GRAF_LEFT
            Me.UltraButton_Graf_LeftAll.Text = str_Btn_GRAF_LEFTALL
            Me.UltraButton_Graf_Right.Text = str_Btn_GRAF_RIGHT
            Me.UltraButton_Graf_RightAll.Text = str_Btn_GRAF_RIGHTALL
            Me.UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            Me.UltraButton_Tisak.Text = str_Btn_ISPIS

            'Labele gumba sa slovima F
            Me.lab_F_options_1.Text = str_frmAdRep_ProdArtPoDanima_Foptions_1
            Me.lab_F_options_2.Text = str_frmAdRep_ProdArtPoDanima_Foptions_2

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("55186002" & vbNewLine & ex.ToString)
        End Try

    End Sub


#End Region


    ''' <summary>
    ''' Fills the whole form from one result object. The period, article details, grid, sort order,
    ''' totals and chart all come from ResObj.
    ''' </summary>
    Public Sub SetData(ByVal ResObj As cls_izvj_Rest_PRODAJA_ARTIKLA_PO_DANIMA)
        Try
            ' Stored first because Apply_SortByCurrentIndex, called further down, reads the view
            ' and sort fields through Current_ResObj.
            Me.Current_ResObj = ResObj

            'LABELS SELECTED DAY AND SELECTED ARTICLE
            lbl_period.Text = str_frmAdRep_ProdArtPoDanima_Period_OD & " " & ResObj.Selected_Day_Start.ToString("dd.MM.yyyy") & " " & str_frmAdRep_ProdArtPoDanima_Period_DO & " " & ResObj.Selected_Day_End.ToString("dd.MM.yyyy")

            lbl_ar_name.Text = ResObj.Selected_Article.Naziv
            lbl_ar_sifra.Text = ResObj.Selected_Article.SIFRA1
            lbl_ar_JMJ.Text = ResObj.Selected_Article.JMJ
            ' The custom format groups thousands and always shows two decimals using the current
            ' culture's separators. Under en-US, 1234.5 displays as 1,234.50 and 0 displays as
            ' 0.00.
            lbl_ar_price.Text = ResObj.Selected_Article.Cijena.ToString("####,##0.00")

            ' A discount price of exactly 0 leaves the label empty instead of showing 0.00.
            If ResObj.Selected_Article.Cijena_Popust = 0 Then
                lbl_ar_priceWithDiscount.Text = ""
            Else
                lbl_ar_priceWithDiscount.Text = ResObj.Selected_Article.Cijena_Popust.ToString("####,##0.00")
            End If

            lbl_ar_articleType.Text = ResObj.Selected_Article.Kategorija_Naziv

            ' An ID of -1 is treated as "no group assigned", so the label is left empty rather
            ' than showing a name. The same rule applies to the article group, PNP and PDV below.
            If ResObj.Selected_Article.GrupaPica_ID = -1 Then
                lbl_ar_drinkGroup.Text = ""
            Else
                lbl_ar_drinkGroup.Text = ResObj.Selected_Article.GrupaPica_Naziv
            End If

            If ResObj.Selected_Article.GrupaArtikala_ID = -1 Then
                lbl_ar_articleGroup.Text = ""
            Else
                lbl_ar_articleGroup.Text = ResObj.Selected_Article.GrupaArtikala_Naziv
            End If

            If ResObj.Selected_Article.PNP_ID = -1 Then
                lbl_ar_PNP.Text = ""
            Else
                lbl_ar_PNP.Text = ResObj.Selected_Article.PNP_Naziv
            End If

            If ResObj.Selected_Article.PDV_ID = -1 Then
                lbl_ar_PDV.Text = ""
            Else
                lbl_ar_PDV.Text = ResObj.Selected_Article.PDV_Naziv
            End If


            'POPULATE ULTRA GRID
            Me.UltraGrid_Main.DataSource = Me.Current_ResObj.ResultDView

            'SORT THE DATA IN ULTRAGRID
            Me.Current_ResObj.SortBy_Index = 1
            ' Each call to SetData resets the order to index 1 (by day), whatever sort was chosen
            ' before.
            Call Apply_SortByCurrentIndex()

            ' The row count comes from the view, so it reflects any filter the view carries rather
            ' than the raw table size.
            Me.UltraGrid_Main.Text = str_frmAdRep_ProdArtPoDanima_GridCount & " " & Me.Current_ResObj.ResultDView.Count

            'BOTTOM LABELES
            Me.lbl_uk_kolicina.Text = ResObj.Result_Total_KOLICINA.ToString("####,##0.00")
            Me.lbl_uk_osnovica.Text = ResObj.Result_Total_OSNOVICA.ToString("####,##0.00")
            Me.lbl_uk_pnp.Text = ResObj.Result_Total_PNP.ToString("####,##0.00")
            Me.lbl_uk_pdv.Text = ResObj.Result_Total_PDV.ToString("####,##0.00")
            Me.lbl_uk_financijsko.Text = ResObj.Result_Total_UKUPNO.ToString("####,##0.00")

            'CHARTS
            Call SET_GUI_FORMS_ULTRACHART_COLUMN(Me.UltraChart_Main, ResObj.ResultDTable, ResObj.ResultDView, "rz_dan", "KOLICINA", "<DATA_VALUE:###,0.00>")


        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("55186003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the list of sort choices offered to the user as a two-column table. Each SortIndex
    ''' matches a Case in Apply_SortByCurrentIndex, so a new choice needs an entry in both places.
    ''' </summary>
    Public Function GetDTable_Order() As DataTable
        Try
            Dim resultDTable As New DataTable
            resultDTable.Columns.Add("SortIndex", Type.GetType("System.Int32"))
            resultDTable.Columns.Add("SortByName", Type.GetType("System.String"))

            ' The "1" and "2" strings are converted to Int32 by the column type when the rows are
            ' added.
            resultDTable.Rows.Add("1", str_SortBy_NADNEVAK)
            resultDTable.Rows.Add("2", str_SortBy_KOLICINA)

            Return resultDTable

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("55186004" & vbNewLine & ex.ToString)
            ' Returns Nothing on failure, so callers must check for Nothing before binding the
            ' result.
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Applies the sort chosen by SortBy_Index to the shared view, records its description on the
    ''' result object, and updates the order label. The chart labels are then refreshed to match the
    ''' new row order.
    ''' </summary>
    Public Sub Apply_SortByCurrentIndex()
        Try

            Select Case Me.Current_ResObj.SortBy_Index
                Case 1 'Nadnevak
                    ' DataView sorting is ascending by default, so days run from earliest to
                    ' latest.
                    Me.Current_ResObj.ResultDView.Sort = "rz_dan"
                    Me.Current_ResObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NADNEVAK
                    Me.lbl_redoslijed.Text = str_REDOSLIJED & " " & str_SortBy_NADNEVAK

                Case 2 'Kolicina
                    ' Sorting by quantity is also ascending, so the day with the smallest quantity
                    ' comes first.
                    Me.Current_ResObj.ResultDView.Sort = "KOLICINA"
                    Me.Current_ResObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KOLICINA
                    Me.lbl_redoslijed.Text = str_REDOSLIJED & " " & str_SortBy_KOLICINA

            End Select

            'CHART col refill
            Call SET_GUI_FORMS_ULTRACHART_COLUMN_REFILL_CHART_TEXT(Me.UltraChart_Main, Me.Current_ResObj.ResultDView, "rz_dan", "<DATA_VALUE:###,0.00>")

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("55186005" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "SetGui fnk."

    ''' <summary>
    ''' Divides the split container between list and graph according to enum_FrmListView. Distance 0
    ''' gives the first panel no space, and the full height gives it all the space.
    ''' </summary>
    Public Sub DisplayGraphAndList()
        Try
            Select Case Me.enum_FrmListView
                Case mod_CONSTANTS.Enum_FormListView.LIST_FULL_SCREEN
                    Me.SplitContainerMain.SplitterDistance = 0
                Case mod_CONSTANTS.Enum_FormListView.LIST_AND_GRAPH
                    ' The "/" operator yields a Double, which is rounded when assigned to the
                    ' integer SplitterDistance. A height of 601 gives 200.33, so the distance
                    ' becomes 200.
                    Me.SplitContainerMain.SplitterDistance = Me.SplitContainerMain.Height / 3
                Case mod_CONSTANTS.Enum_FormListView.GRAPH_FULL_SCREEN
                    Me.SplitContainerMain.SplitterDistance = Me.SplitContainerMain.Height
            End Select


        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("6563232424" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared skin helpers to each control, then shows either touch buttons or F-key
    ''' hints depending on the program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            Call SET_GUI_FORMS_LABEL_COUNT(Me.lbl_period)
            Call SET_GUI_FORMS_LABEL_COUNT(Me.lbl_redoslijed)

            Call SET_GUI_FORMS_GROUPBOX(Me.gbox_artikal)

            Call SET_GUI_FORMS_GROUPBOX(Me.gbox_ukupne_vrijednosti)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lblstat_1)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lblstat_2)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lblstat_3)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lblstat_4)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lblstat_5)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lblstat_6)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lblstat_7)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lblstat_8)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lblstat_9)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lblstat_10)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lblstat_11)

            Call SET_GUI_FORMS_LABEL_STATIC(Me.lblstat_12)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lblstat_13)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lblstat_14)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lblstat_15)

            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_ar_name)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_ar_sifra)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_ar_JMJ)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_ar_price)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_ar_priceWithDiscount)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_ar_articleType)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_ar_drinkGroup)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_ar_articleGroup)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_ar_PNP)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_ar_PDV)

            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_uk_kolicina)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_uk_osnovica)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_uk_pnp)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_uk_pdv)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_uk_financijsko)

            'Labele gumba sa slovima F
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_2)

            Call SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)


            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_Text)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_All)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_Plus)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_Minus)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_Left)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_LeftAll)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_Right)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_RightAll)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Redoslijed)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Tisak)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)


            ' PC mode hides every on-screen button panel and lets the grid fill the freed space.
            ' The F-key hint labels are shown instead, since the keyboard handler provides the
            ' same actions.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC Then

                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False

                ' Only the PC branch changes Dock. In the other branch the grid keeps its designer
                ' docking.
                Me.UltraGrid_Main.Dock = DockStyle.Fill

                Me.UltraButton_Graf.Visible = False
                Me.UltraButton_Graf_Text.Visible = False
                Me.UltraButton_Graf_All.Visible = False
                Me.UltraButton_Graf_Plus.Visible = False
                Me.UltraButton_Graf_Minus.Visible = False
                Me.UltraButton_Graf_Left.Visible = False
                Me.UltraButton_Graf_LeftAll.Visible = False
                Me.UltraButton_Graf_Right.Visible = False
                Me.UltraButton_Graf_RightAll.Visible = False
                Me.UltraButton_Redoslijed.Visible = False
                Me.UltraButton_Tisak.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True

            Else

                ' In non-PC mode the buttons and scroll panels are made visible, and the F-key
                ' hints are hidden because key input is not the expected way to drive the form.
                Me.Panel_Buttons_UpDown.Visible = True
                Me.Panel_Bottom_Buttons.Visible = True

                Me.UltraButton_Graf.Visible = True
                Me.UltraButton_Graf_Text.Visible = True
                Me.UltraButton_Graf_All.Visible = True
                Me.UltraButton_Graf_Plus.Visible = True
                Me.UltraButton_Graf_Minus.Visible = True
                Me.UltraButton_Graf_Left.Visible = True
                Me.UltraButton_Graf_LeftAll.Visible = True
                Me.UltraButton_Graf_Right.Visible = True
                Me.UltraButton_Graf_RightAll.Visible = True
                Me.UltraButton_Redoslijed.Visible = True
                Me.UltraButton_Tisak.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False

            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("55186006" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region


#Region " Region LANGUAGE_SELECTION "

#End Region '########################################################################################## END Region LANGUAGE_SELECTION '##########################################################################################

End Class
