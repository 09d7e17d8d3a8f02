''' <summary>
''' Shows a modal report of sold articles for a chosen period, with price, tax and margin columns,
''' built from a cls_custom_Jallero_PRODANI_ARTIKLI object that a caller passes to SetData. The
''' constructor styles the controls and sets language captions, and needs no report data. SetData
''' then binds the grid to the object's ArticlesDView_CALVATEC view, fills the period and total
''' labels and applies the default sort. Sorting sets the Sort expression of that same view, so the
''' grid reorders itself, and the chosen index and description are written back into the object,
''' which the Excel export later receives along with the grid. Sorting and exporting dereference the
''' stored object, so SetData must run before either. Each handler catches its own exceptions and
''' writes them to the error log under a distinct number, so failures are logged rather than raised.
''' </summary>
Public Class Frm_Custom_Jallero_PRODANI_ARTIKLI_RUC

#Region "CONSTANTS_VARIABLES"

    ''' <summary>
    ''' Shared by several paths: SetData stores it, Apply_SortByCurrentIndex writes SortBy_Index and
    ''' SortBy_Description into it, and StartOption_CREATE_EXCEL hands the whole object to the
    ''' export.
    ''' </summary>
    Public Var_CurObj_ProdaniArtikli As cls_custom_Jallero_PRODANI_ARTIKLI
    Private enum_FrmListView As mod_CONSTANTS.Enum_FormListView
    Private enum_ChartDisplay As mod_CONSTANTS.Enum_ChartView


#End Region

#Region " ClASS STUFF"
    ''' <summary>
    ''' Styling runs before captions are set, and neither step reads report data, so the form can be
    ''' fully built before SetData is called.
    ''' </summary>
    Public Sub New()

        Try

            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Display all GUI elements
            Call Display_GUI()
            Call SetAllStaticStrings()

            ' When the configuration flag is on, the form keeps a fixed single border with its
            ' title bar. Otherwise it is borderless and closes through its Cancel button or the
            ' Escape key.
            If mod_CONFIGURATION.varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If


        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(3348900 & vbCrLf & ex.ToString)

        End Try

    End Sub
#End Region

