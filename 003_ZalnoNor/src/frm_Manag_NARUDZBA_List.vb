''' <summary>
''' Shows a filtered list of orders (narudžbe) in an Infragistics grid and lets the user re-sort it,
''' open one order's details, delete one order or every listed order, refresh, and print or export
''' the list. A caller builds the form, then passes a cls_man_NARUDZBA_List to SetData. SetData
''' fills the filter caption, binds the grid to the list's DataView and applies the sort held in
''' var_CurrentObj.SortBy_Index. Each action can be started from an F-key in KeyDown or from an
''' on-screen button, and both paths call the same StartOption_* methods. Deletes rebuild
''' var_CurrentObj from the database through StartOption_REFRESH, which reuses the stored QueryObj,
''' so the filter stays the same and the sort goes back to index 1.
''' </summary>
Public Class frm_Manag_NARUDZBA_List

    ''' <summary>
    ''' Holds the list currently shown: its QueryObj filter, its DataView, its total and its sort
    ''' state. SetData assigns it, and StartOption_REFRESH replaces it with a newly loaded object.
    ''' The sort, print and export options all read it, so SetData must run before any of them is
    ''' used.
    ''' </summary>
    Public var_CurrentObj As cls_man_NARUDZBA_List

#Region "Init"

    ''' <summary>
    ''' Styles the controls first and then loads their captions. Any exception is only logged, so
    ''' the form can still open partly set up.
    ''' </summary>
    Sub New()

        Try
            ' Ovaj poziv je potreban za dizajnera.
            InitializeComponent()

            ' Display_GUI also decides which buttons and F-key hint labels are visible, depending
            ' on the program type.
            Display_GUI()
            Call SetAllStaticStrings()

            ' With the toolbar option on, the form gets a fixed single border. Otherwise it has no
            ' border at all.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

            ' Dodajte bilo koji inicijalizirajući kôd nakon poziva funkcije InitializeComponent().
        Catch ex As Exception
            ' Every catch in this form writes its own fixed code in front of the exception text,
            ' so log entries can be told apart. New handlers should use a code of their own.
            Call mod_log_ErrorFileWrite("4509899000" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The layout work runs inside BeginUpdate/EndUpdate so the grid does not repaint between
    ''' steps.
    ''' </summary>
    Private Sub frm_narudzbe_list_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            UltraGrid_Main.BeginUpdate()
            ' DoEvents lets pending messages be processed before the grid scrolls.
            Application.DoEvents()
            ' Scrolls the grid back to its leftmost column.
            Call UltraGrid_Main.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstColPos)
            UltraGrid_Main.EndUpdate()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4509899001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Maps function keys to the same StartOption_* methods the touch buttons call, so keyboard
    ''' users and touch users get the same behaviour.
    ''' </summary>
    Private Sub frm_narudzbe_list_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            ' Opcije za pozivanje Pop-Up prozora sa F-tipkama
            Select Case e.KeyCode

                ' F2 opens the sort-order picker.
                Case Keys.F2
                    Call StartOption_REDOSLIJED()

                ' F7 opens the print/export choice.
                Case Keys.F7
                    Call StartOption_PRINT()

                ' F8 deletes the active order. F12 deletes every listed order.
                Case Keys.F8
                    Call StartOption_DELETE()

                Case Keys.F12
                    Call StartOption_DELETE_ALL()

                ' Enter opens the details of the active order.
                Case Keys.Enter
                    Call StartOption_DETALJI()

                ' On a form shown with ShowDialog, setting DialogResult closes it. The caller sees
                ' Cancel.
                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                ' F10 and F11 open the shared calculator and calendar forms as modal dialogs.
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()

                Case Keys.F11
                    memFrm_Calendar.ShowDialog()

                ' F3, F4, F5, F6 and F9 are caught on purpose and do nothing.
                Case Keys.F3
                    'neka ne reagira

                Case Keys.F4


                Case Keys.F5
                    'neka ne reagira

                Case Keys.F6
                    'neka ne reagira

                Case Keys.F9
                    'neka ne reagira

            End Select

        Catch ex As Exception
            ' Errors from any of the key handlers are logged and never shown to the user.
            Call mod_log_ErrorFileWrite("4509899002" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Fills every static caption from global string variables. The same string is used for the
    ''' window title and the headline label.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            'osnov
            Me.Text = frmListaNarudzbi_LblMain
            Me.lbl_stat1_time.Text = str_PT_VREMENSKI_INTERVAL
            Me.lbl_stat1_konobar.Text = str_PT_KONOBAR
            Me.lbl_stat1_stol.Text = str_PT_STOL
            Me.lbl_stat1_akcija.Text = str_PT_AKCIJA
            Me.lbl_stat1_artikal.Text = str_PT_ARTIKAL
            Me.lab_F_options_1.Text = frmListaNarudzbi_Fopt_1
            Me.lab_F_options_2.Text = frmListaNarudzbi_Fopt_2
            Me.lbl_stat_total.Text = str_PT_UKUPNO

            Me.lbl_main_description.Text = frmListaNarudzbi_LblMain

            Me.UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            Me.UltraButton_Tisak.Text = str_Btn_ISPIS
            Me.UltraButton_Delete.Text = str_Btn_DELETE_ORDER
            Me.UltraButton_Delete_all.Text = str_Btn_DELETE_ALL_ORDERS
            Me.UltraButton_Details.Text = str_Btn_DETALJI_NARUDZBE

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4509899003" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the full order for the grid's active row, or Nothing when no row is active or
    ''' loading fails. The row only supplies the nz_id_pk key, and the full record comes from the
    ''' database, so each call costs one query.
    ''' </summary>
    Public Function GetSelectedNarudzbaObject() As cls_man_NARUDZBA_Full

        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                Dim varCurrentRow As Infragistics.Win.UltraWinGrid.UltraGridRow = UltraGrid_Main.ActiveRow
                Dim tmpObj As New cls_man_NARUDZBA_Full
                ' The cell value is converted through the DB-to-app helper before CInt. A database
                ' null is handed to that helper rather than cast directly.
                Dim varTmpNarudzba_IDpk As Integer = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(varCurrentRow.Cells("nz_id_pk").Value))

                tmpObj = var_DatabaseObject.DBase_Management_Get_NARUDZBA_BY_ID(varTmpNarudzba_IDpk)

                GetSelectedNarudzbaObject = tmpObj
            Else
                GetSelectedNarudzbaObject = Nothing
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4509899004" & vbNewLine & ex.ToString)
            GetSelectedNarudzbaObject = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Binds a list object to the form. It fills the five filter indicators, binds the grid, resets
    ''' the sort to order number, and shows the row count and total. StartOption_REFRESH calls it
    ''' again after every reload.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_man_NARUDZBA_List)
        Try
            var_CurrentObj = inObj

            'CAPTION
            If var_CurrentObj.QueryObj.var_UseTime_Start.Year <> 1 Then
                Me.lbl_time_DA_NE.Text = str_DA
                Me.lbl_time_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                ' Both ends of the range are shown as dd.MM.yyyy, joined by " - ".
                Me.lbl_dateStartEnd.Text = var_CurrentObj.QueryObj.var_UseTime_Start.ToString("dd.MM.yyyy") & " - " & var_CurrentObj.QueryObj.var_UseTime_End.ToString("dd.MM.yyyy")
            Else
                Me.lbl_time_DA_NE.Text = str_NE
                Me.lbl_time_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                Me.lbl_dateStartEnd.Text = ""
            End If

            ' An ID of -1 means "no waiter filter". Any other ID shows DA and the stored name.
            If var_CurrentObj.QueryObj.var_UseKonobar_ID <> -1 Then
                Me.lbl_konobar_DA_NE.Text = str_DA
                Me.lbl_konobar_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                Me.lbl_konobar_name.Text = var_CurrentObj.QueryObj.var_UseKonobar_Name
            Else
                Me.lbl_konobar_DA_NE.Text = str_NE
                Me.lbl_konobar_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                Me.lbl_konobar_name.Text = ""
            End If

            ' The table filter follows the same rule: -1 means not filtered.
            If var_CurrentObj.QueryObj.var_UseStol_ID <> -1 Then
                Me.lbl_stol_DA_NE.Text = str_DA
                Me.lbl_stol_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                Me.lbl_stol_name.Text = var_CurrentObj.QueryObj.var_UseStol_Name
            Else
                Me.lbl_stol_DA_NE.Text = str_NE
                Me.lbl_stol_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                Me.lbl_stol_name.Text = ""
            End If

            ' The article filter follows the same rule: -1 means not filtered.
            If var_CurrentObj.QueryObj.var_UseArtikal_ID <> -1 Then
                Me.lbl_artikal_DA_NE.Text = str_DA
                Me.lbl_artikal_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                Me.lbl_artikal_name.Text = var_CurrentObj.QueryObj.var_UseArtikal_Name
            Else
                Me.lbl_artikal_DA_NE.Text = str_NE
                Me.lbl_artikal_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                Me.lbl_artikal_name.Text = ""
            End If


            ' The action-type filter is tested on its name rather than an ID. An empty string
            ' means not filtered.
            If var_CurrentObj.QueryObj.var_UseType_Name <> "" Then
                Me.lbl_akcija_DA_NE.Text = str_DA
                Me.lbl_akcija_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                Me.lbl_akcija_name.Text = var_CurrentObj.QueryObj.var_UseType_Name
            Else
                Me.lbl_akcija_DA_NE.Text = str_NE
                Me.lbl_akcija_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                Me.lbl_akcija_name.Text = ""
            End If

            ' Binding the DataView raises the grid's InitializeLayout, which sets up which columns
            ' are shown.
            UltraGrid_Main.DataSource = var_CurrentObj.ListaNarudzbi_DView

            ' The sort index is forced back to 1 on every SetData, so after a refresh the list is
            ' ordered by order number again, whatever the user picked before.
            var_CurrentObj.SortBy_Index = 1
            Call Apply_SortByCurrentIndex()

            'ukupan iznos
            UltraGrid_Main.Text = frmListaNarudzbi_GridCaption & " " & UltraGrid_Main.Rows.Count
            ' The format groups thousands and keeps two decimals using the current culture. For
            ' example, 1234.5 becomes 1,234.50 under an en-US culture.
            lbl_TOTAL.Text = var_CurrentObj.Total.ToString("####,##0.00")


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4509899005" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Turns SortBy_Index into a DataView sort expression and a description. The sort is ascending
    ''' on one column. The description is written both to the list object and to the label. An index
    ''' outside 1 to 5 leaves the sort, the description and the label unchanged.
    ''' </summary>
    Public Sub Apply_SortByCurrentIndex()

        Try

            Select Case var_CurrentObj.SortBy_Index
                ' Index 1 sorts by nz_broj_full. This is the index SetData always starts with.
                Case 1 'NACIN_POTVRDE_BROJ
                    var_CurrentObj.ListaNarudzbi_DView.Sort = "nz_broj_full"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_BROJ
                    Me.lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_BROJ

                Case 2 ' kn_name
                    var_CurrentObj.ListaNarudzbi_DView.Sort = "kn_name"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KONOBARI
                    Me.lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_KONOBARI

                Case 3 ' mi_oznaka
                    var_CurrentObj.ListaNarudzbi_DView.Sort = "mi_oznaka"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_LOKACIJA_ISPORUKE
                    Me.lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_LOKACIJA_ISPORUKE

                Case 4 ' st_name
                    var_CurrentObj.ListaNarudzbi_DView.Sort = "st_name"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_STOL
                    Me.lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_STOL

                Case 5
                    ' Index 5 sorts by order amount. These index numbers must match the SortIndex
                    ' values in GetDatatable_REDOSLIJED.
                    var_CurrentObj.ListaNarudzbi_DView.Sort = "nz_iznos"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_IZNOS
                    Me.lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_IZNOS
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4509899006" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the option table for the sort picker. It has an Int32 SortIndex and a display name,
    ''' and there is one row per case in Apply_SortByCurrentIndex. Adding a sort option means adding
    ''' a row here and a matching Case there.
    ''' </summary>
    Public Function GetDatatable_REDOSLIJED() As DataTable
        Dim dtOutput As New DataTable

        dtOutput.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        dtOutput.Columns.Add("SortByName", Type.GetType("System.String"))

        ' The sort picker returns the row the user chose, and StartOption_REDOSLIJED reads its
        ' SortIndex value.
        dtOutput.Rows.Add(New Object() {1, str_SortBy_BROJ})
        dtOutput.Rows.Add(New Object() {2, str_SortBy_KONOBARI})
        dtOutput.Rows.Add(New Object() {3, str_SortBy_LOKACIJA_ISPORUKE})
        dtOutput.Rows.Add(New Object() {4, str_SortBy_STOL})
        dtOutput.Rows.Add(New Object() {5, str_SortBy_IZNOS})

        Return dtOutput

    End Function

