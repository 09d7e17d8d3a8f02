' Shows a list of incoming e-invoices in an Infragistics UltraGrid and lets the user re-sort it,
' open a status detail view for one invoice, or fetch its XML and turn it into an external goods
' receipt. The caller must pass the data object through SetData before the list is usable. That
' object holds the DataView bound to the grid plus the sort index and description, which
' Apply_SortByCurrentIndex keeps in step with the sort label. The same actions are reached through
' F2, F4 and Enter or through on-screen buttons, depending on the program type checked in
' Display_GUI. Every method wraps its body in Try/Catch and logs failures with its own code.
Option Explicit On
Public Class Frm_Eracun_Eposlovanje_LISTA_RACUNI_ULAZNI
    ''' <summary>
    ''' Data object supplied by SetData, holding the bound DataView, the query period, the total and
    ''' the sort state; the sort, detail and import paths read it, so SetData has to run before
    ''' them.
    ''' </summary>
    Public CurObj As cls_eracun_eposlovanje_Lista_Racuni_Ulazni
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        Try
            InitializeComponent()
            ' Display_GUI runs after InitializeComponent because it styles and shows or hides
            ' designer-created controls; SetAllStaticStrings then fills in their texts.
            Display_GUI()
            ' Add any initialization after the InitializeComponent() call.
            SetAllStaticStrings()

        Catch ex As Exception
            mod_log_ErrorFileWrite("6593767000" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Frm_Eracun_Eposlovanje_LISTA_RACUNI_ULAZNI_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' On first show the last grid row is selected through the shared grid helper; the grid
            ' only has rows if SetData was called before the form was shown.
            mod_ultra_grid_SelectRow_Last(UltraGrid_Main)
        Catch ex As Exception
            mod_log_ErrorFileWrite("6593767040" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Frm_Eracun_Eposlovanje_LISTA_RACUNI_ULAZNI_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Shortcuts mirror the on-screen buttons handled in UltraButton_ALL_Click: F2 sort
            ' order, F4 XML import, Enter details, Escape closes the modal form with Cancel.
            If (e.KeyCode = Keys.F2) Then
                'batun sale delu
                Call StartOption_REDOSLIJED()
            ElseIf (e.KeyCode = Keys.F4) Then
                Call StartOption_GET_XML_FOR_IMPORT()
            ElseIf (e.KeyCode = Keys.Enter) Then
                Call StartOption_DETALJI()
            ElseIf (e.KeyCode = Keys.Escape) Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("6593767001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetAllStaticStrings()
        Try
            ' Window title and headline label use the same resource string.
            Me.Text = frm_Eposlovanje_ListaUlEracuna_LblMain
            lbl_main.Text = frm_Eposlovanje_ListaUlEracuna_LblMain
            lbl_Stat_1.Text = str_PT_UKUPNO
            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            UltraButton_Detalji.Text = str_Btn_DETALJI
            UltraButton_KreiranjeExternePrimke.Text = str_Btn_KREIRANJE_EKSTERNE_PRIMKE
            lab_F_options.Text = frm_Eposlovanje_ListaUlEracuna_Fopt

        Catch ex As Exception
            mod_log_ErrorFileWrite("6593767002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetData(ByVal InObj As cls_eracun_eposlovanje_Lista_Racuni_Ulazni)
        Try
            CurObj = InObj

            ' Binding the DataView itself means later changes to its Sort property reorder the
            ' grid without rebinding.
            UltraGrid_Main.DataSource = CurObj.Lista_Racuna_DView
            ' Caption gets the row count taken right after binding, for example the caption text
            ' followed by " 42" when 42 invoices are loaded.
            UltraGrid_Main.Text = frmItemNr_GridCaption & " " & UltraGrid_Main.Rows.Count
            lbl_Period.Text = str_RAZDOBLJE & " " & CurObj.Query_Date_Start.ToString("dd.MM.yyyy") & " - " & CurObj.Query_Date_End.ToString("dd.MM.yyyy")
            ' Total is shown with thousands grouping and two decimals, so 1234.5 becomes 1,234.50
            ' with invariant separators; the current culture decides the actual group and decimal
            ' symbols.
            lbl_TOTAL.Text = CurObj.Total.ToString("####,##0.00")

            ' Each new data set starts sorted by insertion time (index 1), discarding any earlier
            ' sort choice.
            CurObj.SortBy_Index = 1
            Apply_SortByCurrentIndex()
        Catch ex As Exception
            mod_log_ErrorFileWrite("6593767003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub Apply_SortByCurrentIndex()
        Try
            ' Index values 1 to 5 match the SortIndex rows built in GetOrderDatatable; any other
            ' value leaves the Sort and the label unchanged but still recolours rows. Each Sort
            ' string names a DataView column, so renaming a column in the data breaks sorting at
            ' runtime.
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

            ' Sorting can reorder grid rows, so colours are reapplied before the active row is
            ' restyled; UltraGrid_Main_AfterRowActivate reads the status cell colour set there.
            UltraGrid_Main_RedisplayRowColors()
            ' Called directly with Nothing arguments to refresh the selection colours after
            ' re-sorting; the handler does not use its arguments.
            UltraGrid_Main_AfterRowActivate(Nothing, Nothing)
        Catch ex As Exception
            mod_log_ErrorFileWrite("6593767004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Function GetOrderDatatable() As DataTable
        Try
            Dim OrderDT As New DataTable
            ' StartOption_REDOSLIJED reads these two columns back from the picked row: SortIndex
            ' as the value applied, SortByName as the text shown in the sort dialog.
            OrderDT.Columns.Add("SortIndex", Type.GetType("System.Int32"))
            OrderDT.Columns.Add("SortByName", Type.GetType("System.String"))

            ' The index strings are converted by the Int32 column type; numbers and order must
            ' stay in step with the Select Case in Apply_SortByCurrentIndex.
            OrderDT.Rows.Add(New Object() {"1", str_SortBy_NADNEVAK})
            OrderDT.Rows.Add(New Object() {"2", str_SortBy_IZNOS})
            OrderDT.Rows.Add(New Object() {"3", str_SortBy_STATUS})
            OrderDT.Rows.Add(New Object() {"4", str_SortBy_DOBAVLJAC})
            OrderDT.Rows.Add(New Object() {"5", str_SortBy_KUPAC})


            Return OrderDT
        Catch ex As Exception
            mod_log_ErrorFileWrite("6593767005" & vbNewLine & ex.ToString)
            ' On failure the caller receives Nothing, and StartOption_REDOSLIJED passes that
            ' straight to the sort dialog.
            Return Nothing
        End Try
    End Function

#Region "GUI"
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_Period)
            SET_GUI_FORMS_LABEL_SORTBY(lbl_SortBy)

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_1)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL)

            'ova labela bude gore
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            'Buttons
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Detalji)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_KreiranjeExternePrimke)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)
            'ova labela bude dole
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                UltraGrid_Main.Dock = DockStyle.Fill

                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False
                UltraButton_Redoslijed.Visible = False
                UltraButton_Detalji.Visible = False
                UltraButton_KreiranjeExternePrimke.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False
                lab_F_options.Visible = True
            Else
                UltraButton_Redoslijed.Visible = True
                UltraButton_Detalji.Visible = True
                UltraButton_KreiranjeExternePrimke.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                lab_F_options.Visible = False
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("6593767006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Panel_Buttons_UpDown_Resize(sender As System.Object, e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim ButtonCount_INT As Integer
            Dim Buttons_Panel_Height As Integer
            Dim Buttons_Single_Height As Integer

            '------------------------------------------------
            ButtonCount_INT = 4
            Buttons_Panel_Height = Panel_Buttons_UpDown.Height
            '---------------------------------------------------------
            Buttons_Single_Height = (Buttons_Panel_Height - ((ButtonCount_INT - 1) * var_RazmakIzmedjuBotuna)) / ButtonCount_INT
            '-------------------------------------------------------
            UltraButton_page_up.Height = Buttons_Single_Height
            UltraButton_up.Height = Buttons_Single_Height
            UltraButton_down.Height = Buttons_Single_Height
            UltraButton_page_down.Height = Buttons_Single_Height
            ' Buttons stack top to bottom at multiples of button height plus gap; with the example
            ' values they start at 0, 52, 104 and 156.
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, Buttons_Single_Height + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * Buttons_Single_Height + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * Buttons_Single_Height + 3 * var_RazmakIzmedjuBotuna)
            ' The last button takes whatever height remains, so rounding leaves no gap or overflow
            ' at the bottom edge; in the example it becomes 200 - 156 = 44.
            UltraButton_page_down.Height = Buttons_Panel_Height - UltraButton_page_down.Location.Y
        Catch ex As Exception
            mod_log_ErrorFileWrite("6593767007" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "Ultra_Grid_Main"
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                UltraGrid_Main.ActiveRow.Selected = True
                ' Selected row shows black text on a background equal to the row's status colour,
                ' so the highlight keeps the status visible. This is a layout-wide override
                ' rewritten on every activation and relies on UltraGrid_Main_RedisplayRowColors
                ' having coloured the cells.
                UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.ForeColor = Color.Black
                UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = UltraGrid_Main.ActiveRow.Cells("status").Appearance.ForeColor
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("6593767008" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' The shared helper runs over all columns before the per-column settings below; the
            ' "status" column read by the colour code is not among the columns configured here.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            '------------------------------------------
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "id", str_GridHeader_ID, "", 50, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            '------------------------------------------
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "insertedOn", str_GridHeader_UNESEN, "dd.MM.yyyy HH:mm", 90, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "documentId", str_GridHeader_ID_DOKUMENTA, "", 100, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "documentType", str_GridHeader_TIP_DOKUMENTA, "", 50, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 4)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "currency", str_GridHeader_VALUTA, "", 40, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 6)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "supplierPartyName", str_GridHeader_DOBAVLJAC_NAZIV, "", 110, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 7)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "customerPartyName", str_GridHeader_KUPAC_NAZIV, "", 110, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 9)
            ' Amount is right-aligned with the N2 format, two decimals with grouping; amount_DBL
            ' is also the sort key for index 2.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "amount_DBL", str_GridHeader_IZNOS, "N2", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 11)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "status_text", str_GridHeader_STATUS, "", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 12)


        Catch ex As Exception
            mod_log_ErrorFileWrite("6593767009" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_RedisplayRowColors()
        Try
            Dim TotalRowCount As Integer
            Dim Status_TEXT As String
            Dim TEXT_COLOR As Color
            '---------------------------------------------------
            TotalRowCount = UltraGrid_Main.Rows.Count
            For Each fRow As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid_Main.Rows
                ' Raw status value is converted to text and mapped to a colour, which is written
                ' to both the visible status_text cell and the status cell; the status cell colour
                ' later becomes the selection background.
                Status_TEXT = mod_convert_data_DB_To_APP_Get_TEXT(fRow.Cells("status").Value)
                TEXT_COLOR = mod_ERacun_EPoslovanje_GET_STATUS_COLOR(Status_TEXT)
                fRow.Cells("status_text").Appearance.ForeColor = TEXT_COLOR
                fRow.Cells("status").Appearance.ForeColor = TEXT_COLOR
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite("6593767010" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "Start_Options"
    Private Sub UltraButton_NAVIGATION_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_up.Click, UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            Dim Btn As Infragistics.Win.Misc.UltraButton
            '-----------------------------------------------------------
            Btn = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The button's Name is passed to the shared helper, which chooses the move from it, so
            ' renaming a navigation button in the designer changes what the helper receives.
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, Btn.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("6593767011" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_ALL_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Redoslijed.Click, UltraButton_KreiranjeExternePrimke.Click, UltraButton_Detalji.Click, UltraButton_Cancel.Click
        Try
            Dim Btn As Infragistics.Win.Misc.UltraButton
            '-----------------------------------------------------------
            Btn = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' Dispatch by control Name to the same methods as the F2, F4, Enter and Escape keys.
            Select Case Btn.Name
                Case UltraButton_Redoslijed.Name
                    Call StartOption_REDOSLIJED()
                Case UltraButton_Detalji.Name
                    Call StartOption_DETALJI()
                Case UltraButton_KreiranjeExternePrimke.Name
                    Call StartOption_GET_XML_FOR_IMPORT()
                Case UltraButton_Cancel.Name
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("6593767012" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Public Sub StartOption_REDOSLIJED()
        Try
            Dim Frm_SORTBY As frm_Pub_LIST_SELECT_SORTBY
            '----------------------------------------------------------
            Frm_SORTBY = New frm_Pub_LIST_SELECT_SORTBY
            ' The sort dialog lists the five options from GetOrderDatatable.
            Frm_SORTBY.SetData(GetOrderDatatable())
            '--------------------------------------
            Frm_SORTBY.ShowDialog()

            ' Only OK applies a change: the picked row's SortIndex becomes the new index and the
            ' view is re-sorted and recoloured; any other result keeps the current order.
            If (Frm_SORTBY.DialogResult = Windows.Forms.DialogResult.OK) Then
                'izvrsi promjenu
                CurObj.SortBy_Index = CType(Frm_SORTBY.sel_SortByRow.Cells("SortIndex").Value, Integer)
                Apply_SortByCurrentIndex()
            End If
            Frm_SORTBY.Dispose()
        Catch ex As Exception
            mod_log_ErrorFileWrite("6593767013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_DETALJI()
        Try
            Dim frm_detalji As Frm_Eracun_Eposlovanje_RACUN_STATUS
            Dim ActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim ARG_ID As String
            '--------------------------------------------------
            If Not UltraGrid_Main.ActiveRow Is Nothing Then
                ActiveRow = UltraGrid_Main.ActiveRow
                ' The id cell value is converted to text and handed to the wait form as its
                ' argument.
                ARG_ID = mod_convert_data_DB_To_APP_Get_TEXT(ActiveRow.Cells("id").Value)
                Dim MsgBox_ASK As New frm_Pub_MESSAGEBOX(frm_Eposlovanje_ListaUlEracuna_MsgBox_DohvacanjeDetaljaAsk, Enum_MessageBox.MSG_QUESTION)
                MsgBox_ASK.ShowDialog()
                If (MsgBox_ASK.DialogResult = Windows.Forms.DialogResult.OK) Then

                    ' The wait form runs the status request for this id; its DialogResult carries
                    ' the outcome, OK with a result object in ResObj, Abort with an error text in
                    ' m_bw_ErrMess.
                    Dim frm_Wait As Frm_Eracun_Eposlovanje_WAIT = New Frm_Eracun_Eposlovanje_WAIT(Enum_E_RACUN_WAIT_Wait.EPOSLOVANJE_STATUS_RACUNA)
                    frm_Wait.ArgumentObj_1 = ARG_ID
                    frm_Wait.ShowDialog()

                    If frm_Wait.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        Dim Res_Obj As cls_eracun_eposlovanje_Racun_Status
                        '----------------------------------
                        Res_Obj = frm_Wait.ResObj
                        frm_detalji = New Frm_Eracun_Eposlovanje_RACUN_STATUS
                        frm_detalji.SetData(Res_Obj)
                        frm_detalji.ShowDialog()
                        frm_detalji.Dispose()
                    ElseIf frm_Wait.DialogResult = System.Windows.Forms.DialogResult.Abort Then
                        Dim frm_MSG_ERROR As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(frm_Wait.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                        frm_MSG_ERROR.ShowDialog()
                        frm_MSG_ERROR.Dispose()
                        frm_Wait.Dispose()
                        MsgBox_ASK.Dispose()
                        Exit Sub
                    End If
                    ' Any result other than OK or Abort falls through here without a message.
                    frm_Wait.Dispose()
                End If
                MsgBox_ASK.Dispose()

            Else
                Dim Pub_msgb As frm_Pub_MESSAGEBOX_TIMER = New frm_Pub_MESSAGEBOX_TIMER(frm_Eposlovanje_ListaUlEracuna_MsgBox_NoItemSelectedError, Enum_MessageBox.MSG_ERROR)
                Pub_msgb.ShowDialog()
                Pub_msgb.Dispose()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("6593767014" & vbNewLine & ex.ToString)
            ' Unexpected errors are logged and also shown with the full exception text, as in
            ' StartOption_GET_XML_FOR_IMPORT; the other methods only log.
            Dim frm_MSG_ERROR As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            frm_MSG_ERROR.ShowDialog()
            frm_MSG_ERROR.Dispose()
        End Try
    End Sub
    Public Sub StartOption_GET_XML_FOR_IMPORT()
        Try
            Dim frm_select_new As frm_Skladiste_PRIMKA_EXT_Item
            Dim ActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim ARG_ID As String
            '--------------------------------------------------
            If Not UltraGrid_Main.ActiveRow Is Nothing Then
                ActiveRow = UltraGrid_Main.ActiveRow
                ' Same confirm, wait and dispose flow as StartOption_DETALJI, but the wait form
                ' fetches the invoice XML and returns a receipt item object.
                ARG_ID = mod_convert_data_DB_To_APP_Get_TEXT(ActiveRow.Cells("id").Value)
                Dim MsgBox_ASK As New frm_Pub_MESSAGEBOX(frm_Eposlovanje_ListaUlEracuna_MsgBox_DohvacanjeXMLAsk, Enum_MessageBox.MSG_QUESTION)
                MsgBox_ASK.ShowDialog()
                If (MsgBox_ASK.DialogResult = Windows.Forms.DialogResult.OK) Then

                    Dim frm_Wait As Frm_Eracun_Eposlovanje_WAIT = New Frm_Eracun_Eposlovanje_WAIT(Enum_E_RACUN_WAIT_Wait.EPOSLOVANJE_RACUN_GET_XML)
                    frm_Wait.ArgumentObj_1 = ARG_ID
                    frm_Wait.ShowDialog()

                    If frm_Wait.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        Dim Res_Obj As cls_sklad_PRIMKA_EXT_Item
                        '----------------------------------
                        Res_Obj = frm_Wait.ResObj
                        ' The receipt item form opens in VIEW_PROGRESS mode with the fetched data;
                        ' only its OK result counts as a finished import and triggers the info
                        ' message.
                        frm_select_new = New frm_Skladiste_PRIMKA_EXT_Item(Enum_DialogMode.VIEW_PROGRESS)
                        frm_select_new.SetData(Res_Obj)
                        frm_select_new.ShowDialog()
                        If (frm_select_new.DialogResult = Windows.Forms.DialogResult.OK) Then
                            Dim frm_MESSAGE_INFO As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX("ERačun je uspješno uvezen u BluePOS kao eksterna primka.", Enum_MessageBox.MSG_INFO)
                            frm_MESSAGE_INFO.ShowDialog()
                            frm_MESSAGE_INFO.Dispose()
                        End If
                        frm_select_new.Dispose()
                    ElseIf frm_Wait.DialogResult = System.Windows.Forms.DialogResult.Abort Then
                        ' Abort shows the wait form's error text and disposes both dialogs before
                        ' the early exit, as in StartOption_DETALJI.
                        Dim frm_MSG_ERROR As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(frm_Wait.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                        frm_MSG_ERROR.ShowDialog()
                        frm_MSG_ERROR.Dispose()
                        frm_Wait.Dispose()
                        MsgBox_ASK.Dispose()
                        Exit Sub
                    End If
                    frm_Wait.Dispose()
                End If
                MsgBox_ASK.Dispose()

            Else
                Dim Pub_msgb As frm_Pub_MESSAGEBOX_TIMER = New frm_Pub_MESSAGEBOX_TIMER(frm_Eposlovanje_ListaUlEracuna_MsgBox_NoItemSelectedError, Enum_MessageBox.MSG_ERROR)
                Pub_msgb.ShowDialog()
                Pub_msgb.Dispose()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("6593767016" & vbNewLine & ex.ToString)
            Dim frm_MSG_ERROR As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            frm_MSG_ERROR.ShowDialog()
            frm_MSG_ERROR.Dispose()
        End Try
    End Sub

#End Region
End Class