#Region " FUNCTION STUFF"


    ''' <summary>
    ''' Handled at form level. Escape cancels, F10 and F11 open the shared calculator and calendar
    ''' forms modally, and F2 opens the sort picker. Any other key falls through with no effect.
    ''' </summary>
    Private Sub frm_adminReport_ResultList_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            Select Case e.KeyCode

                Case Keys.Escape

                    ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                    ' Cancel to the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                Case Keys.F10
                    mod_STARTUP.memFrm_Calculator.ShowDialog()

                Case Keys.F11
                    mod_STARTUP.memFrm_Calendar.ShowDialog()

                Case Keys.F2
                    ' If SetData has not run yet, the stored object is Nothing. The picker path
                    ' then fails inside its own Try and the error is only logged.
                    StartOption_REDOSLIJED()

            End Select

        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(3348901 & vbCrLf & ex.ToString)

        End Try

    End Sub


    ''' <summary>
    ''' Loads a report object into the form. Call it after construction and before any sorting or
    ''' export, because those paths read the object stored here.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_custom_Jallero_PRODANI_ARTIKLI)

        Try

            ' Set the object
            Me.Var_CurObj_ProdaniArtikli = inObj

            ' Set the main label
            Me.lbl_main.Text = mod_LANGUAGE.frmReport_ProdArtikli_PERIOD_PRODANI_ARTIKLI

            ' Produces str_PT_ZA_PERIOD followed by both dates in day.month.year form, joined by "
            ' - ".
            Me.lbl_period.Text = mod_LANGUAGE.str_PT_ZA_PERIOD & " " & inObj.SelDate_Start.ToString("dd.MM.yyyy") & " - " & inObj.SelDate_End.ToString("dd.MM.yyyy")

            ' Binding to the view itself, rather than to a copy, lets later changes to its Sort
            ' reorder the grid directly. Binding also raises the grid's InitializeLayout event,
            ' which configures the columns.
            Me.UltraGrid_Main.DataSource = Me.Var_CurObj_ProdaniArtikli.ArticlesDView_CALVATEC
            ' Each call to SetData resets the order to article code, discarding any sort chosen
            ' earlier.
            Me.Var_CurObj_ProdaniArtikli.SortBy_Index = 1
            Call Apply_SortByCurrentIndex()

            ' The format groups thousands and always shows two decimals; for example, 1234.5
            ' becomes 1,234.50, using the current culture's separators.
            Me.lbl_osnovica.Text = inObj.v__T_O_T_A_L__OSNOVICA.ToString("####,##0.00")
            Me.lbl_PNP.Text = inObj.v__T_O_T_A_L__PNP.ToString("####,##0.00")
            Me.lbl_PDV.Text = inObj.v__T_O_T_A_L__PDV.ToString("####,##0.00")
            Me.lbl_TOTAL.Text = inObj.v__T_O_T_A_L.ToString("####,##0.00")
            ' The count is taken after binding, so the caption reflects the rows the view holds,
            ' e.g. the grid caption text followed by ":  42".
            Me.UltraGrid_Main.Text = mod_LANGUAGE.frmItemNr_GridCaption & ":  " & Me.UltraGrid_Main.Rows.Count


        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(3348907 & vbCrLf & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Builds the choices for the sort picker. Each SortIndex value must match a Case branch in
    ''' Apply_SortByCurrentIndex, and StartOption_REDOSLIJED reads the chosen value back through the
    ''' column name SortIndex.
    ''' </summary>
    Public Function GetOrderDatatable() As DataTable

        Try

            Dim dtOrder As DataTable = New DataTable

            'add columns
            dtOrder.Columns.Add("SortIndex", Type.GetType("System.Int32"))
            dtOrder.Columns.Add("SortByName", Type.GetType("System.String"))

            ' The index is supplied as a string. The DataTable converts it to Int32 when the row
            ' is added, because the column is typed.
            dtOrder.Rows.Add(New Object() {"1", mod_LANGUAGE.str_SortBy_SIFRA_ARTIKLA})
            dtOrder.Rows.Add(New Object() {"2", mod_LANGUAGE.str_SortBy_NAZIV_ARTIKLA})
            dtOrder.Rows.Add(New Object() {"3", mod_LANGUAGE.str_SortBy_KATEGORIJA})
            dtOrder.Rows.Add(New Object() {"4", mod_LANGUAGE.str_SortBy_KOLICINA})
            dtOrder.Rows.Add(New Object() {"5", mod_LANGUAGE.str_SortBy_CIJENA})
            dtOrder.Rows.Add(New Object() {"6", mod_LANGUAGE.str_SortBy_IZNOS})

            Return dtOrder

        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(3348902 & vbCrLf & ex.ToString)

            ' On failure the picker receives Nothing instead of a table.
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Maps SortBy_Index to a column of the shared view and updates both the stored description and
    ''' the visible label. There is no Case Else, so an index outside 1 to 6 leaves the previous
    ''' sort, description and label unchanged.
    ''' </summary>
    Public Sub Apply_SortByCurrentIndex()

        Try

            Select Case Me.Var_CurObj_ProdaniArtikli.SortBy_Index

                Case Is = 1

                    ' A sort expression with no direction sorts ascending. If the name does not
                    ' match a column in the view, the DataView throws, the error is logged, and
                    ' the description and label lines after it are skipped.
                    Me.Var_CurObj_ProdaniArtikli.ArticlesDView_CALVATEC.Sort = "ar_sifra"
                    ' The description stored on the object is built the same way as the label
                    ' text. It travels with the object to the export.
                    Me.Var_CurObj_ProdaniArtikli.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_SIFRA_ARTIKLA
                    Me.lbl_SortBy.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_SIFRA_ARTIKLA


                Case Is = 2

                    Me.Var_CurObj_ProdaniArtikli.ArticlesDView_CALVATEC.Sort = "ar_naziv"
                    Me.Var_CurObj_ProdaniArtikli.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_NAZIV_ARTIKLA
                    Me.lbl_SortBy.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_NAZIV_ARTIKLA

                Case Is = 3

                    Me.Var_CurObj_ProdaniArtikli.ArticlesDView_CALVATEC.Sort = "syak_name"
                    Me.Var_CurObj_ProdaniArtikli.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_KATEGORIJA
                    Me.lbl_SortBy.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_KATEGORIJA


                Case Is = 4

                    Me.Var_CurObj_ProdaniArtikli.ArticlesDView_CALVATEC.Sort = "Kolicina"
                    Me.Var_CurObj_ProdaniArtikli.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_KOLICINA
                    Me.lbl_SortBy.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_KOLICINA


                Case Is = 5

                    Me.Var_CurObj_ProdaniArtikli.ArticlesDView_CALVATEC.Sort = "ar_cijena"
                    Me.Var_CurObj_ProdaniArtikli.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_CIJENA
                    Me.lbl_SortBy.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_CIJENA

                Case Is = 6

                    ' Sorts by the Total column, which is offered to the user as the amount
                    ' option. Because the sort is ascending, the largest amounts come last.
                    Me.Var_CurObj_ProdaniArtikli.ArticlesDView_CALVATEC.Sort = "Total"
                    Me.Var_CurObj_ProdaniArtikli.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_IZNOS
                    Me.lbl_SortBy.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_IZNOS


            End Select

        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(3348903 & vbCrLf & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Sets only language-dependent captions drawn from mod_LANGUAGE, apart from the export button.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        Try

            ' Tilte
            Me.Text = mod_LANGUAGE.frmReport_ProdArtikli_Caption

            ' Static Labels
            Me.lbl_Stat1.Text = mod_LANGUAGE.str_PT_PNP
            Me.lbl_Stat2.Text = mod_LANGUAGE.str_PT_PDV
            Me.lbl_Stat3.Text = mod_LANGUAGE.str_PT_UKUPNO
            Me.lbl_Stat4.Text = mod_LANGUAGE.str_PT_OSNOVICA

            ' Static Buttons
            Me.UltraButton_Redoslijed.Text = mod_LANGUAGE.str_Btn_REDOSLIJED
            ' The export button caption is fixed text, not taken from mod_LANGUAGE. Its click runs
            ' StartOption_CREATE_EXCEL.
            Me.UltraButton_Tisak.Text = "EXCEL"


        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(3348904 & vbCrLf & ex.ToString)

        End Try

    End Sub

#End Region

#Region " GUI COLORS and STUFF"


    ''' <summary>
    ''' Passes each control through the shared skin helper for its role: headline, count labels,
    ''' static labels, value labels, grid and buttons. All buttons and both panels are then forced
    ''' visible, whatever the designer settings are.
    ''' </summary>
    Private Sub Display_GUI()

        Try

            ' Set Background
            Me.BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor

            ' Main Label
            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)

            ' Counting Label
            Call SET_GUI_FORMS_LABEL_COUNT(Me.lbl_period)
            Call SET_GUI_FORMS_LABEL_COUNT(Me.lbl_SortBy)

            ' Static labels
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat1)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat2)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat3)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat4)

            ' Main labels
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_osnovica)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_PNP)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_PDV)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_TOTAL)

            ' UltraGrid
            Call SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

            'Def Ultra Buttons
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Redoslijed)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Tisak)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            ' Make all buttons visible
            Me.UltraButton_Redoslijed.Visible = True
            Me.UltraButton_Tisak.Visible = True
            Me.UltraButton_Cancel.Visible = True
            Me.UltraButton_page_up.Visible = True
            Me.UltraButton_up.Visible = True
            Me.UltraButton_down.Visible = True
            Me.UltraButton_page_down.Visible = True

            ' Make panels visible
            Me.Panel_Buttons_UpDown.Visible = True
            Me.Panel_Bottom_Buttons.Visible = True


        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(3348905 & vbCrLf & ex.ToString)

        End Try

    End Sub


    ''' <summary>
    ''' Splits the panel height into four equal button slots, with var_RazmakIzmedjuBotuna left
    ''' between neighbours. The panel's height drives the layout, and only the buttons' vertical
    ''' positions change; their X positions stay as they are.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize

        Try

            Dim count_buttons As Integer = 4
            Dim curHeight_first_box As Integer = Me.Panel_Buttons_UpDown.Height
            ' For example, a height of 430 and a gap of 10 give (430 - 30) / 4 = 100, so the
            ' buttons' tops land at 0, 110, 220 and 330. CInt rounds the quotient to a whole
            ' number, so a few pixels may be left over or overrun at the bottom.
            Dim newHeight_buttons As Integer = CInt((curHeight_first_box - ((count_buttons - 1) * var_RazmakIzmedjuBotuna)) / count_buttons)

            Me.UltraButton_page_up.Height = newHeight_buttons
            Me.UltraButton_up.Height = newHeight_buttons
            Me.UltraButton_down.Height = newHeight_buttons
            Me.UltraButton_page_down.Height = newHeight_buttons

            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, newHeight_buttons + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, (2 * newHeight_buttons) + (2 * var_RazmakIzmedjuBotuna))
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, (3 * newHeight_buttons) + (3 * var_RazmakIzmedjuBotuna))

        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(3348929 & vbCrLf & ex.ToString)

        End Try

    End Sub