#End Region

#Region "GUI CONTROLS"

    ''' <summary>
    ''' Applies the shared skin to each control. It then shows one of two control sets: PC mode,
    ''' driven by keyboard with F-key hint labels, or touch mode, with on-screen buttons.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ' Each label group gets its own style helper: headline, count, static caption and main
            ' value.
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main_description)

            SET_GUI_FORMS_LABEL_COUNT(lbl_SortByDescription)


            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_time)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_konobar)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_stol)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_akcija)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_artikal)

            SET_GUI_FORMS_LABEL_STATIC(lbl_time_DA_NE)
            SET_GUI_FORMS_LABEL_STATIC(lbl_konobar_DA_NE)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stol_DA_NE)
            SET_GUI_FORMS_LABEL_STATIC(lbl_akcija_DA_NE)
            SET_GUI_FORMS_LABEL_STATIC(lbl_artikal_DA_NE)

            SET_GUI_FORMS_LABEL_MAIN(lbl_dateStartEnd)
            SET_GUI_FORMS_LABEL_MAIN(lbl_konobar_name)
            SET_GUI_FORMS_LABEL_MAIN(lbl_stol_name)
            SET_GUI_FORMS_LABEL_MAIN(lbl_artikal_name)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_total)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)


            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Details)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Delete)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Delete_all)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            ' In PC mode both button panels are hidden and the grid fills the space they leave.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False
                UltraGrid_Main.Dock = DockStyle.Fill

                'UltraButtons
                Me.UltraButton_Redoslijed.Visible = False
                ' In PC mode every on-screen button is also hidden one by one, together with its
                ' panel.
                Me.UltraButton_Tisak.Visible = False
                Me.UltraButton_Details.Visible = False
                Me.UltraButton_Delete.Visible = False
                Me.UltraButton_Delete_all.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False


                'tipke sa tastature
                Me.lab_F_options_1.Visible = True
                ' The F-key hint labels show only in PC mode, where keys are the only way to start
                ' an action.
                Me.lab_F_options_2.Visible = True
            Else

                ' In every other program type all touch buttons are shown and the F-key hints are
                ' hidden.
                Me.UltraButton_Redoslijed.Visible = True
                Me.UltraButton_Tisak.Visible = True
                Me.UltraButton_Details.Visible = True
                Me.UltraButton_Delete.Visible = True
                Me.UltraButton_Delete_all.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True


                'tipke sa tastature
                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4509899007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stacks the four navigation buttons to fill the panel's height, with equal gaps between them.
    ''' For example, with a gap of 5 and a height of 400, the gaps take 15 and CInt(385 / 4) rounds
    ''' 96.25 to 96. The tops are then 0, 101, 202 and 303.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim varNumOfButtons As Integer = 4
            Dim varSumOfSpaces_BETWEEEN_BUTTONS As Integer = (varNumOfButtons - 1) * var_RazmakIzmedjuBotuna
            Dim varPanelHeight As Integer = Panel_Buttons_UpDown.Height
            ' CInt rounds the quotient to the nearest value, with halves going to the even number,
            ' so the button height can be a little above or below the exact share.
            Dim varButtonHeight As Integer = CInt((varPanelHeight - varSumOfSpaces_BETWEEEN_BUTTONS) / varNumOfButtons)

            Me.UltraButton_page_up.Height = varButtonHeight
            Me.UltraButton_up.Height = varButtonHeight
            Me.UltraButton_down.Height = varButtonHeight
            Me.UltraButton_page_down.Height = varButtonHeight

            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, varButtonHeight + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, 2 * varButtonHeight + 2 * var_RazmakIzmedjuBotuna)
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, 3 * varButtonHeight + 3 * var_RazmakIzmedjuBotuna)
            ' The last button is stretched to the panel's bottom edge. This takes up any rounding
            ' error: in the example above it is 97 high, not 96.
            Me.UltraButton_page_down.Height = varPanelHeight - Me.UltraButton_page_down.Location.Y

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4509899009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lines the six action buttons up left to right across the panel. For example, with a gap of 5
    ''' and a width of 700, the gaps take 25 and CInt(675 / 6) rounds 112.5 to the even 112. The
    ''' left edges are then 0, 117, 234, 351, 468 and 585.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            Dim varNumOfButtons As Integer = 6
            Dim varSumOfSpaces_BETWEEEN_BUTTONS As Integer = (varNumOfButtons - 1) * var_RazmakIzmedjuBotuna
            Dim varPanelWidth As Integer = Panel_Bottom_Buttons.Width
            Dim varButtonWidth As Integer = CInt((varPanelWidth - varSumOfSpaces_BETWEEEN_BUTTONS) / varNumOfButtons)

            Me.UltraButton_Redoslijed.Width = varButtonWidth
            Me.UltraButton_Delete.Width = varButtonWidth
            Me.UltraButton_Delete_all.Width = varButtonWidth
            Me.UltraButton_Details.Width = varButtonWidth
            Me.UltraButton_Tisak.Width = varButtonWidth
            Me.UltraButton_Cancel.Width = varButtonWidth

            ' The screen order here is Redoslijed, Delete, Delete all, Details, Tisak, Cancel.
            ' This differs from the order the widths are set in above.
            Me.UltraButton_Redoslijed.Location = New Point(0, Me.UltraButton_Redoslijed.Location.Y)
            Me.UltraButton_Delete.Location = New Point(varButtonWidth + var_RazmakIzmedjuBotuna, Me.UltraButton_Delete.Location.Y)
            Me.UltraButton_Delete_all.Location = New Point(2 * varButtonWidth + 2 * var_RazmakIzmedjuBotuna, Me.UltraButton_Delete_all.Location.Y)
            Me.UltraButton_Details.Location = New Point(3 * varButtonWidth + 3 * var_RazmakIzmedjuBotuna, Me.UltraButton_Details.Location.Y)
            Me.UltraButton_Tisak.Location = New Point(4 * varButtonWidth + 4 * var_RazmakIzmedjuBotuna, Me.UltraButton_Tisak.Location.Y)
            Me.UltraButton_Cancel.Location = New Point(5 * varButtonWidth + 5 * var_RazmakIzmedjuBotuna, Me.UltraButton_Cancel.Location.Y)
            ' Cancel stretches to the right edge to take up rounding error: 700 - 585 = 115 in the
            ' example above.
            Me.UltraButton_Cancel.Width = varPanelWidth - Me.UltraButton_Cancel.Location.X

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4509899010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Whenever a row becomes active, it is also marked as selected, so the active row always shows
    ''' highlighted.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4509899016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Hides every column and locks it against editing. It then shows only the ten listed columns,
    ''' each with a header, format, width, header and cell alignment, and an index from 0 to 9 that
    ''' rises in the order listed.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "nz_action_type", str_GridHeader_AKCIJA, "", 80, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "nz_broj_full", str_GridHeader_GL_BROJ, "", 50, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "nz_broj_dnevni", str_GridHeader_DN_BROJ, "", 50, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
            ' Order time is shown with date and seconds. The three amount columns below use N2,
            ' two decimals.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "nz_vrijeme", str_GridHeader_VRIJEME, "dd.MM.yyyy HH:mm:ss", 110, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 3)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kn_name", str_GridHeader_KONOBAR, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "st_description", str_GridHeader_STOL, "", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ks_name", str_GridHeader_KASA, "", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "nz_iznos_bez_popusta", str_GridHeader_IZNOS_BEZ_POPUSTA, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "nz_popust", str_GridHeader_POP, "N2", 40, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "nz_iznos", str_GridHeader_IZNOS, "N2", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 9)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4509899017" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "Start options"

    ''' <summary>
    ''' The four scroll buttons share this handler. Only the clicked button's Name goes to the grid
    ''' helper, which has nothing else to tell them apart by.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click, UltraButton_page_down.Click, UltraButton_page_up.Click, UltraButton_up.Click
        Try

            Dim varButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, varButton.Name)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4509899012" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The six action buttons share this handler and are told apart by their Name strings. Renaming
    ''' a button in the designer without changing its Case here would make its click do nothing,
    ''' because there is no Case Else.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Delete.Click, UltraButton_Delete_all.Click, UltraButton_Details.Click, UltraButton_Redoslijed.Click, UltraButton_Cancel.Click, UltraButton_Tisak.Click
        Try

            Dim varButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case varButton.Name

                Case "UltraButton_Redoslijed"
                    Call StartOption_REDOSLIJED()

                Case "UltraButton_Tisak"
                    Call StartOption_PRINT()

                Case "UltraButton_Details"
                    Call StartOption_DETALJI()

                Case "UltraButton_Delete"
                    Call StartOption_DELETE()

                Case "UltraButton_Delete_all"
                    Call StartOption_DELETE_ALL()

                Case "UltraButton_Cancel"
                    ' Cancel closes the dialog the same way Escape does in KeyDown.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4509899013" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#End Region

#Region "GUI OPTIONS"

#Region "START Options REDOSLIJED"

    ''' <summary>
    ''' Shows the sort picker. Only when the user confirms with OK does it store the chosen
    ''' SortIndex and re-sort. Closing the picker any other way keeps the current order.
    ''' </summary>
    Public Sub StartOption_REDOSLIJED()

        Try
            Dim varFrm As New frm_Pub_LIST_SELECT_SORTBY
            Dim tmpDatatable As DataTable = GetDatatable_REDOSLIJED()
            Call varFrm.SetData(tmpDatatable)
            varFrm.ShowDialog()

            If varFrm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' sel_SortByRow is read only after OK, when the picker has a row chosen.
                var_CurrentObj.SortBy_Index = CInt(varFrm.sel_SortByRow.Cells("SortIndex").Value)
                Call Apply_SortByCurrentIndex()
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4509899018" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region "START Options DETALJI"
    ''' <summary>
    ''' Loads the full record for the active row and opens it in the item form. With no active row,
    ''' or a failed load, nothing opens and no message is shown.
    ''' </summary>
    Public Sub StartOption_DETALJI()
        Try

            Dim tmpObj As cls_man_NARUDZBA_Full = GetSelectedNarudzbaObject()

            If tmpObj IsNot Nothing Then
                Dim varFrm As New frm_Manag_NARUDZBA_Item
                Call varFrm.SetData(tmpObj)
                varFrm.ShowDialog()
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4509899019" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "START options DELETE"

    ''' <summary>
    ''' Deletes the active order after a permission check and a confirmation. It then writes an
    ''' activity log entry and reloads the list.
    ''' </summary>
    Public Sub StartOption_DELETE()
        Try


            If UltraGrid_Main.ActiveRow IsNot Nothing Then

                ' Without the super-admin delete permission, the user only sees an access-denied
                ' message and the method exits before anything is read or deleted.
                If Not varConfig_SUPER_ADMIN.SupAdm_NARUDZBE_BRISANJE Then
                    'PORUKA AKCIJA ACCESS DENIED 
                    Dim varFrmMSGBOX_ACCESS_DENIED As New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_ACTION_STOPPED_SUPERADMIN, Enum_MessageBox.MSG_ERROR)
                    varFrmMSGBOX_ACCESS_DENIED.ShowDialog()
                    Exit Sub
                End If

                'nema potrebe testirati dbase
                Dim varNarudzbaID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("nz_id_pk").Value)
                Dim varDeleteNarudzbaBroj As String = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("nz_broj_full").Value)
                Dim varDeleteNarudzbaAmmount As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("nz_iznos").Value)
                Dim varIndexActiveRow As Integer = UltraGrid_Main.ActiveRow.Index

                Dim varfrm As New frm_Pub_MESSAGEBOX(frmListaNarudzbi_AskDelete, Enum_MessageBox.MSG_QUESTION)
                varfrm.ShowDialog()
                ' Repaints the form and processes pending messages, so the area under the closed
                ' confirmation box is redrawn before the delete starts.
                Refresh()
                Application.DoEvents()

                If varfrm.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' If the delete throws, the log line and the refresh below are skipped, and
                    ' the catch shows the parsed database error.
                    var_DatabaseObject.DBase_Management_Delete_NARUDZBA(varNarudzbaID)

                    'INTERNI LOG AKTIVNOSTI
                    mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.ADMIN_NARUDZBA_BRISANJE, str_ActLog_BRISANJE_NARUDZBE, str_PT_BROJ_NARUDZBE & " " & varDeleteNarudzbaBroj & ", " & str_PT_IZNOS & " " & varDeleteNarudzbaAmmount.ToString("####,##0.00") & ".")

                    ' Reloads from the database with the same filter. The row that was at the old
                    ' index is then selected again.
                    Call StartOption_REFRESH()
                End If
            Else
                ' With no active row, a message box on a timer reports that there are no orders.
                Dim varFrm As New frm_Pub_MESSAGEBOX_TIMER(frmListaNarudzbi_Msg_EmptyOrders, Enum_MessageBox.MSG_ERROR)
                varFrm.ShowDialog()
            End If


        Catch ex As Exception

            ' Database errors are turned into a readable message for the user before the full
            ' exception text is logged.
            Dim varMessageFromDBase As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim varFrmMessageBox As New frm_Pub_MESSAGEBOX(varMessageFromDBase, Enum_MessageBox.MSG_ERROR)
            varFrmMessageBox.ShowDialog()

            Call mod_log_ErrorFileWrite("4300676000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every order currently in the grid, one database call per row. Each row is read by
    ''' position using the count taken before the loop. There is a single activity log entry for the
    ''' whole batch, and the list is reloaded afterwards.
    ''' </summary>
    Public Sub StartOption_DELETE_ALL()

        Try

            ' An empty grid shows the timed "no orders" message instead of asking for
            ' confirmation.
            If UltraGrid_Main.Rows.Count <> 0 Then
                ' The same super-admin permission as for a single delete is checked before
                ' anything else happens.
                If Not varConfig_SUPER_ADMIN.SupAdm_NARUDZBE_BRISANJE Then
                    'PORUKA AKCIJA ACCESS DENIED 
                    Dim varFrmMSGBOX_ACCESS_DENIED As New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_ACTION_STOPPED_SUPERADMIN, Enum_MessageBox.MSG_ERROR)
                    varFrmMSGBOX_ACCESS_DENIED.ShowDialog()
                    Exit Sub
                End If


                Dim varLoopIndex As Integer
                Dim varNumOfRows As Integer
                Dim varNarudzbaID As Integer


                Dim varFrmMsgBox As New frm_Pub_MESSAGEBOX(frmListaNarudzbi_AskDelete_All, Enum_MessageBox.MSG_QUESTION)
                varFrmMsgBox.ShowDialog()
                Me.Refresh()
                Application.DoEvents()

                If varFrmMsgBox.DialogResult = Windows.Forms.DialogResult.OK Then
                    varNumOfRows = UltraGrid_Main.Rows.Count

                    ' If one delete fails, the loop stops there. Orders already deleted stay
                    ' deleted, and the catch shows the error without refreshing the list.
                    For varLoopIndex = 0 To varNumOfRows - 1
                        varNarudzbaID = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.Rows(varLoopIndex).Cells("nz_id_pk").Value)

                        var_DatabaseObject.DBase_Management_Delete_NARUDZBA(varNarudzbaID)
                    Next

                    'INTERNI LOG AKTIVNOSTI
                    mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.ADMIN_NARUDZBA_BRISANJE_SVE, str_ActLog_BRISANJE_SVIH_NARUDZBI, str_PT_IZNOS & " " & var_CurrentObj.Total.ToString("####,##0.00") & ", " & str_PT_PERIOD & " " & var_CurrentObj.QueryObj.var_UseTime_Start.ToString("dd.MM.yyyy") & " - " & var_CurrentObj.QueryObj.var_UseTime_End.ToString("dd.MM.yyyy") & ".")

                    Call StartOption_REFRESH()
                End If
            Else
                Dim varFrm As New frm_Pub_MESSAGEBOX_TIMER(frmListaNarudzbi_Msg_EmptyOrders, Enum_MessageBox.MSG_ERROR)
                varFrm.ShowDialog()
            End If

        Catch ex As Exception

            Dim varMessageFromDBase As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim varFrmMessageBox As New frm_Pub_MESSAGEBOX(varMessageFromDBase, Enum_MessageBox.MSG_ERROR)
            varFrmMessageBox.ShowDialog()

            Call mod_log_ErrorFileWrite("4300676001" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Start options REFRESH"

    ''' <summary>
    ''' Reloads the list with the current QueryObj and rebinds it through SetData. It then reselects
    ''' the same row position, or passes -1 when no row was active. After SetData the sort is back
    ''' to order number, so the position may point to a different order than before.
    ''' </summary>
    Public Sub StartOption_REFRESH()
        Try
            Dim varActiveRowIndex As Integer = -1

            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                varActiveRowIndex = UltraGrid_Main.ActiveRow.Index
            End If

            ' The loaded object replaces var_CurrentObj completely. Earlier references to the old
            ' object no longer match the grid.
            var_CurrentObj = var_DatabaseObject.DBase_Management_Get_NARUDZBE_ZAGLAVLJE(var_CurrentObj.QueryObj)
            Call SetData(var_CurrentObj)

            ' The row is selected by index, not by key. After a delete, the row that has moved up
            ' into that position is selected.
            mod_ultra_grid_SelectRow(UltraGrid_Main, varActiveRowIndex)

        Catch ex As Exception

            Dim varMessageFromDBase As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim varFrmMessageBox As New frm_Pub_MESSAGEBOX(varMessageFromDBase, Enum_MessageBox.MSG_ERROR)
            varFrmMessageBox.ShowDialog()

            Call mod_log_ErrorFileWrite("6465456776" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region "START options PRINT"

    ''' <summary>
    ''' Lets the user choose an output target and dispatches on the selected index. A value that
    ''' matches none of the five cases does nothing.
    ''' </summary>
    Public Sub StartOption_PRINT()

        Try
            Dim varFrm As New frm_Pub_PRINT_SELECT
            varFrm.ShowDialog()

            ' The form is repainted after the chooser closes and before a possibly slow print or
            ' export starts.
            Me.Refresh()
            Application.DoEvents()

            Select Case varFrm.v_Selected_Index
                Case Enum_PrintSelect_Index.PRINT_POS
                    Call StartOption_PRINT_POS()

                Case Enum_PrintSelect_Index.PRINT_A4
                    Call StartOption_PRINT_A4()

                Case Enum_PrintSelect_Index.PRINT_PDF
                    Call StartOption_CREATE_PDF()

                Case Enum_PrintSelect_Index.PRINT_EXCEL
                    Call StartOption_CREATE_EXCEL()

                Case Enum_PrintSelect_Index.PRINT_EMAIL_SEND
                    Call StartOption_EMAIL_SEND()
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4509899020" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the POS print dialog with the configured receipt printer and the list total. It passes
    ''' the whole list object along with the print index for this report.
    ''' </summary>
    Public Sub StartOption_PRINT_POS()

        Try
            Dim varFrmPrint As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, var_CurrentObj.Total)
            varFrmPrint.SetPrintObjectAndIndex(var_CurrentObj, Enum_PrintIndex.PRINT_MANAG_NARUDZBA_LIST)
            varFrmPrint.ShowDialog()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4509899021" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Hands the list object and the report index to the A4 print form before showing it.
    ''' </summary>
    Public Sub StartOption_PRINT_A4()
        Try
            Dim varFrmPrint As New frm_Pub_PRINT_A4
            varFrmPrint.StartPrint_A4_SetData(var_CurrentObj, Enum_PrintIndex.PRINT_MANAG_NARUDZBA_LIST)


            varFrmPrint.ShowDialog()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4509899022" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the output file name and creates a PDF of the list. The name is the business-premises
    ''' code and the device code, each trimmed and joined by "_", then the report title, then the
    ''' start and end dates as dd.MM.yyyy joined by "-". For example, codes "A" and "B" give "A_B
    ''' &lt;title&gt; &lt;start&gt;-&lt;end&gt;". The Excel and e-mail exports build the same name.
    ''' </summary>
    Public Sub StartOption_CREATE_PDF()

        Try

            Dim varFILE_NAME As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_NARUDZBE_LISTA & " " & var_CurrentObj.QueryObj.var_UseTime_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.QueryObj.var_UseTime_End.ToString("dd.MM.yyyy")
            Call mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_MANAG_NARUDZBA_LIST, varFILE_NAME, var_CurrentObj)


        Catch ex As Exception

            ' Here the raw exception message is shown, not the parsed database message used by the
            ' delete and refresh handlers.
            Dim varFrmMessageBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            varFrmMessageBox.ShowDialog()

            Call mod_log_ErrorFileWrite("4509899023" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same file name as the PDF export. The grid itself is also passed in, along with the list
    ''' object.
    ''' </summary>
    Public Sub StartOption_CREATE_EXCEL()
        Try

            Dim varFILE_NAME As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_NARUDZBE_LISTA & " " & var_CurrentObj.QueryObj.var_UseTime_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.QueryObj.var_UseTime_End.ToString("dd.MM.yyyy")

            Call mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_MANAG_NARUDZBA_LIST, varFILE_NAME, var_CurrentObj, UltraGrid_Main)

        Catch ex As Exception

            Dim varFrmMessageBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            varFrmMessageBox.ShowDialog()

            Call mod_log_ErrorFileWrite("4509899024" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the same file name and passes it, with the list object, to the e-mail helper. A
    ''' failure is shown as the raw exception message and then logged.
    ''' </summary>
    Public Sub StartOption_EMAIL_SEND()
        Try
            Dim varFILE_NAME As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_NARUDZBE_LISTA & " " & var_CurrentObj.QueryObj.var_UseTime_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.QueryObj.var_UseTime_End.ToString("dd.MM.yyyy")

            Call mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_MANAG_NARUDZBA_LIST, varFILE_NAME, var_CurrentObj)
        Catch ex As Exception
            Dim varFrmMessageBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            varFrmMessageBox.ShowDialog()

            Call mod_log_ErrorFileWrite("4509899025" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#End Region

End Class
