''' <summary>
''' Shows a read-only grid of e-invoice records and lets the user re-sort them or fetch one record's
''' status. The caller passes a data object to SetData, which binds the grid to that object's
''' DataView, shows the row count, the query period and the total, and applies the default sort. The
''' chosen sort index lives in CurObj, and Apply_SortByCurrentIndex turns it into a DataView sort
''' column and a label, then recolours rows by status and re-highlights the active row. F2 or the
''' order button opens a picker fed by GetOrderDatatable, and Enter or the details button runs a
''' confirmation, a wait form and a status form in turn. Every handler catches its own exceptions
''' and logs them with a numeric code instead of rethrowing.
''' </summary>
Public Class Frm_Eracun_Eposlovanje_LISTA_RACUNI_IZLAZNI

    ''' <summary>
    ''' Set only by SetData, so SetData must run before any sorting. If it has not run, the sort
    ''' methods fail on a null reference, and the exception is logged and swallowed.
    ''' </summary>
    Public CurObj As cls_eracun_eposlovanje_Lista_Racuni_Izlazni

    Public Sub New() 'Konstruktor

        Try

            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Styling and control visibility are applied before the texts are assigned. If either
            ' call throws, the exception is logged and the form is still constructed, without the
            ' steps that were skipped.
            Display_GUI()

            SetAllStaticStrings()

        Catch ex As Exception
            mod_log_ErrorFileWrite("6893767000" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    Private Sub Frm_Eracun_Eposlovanje_LISTA_RACUNI_ULAZNI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Selects the last grid row when the form loads, provided SetData has already bound
            ' data by then.
            mod_ultra_grid_SelectRow_Last(UltraGrid_Main)
        Catch ex As Exception
            mod_log_ErrorFileWrite("6893767040" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub

    Private Sub Frm_Eracun_Eposlovanje_LISTA_RACUNI_ULAZNI_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            If (e.KeyCode = Keys.F2) Then
                StartOption_REDOSLIJED()
            ElseIf (e.KeyCode = Keys.Enter) Then
                StartOption_DETALJI()
            ElseIf (e.KeyCode = Keys.Escape) Then
                ' Setting DialogResult on a form shown with ShowDialog closes it. This matches
                ' what the Cancel button does.
                DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("6893767001" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    Public Sub SetAllStaticStrings()

        Try

            Me.Text = frm_Eposlovanje_ListaIzlEracuna_LblMain
            lbl_main.Text = frm_Eposlovanje_ListaIzlEracuna_LblMain

            lbl_Stat_1.Text = str_PT_UKUPNO

            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED

            UltraButton_Detalji.Text = str_Btn_DETALJI
            lab_F_options.Text = frm_Eposlovanje_ListaIzlEracuna_Fopt

        Catch ex As Exception
            mod_log_ErrorFileWrite("6893767002" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    Public Sub SetData(ByVal InObj As cls_eracun_eposlovanje_Lista_Racuni_Izlazni)

        Try

            CurObj = InObj

            UltraGrid_Main.DataSource = CurObj.Lista_Racuna_DView

            ' The count is read from the grid after binding, so it matches the number of rows in
            ' the DataView.
            UltraGrid_Main.Text = frmItemNr_GridCaption & " " & UltraGrid_Main.Rows.Count
            lbl_Period.Text = str_RAZDOBLJE & " " & CurObj.Query_Date_Start.ToString("dd.MM.yyyy") & " - " & CurObj.Query_Date_End.ToString("dd.MM.yyyy")
            ' The custom format always shows two decimals and groups thousands. For example,
            ' 1234567.5 becomes 1,234,567.50 and zero becomes 0.00, with separators taken from the
            ' current culture.
            lbl_TOTAL.Text = CurObj.Total.ToString("####,##0.00")

            ' Each call to SetData resets the order to index 1, the insertion-date sort, and drops
            ' any earlier choice.
            CurObj.SortBy_Index = 1

            Apply_SortByCurrentIndex()

        Catch ex As Exception
            mod_log_ErrorFileWrite("6893767003" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    Public Sub Apply_SortByCurrentIndex()

        Try

            ' Indexes 1 to 5 must match the SortIndex values built in GetOrderDatatable. Any other
            ' value matches no case, so the sort and label stay as they were, but the recolouring
            ' below still runs.
            Select Case CurObj.SortBy_Index
                Case 1
                    CurObj.Lista_Racuna_DView.Sort = "insertedOn"
                    CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NADNEVAK
                    lbl_SortBy.Text = str_REDOSLIJED & " " & str_SortBy_NADNEVAK
                Case 2
                    CurObj.Lista_Racuna_DView.Sort = "amount_DBL"
                    CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_IZNOS
                    lbl_SortBy.Text = str_REDOSLIJED & " " & str_SortBy_IZNOS
                Case 3
                    CurObj.Lista_Racuna_DView.Sort = "status_text"
                    CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_STATUS
                    lbl_SortBy.Text = str_REDOSLIJED & " " & str_SortBy_STATUS
                Case 4
                    CurObj.Lista_Racuna_DView.Sort = "supplierPartyName"
                    CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_DOBAVLJAC
                    lbl_SortBy.Text = str_REDOSLIJED & " " & str_SortBy_DOBAVLJAC
                Case 5
                    CurObj.Lista_Racuna_DView.Sort = "customerPartyName"
                    CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KUPAC
                    lbl_SortBy.Text = str_REDOSLIJED & " " & str_SortBy_KUPAC

            End Select

            ' Colours are recomputed after every sort so that each row in the new order carries
            ' its own status colour. This must run before the highlight step, because that step
            ' reads the colour of the status cell.
            UltraGrid_Main_RedisplayRowColors()

            ' The handler is called directly with Nothing arguments, which is harmless because it
            ' uses neither argument. It re-selects the active row and refreshes the highlight
            ' colour after the reorder.
            UltraGrid_Main_AfterRowActivate(Nothing, Nothing)

        Catch ex As Exception
            mod_log_ErrorFileWrite("6893767004" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Builds the list shown in the sort picker. The rows are added with the strings "1" to "5",
    ''' which the Int32 column converts to numbers. Returns Nothing if building fails.
    ''' </summary>
    Public Function GetOrderDatatable() As DataTable

        Try

            Dim dt As New DataTable

            dt.Columns.Add("SortIndex", Type.GetType("System.Int32"))
            dt.Columns.Add("SortByName", Type.GetType("System.String"))

            dt.Rows.Add("1", str_SortBy_NADNEVAK)
            dt.Rows.Add("2", str_SortBy_IZNOS)
            dt.Rows.Add("3", str_SortBy_STATUS)
            dt.Rows.Add("4", str_SortBy_DOBAVLJAC)
            dt.Rows.Add("5", str_SortBy_KUPAC)

            Return dt

        Catch ex As Exception
            mod_log_ErrorFileWrite("6893767005" & vbNewLine & ex.ToString)
            Return Nothing
        End Try

    End Function

#Region "Display"

    Private Sub Display_GUI()

        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_Period)

            SET_GUI_FORMS_LABEL_SORTBY(lbl_SortBy)

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)

            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_1)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Detalji)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' In PC mode the grid fills the form, the navigation and bottom button panels are
            ' hidden, and the function-key hint label is shown. Otherwise the on-screen buttons
            ' are shown and the hint is hidden, while the panels keep the visibility set in the
            ' designer.
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then

                UltraGrid_Main.Dock = DockStyle.Fill

                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False

                UltraButton_Redoslijed.Visible = False
                UltraButton_Detalji.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options.Visible = True

            Else

                UltraButton_Redoslijed.Visible = True
                UltraButton_Detalji.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options.Visible = False

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("6893767006" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize

        Try

            Dim iNN, iNewButtonHeight, iMainPanelHeight As Integer

            iNN = 4
            iMainPanelHeight = Panel_Buttons_UpDown.Height

            ' The panel height minus three gaps is split among four buttons. For example, with a
            ' 200-pixel panel and a gap of 5, (200 - 15) / 4 = 46.25. VB's "/" gives a Double, and
            ' assigning it to an Integer rounds it to 46.
            iNewButtonHeight = ((iMainPanelHeight - ((iNN - 1) * var_RazmakIzmedjuBotuna)) / iNN)

            UltraButton_page_up.Height = iNewButtonHeight
            UltraButton_up.Height = iNewButtonHeight
            UltraButton_down.Height = iNewButtonHeight
            UltraButton_page_down.Height = iNewButtonHeight

            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, (iNewButtonHeight + var_RazmakIzmedjuBotuna))
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, ((2 * iNewButtonHeight) + (2 * var_RazmakIzmedjuBotuna)))
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, ((3 * iNewButtonHeight) + (3 * var_RazmakIzmedjuBotuna)))

            ' The last button is stretched to the bottom edge to absorb the rounding remainder.
            ' With the numbers above, its Y is 3*46 + 3*5 = 153, so its height becomes 200 - 153 =
            ' 47.
            UltraButton_page_down.Height = iMainPanelHeight - UltraButton_page_down.Location.Y

        Catch ex As Exception
            mod_log_ErrorFileWrite("6893767007" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

#End Region

#Region "UltraGrid Main"

    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate

        Try

            If (UltraGrid_Main.ActiveRow) IsNot Nothing Then

                UltraGrid_Main.ActiveRow.Selected = True

                UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.ForeColor = Color.Black
                ' Black text goes on a background taken from the active row's status colour, which
                ' was set in UltraGrid_Main_RedisplayRowColors. This appearance is shared by all
                ' selected rows, so it is overwritten on each activation.
                UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = UltraGrid_Main.ActiveRow.Cells("status").Appearance.ForeColor

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("6893767008" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try

            ' Starts with every column hidden and read-only. The calls below then give the listed
            ' columns a header, a format string, a width and alignments.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = 10


            ' With no gradient, the selected row shows the solid status colour that
            ' AfterRowActivate assigns.
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "id", str_GridHeader_ID, "", 50, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "insertedOn", str_GridHeader_UNESEN, "dd.MM.yyyy HH:mm", 90, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "documentId", str_GridHeader_ID_DOKUMENTA, "", 100, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 3)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "documentType", str_GridHeader_TIP_DOKUMENTA, "", 50, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 4)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "currency", str_GridHeader_VALUTA, "", 40, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 6)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "supplierPartyName", str_GridHeader_DOBAVLJAC_NAZIV, "", 110, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 7)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "customerPartyName", str_GridHeader_KUPAC_NAZIV, "", 110, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 9)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "amount_DBL", str_GridHeader_IZNOS, "N2", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 11)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "status_text", str_GridHeader_STATUS, "", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 12)

        Catch ex As Exception
            mod_log_ErrorFileWrite("6893767009" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    Private Sub UltraGrid_Main_RedisplayRowColors()

        Try

            Dim iCount As Integer
            Dim strSTATUS As String
            Dim tColor As Color

            iCount = UltraGrid_Main.Rows.Count

            Dim EnumoratorEZ As Infragistics.Win.UltraWinGrid.RowEnumerator
            Dim a1UltraGridRow As Infragistics.Win.UltraWinGrid.UltraGridRow

            EnumoratorEZ = UltraGrid_Main.Rows.GetEnumerator()

            While EnumoratorEZ.MoveNext()

                a1UltraGridRow = EnumoratorEZ.Current

                ' The raw status value is converted to text and mapped to a colour. Both the
                ' status and status_text cells get the same colour, and the status cell's colour
                ' is what the row-activation highlight reads.
                strSTATUS = mod_convert_data_DB_To_APP_Get_TEXT(a1UltraGridRow.Cells("status").Value)

                tColor = mod_ERacun_EPoslovanje_GET_STATUS_COLOR(strSTATUS)

                a1UltraGridRow.Cells("status_text").Appearance.ForeColor = tColor
                a1UltraGridRow.Cells("status").Appearance.ForeColor = tColor

            End While

        Catch ex As Exception
            mod_log_ErrorFileWrite("6893767010" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

#End Region

#Region "Buttons"

#Region "Buttons:Click"

    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_up.Click, UltraButton_down.Click

        Try

            Dim objButton As Infragistics.Win.Misc.UltraButton
            objButton = sender

            ' The button's Name is handed to the navigation helper, so renaming one of these four
            ' buttons changes what the helper receives.
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, objButton.Name)

        Catch ex As Exception
            mod_log_ErrorFileWrite("6893767011" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click, UltraButton_Detalji.Click, UltraButton_Redoslijed.Click

        Try

            Dim objButton As Infragistics.Win.Misc.UltraButton
            objButton = sender

            ' The dispatch depends on the control names, so these strings must stay in step with
            ' the designer names.
            Select Case objButton.Name

                Case "UltraButton_Redoslijed"
                    StartOption_REDOSLIJED()

                Case "UltraButton_Detalji"
                    StartOption_DETALJI()

                Case "UltraButton_Cancel"
                    DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("6893767012" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

#End Region

    Public Sub StartOption_REDOSLIJED()

        Try

            Dim ofrm As New frm_Pub_LIST_SELECT_SORTBY

            ' The picker is shown modally with the five sort options. A new sort index is applied
            ' only when the picker returns OK.
            ofrm.SetData(GetOrderDatatable)
            ofrm.ShowDialog()

            If (ofrm.DialogResult = Windows.Forms.DialogResult.OK) Then


                ' The SortIndex cell value is implicitly converted to the Integer index that
                ' Apply_SortByCurrentIndex switches on.
                CurObj.SortBy_Index = ofrm.sel_SortByRow.Cells("SortIndex").Value

                Apply_SortByCurrentIndex()

            End If
            ' Reached only when no exception occurred; on an error the catch exits without
            ' disposing the picker.
            ofrm.Dispose()

        Catch ex As Exception
            mod_log_ErrorFileWrite("6893767013" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    Public Sub StartOption_DETALJI()

        Try

            If (UltraGrid_Main.ActiveRow) IsNot Nothing Then

                Dim strFUR As String
                Dim objRow As Infragistics.Win.UltraWinGrid.UltraGridRow
                objRow = UltraGrid_Main.ActiveRow
                ' The id column of the active row is the key that the wait form uses to fetch the
                ' status.
                strFUR = mod_convert_data_DB_To_APP_Get_TEXT(objRow.Cells("id").Value)

                Dim frm_MSG_ASK As New frm_Pub_MESSAGEBOX(frm_Eposlovanje_ListaIzlEracuna_MsgBox_DohvacanjeDetaljaAsk, Enum_MessageBox.MSG_QUESTION)
                frm_MSG_ASK.ShowDialog()

                If (frm_MSG_ASK.DialogResult = Windows.Forms.DialogResult.OK) Then

                    ' The wait form reports its outcome through DialogResult. OK supplies ResObj
                    ' for the status form, Abort supplies m_bw_ErrMess for an error box, and any
                    ' other result is treated as a cancel and does nothing further.
                    Dim ofrm As New Frm_Eracun_Eposlovanje_WAIT(Enum_E_RACUN_WAIT_Wait.EPOSLOVANJE_STATUS_RACUNA)
                    ofrm.ArgumentObj_1 = strFUR
                    ofrm.ShowDialog()

                    If (ofrm.DialogResult = Windows.Forms.DialogResult.OK) Then

                        Dim iObj As cls_eracun_eposlovanje_Racun_Status
                        iObj = ofrm.ResObj

                        Dim ofrm_L As New Frm_Eracun_Eposlovanje_RACUN_STATUS
                        ofrm_L.SetData(iObj)
                        ofrm_L.ShowDialog()
                        ofrm_L.Dispose()
                    ElseIf (ofrm.DialogResult = Windows.Forms.DialogResult.Abort) Then
                        'ERROR
                        Dim frm_MSG_ERR As New frm_Pub_MESSAGEBOX(ofrm.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                        frm_MSG_ERR.ShowDialog()
                        ofrm.Dispose()
                        frm_MSG_ASK.Dispose()
                        Exit Sub
                    Else
                        'CANCEL
                    End If
                    ofrm.Dispose()

                End If
                frm_MSG_ASK.Dispose()

            Else
                ' When no row is active, a timed error message is shown instead of the
                ' confirmation.
                Dim frm_MSG As New frm_Pub_MESSAGEBOX_TIMER(frm_Eposlovanje_ListaIzlEracuna_MsgBox_NoItemSelectedError, Enum_MessageBox.MSG_ERROR)
                frm_MSG.ShowDialog()
            End If

        Catch ex As Exception
            ' Unlike the other handlers, this one also shows the exception message to the user as
            ' well as logging it.
            Dim frm_MSG_ERR As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_MSG_ERR.ShowDialog()
            mod_log_ErrorFileWrite("6893767014" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

#End Region

End Class