#End Region

#Region " GUI Buttons CLICK"

    ''' <summary>
    ''' The four navigation buttons share one handler. The grid helper receives the clicked button's
    ''' Name, so renaming a button in the designer changes what the helper receives.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, _
                                                                                                                UltraButton_up.Click, _
                                                                                                                UltraButton_down.Click, _
                                                                                                                UltraButton_page_down.Click

        Try

            Dim ClickedButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, ClickedButton.Name)

        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(3348910 & vbCrLf & ex.ToString)

        End Try

    End Sub


    ''' <summary>
    ''' Dispatches by control Name. There is no Case Else, so a button whose Name no longer matches
    ''' one of these strings does nothing when clicked.
    ''' </summary>
    Private Sub UltraButton_AllButtons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Redoslijed.Click, _
                                                                                                                 UltraButton_Tisak.Click, _
                                                                                                                 UltraButton_Cancel.Click

        Try

            Dim ClickedButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case ClickedButton.Name

                Case Is = "UltraButton_Redoslijed"

                    Call StartOption_REDOSLIJED()


                Case Is = "UltraButton_Tisak"

                    Call StartOption_CREATE_EXCEL()


                Case Is = "UltraButton_Cancel"

                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(3348914 & vbCrLf & ex.ToString)

        End Try

    End Sub


#End Region

#Region " ULTRAGRID BluePosTwo_StatistikaMaterijalna_ResultList_FixHeaderCenetered"

    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate

        Try

            ' Selecting the active row makes the highlight follow moves made from the keyboard or
            ' the navigation buttons.
            Me.UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(3348915 & vbCrLf & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Runs when the grid is bound. The helper call comes first; the sixteen columns listed
    ''' afterwards then get headers, formats, widths and order here.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try
            ' SET ORDER of appearance

            ' Set all data columns unvisible
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            ' Display HEADER - two lines
            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            Me.UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2

            ' Set single columns
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ga_name", mod_LANGUAGE.str_GridHeader_GRUPA, "", 60, 1, 1, 0)
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ar_sifra", mod_LANGUAGE.str_GridHeader_SIFRA, "", 40, 1, 1, 1)
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ar_naziv", mod_LANGUAGE.str_GridHeader_NAZIV_ARTIKLA, "", 140, 1, 1, 2)
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ar_jmj", mod_LANGUAGE.str_GridHeader_JMJ, "", 30, 3, 3, 3)
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "syak_name", mod_LANGUAGE.str_GridHeader_KATEGORIJA, "", 80, 3, 3, 4)
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "gpdv_name", mod_LANGUAGE.str_GridHeader_PDV_GRUPA, "", 70, 3, 3, 5)

            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ar_cijena", mod_LANGUAGE.str_GridHeader_CIJENA, "N2", 50, 3, 3, 6)
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Kolicina", mod_LANGUAGE.str_GridHeader_KOLICINA, "N2", 50, 3, 3, 7)

            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "PNP", mod_LANGUAGE.str_GridHeader_PNP, "N2", 50, 3, 3, 8)
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "PDV", mod_LANGUAGE.str_GridHeader_PDV, "N2", 60, 3, 3, 9)
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Total", mod_LANGUAGE.str_GridHeader_UKUPNO, "N2", 70, 3, 3, 10)

            ' These five headers are literal strings and are not taken from mod_LANGUAGE, so they
            ' do not change with the language setting.
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Cijena_VPC", "Cijena VPC", "N2", 60, 3, 3, 11)
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ProsNab_VPC", "Pr.Nab.VPC", "N2", 60, 3, 3, 12)
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Marza", "Iznos marže", "N2", 60, 3, 3, 13)
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "RUC", "RUC", "N2", 60, 3, 3, 14)
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "RUC_percent", "RUC(%)", "N2", 60, 3, 3, 15)

        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(3348916 & vbCrLf & ex.ToString)

        End Try

    End Sub

