''' <summary>
''' Shows one item's stock card for a period: a grid of movement rows coloured by row type, summary
''' figures in labels, and a daily column chart. The constructor styles the controls and picks the
''' row colours in Display_GUI, then sets captions and the starting splitter layout. After that, the
''' caller must pass a cls_custom_Jallero_SIROVINA_INFO to SetData, which fills the labels, binds
''' and recolours the grid, and builds the chart once. Function keys and the bottom buttons both
''' route to the StartOption procedures. These cycle the layout and chart-label modes, or zoom and
''' scroll the chart's X axis within 0 to 1.
''' </summary>
Public Class Frm_Custom_Jallero_KARTICA_SIROVINE
    'PARAMETRI PROCEDURE
    Public CurrentObj As cls_custom_Jallero_SIROVINA_INFO

    ''' <summary>
    ''' Layout mode that StartOption_Graf cycles and DisplayGraphAndList reads. Nothing assigns it
    ''' before the constructor calls DisplayGraphAndList, so the enum's default value decides the
    ''' first layout.
    ''' </summary>
    Private enum_FrmListView As Enum_FormListView
    ''' <summary>
    ''' Chart label mode that StartOption_Graf_TEXT cycles. It starts at the enum's default value,
    ''' and if that matches none of the four named modes, the first press moves it to NO_LABEL.
    ''' </summary>
    Private enum_ChartDisplay As Enum_ChartView

    Public enum_GridViewMode As Enum_ViewMode = Enum_ViewMode.DETAILS

    ''' <summary>
    ''' SetData sets this on its first call so the chart is configured only once for the form's
    ''' life. Later SetData calls refresh the labels and grid but do not pass the new object's daily
    ''' lists to the chart helper.
    ''' </summary>
    Private GraphAlreadySetted As Boolean = False

    ''' <summary>
    ''' Display_GUI fills these from ObjSkin_FORMS. Each colour serves twice: as the row fore colour
    ''' in RedisplayRowColors_BasedOnTypeValues and as the selected-row back colour in
    ''' AfterRowActivate. DNEVNI_PROMET rows reuse RowColor_RACUNI, so they have no field of their
    ''' own.
    ''' </summary>
    Private RowColor_RACUNI As System.Drawing.Color
    Private RowColor_IZDATNICA As System.Drawing.Color
    Private RowColor_OTPIS As System.Drawing.Color
    Private RowColor_PRIMKA As System.Drawing.Color
    Private RowColor_INVENTURA As System.Drawing.Color

    '--------------------------------------------------------------------------------------
    ''' <summary>
    ''' NABAVLJENA KOLICINA U  JMJ
    ''' </summary>
    ''' <remarks></remarks>
    Public frm_MatKartica_List_LblStat_9 As String = "Ukupno nabavljena količina u JMJ:"
    ''' <summary>
    ''' Ukupno nabavljena fin. vrijednost:
    ''' </summary>
    ''' <remarks></remarks>
    Public frm_MatKartica_List_LblStat_10 As String = "Ukupno nabavljena fin. vrijednost:"
    ''' <summary>
    ''' Ukupno utrošena količina u JMJ:
    ''' </summary>
    ''' <remarks></remarks>
    Public frm_MatKartica_List_LblStat_11 As String = "Ukupno utrošena količina u JMJ:"
    ''' <summary>
    ''' Ukupno utrošena fin. nab. vrijednost:
    ''' </summary>
    ''' <remarks></remarks>
    Public frm_MatKartica_List_LblStat_12 As String = "Ukupno utrošena fin. nab. vrijednost:"
    ''' <summary>
    ''' Početno stanje
    ''' </summary>
    ''' <remarks></remarks>
    Public frm_MatKartica_Gbox_PocetnoStanje As String = "Početno stanje"
    ''' <summary>
    ''' Završno stanje
    ''' </summary>
    ''' <remarks></remarks>
    Public frm_MatKartica_Gbox_ZavrsnoStanje As String = "Završno stanje"
    ''' <summary>
    ''' UltraGrid_Main_InitializeLayout reads these header fragments and joins each _1/_2 pair with
    ''' vbNewLine into a two-line column header. The public caption strings above reach the controls
    ''' only when SetAllStaticStrings runs, so changing them after construction needs another call
    ''' to it.
    ''' </summary>
    Public str_GridHeader_SREDNJA_CIJENA_U_JMJ_1 As String = "Sr.cij."
    Public str_GridHeader_SREDNJA_CIJENA_U_JMJ_2 As String = "u JMJ"
    Public str_GridHeader_FIN_VRIJEDNOST_SKLADISTA_1 As String = "Fin. vrijednost"
    Public str_GridHeader_FIN_VRIJEDNOST_SKLADISTA_2 As String = "skladišta"
    Public str_GridHeader_NABAVLJENA_KOL_U_JMJ_1 As String = "Nabavljena"
    Public str_GridHeader_NABAVLJENA_KOL_U_JMJ_2 As String = "kol. u JMJ"
    Public str_GridHeader_UTROSAK_U_JMJ_1 As String = "Utrošak"
    Public str_GridHeader_UTROSAK_U_JMJ_2 As String = "u JMJ"

    ''' <summary>
    ''' The call order matters. Display_GUI comes first because it assigns the row colours and shows
    ''' or hides the panels whose Resize handlers lay out the buttons. SetAllStaticStrings then
    ''' writes the captions, and DisplayGraphAndList applies the starting splitter position. No data
    ''' is loaded here; that is left to SetData.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Try


            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            SetAllStaticStrings()
            DisplayGraphAndList()

        Catch ex As Exception
            ' Any exception during setup is logged with a fixed numeric prefix and the stack text,
            ' then swallowed, so the form is still created even if some styling steps did not run.
            Call mod_log_ErrorFileWrite("192034000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The key map mirrors UltraButton_All_Click so the keyboard and the button bar reach the same
    ''' StartOption procedures. F10 and F11 open the shared calculator and calendar forms modally.
    ''' Escape sets DialogResult to Cancel, which closes the form when it is shown as a dialog.
    ''' </summary>
    Private Sub frm_adminSklad_Kartice_ResultList_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try


            Select Case e.KeyCode
                Case Keys.F1
                    Me.StartOption_Graf()
                Case Keys.F5
                    Me.StartOption_Graf_TEXT()
                Case Keys.F6
                    Me.StartOption_Graf_ALL()
                ' Oemplus zooms in by shrinking the X scale, and OemMinus zooms out by growing it.
                Case Keys.Oemplus
                    Me.StartOption_Graf_PLUS()
                Case Keys.OemMinus
                    Me.StartOption_Graf_MINUS()
                Case Keys.Left
                    Me.StartOption_Graf_LEFT()
                    ' Left and Right are marked handled so the arrow key is consumed once it has
                    ' scrolled the chart; the other keys are left unhandled.
                    e.Handled = True
                Case Keys.Right
                    Me.StartOption_Graf_RIGHT()
                    e.Handled = True
                Case Keys.F8
                    Me.StartOption_Graf_LEFT_ALL()
                Case Keys.F9
                    Me.StartOption_Graf_RIGHT_ALL()
                Case Keys.F7
                    Me.StartOption_CREATE_EXCEL()
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("192034001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Raised when the chart receives no usable data. The chart area then shows the empty-chart
    ''' text, centred both ways in the headline colour, with best-fit sizing that starts from an 18
    ''' point Tahoma font.
    ''' </summary>
    Private Sub UltraChart_Main_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles UltraChart_Main.InvalidDataReceived
        Try


            e.Text = frm_MatKartica_List_Chart_Empty
            e.LabelStyle.FontColor = ObjSkin_FORMS.Form_ForeColor_Headline
            e.LabelStyle.Font = New Font("Tahoma", 18)
            e.LabelStyle.FontSizeBestFit = True
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("192034030" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the caption strings to the form title, labels, group boxes and buttons. It is public
    ''' so captions can be reapplied after the string fields change. The Excel button gets a fixed
    ''' literal instead of a string field.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try


            Me.Text = frm_MatKartica_List_MainDesc
            lbl_main.Text = frm_MatKartica_List_MainDesc
            lab_F_options_1.Text = frm_MatKartica_List_Foptions_1
            lab_F_options_2.Text = frm_MatKartica_List_Foptions_2

            lbl_stat_1.Text = str_PT_NAZIV_SIROVINE
            lbl_stat_2.Text = str_PT_PERIOD
            lbl_stat_3.Text = frm_MatKartica_List_LblStat_3
            lbl_stat_4.Text = frm_MatKartica_List_LblStat_4
            lbl_stat_5.Text = frm_MatKartica_List_LblStat_5
            lbl_stat_6.Text = frm_MatKartica_List_LblStat_6
            lbl_stat_7.Text = frm_MatKartica_List_LblStat_7
            lbl_stat_8.Text = frm_MatKartica_List_LblStat_8
            lbl_stat_9.Text = frm_MatKartica_List_LblStat_9
            lbl_stat_10.Text = frm_MatKartica_List_LblStat_10
            lbl_stat_11.Text = frm_MatKartica_List_LblStat_11
            lbl_stat_12.Text = frm_MatKartica_List_LblStat_12

            gbox_pocetno_stanje.Text = frm_MatKartica_Gbox_PocetnoStanje
            gbox_zavrsno_stanje.Text = frm_MatKartica_Gbox_ZavrsnoStanje

            UltraButton_Graf.Text = str_Btn_GRAF
            UltraButton_Graf_Text.Text = str_Btn_GRAF_TEXT
            UltraButton_Graf_All.Text = str_Btn_GRAF_ALL
            UltraButton_Graf_Plus.Text = str_Btn_GRAF_PLUS
            UltraButton_Graf_Minus.Text = str_Btn_GRAF_MINUS
            UltraButton_Graf_Left.Text = str_Btn_GRAF_LEFT
            UltraButton_Graf_LeftAll.Text = str_Btn_GRAF_LEFTALL
            UltraButton_Graf_Right.Text = str_Btn_GRAF_RIGHT
            UltraButton_Graf_RightAll.Text = str_Btn_GRAF_RIGHTALL
            UltraButton_Tisak.Text = "EXCEL"
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("192034002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Entry point for data, called after construction and before any Excel export. It stores the
    ''' object, writes the formatted values, binds the grid, recolours the rows and updates the grid
    ''' caption. It builds the chart only on the first call.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_custom_Jallero_SIROVINA_INFO)
        Try


            ' Kept in the public field because StartOption_CREATE_EXCEL reads the same object
            ' later.
            CurrentObj = inObj

            lbl_sirovina.Text = CurrentObj.SirovinaObj.Naziv
            ' The period label joins the period caption with the start and end dates, each in
            ' dd.MM.yyyy form, separated by " - ".
            lbl_period.Text = str_PT_PERIOD & " " & CurrentObj.DateStart.ToString("dd.MM.yyyy") & " - " & CurrentObj.DateEnd.ToString("dd.MM.yyyy")

            ' Quantities use three decimals and money values two: 1234.5 shows as 1,234.500 with
            ' "###,##0.000" and 1,234.50 with "####,##0.00". The separators come from the current
            ' culture.
            lbl_poc_stanje_skladista.Text = CurrentObj.v_kartica_poc_stanje_skladista.ToString("###,##0.000")
            lbl_poc_srednja_cijena_JMJ.Text = CurrentObj.v_kartica_poc_srednja_cijena_JMJ.ToString("####,##0.00")
            lbl_poc_fin_vrij_skladista.Text = CurrentObj.v_kartica_poc_fin_vrij_skladista.ToString("####,##0.00")
            lbl_zav_stanje_skladista.Text = CurrentObj.v_kartica_zav_stanje_skladista.ToString("###,##0.000")
            lbl_zav_srednja_cijena_JMJ.Text = CurrentObj.v_kartica_zav_srednja_cijena_JMJ.ToString("####,##0.00")
            lbl_zav_fin_vrij_skladista.Text = CurrentObj.v_kartica_zav_fin_vrij_skladista.ToString("####,##0.00")
            lbl_Uk_nab_kolicina_JMJ.Text = CurrentObj.v_kartica_uk_nab_kolicina_JMJ.ToString("###,##0.000")
            lbl_Uk_nab_fin_vrijednost.Text = CurrentObj.v_kartica_uk_nab_fin_vrijednost.ToString("####,##0.00")
            ' The usage totals come from the _SVI_SKLAD_DOKUMENTI properties, unlike the other
            ' figures, which use the plain properties.
            lbl_Uk_utrosena_kolicina_JMJ.Text = CurrentObj.v_kartica_uk_utrosena_kolicina_JMJ_SVI_SKLAD_DOKUMENTI.ToString("###,##0.000")
            lbl_Uk_utrosena_fin_nab_vrij.Text = CurrentObj.v_kartica_uk_utrosena_fin_nab_vrij_SVI_SKLAD_DOKUMENTI.ToString("####,##0.00")

            ' The grid must be bound first because the recolouring step walks the grid's rows.
            ' Binding also raises InitializeLayout, which decides which columns show and how.
            UltraGrid_Main.DataSource = CurrentObj.ResultList_Kartica_TO_SHOW_DView
            RedisplayRowColors_BasedOnTypeValues()
            ' The caption shows the top-level row count; 37 rows gives the caption text followed
            ' by ":  37".
            UltraGrid_Main.Text = frmItemNr_GridCaption & ":  " & UltraGrid_Main.Rows.Count

            If GraphAlreadySetted = False Then
                GraphAlreadySetted = True

                ' The chart gets the daily list and its view, with "Datum" as the category column
                ' and "StanjeJMJ" as the value column, and data labels formatted to four decimals.
                SET_GUI_FORMS_ULTRACHART_COLUMN(UltraChart_Main, CurrentObj.ResultList_Kartica_DNEVNO, CurrentObj.ResultList_Kartica_DNEVNO_DView, "Datum", "StanjeJMJ", "<DATA_VALUE:###,0.0000>")
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("192034003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets each row's text colour from its RowTypeID cell; a row whose type matches none of the
    ''' six cases keeps the grid's default colour. It only paints rows that already exist, so it
    ''' must run again whenever the data source changes.
    ''' </summary>
    Public Sub RedisplayRowColors_BasedOnTypeValues()
        Try


            Dim Counter As Integer
            For Counter = 0 To UltraGrid_Main.Rows.Count - 1
                ' RowTypeID has to be a column in the bound view even though InitializeLayout
                ' hides it. Select Case compares the cell value with the enum members.
                Select Case UltraGrid_Main.Rows(Counter).Cells("RowTypeID").Value
                    Case Enum_KarticaSirovineRowType.INVENTURA
                        UltraGrid_Main.Rows(Counter).Appearance.ForeColor = RowColor_INVENTURA
                    Case Enum_KarticaSirovineRowType.PRIMKA
                        UltraGrid_Main.Rows(Counter).Appearance.ForeColor = RowColor_PRIMKA
                    Case Enum_KarticaSirovineRowType.OTPIS
                        UltraGrid_Main.Rows(Counter).Appearance.ForeColor = RowColor_OTPIS
                    Case Enum_KarticaSirovineRowType.IZDATNICA
                        UltraGrid_Main.Rows(Counter).Appearance.ForeColor = RowColor_IZDATNICA
                    Case Enum_KarticaSirovineRowType.RACUN
                        UltraGrid_Main.Rows(Counter).Appearance.ForeColor = RowColor_RACUNI
                    Case Enum_KarticaSirovineRowType.DNEVNI_PROMET
                        UltraGrid_Main.Rows(Counter).Appearance.ForeColor = RowColor_RACUNI
                End Select
            Next

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("192034004" & vbNewLine & ex.ToString)
        End Try
    End Sub


#Region "GRAF MANIPULACIJA"

    ''' <summary>
    ''' Places the splitter for the current layout mode. LIST_FULL_SCREEN sets it to 0 and
    ''' GRAPH_FULL_SCREEN sets it to the full container height. LIST_AND_GRAPH sets it to a third of
    ''' the height, so 600 px gives 200. Any other value leaves the splitter where it was.
    ''' </summary>
    Public Sub DisplayGraphAndList()
        Try


            Select Case enum_FrmListView
                Case Enum_FormListView.LIST_FULL_SCREEN
                    SplitContainerMain.SplitterDistance = 0
                Case Enum_FormListView.LIST_AND_GRAPH
                    ' Height / 3 yields a Double, which VB rounds to Integer on assignment, so a
                    ' height of 601 gives 200.
                    SplitContainerMain.SplitterDistance = SplitContainerMain.Height / 3
                Case Enum_FormListView.GRAPH_FULL_SCREEN
                    SplitContainerMain.SplitterDistance = SplitContainerMain.Height
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("255236723" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Styles every control through the shared SET_GUI_FORMS helpers and takes the row colours from
    ''' the skin. It then switches between two input modes based on program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            RowColor_RACUNI = ObjSkin_FORMS.Form_ForeColor_Main
            RowColor_IZDATNICA = ObjSkin_FORMS.Form_ForeColor_Description
            RowColor_OTPIS = ObjSkin_FORMS.Form_ForeColor_Error
            RowColor_PRIMKA = ObjSkin_FORMS.Form_ForeColor_OK
            RowColor_INVENTURA = ObjSkin_FORMS.Form_ForeColor_Static

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)

            SET_GUI_FORMS_LABEL_COUNT(lbl_period)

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
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_12)

            SET_GUI_FORMS_LABEL_MAIN(lbl_sirovina)
            SET_GUI_FORMS_LABEL_MAIN(lbl_poc_stanje_skladista)
            SET_GUI_FORMS_LABEL_MAIN(lbl_poc_srednja_cijena_JMJ)
            SET_GUI_FORMS_LABEL_MAIN(lbl_poc_fin_vrij_skladista)
            SET_GUI_FORMS_LABEL_MAIN(lbl_zav_stanje_skladista)
            SET_GUI_FORMS_LABEL_MAIN(lbl_zav_srednja_cijena_JMJ)
            SET_GUI_FORMS_LABEL_MAIN(lbl_zav_fin_vrij_skladista)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Uk_nab_kolicina_JMJ)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Uk_nab_fin_vrijednost)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Uk_utrosena_kolicina_JMJ)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Uk_utrosena_fin_nab_vrij)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            SET_GUI_FORMS_GROUPBOX(gbox_pocetno_stanje)
            SET_GUI_FORMS_GROUPBOX(gbox_zavrsno_stanje)

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Text)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_All)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Plus)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Minus)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Left)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_LeftAll)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Right)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_RightAll)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)
            ' Only the PC program type gets the keyboard layout: the touch panels and buttons are
            ' hidden and the F-key hint labels shown. Every other value gets the button layout
            ' with the hint labels hidden.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False
                ' Docking to Fill lets the grid take the space freed by the hidden panels. The
                ' other branch leaves Dock as the designer set it.
                UltraGrid_Main.Dock = DockStyle.Fill
                UltraButton_Graf.Visible = False
                UltraButton_Graf_Text.Visible = False
                UltraButton_Graf_All.Visible = False
                UltraButton_Graf_Plus.Visible = False
                UltraButton_Graf_Minus.Visible = False
                UltraButton_Graf_Left.Visible = False
                UltraButton_Graf_LeftAll.Visible = False
                UltraButton_Graf_Right.Visible = False
                UltraButton_Graf_RightAll.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False
                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
            Else
                Panel_Buttons_UpDown.Visible = True
                Panel_Bottom_Buttons.Visible = True
                UltraButton_Graf.Visible = True
                UltraButton_Graf_Text.Visible = True
                UltraButton_Graf_All.Visible = True
                UltraButton_Graf_Plus.Visible = True
                UltraButton_Graf_Minus.Visible = True
                UltraButton_Graf_Left.Visible = True
                UltraButton_Graf_LeftAll.Visible = True
                UltraButton_Graf_Right.Visible = True
                UltraButton_Graf_RightAll.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("192034006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the panel height evenly among four stacked buttons, with var_RazmakIzmedjuBotuna gaps
    ''' between them. With a height of 230 and a gap of 10, (230 - 30) / 4 = 50, so the tops are 0,
    ''' 60, 120 and 180. The buttons' X positions are kept.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try


            Dim Number_OfButtons As Integer = 4
            Dim PanelHeight As Integer = Panel_Buttons_UpDown.Height
            ' The Double result is rounded to Integer on assignment, so the stack can end a pixel
            ' or so short of, or past, the panel's bottom edge.
            Dim ButtonHeight_NEW As Integer = (PanelHeight - ((Number_OfButtons - 1) * var_RazmakIzmedjuBotuna)) / Number_OfButtons

            Me.UltraButton_page_up.Height = ButtonHeight_NEW
            Me.UltraButton_up.Height = ButtonHeight_NEW
            Me.UltraButton_down.Height = ButtonHeight_NEW
            Me.UltraButton_page_down.Height = ButtonHeight_NEW

            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, ButtonHeight_NEW + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, (2 * ButtonHeight_NEW) + (2 * var_RazmakIzmedjuBotuna))
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, (3 * ButtonHeight_NEW) + (3 * var_RazmakIzmedjuBotuna))
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("192034013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lays out eleven equal-width buttons side by side with var_RazmakIzmedjuBotuna gaps, keeping
    ''' their Y positions. The order is Graf, Text, All, Plus, Minus, LeftAll, Left, Right,
    ''' RightAll, Tisak, Cancel.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try


            Dim Number_OfButtons As Integer = 11
            Dim PanelWidth As Integer = Panel_Bottom_Buttons.Width
            Dim PanelHeight As Integer = Panel_Bottom_Buttons.Height

            ' For example, a width of 1205 and a gap of 10 give (1205 - 100) / 11 = 100.45,
            ' rounded to 100, so button n starts at n times 110.
            Dim ButtonWidth_NEW As Integer = (PanelWidth - ((Number_OfButtons - 1) * var_RazmakIzmedjuBotuna)) / Number_OfButtons

            Me.UltraButton_Graf.Width = ButtonWidth_NEW
            UltraButton_Graf_Text.Width = ButtonWidth_NEW
            UltraButton_Graf_All.Width = ButtonWidth_NEW
            UltraButton_Graf_Plus.Width = ButtonWidth_NEW
            UltraButton_Graf_Minus.Width = ButtonWidth_NEW
            UltraButton_Graf_LeftAll.Width = ButtonWidth_NEW
            UltraButton_Graf_Left.Width = ButtonWidth_NEW
            UltraButton_Graf_Right.Width = ButtonWidth_NEW
            UltraButton_Graf_RightAll.Width = ButtonWidth_NEW
            UltraButton_Tisak.Width = ButtonWidth_NEW
            UltraButton_Cancel.Width = ButtonWidth_NEW

            UltraButton_Graf.Location = New Point(0, UltraButton_Graf.Location.Y)
            UltraButton_Graf_Text.Location = New Point((1 * ButtonWidth_NEW) + (1 * var_RazmakIzmedjuBotuna), UltraButton_Graf_Text.Location.Y)
            UltraButton_Graf_All.Location = New Point((2 * ButtonWidth_NEW) + (2 * var_RazmakIzmedjuBotuna), UltraButton_Graf_All.Location.Y)
            UltraButton_Graf_Plus.Location = New Point((3 * ButtonWidth_NEW) + (3 * var_RazmakIzmedjuBotuna), UltraButton_Graf_Plus.Location.Y)
            UltraButton_Graf_Minus.Location = New Point((4 * ButtonWidth_NEW) + (4 * var_RazmakIzmedjuBotuna), UltraButton_Graf_Minus.Location.Y)
            UltraButton_Graf_LeftAll.Location = New Point((5 * ButtonWidth_NEW) + (5 * var_RazmakIzmedjuBotuna), UltraButton_Graf_LeftAll.Location.Y)
            UltraButton_Graf_Left.Location = New Point((6 * ButtonWidth_NEW) + (6 * var_RazmakIzmedjuBotuna), UltraButton_Graf_Left.Location.Y)
            UltraButton_Graf_Right.Location = New Point((7 * ButtonWidth_NEW) + (7 * var_RazmakIzmedjuBotuna), UltraButton_Graf_Right.Location.Y)
            UltraButton_Graf_RightAll.Location = New Point((8 * ButtonWidth_NEW) + (8 * var_RazmakIzmedjuBotuna), UltraButton_Graf_RightAll.Location.Y)
            UltraButton_Tisak.Location = New Point((9 * ButtonWidth_NEW) + (9 * var_RazmakIzmedjuBotuna), UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point((10 * ButtonWidth_NEW) + (10 * var_RazmakIzmedjuBotuna), UltraButton_Cancel.Location.Y)
            ' Cancel is stretched to the panel's right edge to absorb the rounding remainder. In
            ' the example above it starts at 1100 and gets width 105 instead of 100.
            UltraButton_Cancel.Width = PanelWidth - UltraButton_Cancel.Location.X
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("192034014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Selects the activated row and sets the selected-row back colour from that row's RowTypeID,
    ''' so the highlight matches the row's type colour. The fore colour is forced to black so text
    ''' stays readable on the coloured background. The appearance lives on the layout Override, so
    ''' it applies to every selected row, not only the active one.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try


            Me.UltraGrid_Main.ActiveRow.Selected = True

            Select Case UltraGrid_Main.ActiveRow.Cells("RowTypeID").Value
                Case Enum_KarticaSirovineRowType.INVENTURA
                    UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = RowColor_INVENTURA
                Case Enum_KarticaSirovineRowType.PRIMKA
                    UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = RowColor_PRIMKA
                Case Enum_KarticaSirovineRowType.OTPIS
                    UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = RowColor_OTPIS
                Case Enum_KarticaSirovineRowType.IZDATNICA
                    UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = RowColor_IZDATNICA
                Case Enum_KarticaSirovineRowType.RACUN
                    UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = RowColor_RACUNI
                Case Enum_KarticaSirovineRowType.DNEVNI_PROMET
                    UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = RowColor_RACUNI
            End Select
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.ForeColor = Drawing.Color.Black
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("192034012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid binds. It first hides and locks every column through the shared helper,
    ''' then shows only the listed ones, each with its caption, format, width, alignment and
    ''' position index.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try


            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' Two header lines give room for the captions built with vbNewLine below.
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2
            ' The gradient is turned off so the selected row shows the solid type colour set in
            ' AfterRowActivate.
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "RowTypeName", str_GridHeader_TIP, "", 90, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "DatumText", str_GridHeader_DATUM, "", 120, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Opis", str_GridHeader_OPIS, "", 150, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Broj_Dokumenta", str_GridHeader_BR_DOK, "", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
            ' "N4" shows quantities with four decimals, and "N2" below shows money and
            ' average-price values with two.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Nabava", str_GridHeader_NABAVLJENA_KOL_U_JMJ_1 & vbNewLine & str_GridHeader_NABAVLJENA_KOL_U_JMJ_2, "N4", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "UtrosakJMJ", str_GridHeader_UTROSAK_U_JMJ_1 & vbNewLine & str_GridHeader_UTROSAK_U_JMJ_2, "N4", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "StanjeJMJ", str_GridHeader_STANJE_SKLADISTA_1 & vbNewLine & str_GridHeader_STANJE_SKLADISTA_2, "N4", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ProsVrijednost", str_GridHeader_SREDNJA_CIJENA_U_JMJ_1 & vbNewLine & str_GridHeader_SREDNJA_CIJENA_U_JMJ_2, "N2", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Vrijednost", str_GridHeader_FIN_VRIJEDNOST_SKLADISTA_1 & vbNewLine & str_GridHeader_FIN_VRIJEDNOST_SKLADISTA_2, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)
            ' These two columns use fixed literal captions instead of string fields and take
            ' position indexes 10 and 12.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Vrijednost_ulaz", "Vrijednost" & vbNewLine & "Ulaz", "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 10)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Vrijednost_izlaz", "Vrijednost" & vbNewLine & "Izlaz", "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 12)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("192034012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shared handler for the four scroll buttons. It passes the clicked button's Name, not the
    ''' control itself, to mod_ultra_grid_NavigateBtnPresseed, so the designer names of these
    ''' buttons are part of the call.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try


            Dim CurrentBtn As Infragistics.Win.Misc.UltraButton = sender

            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, CurrentBtn.Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("192034009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches the bottom buttons by control Name to the same procedures the F keys call. A
    ''' renamed button would match no Case and its click would do nothing.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Graf.Click, UltraButton_Graf_Text.Click, UltraButton_Graf_All.Click, UltraButton_Graf_Plus.Click, UltraButton_Graf_Minus.Click, UltraButton_Graf_Left.Click, UltraButton_Graf_LeftAll.Click, UltraButton_Graf_Right.Click, UltraButton_Graf_RightAll.Click, UltraButton_Tisak.Click, UltraButton_Cancel.Click
        Try


            Dim muster_obj As Infragistics.Win.Misc.UltraButton = sender
            Select Case muster_obj.Name
                Case "UltraButton_Graf"
                    Me.StartOption_Graf()
                Case "UltraButton_Graf_Text"
                    Me.StartOption_Graf_TEXT()
                Case "UltraButton_Graf_All"
                    Me.StartOption_Graf_ALL()
                Case "UltraButton_Graf_Plus"
                    Me.StartOption_Graf_PLUS()
                Case "UltraButton_Graf_Minus"
                    Me.StartOption_Graf_MINUS()
                Case "UltraButton_Graf_Left"
                    Me.StartOption_Graf_LEFT()
                Case "UltraButton_Graf_LeftAll"
                    Me.StartOption_Graf_LEFT_ALL()
                Case "UltraButton_Graf_Right"
                    Me.StartOption_Graf_RIGHT()
                Case "UltraButton_Graf_RightAll"
                    Me.StartOption_Graf_RIGHT_ALL()
                Case "UltraButton_Tisak"
                    Me.StartOption_CREATE_EXCEL()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("192034011" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "Start Option procedures"


    ''' <summary>
    ''' Cycles the layout from LIST_FULL_SCREEN to LIST_AND_GRAPH to GRAPH_FULL_SCREEN and back; any
    ''' other value restarts at LIST_FULL_SCREEN. It then reapplies the splitter position.
    ''' </summary>
    Public Sub StartOption_Graf()
        Try


            If enum_FrmListView = Enum_FormListView.LIST_FULL_SCREEN Then
                enum_FrmListView = Enum_FormListView.LIST_AND_GRAPH
            ElseIf enum_FrmListView = Enum_FormListView.LIST_AND_GRAPH Then
                enum_FrmListView = Enum_FormListView.GRAPH_FULL_SCREEN
            Else
                enum_FrmListView = Enum_FormListView.LIST_FULL_SCREEN
            End If

            DisplayGraphAndList()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("192034016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Cycles the chart labels from NO_LABEL to CHART_TEXT to CHART_AND_ASIX_TEXT to ASIX_TEXT and
    ''' back to NO_LABEL, then hands the new mode to the shared chart-view helper.
    ''' </summary>
    Public Sub StartOption_Graf_TEXT()
        Try


            If enum_ChartDisplay = Enum_ChartView.NO_LABEL Then
                enum_ChartDisplay = Enum_ChartView.CHART_TEXT
            ElseIf enum_ChartDisplay = Enum_ChartView.CHART_TEXT Then
                enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT
            ElseIf enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT Then
                enum_ChartDisplay = Enum_ChartView.ASIX_TEXT
            Else
                enum_ChartDisplay = Enum_ChartView.NO_LABEL
            End If

            SET_GUI_FORMS_ULTRACHART_COLUMN_VIEW(UltraChart_Main, enum_ChartDisplay)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("192034017" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Resets both axes to the whole range: a Scale of 1 shows the full axis, and a Scroll of 0
    ''' puts the view at its start.
    ''' </summary>
    Public Sub StartOption_Graf_ALL()
        Try


            Me.UltraChart_Main.Axis.X.ScrollScale.Scale = 1
            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = 0
            Me.UltraChart_Main.Axis.Y.ScrollScale.Scale = 1
            Me.UltraChart_Main.Axis.Y.ScrollScale.Scroll = 0
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("192034018" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Zooms in by cutting the X scale by a tenth of its current value, so 1 becomes 0.9, then
    ''' 0.81, then 0.729. The step shrinks with the scale, and the 0.0001 floor keeps the scale
    ''' above zero.
    ''' </summary>
    Public Sub StartOption_Graf_PLUS()
        Try
            Dim BtnMinusClickScrollStep As Double = UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            Dim NewScale As Double = UltraChart_Main.Axis.X.ScrollScale.Scale - BtnMinusClickScrollStep
            If NewScale < 0.0001 Then NewScale = 0.0001

            Me.UltraChart_Main.Axis.X.ScrollScale.Scale = NewScale
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("192034019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Zooms out by adding a tenth of the current scale, capped at 1. Because the step is relative,
    ''' zooming in and then out does not cancel: 0.9 plus 0.09 is 0.99, not 1.
    ''' </summary>
    Public Sub StartOption_Graf_MINUS()
        Try
            Dim BtnMinusClickScrollStep As Double = UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            Dim NewScale As Double = UltraChart_Main.Axis.X.ScrollScale.Scale + BtnMinusClickScrollStep
            If NewScale > 1 Then NewScale = 1

            Me.UltraChart_Main.Axis.X.ScrollScale.Scale = NewScale

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("192034020" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the view left by a third of the visible fraction. With a scale of 0.3 and a scroll of
    ''' 0.5, the step is 0.1 and the scroll becomes 0.4, so wider views move in bigger steps. The
    ''' lower clamp is 0.0001, while LEFT_ALL sets exactly 0.
    ''' </summary>
    Public Sub StartOption_Graf_LEFT()
        Try
            Dim ColumnScrollScale As Double = UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim NewScroll As Double = UltraChart_Main.Axis.X.ScrollScale.Scroll

            Dim BtnMinusClickScrollStep As Double = ColumnScrollScale / 3

            NewScroll = NewScroll - BtnMinusClickScrollStep

            If NewScroll < 0.0001 Then NewScroll = 0.0001

            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = NewScroll
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("192034021" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Jumps to the start of the X axis and keeps the current zoom.
    ''' </summary>
    Public Sub StartOption_Graf_LEFT_ALL()
        Try


            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = 0
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("192034022" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same third-of-scale step as LEFT but moves right, capped at 1. A scale of 0.3 and a
    ''' scroll of 0.95 give 1.05, which is clamped to 1.
    ''' </summary>
    Public Sub StartOption_Graf_RIGHT()
        Try


            Dim ColumnScrollScale As Double = UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim NewScroll As Double = UltraChart_Main.Axis.X.ScrollScale.Scroll

            Dim BtnMinusClickScrollStep As Double = ColumnScrollScale / 3

            NewScroll = NewScroll + BtnMinusClickScrollStep

            If NewScroll > 1 Then NewScroll = 1

            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = NewScroll
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("192034023" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Jumps to the end of the X axis and keeps the current zoom.
    ''' </summary>
    Public Sub StartOption_Graf_RIGHT_ALL()
        Try
            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = 1
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("192034024" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Needs SetData to have run first, since it reads CurrentObj for the name and the export.
    ''' </summary>
    Public Sub StartOption_CREATE_EXCEL()
        Try


            ' The name starts with the two fiscal config values, each trimmed and joined by an
            ' underscore, followed by a space. It goes on with "KarticaSirovine_", the item name,
            ' a hyphen and the start date as ddMMyyyy.
            Dim GridNAmeStr As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "
            GridNAmeStr = GridNAmeStr & "KarticaSirovine_" & Me.CurrentObj.SirovinaObj.Naziv & "-" & Me.CurrentObj.DateStart.ToString("ddMMyyyy")


            ' Passes the print index, the built name, the data object and the grid to the shared
            ' Excel helper.
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_SKLADISTE_MAT_KARTICA_SIROVINE, GridNAmeStr, Me.CurrentObj, Me.UltraGrid_Main)
        Catch ex As Exception

        End Try
    End Sub

End Class
