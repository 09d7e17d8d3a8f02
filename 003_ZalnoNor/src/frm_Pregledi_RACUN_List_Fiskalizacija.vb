''' <summary>
''' A modal form that shows one of three bill lists (NEPOTPISANI, PARAGON or NAKNADNO_POTPISANI) in
''' an Infragistics grid and lets the user search, re-sort, switch layouts, open a bill, and print
''' or export the whole list. The caller must call SetData before the form loads. SetData stores the
''' list object in the matching typed field, records the list kind in enum_RacuniFiskListData and
''' binds the object's DataView to the grid. Every later handler branches on that enum to reach the
''' same field, so only one of the three fields is ever used per form. Keys and on-screen buttons
''' both route to the shared StartOption_ methods. The sort state lives on the list object itself,
''' in SortBy_Index and SortBy_Description, not on the form.
''' </summary>
Public Class frm_Pregledi_RACUN_List_Fiskalizacija

    ''' <summary>
    ''' Holds the layout that StartOption_PRIKAZ will apply next. InitializeLayout seeds it, and
    ''' each StartOption_PRIKAZ call applies the layout for the current value and then advances it
    ''' along the cycle VIEW_1 → 2 → 3 → 4 → 5 → VIEW_1.
    ''' </summary>
    Private enum_RacuniListView As Enum_Racuni_View_Index
    ''' <summary>
    ''' Written only by SetData. Every other method uses it to pick which of the three list fields
    ''' below to read, so it must be set before any of them run.
    ''' </summary>
    Private enum_RacuniFiskListData As Enum_Racuni_FiskalList_Data

    ''' <summary>
    ''' Only the field that matches enum_RacuniFiskListData is assigned, in SetData. The other two
    ''' stay Nothing for the life of the form, so code must never reach them without first checking
    ''' the enum.
    ''' </summary>
    Private VarCurObj_ListaRacuna_Nepotpisani As cls_preg_Racuni_FISK_NEPOTPISANI_List
    Private VarCurObj_ListaRacuna_ParagonRacuni As cls_preg_Racuni_FISK_PARAGON_List
    Private VarCurObj_ListaRacuna_NaknadnoPotpisani As cls_preg_Racuni_FISK_NAKNADNO_POTPISANI_List

    ''' <summary>
    ''' InitializeComponent must run before Display_GUI, because Display_GUI styles and hides
    ''' controls that the designer creates. The border style is fixed-single when the toolbar config
    ''' flag is True and borderless otherwise. Any exception is logged and the form is still
    ''' constructed.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            Display_GUI()
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("44323000" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Load reads the list object stored by SetData, both for the date-range label and through the
    ''' grid rows. If SetData has not run, SetAllStaticStrings fails inside its own Try and only
    ''' logs the error.
    ''' </summary>
    Private Sub frm_Pregledi_MainList_Fiskalizacija_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            ' Captions are set here rather than in the constructor, because the date-range text
            ' needs the list object that SetData supplies after construction.
            Call SetAllStaticStrings()

            ' BeginUpdate suspends grid painting so the jump to the last row is drawn once.
            ' DoEvents lets pending window messages, such as the initial paint, finish before the
            ' active row moves.
            UltraGrid_Main.BeginUpdate()
            System.Windows.Forms.Application.DoEvents()
            ' Moves the active row to the last row. AfterRowActivate then selects it, so the
            ' newest entry by the current sort is highlighted when the form opens.
            Me.UltraGrid_Main.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)
            UltraGrid_Main.EndUpdate()
        Catch ex As Exception
            mod_log_ErrorFileWrite("44323001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Gives keyboard users the same actions as the on-screen buttons. Each key calls the same
    ''' StartOption_ method as its button, so changing an action in one place changes it for both
    ''' paths.
    ''' </summary>
    Private Sub frm_Pregledi_MainList_Fiskalizacija_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F1 : Call StartOption_PRETRAGA()
                Case Keys.F2 : Call StartOption_REDOSLIJED()
                Case Keys.F3
                Case Keys.F4
                Case Keys.F5
                Case Keys.F6
                Case Keys.F7 : Call StartOption_PRINT()
                Case Keys.F8
                Case Keys.F9 : Call StartOption_PRIKAZ()
                ' F10 and F11 open shared calculator and calendar dialogs modally over this form.
                Case Keys.F10 : memFrm_Calculator.ShowDialog()
                Case Keys.F11 : memFrm_Calendar.ShowDialog()
                Case Keys.Enter : Call StartOption_DETALJI_RACUNA()
                ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                ' Cancel to the caller. This matches the Cancel button.
                Case Keys.Escape : Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("44323002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Fills captions and labels from shared string resources. For the active list kind it also
    ''' writes a headline plus the list's date range, shaped "( start - end )". Each date is
    ''' formatted dd.MM.yyyy: two-digit day and month and a four-digit year, joined by dots.
    ''' </summary>
    Sub SetAllStaticStrings()
        Try
            Me.Text = frmPregFisk_Caption
            lab_F_options.Text = frmPregFisk_Fopt
            lbl_Stat3.Text = str_PT_UKUPNO
            ' Only the branch for the stored list kind runs, so only the matching list field is
            ' read here.
            Select Case enum_RacuniFiskListData
                Case Enum_Racuni_FiskalList_Data.NEPOTPISANI
                    lbl_main_description.Text = frmPregFisk_FilterType_MainString_LISTA_NEPOTPISANIH_RACUNA
                    lbl_rest_description.Text = "( " & VarCurObj_ListaRacuna_Nepotpisani.Selected_Day_START.ToString("dd.MM.yyyy") & " - " & VarCurObj_ListaRacuna_Nepotpisani.Selected_Day_END.ToString("dd.MM.yyyy") & " )"
                Case Enum_Racuni_FiskalList_Data.PARAGON
                    lbl_main_description.Text = frmPregFisk_FilterType_MainString_LISTA_RACUNA_PARAGON
                    lbl_rest_description.Text = "( " & VarCurObj_ListaRacuna_ParagonRacuni.Selected_Day_START.ToString("dd.MM.yyyy") & " - " & VarCurObj_ListaRacuna_ParagonRacuni.Selected_Day_END.ToString("dd.MM.yyyy") & " )"
                Case Enum_Racuni_FiskalList_Data.NAKNADNO_POTPISANI
                    lbl_main_description.Text = frmPregFisk_FilterType_MainString_LISTA_RACUNI_NAKNADNO_POTPISANI
                    lbl_rest_description.Text = "( " & VarCurObj_ListaRacuna_NaknadnoPotpisani.Selected_Day_START.ToString("dd.MM.yyyy") & " - " & VarCurObj_ListaRacuna_NaknadnoPotpisani.Selected_Day_END.ToString("dd.MM.yyyy") & " )"
            End Select
            Me.UltraButton_Search.Text = str_Btn_PRETRAGA
            Me.UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            Me.UltraButton_Prikaz.Text = str_Btn_PRIKAZ
            Me.UltraButton_PregledSadrzaja.Text = str_Btn_DETALJI_RACUNA
            Me.UltraButton_Tisak.Text = str_Btn_ISPIS
        Catch ex As Exception
            mod_log_ErrorFileWrite("44323003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Entry point the caller must use before showing the form. InObj arrives as Object and is
    ''' converted implicitly to the field's type. If its type does not match inUseIndex, the
    ''' conversion throws at runtime and the exception is only logged, leaving the grid unbound.
    ''' </summary>
    Public Sub SetData(ByVal inUseIndex As Enum_Racuni_FiskalList_Data, ByVal InObj As Object)
        Try
            ' The enum is stored before the DataSource is assigned. Binding raises the grid's
            ' InitializeLayout event, which reads this enum to choose the starting view; setting
            ' it afterwards would make InitializeLayout see the old value.
            Me.enum_RacuniFiskListData = inUseIndex
            Select Case enum_RacuniFiskListData
                Case Enum_Racuni_FiskalList_Data.NEPOTPISANI
                    Me.VarCurObj_ListaRacuna_Nepotpisani = InObj

                    ' The grid is bound to the list's DataView itself. Setting that view's Sort
                    ' later, in Apply_SortByCurrentIndex_*, reorders the grid rows without
                    ' rebinding.
                    UltraGrid_Main.DataSource = VarCurObj_ListaRacuna_Nepotpisani.ListaRacuna_DView
                    ' The format "####,##0.00" groups thousands and always shows at least one
                    ' integer digit and two decimals. For example, 12345.6 becomes "12,345.60" and
                    ' 0 becomes "0.00"; the group and decimal symbols follow the current culture.
                    lbl_TOTAL.Text = VarCurObj_ListaRacuna_Nepotpisani.TOT_Total.ToString("####,##0.00")

                    ' Resetting to 1 means every opening starts sorted by rz_broj, whatever index
                    ' an earlier form left on the same list object.
                    VarCurObj_ListaRacuna_Nepotpisani.SortBy_Index = 1
                Case Enum_Racuni_FiskalList_Data.PARAGON
                    Me.VarCurObj_ListaRacuna_ParagonRacuni = InObj

                    UltraGrid_Main.DataSource = VarCurObj_ListaRacuna_ParagonRacuni.ListaRacuna_DView
                    lbl_TOTAL.Text = VarCurObj_ListaRacuna_ParagonRacuni.TOT_Total.ToString("####,##0.00")

                    VarCurObj_ListaRacuna_ParagonRacuni.SortBy_Index = 1
                Case Enum_Racuni_FiskalList_Data.NAKNADNO_POTPISANI
                    Me.VarCurObj_ListaRacuna_NaknadnoPotpisani = InObj

                    UltraGrid_Main.DataSource = VarCurObj_ListaRacuna_NaknadnoPotpisani.ListaRacuna_DView
                    lbl_TOTAL.Text = VarCurObj_ListaRacuna_NaknadnoPotpisani.TOT_Total.ToString("####,##0.00")

                    VarCurObj_ListaRacuna_NaknadnoPotpisani.SortBy_Index = 1
            End Select
            ' Applies the index set just above. This both sorts the bound view and writes the sort
            ' caption and label.
            Call Apply_SortByCurrentIndex()

            ' The grid caption shows the row count, for example "<caption>:  25" for 25 rows. It
            ' is computed once here and is not updated afterwards.
            Me.UltraGrid_Main.Text = frmPregledi_GridCaption & ":  " & UltraGrid_Main.Rows.Count

            ' The guard is needed because Rows.Count - 1 would be -1 on an empty list and Item(-1)
            ' would throw. Activating the last row also selects it through AfterRowActivate.
            If Me.UltraGrid_Main.Rows.Count <> 0 Then UltraGrid_Main.Rows.Item(UltraGrid_Main.Rows.Count - 1).Activated = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("44323005" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the shared skin to the form, labels, grid and buttons, then switches layout by
    ''' program type. The PC type hides both button panels and every on-screen button, fills the
    ''' form with the grid and shows the F-key hint label. Other types show the buttons and hide the
    ''' hint, so those users drive the form by touch.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main_description)
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_rest_description)
            SET_GUI_FORMS_LABEL_SORTBY(lbl_SortByDescription)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat3)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Search)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Prikaz)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PregledSadrzaja)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' Hiding Panel_Buttons_UpDown and Panel_Bottom_Buttons in PC mode also means their
            ' Resize handlers have no visible effect there.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False

                ' Both the panel and the grid are docked to Fill so the grid takes the space the
                ' hidden panels free.
                PanelMain2.Dock = Windows.Forms.DockStyle.Fill

                Me.UltraGrid_Main.Dock = Windows.Forms.DockStyle.Fill
                Me.UltraButton_Search.Visible = False
                Me.UltraButton_Redoslijed.Visible = False
                Me.UltraButton_Prikaz.Visible = False
                Me.UltraButton_PregledSadrzaja.Visible = False
                Me.UltraButton_Tisak.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False
                lab_F_options.Visible = True
            Else
                Me.UltraButton_Search.Visible = True
                Me.UltraButton_Redoslijed.Visible = True
                Me.UltraButton_Prikaz.Visible = True
                Me.UltraButton_PregledSadrzaja.Visible = True
                Me.UltraButton_Tisak.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True
                lab_F_options.Visible = False
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("44323006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Lays the four scroll buttons out as equal-height rows stacked top to bottom with
    ''' var_RazmakIzmedjuBotuna pixels between them. It runs on every resize of the panel.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim Razmak_izmedju_dugmica As Integer
            Dim Razmak_od_Top_Panela As Integer
            Dim Finall_Razmak_od_Top_Panela As Integer

            ' This holds 4, the number of stacked buttons, so there are 4 - 1 = 3 gaps between
            ' them.
            Razmak_izmedju_dugmica = 4
            Razmak_od_Top_Panela = Panel_Buttons_UpDown.Height

            ' The height per button is (panel height - 3 gaps) / 4. "/" is floating division, and
            ' CInt rounds to the nearest integer, with halves going to the even number. Example:
            ' panel 200 and spacing 5 give (200 - 15) / 4 = 46.25, which rounds to 46.
            Finall_Razmak_od_Top_Panela = CInt((Razmak_od_Top_Panela - ((Razmak_izmedju_dugmica - 1) * var_RazmakIzmedjuBotuna)) / Razmak_izmedju_dugmica)

            UltraButton_page_up.Height = Finall_Razmak_od_Top_Panela
            UltraButton_up.Height = Finall_Razmak_od_Top_Panela
            UltraButton_down.Height = Finall_Razmak_od_Top_Panela
            UltraButton_page_down.Height = Finall_Razmak_od_Top_Panela

            ' Tops are k × (height + gap) for k = 0..3. With the example above they are 0, 51, 102
            ' and 153.
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, Finall_Razmak_od_Top_Panela + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, (2 * Finall_Razmak_od_Top_Panela) + (2 * var_RazmakIzmedjuBotuna))
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, (3 * Finall_Razmak_od_Top_Panela) + (3 * var_RazmakIzmedjuBotuna))
            ' The last button is stretched to the panel's bottom edge to absorb the rounding
            ' remainder. In the example its height is 200 - 153 = 47 instead of 46.
            UltraButton_page_down.Height = Razmak_od_Top_Panela - UltraButton_page_down.Location.Y
        Catch ex As Exception
            mod_log_ErrorFileWrite("44323008" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same scheme as the vertical panel, but horizontal: six equal-width buttons in a row,
    ''' separated by var_RazmakIzmedjuBotuna. From left to right they are Redoslijed, Prikaz,
    ''' PregledSadrzaja, Search, Tisak and Cancel.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            Dim Razmak_izmedju_dugmica As Integer
            Dim Razmak_od_lijevog_rubaForme As Integer
            Dim Finall_Razmak_od_lijevog_rubaForme As Integer

            Razmak_izmedju_dugmica = 6
            Razmak_od_lijevog_rubaForme = Panel_Bottom_Buttons.Width

            ' Width = (panel width - 5 gaps) / 6, rounded by CInt. Example: width 600 and spacing
            ' 5 give 575 / 6 ≈ 95.83, which rounds to 96.
            Finall_Razmak_od_lijevog_rubaForme = CInt((Razmak_od_lijevog_rubaForme - ((Razmak_izmedju_dugmica - 1) * var_RazmakIzmedjuBotuna)) / Razmak_izmedju_dugmica)

            UltraButton_Redoslijed.Width = Finall_Razmak_od_lijevog_rubaForme
            UltraButton_Prikaz.Width = Finall_Razmak_od_lijevog_rubaForme
            UltraButton_Search.Width = Finall_Razmak_od_lijevog_rubaForme
            UltraButton_PregledSadrzaja.Width = Finall_Razmak_od_lijevog_rubaForme
            UltraButton_Tisak.Width = Finall_Razmak_od_lijevog_rubaForme
            UltraButton_Cancel.Width = Finall_Razmak_od_lijevog_rubaForme

            ' Each X position is k × (width + gap). With the example they are 0, 101, 202, 303,
            ' 404 and 505. The order here sets the visual order, which differs from the order of
            ' the width assignments above.
            UltraButton_Redoslijed.Location = New Point(0, UltraButton_Redoslijed.Location.Y)
            UltraButton_Prikaz.Location = New Point(Finall_Razmak_od_lijevog_rubaForme + var_RazmakIzmedjuBotuna, UltraButton_Prikaz.Location.Y)
            UltraButton_PregledSadrzaja.Location = New Point((2 * Finall_Razmak_od_lijevog_rubaForme) + (2 * var_RazmakIzmedjuBotuna), UltraButton_PregledSadrzaja.Location.Y)
            UltraButton_Search.Location = New Point((3 * Finall_Razmak_od_lijevog_rubaForme) + (3 * var_RazmakIzmedjuBotuna), UltraButton_Search.Location.Y)
            UltraButton_Tisak.Location = New Point((4 * Finall_Razmak_od_lijevog_rubaForme) + (4 * var_RazmakIzmedjuBotuna), UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point((5 * Finall_Razmak_od_lijevog_rubaForme) + (5 * var_RazmakIzmedjuBotuna), UltraButton_Cancel.Location.Y)
            ' Cancel is widened to the panel's right edge to take up rounding slack. In the
            ' example its width is 600 - 505 = 95.
            UltraButton_Cancel.Width = Razmak_od_lijevog_rubaForme - UltraButton_Cancel.Location.X
        Catch ex As Exception
            mod_log_ErrorFileWrite("44323009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the option table for the sort picker. The SortIndex values 1 to 7 must match the Case
    ''' numbers in all three Apply_SortByCurrentIndex_* methods. StartOption_REDOSLIJED reads
    ''' SortIndex back from the chosen row, so adding an option means adding a row here and a Case
    ''' in each method.
    ''' </summary>
    Function GetDatatable_REDOSLIJED() As DataTable
        Dim tbl_Navigation As New DataTable
        tbl_Navigation.Columns.Add("SortIndex", System.Type.GetType("System.Int32"))
        tbl_Navigation.Columns.Add("SortByName", System.Type.GetType("System.String"))

        tbl_Navigation.Rows.Add(1, str_SortBy_BROJEVI_RACUNA)
        tbl_Navigation.Rows.Add(2, str_SortBy_VRSTE_PLACANJA)
        tbl_Navigation.Rows.Add(3, str_SortBy_IZNOS)
        tbl_Navigation.Rows.Add(4, str_SortBy_PNP)
        tbl_Navigation.Rows.Add(5, str_SortBy_POPUST)
        tbl_Navigation.Rows.Add(6, str_SortBy_TVRTKA)
        tbl_Navigation.Rows.Add(7, str_SortBy_OSOBA)

        Return tbl_Navigation
    End Function

    ''' <summary>
    ''' Routes to the sort method for the active list kind. Only the field SetData filled is
    ''' touched.
    ''' </summary>
    Sub Apply_SortByCurrentIndex()
        Try
            Select Case enum_RacuniFiskListData
                Case Enum_Racuni_FiskalList_Data.NEPOTPISANI : Call Apply_SortByCurrentIndex_NEPOTPISANI_RACUNI()
                Case Enum_Racuni_FiskalList_Data.PARAGON : Call Apply_SortByCurrentIndex_PARAGON_RACUNI()
                Case Enum_Racuni_FiskalList_Data.NAKNADNO_POTPISANI : Call Apply_SortByCurrentIndex_NAKNADNO_POTPISANI_RACUNI()
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("44323026" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Maps SortBy_Index to a DataView.Sort column, such as 1 to rz_broj or 3 to rz_iznos, in the
    ''' view's default ascending order. The same caption is stored on the list object and shown in
    ''' the label. An index outside 1 to 7 matches no Case and leaves the sort and caption
    ''' unchanged. A column name missing from the view makes the Sort assignment throw, and that
    ''' error is only logged.
    ''' </summary>
    Sub Apply_SortByCurrentIndex_NEPOTPISANI_RACUNI()
        Try
            ' The bound grid re-reads the sorted view immediately, so row order and the later
            ' search order follow this choice.
            Select Case VarCurObj_ListaRacuna_Nepotpisani.SortBy_Index
                Case 1 : Me.VarCurObj_ListaRacuna_Nepotpisani.ListaRacuna_DView.Sort = "rz_broj" : VarCurObj_ListaRacuna_Nepotpisani.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_BROJEVI_RACUNA : lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_BROJEVI_RACUNA
                Case 2 : Me.VarCurObj_ListaRacuna_Nepotpisani.ListaRacuna_DView.Sort = "np_name" : VarCurObj_ListaRacuna_Nepotpisani.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_VRSTE_PLACANJA : lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_VRSTE_PLACANJA
                Case 3 : Me.VarCurObj_ListaRacuna_Nepotpisani.ListaRacuna_DView.Sort = "rz_iznos" : VarCurObj_ListaRacuna_Nepotpisani.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_IZNOS : lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_IZNOS
                Case 4 : Me.VarCurObj_ListaRacuna_Nepotpisani.ListaRacuna_DView.Sort = "rz_pnp" : VarCurObj_ListaRacuna_Nepotpisani.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_PNP : lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_PNP
                Case 5 : Me.VarCurObj_ListaRacuna_Nepotpisani.ListaRacuna_DView.Sort = "rz_popust" : VarCurObj_ListaRacuna_Nepotpisani.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_POPUST : lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_POPUST
                Case 6 : Me.VarCurObj_ListaRacuna_Nepotpisani.ListaRacuna_DView.Sort = "tv_ime" : VarCurObj_ListaRacuna_Nepotpisani.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_TVRTKA : lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_TVRTKA
                Case 7 : Me.VarCurObj_ListaRacuna_Nepotpisani.ListaRacuna_DView.Sort = "na_ime" : VarCurObj_ListaRacuna_Nepotpisani.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_OSOBA : lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_OSOBA
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("44323027" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same index-to-column table as the NEPOTPISANI method, applied to the PARAGON list. The three
    ''' methods must be kept in step so that one sort picker entry means the same column in every
    ''' list kind.
    ''' </summary>
    Sub Apply_SortByCurrentIndex_PARAGON_RACUNI()
        Try
            Select Case VarCurObj_ListaRacuna_ParagonRacuni.SortBy_Index
                Case 1 : Me.VarCurObj_ListaRacuna_ParagonRacuni.ListaRacuna_DView.Sort = "rz_broj" : VarCurObj_ListaRacuna_ParagonRacuni.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_BROJEVI_RACUNA : lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_BROJEVI_RACUNA
                Case 2 : Me.VarCurObj_ListaRacuna_ParagonRacuni.ListaRacuna_DView.Sort = "np_name" : VarCurObj_ListaRacuna_ParagonRacuni.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_VRSTE_PLACANJA : lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_VRSTE_PLACANJA
                Case 3 : Me.VarCurObj_ListaRacuna_ParagonRacuni.ListaRacuna_DView.Sort = "rz_iznos" : VarCurObj_ListaRacuna_ParagonRacuni.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_IZNOS : lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_IZNOS
                Case 4 : Me.VarCurObj_ListaRacuna_ParagonRacuni.ListaRacuna_DView.Sort = "rz_pnp" : VarCurObj_ListaRacuna_ParagonRacuni.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_PNP : lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_PNP
                Case 5 : Me.VarCurObj_ListaRacuna_ParagonRacuni.ListaRacuna_DView.Sort = "rz_popust" : VarCurObj_ListaRacuna_ParagonRacuni.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_POPUST : lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_POPUST
                Case 6 : Me.VarCurObj_ListaRacuna_ParagonRacuni.ListaRacuna_DView.Sort = "tv_ime" : VarCurObj_ListaRacuna_ParagonRacuni.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_TVRTKA : lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_TVRTKA
                Case 7 : Me.VarCurObj_ListaRacuna_ParagonRacuni.ListaRacuna_DView.Sort = "na_ime" : VarCurObj_ListaRacuna_ParagonRacuni.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_OSOBA : lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_OSOBA
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("44323028" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same mapping again for the NAKNADNO_POTPISANI list. Any column change here must also be made
    ''' in the two methods above and in GetDatatable_REDOSLIJED.
    ''' </summary>
    Sub Apply_SortByCurrentIndex_NAKNADNO_POTPISANI_RACUNI()
        Try
            Select Case VarCurObj_ListaRacuna_NaknadnoPotpisani.SortBy_Index
                Case 1 : Me.VarCurObj_ListaRacuna_NaknadnoPotpisani.ListaRacuna_DView.Sort = "rz_broj" : VarCurObj_ListaRacuna_NaknadnoPotpisani.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_BROJEVI_RACUNA : lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_BROJEVI_RACUNA
                Case 2 : Me.VarCurObj_ListaRacuna_NaknadnoPotpisani.ListaRacuna_DView.Sort = "np_name" : VarCurObj_ListaRacuna_NaknadnoPotpisani.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_VRSTE_PLACANJA : lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_VRSTE_PLACANJA
                Case 3 : Me.VarCurObj_ListaRacuna_NaknadnoPotpisani.ListaRacuna_DView.Sort = "rz_iznos" : VarCurObj_ListaRacuna_NaknadnoPotpisani.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_IZNOS : lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_IZNOS
                Case 4 : Me.VarCurObj_ListaRacuna_NaknadnoPotpisani.ListaRacuna_DView.Sort = "rz_pnp" : VarCurObj_ListaRacuna_NaknadnoPotpisani.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_PNP : lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_PNP
                Case 5 : Me.VarCurObj_ListaRacuna_NaknadnoPotpisani.ListaRacuna_DView.Sort = "rz_popust" : VarCurObj_ListaRacuna_NaknadnoPotpisani.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_POPUST : lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_POPUST
                Case 6 : Me.VarCurObj_ListaRacuna_NaknadnoPotpisani.ListaRacuna_DView.Sort = "tv_ime" : VarCurObj_ListaRacuna_NaknadnoPotpisani.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_TVRTKA : lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_TVRTKA
                Case 7 : Me.VarCurObj_ListaRacuna_NaknadnoPotpisani.ListaRacuna_DView.Sort = "na_ime" : VarCurObj_ListaRacuna_NaknadnoPotpisani.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_OSOBA : lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_OSOBA
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("44323029" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the selection equal to the active row, so keyboard, scroll-button and programmatic
    ''' activation all show as a highlighted row.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            Me.UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("44323020" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Fires when a data source is bound. It hides all columns and makes them read-only, applies
    ''' the configured list font size and the full bill-list appearance, then picks a starting view
    ''' per list kind and applies it at once.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_RACUNI_PONUDE
            Call mod_ultra_grid_racun_SetAppereance_BillList_FULL(UltraGrid_Main)

            Select Case enum_RacuniFiskListData
                Case Enum_Racuni_FiskalList_Data.NEPOTPISANI
                    ' NEPOTPISANI starts at VIEW_3. The call below applies MAIN_3 and leaves the
                    ' field at VIEW_4, so the next F9 press shows MAIN_4.
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_3
                    Call StartOption_PRIKAZ()
                Case Enum_Racuni_FiskalList_Data.PARAGON
                    ' PARAGON and NAKNADNO_POTPISANI both start at VIEW_4. They get MAIN_4 now,
                    ' and the field moves to VIEW_5 for the next toggle.
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_4
                    Call StartOption_PRIKAZ()
                Case Enum_Racuni_FiskalList_Data.NAKNADNO_POTPISANI
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_4
                    Call StartOption_PRIKAZ()
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("44323021" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Shared handler for the four scroll buttons. The helper receives the control's Name, so
    ''' renaming a button in the designer changes what it does.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            Dim ButtonSender As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, ButtonSender.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("4005450041" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Dispatches on the sender's Name string rather than on the control reference. A renamed
    ''' button matches no Case and silently does nothing.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Search.Click, UltraButton_Redoslijed.Click, UltraButton_Prikaz.Click, UltraButton_PregledSadrzaja.Click, _
        UltraButton_Tisak.Click, UltraButton_Cancel.Click
        Try
            Dim ButtonSender As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case ButtonSender.Name
                Case "UltraButton_Search" : Call StartOption_PRETRAGA()
                Case "UltraButton_Redoslijed" : Call StartOption_REDOSLIJED()
                Case "UltraButton_PregledSadrzaja" : Call StartOption_DETALJI_RACUNA()
                Case "UltraButton_Prikaz" : Call StartOption_PRIKAZ()
                Case "UltraButton_Tisak" : Call StartOption_PRINT()
                Case "UltraButton_Cancel" : Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("4005450040" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region " StartOptions "
    ''' <summary>
    ''' Asks for a bill number and looks it up among the grid rows. An empty entry shows an error
    ''' and stops. The first row whose rz_broj or rz_broj_full text equals the entry exactly is
    ''' selected and activated, and its details are opened. If no row matches, a not-found message
    ''' is shown.
    ''' </summary>
    Sub StartOption_PRETRAGA()
        Try
            Dim Frm_Input_RACUN_BROJ As New frm_Input_RACUN_BROJ
            Frm_Input_RACUN_BROJ.ShowDialog()
            If Frm_Input_RACUN_BROJ.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Refresh plus DoEvents repaints the form after the input dialog closes, so no
                ' stale dialog image remains during the scan.
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()

                Dim SearchedBillNumberText As String = Frm_Input_RACUN_BROJ.SelBillNumberText
                If Frm_Input_RACUN_BROJ.SelBillNumberText = "" Then
                    Dim frmMSG_TIMER As New frm_Pub_MESSAGEBOX_TIMER(str_frmSearchBill_Msg_EMPTY_BILL_NUMBER, Enum_MessageBox.MSG_ERROR)
                    frmMSG_TIMER.ShowDialog()
                    Exit Sub
                End If

                Dim RACUN_BROJ As String
                Dim RACUN_BROJ_FULL As String
                ' The scan follows the grid's current sort order. If a number appears more than
                ' once, the first row in that order wins. The rz_broj_full cell must exist in the
                ' bound data even when it is hidden.
                For i = 0 To UltraGrid_Main.Rows.Count - 1
                    RACUN_BROJ = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.Rows(i).Cells("rz_broj").Value)
                    RACUN_BROJ_FULL = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.Rows(i).Cells("rz_broj_full").Value)

                    If (SearchedBillNumberText = RACUN_BROJ) Or (SearchedBillNumberText = RACUN_BROJ_FULL) Then
                        UltraGrid_Main.Rows(i).Selected = True
                        ' Activation must come before StartOption_DETALJI_RACUNA, because that
                        ' method reads UltraGrid_Main.ActiveRow to find the bill ID.
                        UltraGrid_Main.Rows(i).Activate()
                        Me.Refresh()
                        System.Windows.Forms.Application.DoEvents()

                        Call StartOption_DETALJI_RACUNA()
                        Exit Sub
                    End If
                Next
                Dim frmMSG_NOT_FOUND As New frm_Pub_MESSAGEBOX_TIMER(str_frmSearchBill_Msg_NO_BILL_PRESENT, Enum_MessageBox.MSG_ERROR)
                frmMSG_NOT_FOUND.ShowDialog()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("44323886" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the sort picker filled from GetDatatable_REDOSLIJED. On OK, the chosen SortIndex is
    ''' stored on the active list object and the sort is reapplied. On any other result nothing
    ''' changes.
    ''' </summary>
    Sub StartOption_REDOSLIJED()
        Try
            Dim frmPubOptions As New frm_Pub_LIST_SELECT_SORTBY
            frmPubOptions.SetData(GetDatatable_REDOSLIJED)
            frmPubOptions.ShowDialog()
            If frmPubOptions.DialogResult = Windows.Forms.DialogResult.OK Then
                Select Case enum_RacuniFiskListData
                    ' The cell value comes back as Object and is converted to the SortBy_Index
                    ' property's type. The value is one of 1 to 7 taken from the table built in
                    ' GetDatatable_REDOSLIJED.
                    Case Enum_Racuni_FiskalList_Data.NEPOTPISANI : Me.VarCurObj_ListaRacuna_Nepotpisani.SortBy_Index = frmPubOptions.sel_SortByRow.Cells("SortIndex").Value
                    Case Enum_Racuni_FiskalList_Data.PARAGON : Me.VarCurObj_ListaRacuna_ParagonRacuni.SortBy_Index = frmPubOptions.sel_SortByRow.Cells("SortIndex").Value
                    Case Enum_Racuni_FiskalList_Data.NAKNADNO_POTPISANI : Me.VarCurObj_ListaRacuna_NaknadnoPotpisani.SortBy_Index = frmPubOptions.sel_SortByRow.Cells("SortIndex").Value
                End Select
                Call Apply_SortByCurrentIndex()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("44323016" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the full bill for the active row. With no active row it returns quietly. It reads
    ''' rz_id_pk, loads the bill by that ID and shows the item form only when the lookup returns an
    ''' object, so a missing bill produces no dialog and no message.
    ''' </summary>
    Sub StartOption_DETALJI_RACUNA()
        Try
            If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub

            Dim tmpID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("rz_id_pk").Value)
            Dim obj_RacunStavka As cls_main_RACUN = var_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(tmpID)
            If obj_RacunStavka IsNot Nothing Then
                Dim frmPregledi_RACUN_Item As New frm_Pregledi_RACUN_Item
                frmPregledi_RACUN_Item.SetData(obj_RacunStavka)
                frmPregledi_RACUN_Item.ShowDialog()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("44323017" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the layout named by enum_RacuniListView and advances it. VIEW_1 applies MAIN_0,
    ''' VIEW_2 applies MAIN_2, VIEW_3 applies MAIN_3, VIEW_4 applies MAIN_4 and VIEW_5 applies
    ''' MAIN_5. Repeated calls cycle through the five layouts and wrap from VIEW_5 back to VIEW_1.
    ''' </summary>
    Sub StartOption_PRIKAZ()
        Try
            Select Case enum_RacuniListView
                Case Enum_Racuni_View_Index.VIEW_1 : Call mod_ultra_grid_racun_SetAppereance_BillList_MAIN_0(UltraGrid_Main) : enum_RacuniListView = Enum_Racuni_View_Index.VIEW_2
                Case Enum_Racuni_View_Index.VIEW_2 : Call mod_ultra_grid_racun_SetAppereance_BillList_MAIN_2(UltraGrid_Main) : enum_RacuniListView = Enum_Racuni_View_Index.VIEW_3
                Case Enum_Racuni_View_Index.VIEW_3 : Call mod_ultra_grid_racun_SetAppereance_BillList_MAIN_3(UltraGrid_Main) : enum_RacuniListView = Enum_Racuni_View_Index.VIEW_4
                Case Enum_Racuni_View_Index.VIEW_4 : Call mod_ultra_grid_racun_SetAppereance_BillList_MAIN_4(UltraGrid_Main) : enum_RacuniListView = Enum_Racuni_View_Index.VIEW_5
                Case Enum_Racuni_View_Index.VIEW_5 : Call mod_ultra_grid_racun_SetAppereance_BillList_MAIN_5(UltraGrid_Main) : enum_RacuniListView = Enum_Racuni_View_Index.VIEW_1
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("44323018" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Needs an active row before offering output, even though every branch outputs the whole list
    ''' object rather than that row. The empty-list case therefore never reaches the print chooser.
    ''' </summary>
    Sub StartOption_PRINT()
        Try
            If Me.UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub

            Dim frmPubPrintSelect As New frm_Pub_PRINT_SELECT
            frmPubPrintSelect.ShowDialog()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            ' The chooser's index picks the output: 1 POS, 2 A4, 3 PDF, 4 Excel, 5 email. The
            ' inner Select then picks the method for the active list kind. Any other index falls
            ' through with no output.
            Select Case frmPubPrintSelect.v_Selected_Index
                Case 1
                    Select Case enum_RacuniFiskListData
                        Case Enum_Racuni_FiskalList_Data.NEPOTPISANI : Call StartOption_RACUNI_NEPOTPISANI_PRINT_POS()
                        Case Enum_Racuni_FiskalList_Data.PARAGON : Call StartOption_RACUNI_PARAGON_PRINT_POS()
                        Case Enum_Racuni_FiskalList_Data.NAKNADNO_POTPISANI : Call StartOption_RACUNI_NAKNADNO_POTPISANI_PRINT_POS()
                    End Select

                Case 2
                    Select Case enum_RacuniFiskListData
                        Case Enum_Racuni_FiskalList_Data.NEPOTPISANI : Call StartOption_RACUNI_NEPOTPISANI_PRINT_A4()
                        Case Enum_Racuni_FiskalList_Data.PARAGON : Call StartOption_RACUNI_PARAGON_PRINT_A4()
                        Case Enum_Racuni_FiskalList_Data.NAKNADNO_POTPISANI : Call StartOption_RACUNI_NAKNADNO_POTPISANI_PRINT_A4()
                    End Select

                Case 3
                    Select Case enum_RacuniFiskListData
                        Case Enum_Racuni_FiskalList_Data.NEPOTPISANI : Call StartOption_RACUNI_NEPOTPISANI_CREATE_PDF()
                        Case Enum_Racuni_FiskalList_Data.PARAGON : Call StartOption_RACUNI_PARAGON_CREATE_PDF()
                        Case Enum_Racuni_FiskalList_Data.NAKNADNO_POTPISANI : Call StartOption_RACUNI_NAKNADNO_POTPISANI_CREATE_PDF()
                    End Select

                Case 4
                    Select Case enum_RacuniFiskListData
                        Case Enum_Racuni_FiskalList_Data.NEPOTPISANI : Call StartOption_RACUNI_NEPOTPISANI_CREATE_EXCEL()
                        Case Enum_Racuni_FiskalList_Data.PARAGON : Call StartOption_RACUNI_PARAGON_CREATE_EXCEL()
                        Case Enum_Racuni_FiskalList_Data.NAKNADNO_POTPISANI : Call StartOption_RACUNI_NAKNADNO_POTPISANI_CREATE_EXCEL()
                    End Select

                Case 5
                    Select Case enum_RacuniFiskListData
                        Case Enum_Racuni_FiskalList_Data.NEPOTPISANI : Call StartOption_RACUNI_NEPOTPISANI_EMAIL_SEND()
                        Case Enum_Racuni_FiskalList_Data.PARAGON : Call StartOption_RACUNI_PARAGON_EMAIL_SEND()
                        Case Enum_Racuni_FiskalList_Data.NAKNADNO_POTPISANI : Call StartOption_RACUNI_NAKNADNO_POTPISANI_EMAIL_SEND()
                    End Select
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("44323019" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region " RACUNI_NEPOTPISANI "
    ''' <summary>
    ''' Prints the list on the configured POS printer. The list total goes to the print form's
    ''' constructor, and the list object and print index go to SetPrintObjectAndIndex before the
    ''' dialog opens.
    ''' </summary>
    Sub StartOption_RACUNI_NEPOTPISANI_PRINT_POS()
        Try
            Dim frmPregPOS As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, VarCurObj_ListaRacuna_Nepotpisani.TOT_Total)
            frmPregPOS.SetPrintObjectAndIndex(VarCurObj_ListaRacuna_Nepotpisani, Enum_PrintIndex.PRINT_PREGLEDI_FISKALIZACIJA_NEPOTPISANI_RACUNI)
            frmPregPOS.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("44323070" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Sends the whole NEPOTPISANI list to the A4 print form with its print index and shows it
    ''' modally. Errors are only logged.
    ''' </summary>
    Sub StartOption_RACUNI_NEPOTPISANI_PRINT_A4()
        Try
            Dim frmPregA4 As New frm_Pub_PRINT_A4
            frmPregA4.StartPrint_A4_SetData(VarCurObj_ListaRacuna_Nepotpisani, Enum_PrintIndex.PRINT_PREGLEDI_FISKALIZACIJA_NEPOTPISANI_RACUNI)
            frmPregA4.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("44323071" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the PDF name from the trimmed v_PoslProstor, "_", the trimmed v_NapUredaj, the report
    ''' title and the date range. Example: "P1", "2" and the title give "P1_2 &lt;title&gt;
    ''' dd.MM.yyyy-dd.MM.yyyy". Unlike the POS and A4 paths, failures are shown to the user as well
    ''' as logged.
    ''' </summary>
    Sub StartOption_RACUNI_NEPOTPISANI_CREATE_PDF()
        Try
            Dim REPORT_NAME As String
            REPORT_NAME = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & _
                          varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & _
                          str_Report_Title_RACUNI_NEPOTPISANI & " " & _
                          VarCurObj_ListaRacuna_Nepotpisani.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & VarCurObj_ListaRacuna_Nepotpisani.Selected_Day_END.ToString("dd.MM.yyyy")

            ' Only the print index, the report name and the list object are passed. The grid is
            ' not, so the PDF does not depend on the current on-screen layout.
            Call mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_PREGLEDI_FISKALIZACIJA_NEPOTPISANI_RACUNI, _
                                               REPORT_NAME, _
                                               VarCurObj_ListaRacuna_Nepotpisani)
        Catch ex As Exception
            Dim frmMSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMSG.ShowDialog()
            mod_log_ErrorFileWrite("44323072" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same report name scheme as the PDF export. Here the grid is passed along with the
    ''' list object.
    ''' </summary>
    Sub StartOption_RACUNI_NEPOTPISANI_CREATE_EXCEL()
        Try
            Dim REPORT_NAME As String
            REPORT_NAME = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & _
                          varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & _
                          str_Report_Title_RACUNI_NEPOTPISANI & " " & _
                          VarCurObj_ListaRacuna_Nepotpisani.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & VarCurObj_ListaRacuna_Nepotpisani.Selected_Day_END.ToString("dd.MM.yyyy")

            Call mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_PREGLEDI_FISKALIZACIJA_NEPOTPISANI_RACUNI, _
                                              REPORT_NAME, _
                                              VarCurObj_ListaRacuna_Nepotpisani, _
                                              UltraGrid_Main)
        Catch ex As Exception
            Dim frmMSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMSG.ShowDialog()
            mod_log_ErrorFileWrite("44323073" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same name scheme and hands the list to the email helper. Any exception message is
    ''' shown in an error box before it is logged.
    ''' </summary>
    Sub StartOption_RACUNI_NEPOTPISANI_EMAIL_SEND()
        Try
            Dim REPORT_NAME As String
            REPORT_NAME = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & _
                          varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & _
                          str_Report_Title_RACUNI_NEPOTPISANI & " " & _
                          VarCurObj_ListaRacuna_Nepotpisani.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & VarCurObj_ListaRacuna_Nepotpisani.Selected_Day_END.ToString("dd.MM.yyyy")

            Call mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_PREGLEDI_FISKALIZACIJA_NEPOTPISANI_RACUNI, _
                                            REPORT_NAME, _
                                            VarCurObj_ListaRacuna_Nepotpisani)
        Catch ex As Exception
            Dim frmMSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMSG.ShowDialog()
            mod_log_ErrorFileWrite("44323074" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region " RACUNI_PARAGON "
    ''' <summary>
    ''' The PARAGON version of the POS print. It uses the PARAGON list's total and the PARAGON print
    ''' index, but the same POS printer config.
    ''' </summary>
    Sub StartOption_RACUNI_PARAGON_PRINT_POS()
        Try
            Dim frmPregPOS As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, VarCurObj_ListaRacuna_ParagonRacuni.TOT_Total)
            frmPregPOS.SetPrintObjectAndIndex(VarCurObj_ListaRacuna_ParagonRacuni, Enum_PrintIndex.PRINT_PREGLEDI_FISKALIZACIJA_PARAGON_RACUNI)
            frmPregPOS.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("44323075" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' A4 print of the PARAGON list. It differs from the NEPOTPISANI version only in the list field
    ''' and the print index.
    ''' </summary>
    Sub StartOption_RACUNI_PARAGON_PRINT_A4()
        Try
            Dim frmPregA4 As New frm_Pub_PRINT_A4
            frmPregA4.StartPrint_A4_SetData(VarCurObj_ListaRacuna_ParagonRacuni, Enum_PrintIndex.PRINT_PREGLEDI_FISKALIZACIJA_PARAGON_RACUNI)
            frmPregA4.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("44323076" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' PDF of the PARAGON list. The name uses the PARAGON report title and that list's own start
    ''' and end dates.
    ''' </summary>
    Sub StartOption_RACUNI_PARAGON_CREATE_PDF()
        Try
            Dim REPORT_NAME As String
            REPORT_NAME = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & _
                          varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & _
                          str_Report_Title_RACUNI_PARAGON & " " & _
                          VarCurObj_ListaRacuna_ParagonRacuni.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & VarCurObj_ListaRacuna_ParagonRacuni.Selected_Day_END.ToString("dd.MM.yyyy")

            Call mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_PREGLEDI_FISKALIZACIJA_PARAGON_RACUNI, _
                                          REPORT_NAME, _
                                          VarCurObj_ListaRacuna_ParagonRacuni)
        Catch ex As Exception
            Dim frmMSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMSG.ShowDialog()
            mod_log_ErrorFileWrite("44323077" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Excel export of the PARAGON list, also given the grid. Errors produce a message box and a
    ''' log entry.
    ''' </summary>
    Sub StartOption_RACUNI_PARAGON_CREATE_EXCEL()
        Try
            Dim REPORT_NAME As String
            REPORT_NAME = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & _
                          varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & _
                          str_Report_Title_RACUNI_PARAGON & " " & _
                          VarCurObj_ListaRacuna_ParagonRacuni.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & VarCurObj_ListaRacuna_ParagonRacuni.Selected_Day_END.ToString("dd.MM.yyyy")

            Call mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_PREGLEDI_FISKALIZACIJA_PARAGON_RACUNI, _
                                              REPORT_NAME, _
                                              VarCurObj_ListaRacuna_ParagonRacuni, _
                                              UltraGrid_Main)
        Catch ex As Exception
            Dim frmMSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMSG.ShowDialog()
            mod_log_ErrorFileWrite("44323078" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Emails the PARAGON list under the same report name scheme. Errors are shown and logged.
    ''' </summary>
    Sub StartOption_RACUNI_PARAGON_EMAIL_SEND()
        Try
            Dim REPORT_NAME As String
            REPORT_NAME = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & _
                          varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & _
                          str_Report_Title_RACUNI_PARAGON & " " & _
                          VarCurObj_ListaRacuna_ParagonRacuni.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & VarCurObj_ListaRacuna_ParagonRacuni.Selected_Day_END.ToString("dd.MM.yyyy")

            Call mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_PREGLEDI_FISKALIZACIJA_PARAGON_RACUNI, _
                                            REPORT_NAME, _
                                            VarCurObj_ListaRacuna_ParagonRacuni)
        Catch ex As Exception
            Dim frmMSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMSG.ShowDialog()
            mod_log_ErrorFileWrite("44323079" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region " RACUNI_NAKNADNO_POTPISANI "
    ''' <summary>
    ''' POS print of the NAKNADNO_POTPISANI list with that list's total and print index.
    ''' </summary>
    Sub StartOption_RACUNI_NAKNADNO_POTPISANI_PRINT_POS()
        Try
            Dim frmPregPOS As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, VarCurObj_ListaRacuna_NaknadnoPotpisani.TOT_Total)
            frmPregPOS.SetPrintObjectAndIndex(VarCurObj_ListaRacuna_NaknadnoPotpisani, Enum_PrintIndex.PRINT_PREGLEDI_FISKALIZACIJA_NAKNADNO_POTPISANI_RACUNI)
            frmPregPOS.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("44323080" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' A4 print of the NAKNADNO_POTPISANI list. Errors are only logged, with no message to the
    ''' user.
    ''' </summary>
    Sub StartOption_RACUNI_NAKNADNO_POTPISANI_PRINT_A4()
        Try
            Dim frmPregA4 As New frm_Pub_PRINT_A4
            frmPregA4.StartPrint_A4_SetData(VarCurObj_ListaRacuna_NaknadnoPotpisani, Enum_PrintIndex.PRINT_PREGLEDI_FISKALIZACIJA_NAKNADNO_POTPISANI_RACUNI)
            frmPregA4.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("44323081" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' PDF of the NAKNADNO_POTPISANI list. The file name ends with that list's date range in
    ''' dd.MM.yyyy form.
    ''' </summary>
    Sub StartOption_RACUNI_NAKNADNO_POTPISANI_CREATE_PDF()
        Try
            Dim REPORT_NAME As String
            REPORT_NAME = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & _
                          varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & _
                          str_Report_Title_RACUNI_NAKNADNO_POTPISANI & " " & _
                          VarCurObj_ListaRacuna_NaknadnoPotpisani.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & VarCurObj_ListaRacuna_NaknadnoPotpisani.Selected_Day_END.ToString("dd.MM.yyyy")

            Call mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_PREGLEDI_FISKALIZACIJA_NAKNADNO_POTPISANI_RACUNI, _
                                               REPORT_NAME, _
                                               VarCurObj_ListaRacuna_NaknadnoPotpisani)
        Catch ex As Exception
            Dim frmMSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMSG.ShowDialog()
            mod_log_ErrorFileWrite("44323082" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Excel export of the NAKNADNO_POTPISANI list, given the grid as well as the list object.
    ''' </summary>
    Sub StartOption_RACUNI_NAKNADNO_POTPISANI_CREATE_EXCEL()
        Try
            Dim REPORT_NAME As String
            REPORT_NAME = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & _
                          varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & _
                          str_Report_Title_RACUNI_NAKNADNO_POTPISANI & " " & _
                          VarCurObj_ListaRacuna_NaknadnoPotpisani.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & VarCurObj_ListaRacuna_NaknadnoPotpisani.Selected_Day_END.ToString("dd.MM.yyyy")

            Call mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_PREGLEDI_FISKALIZACIJA_NAKNADNO_POTPISANI_RACUNI, _
                                              REPORT_NAME, _
                                              VarCurObj_ListaRacuna_NaknadnoPotpisani, _
                                              UltraGrid_Main)
        Catch ex As Exception
            Dim frmMSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMSG.ShowDialog()
            mod_log_ErrorFileWrite("44323083" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Emails the NAKNADNO_POTPISANI list. Like the other export paths, a failure shows the
    ''' exception message in an error box before it is logged.
    ''' </summary>
    Sub StartOption_RACUNI_NAKNADNO_POTPISANI_EMAIL_SEND()
        Try
            Dim REPORT_NAME As String
            REPORT_NAME = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & _
                          varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & _
                          str_Report_Title_RACUNI_NAKNADNO_POTPISANI & " " & _
                          VarCurObj_ListaRacuna_NaknadnoPotpisani.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & VarCurObj_ListaRacuna_NaknadnoPotpisani.Selected_Day_END.ToString("dd.MM.yyyy")

            Call mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_PREGLEDI_FISKALIZACIJA_NAKNADNO_POTPISANI_RACUNI, _
                                            REPORT_NAME, _
                                            VarCurObj_ListaRacuna_NaknadnoPotpisani)
        Catch ex As Exception
            Dim frmMSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMSG.ShowDialog()
            mod_log_ErrorFileWrite("44323084" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Class