#End Region


#Region " START PROCEDURES"

    ''' <summary>
    ''' Opens the sort picker modally. The Using block disposes the picker only after the selected
    ''' row has been read.
    ''' </summary>
    Sub StartOption_REDOSLIJED()

        Try

            Using Frm_ListREDOSLIJED As New frm_Pub_LIST_SELECT_SORTBY

                Frm_ListREDOSLIJED.SetData(Me.GetOrderDatatable)

                Frm_ListREDOSLIJED.ShowDialog()

                If Frm_ListREDOSLIJED.DialogResult = Windows.Forms.DialogResult.OK Then

                    ' The cell name must match the column created in GetOrderDatatable. The value
                    ' is stored on the shared object before sorting, so the export sees the same
                    ' order.
                    Me.Var_CurObj_ProdaniArtikli.SortBy_Index = CType(Frm_ListREDOSLIJED.sel_SortByRow.Cells("SortIndex").Value, Integer)
                    Call Me.Apply_SortByCurrentIndex()

                End If

            End Using

        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(3348919 & vbCrLf & ex.ToString)

        End Try


    End Sub


    ' Creates EXCEL
    Sub StartOption_CREATE_EXCEL()

        Try

            ' Filename
            Dim Filename As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "
            ' The name joins the trimmed configuration values v_PoslProstor and v_NapUredaj with
            ' "_", then a space, the fixed report name, and both period dates in dd.MM.yyyy form
            ' joined by "-".
            Filename = Filename & "RUC_po_prodanim_artiklima " & Me.Var_CurObj_ProdaniArtikli.SelDate_Start.ToString("dd.MM.yyyy") & "-" & Me.Var_CurObj_ProdaniArtikli.SelDate_End.ToString("dd.MM.yyyy")

            ' Create excel 
            Call mod_PRINT_EXCEL.mod_print_excel_CREATE_EXCEL(mod_CONSTANTS.Enum_PrintIndex.PRINT_IZVJ_MAT_PRODANI_ARTIKLI, Filename, Me.Var_CurObj_ProdaniArtikli, Me.UltraGrid_Main)

        Catch ex As Exception

            ' Unlike the other handlers, this one shows export failures to the user, with the
            ' exception message, before logging them.
            Dim frm_Pub_MESSAGEBOX_popis As New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            frm_Pub_MESSAGEBOX_popis.ShowDialog()

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(4530787004 & vbCrLf & ex.ToString)

        End Try

    End Sub


#End Region

End Class
