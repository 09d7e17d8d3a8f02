' Shows a list of izdatnica documents from a cls_sklad_IZDATNICA_List in an Infragistics grid,
' with the row count, the period and four money totals, and runs actions on the list or its active
' row. The constructor styles and lays out the form, and the caller must then call SetData, which
' binds CurObj.IzdatnicaDView to the grid, applies sort index 1, fills the labels and selects a
' row. Function keys and the bottom buttons both lead to the same StartOption_* methods. Those
' methods read CurObj and the active row, so SetData has to run first. Apply_SortByCurrentIndex
' keeps the view's sort, the sort label and CurObj's sort fields in step. The edit action closes
' the form with Retry, and the auto-correction action reloads CurObj and calls SetData again.
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Skladiste_IZDATNICA_List

    ''' <summary>
    ''' The list object bound to the grid. SetData assigns it, auto-correction replaces it with a
    ''' freshly loaded list, and the print, PDF, Excel and e-mail routines receive it whole.
    ''' </summary>
    Public CurObj As cls_sklad_IZDATNICA_List
    ''' <summary>
    ''' Sort selector read by Apply_SortByCurrentIndex: 1 sorts by iz_broj, 2 by iz_datum, 3 by
    ''' mo_oznaka and 4 by count_ukupno. Any other value leaves the current sort and label
    ''' unchanged.
    ''' </summary>
    Public var_CurrentSortByIndex As Integer


#Region "Form Events"
    ''' <summary>
    ''' Styling and static texts are applied here, before any data exists. Data arrives later
    ''' through SetData. Any exception is only logged, so the form can still open partly styled.
    ''' </summary>
    Public Sub New()

        Try
            ' This call is required by the designer.
            InitializeComponent()

            'LOAD GUI
            Display_GUI()
            SetAllStaticStrings()

            ' The configuration flag decides whether the form has a fixed single border or no
            ' border at all.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If
            ' The resize handler is called directly so the six bottom buttons get their widths and
            ' positions at least once, even if the panel never raises Resize before the form is
            ' shown. The handler does not use its arguments, so Nothing is passed.
            Panel_Bottom_Buttons_Resize(Nothing, Nothing)
        Catch ex As Exception
            mod_log_ErrorFileWrite("340058000" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Keyboard equivalents of the bottom buttons: F2 sort, F6 edit, F7 print, F12 auto-correction
    ''' and Enter detail view. Escape sets DialogResult to Cancel, which closes the form when it is
    ''' shown modally. Any other key is ignored.
    ''' </summary>
    Private Sub frm_Skladiste_Lista_Izdatnice_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                StartOption_IZDATNICA_REDOSLIJED()
            ElseIf e.KeyCode = Keys.F6 Then
                StartOption_IZDATNICA_ISPRAVAK()
            ElseIf e.KeyCode = Keys.F7 Then
                StartOption_IZDATNICA_TISAK()
            ElseIf e.KeyCode = Keys.F12 Then
                StartOption_AUTO_KOREKCIJA()
            ElseIf e.KeyCode = Keys.Enter Then
                StartOption_IZDATNICA_PREGLED_PODATAKA()
            ElseIf e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("340058001" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region


#Region "Form Functions"
    ''' <summary>
    ''' Copies the shared text variables into the caption, the headline, the two F-key hint labels,
    ''' the four static total captions and the five action buttons. The captions lbl_Stat1 to
    ''' lbl_Stat4 pair with the value labels that SetData fills.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frm_Sklad_List_PrimOtpisIzdat_Izdatnice_MainLabel
            lbl_main.Text = frm_Sklad_List_PrimOtpisIzdat_Izdatnice_MainLabel
            lab_F_options_1.Text = frm_Sklad_List_PrimOtpisIzdat_Izdatnice_Foption_1
            lab_F_options_2.Text = frm_Sklad_List_PrimOtpisIzdat_Izdatnice_Foption_2

            lbl_Stat1.Text = str_PT_OSNOVICA
            lbl_Stat2.Text = str_PT_PDV
            lbl_Stat3.Text = str_PT_UKUPNO
            lbl_Stat4.Text = str_PT_POVRATNA_NAKNADA

            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            UltraButton_Ispravak.Text = str_Btn_IZMJENA
            UltraButton_Tisak.Text = str_Btn_ISPIS
            UltraButton_Auto_Korekcija.Text = str_Btn_AUTO_KOREKCIJA
            UltraButton_PregledPodataka.Text = str_Btn_DETALJNI_PRIKAZ
        Catch ex As Exception
            mod_log_ErrorFileWrite("340058002" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the list to the grid and refreshes every dependent label. Because the sort is reset to
    ''' index 1 on every call, a reload after auto-correction also returns the list to order by
    ''' iz_broj.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_sklad_IZDATNICA_List)
        Try
            CurObj = InObj
            UltraGrid_Main.DataSource = CurObj.IzdatnicaDView

            ' 1 - BROJU;  2 - DATUMU;  3 - LOKACIJI;   4 - IZNOSU;
            var_CurrentSortByIndex = 1
            ' Applying the sort before the count and before the row selection makes the selection
            ' follow the new order.
            Apply_SortByCurrentIndex()

            ' The count is read from the DataView, so it reflects the rows the view exposes.
            ' Sorting does not change it.
            lbl_nr.Text = frm_Sklad_List_PrimOtpisIzdat_Izdatnica_NrOf_Static & " " & CurObj.IzdatnicaDView.Count

            ' When IsAll is False the label shows DateStart and DateEnd in dd.MM.yyyy form.
            ' Otherwise it shows the all-documents text and the dates are not displayed.
            If CurObj.IsAll = False Then
                lbl_TimeInterval.Text = str_frmPrintA4_lbl_PERIOD & " " & CurObj.DateStart.ToString("dd.MM.yyyy") & " - " & CurObj.DateEnd.ToString("dd.MM.yyyy")
            Else
                lbl_TimeInterval.Text = str_SVI_DOKUMENTI
            End If

            ' The "####,##0.00" format always prints two decimals and a leading zero, with group
            ' and decimal separators taken from the current culture. Under an invariant culture,
            ' 1234.5 gives "1,234.50" and 0 gives "0.00".
            lbl_povratna_naknada.Text = CurObj.count_POVRATNA_NAKNADA.ToString("####,##0.00")
            lbl_IznosBezPDV.Text = CurObj.count_OSNOVICA.ToString("####,##0.00")
            lbl_PDV.Text = CurObj.count_PDV.ToString("####,##0.00")
            lbl_TOTAL.Text = CurObj.count_UKUPNO.ToString("####,##0.00")

            ' This runs last, after the grid has been bound and sorted.
            mod_ultra_grid_SelectRow_Last(UltraGrid_Main)

        Catch ex As Exception
            mod_log_ErrorFileWrite("340058003" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared skin helpers to the form, labels, grid and buttons. It then picks one of
    ''' two layouts according to the licensed program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            'FORM
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'LABELS
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_TimeInterval)

            SET_GUI_FORMS_LABEL_COUNT(lbl_nr)
            SET_GUI_FORMS_LABEL_COUNT(lbl_SortByDescription)

            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat4)

            SET_GUI_FORMS_LABEL_MAIN(lbl_povratna_naknada)
            SET_GUI_FORMS_LABEL_MAIN(lbl_IznosBezPDV)
            SET_GUI_FORMS_LABEL_MAIN(lbl_PDV)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            'ULTRA GRID
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            'BUTTONS
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Ispravak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Auto_Korekcija)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PregledPodataka)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            'DOWN PANEL --> ONLY_fiksni
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' For the PC program type the grid fills the form, both button panels and all ten
                ' buttons are hidden, and only the F-key hint labels remain as guidance. The
                ' keyboard handler still works in this layout.
                UltraGrid_Main.Dock = DockStyle.Fill
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False

                UltraButton_Redoslijed.Visible = False
                UltraButton_Ispravak.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_Auto_Korekcija.Visible = False
                UltraButton_PregledPodataka.Visible = False
                UltraButton_Cancel.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
            Else
                ' In every other program type the touch buttons are shown and the F-key hints are
                ' hidden.
                UltraButton_Redoslijed.Visible = True
                UltraButton_Ispravak.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_Auto_Korekcija.Visible = True
                UltraButton_PregledPodataka.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False

            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("340058004" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the panel height into four buttons separated by var_RazmakIzmedjuBotuna and stacks
    ''' them from the top. With a height of 400 and a gap of 5 the calculation is (400 - 15) / 4 =
    ''' 96.25, giving buttons 96 high at Y = 0, 101, 202 and 303.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim BrojPolja As Integer = 4
            Dim varLocalHeight As Integer = Panel_Buttons_UpDown.Height
            ' The / operator yields a Double, and CInt rounds it to the nearest integer with ties
            ' going to even. For example, 96.5 becomes 96.
            Dim varLocalSingleButtonHeight As Integer = CInt((varLocalHeight - (BrojPolja - 1) * var_RazmakIzmedjuBotuna) / BrojPolja)

            UltraButton_page_up.Height = varLocalSingleButtonHeight

            UltraButton_up.Height = varLocalSingleButtonHeight

            UltraButton_down.Height = varLocalSingleButtonHeight

            UltraButton_page_down.Height = varLocalSingleButtonHeight

            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, varLocalSingleButtonHeight + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, (2 * varLocalSingleButtonHeight) + (2 * var_RazmakIzmedjuBotuna))
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, (3 * varLocalSingleButtonHeight) + (3 * var_RazmakIzmedjuBotuna))

            ' The last button is stretched to the panel's bottom edge to absorb rounding. In the
            ' example above, page_down becomes 400 - 303 = 97 high.
            UltraButton_page_down.Height = varLocalHeight - UltraButton_page_down.Location.Y
        Catch ex As Exception
            mod_log_ErrorFileWrite("340058005" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the panel width into six equal buttons separated by var_RazmakIzmedjuBotuna. With a
    ''' width of 600 and a gap of 5 the calculation is (600 - 25) / 6 = 95.83, which rounds to 96,
    ''' placing the buttons at X = 0, 101, 202, 303, 404 and 505.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            'RACUNANJE pozicija sljedeceg SELECT panela
            'racunanje broja polja u gornjem redu
            Dim BrojPolja As Integer = 6
            Dim varLocalWidth As Integer = Panel_Bottom_Buttons.Width
            Dim varLocalSingleButtonWidth As Integer = CInt((varLocalWidth - (BrojPolja - 1) * var_RazmakIzmedjuBotuna) / BrojPolja)


            UltraButton_Redoslijed.Width = varLocalSingleButtonWidth
            UltraButton_Ispravak.Width = varLocalSingleButtonWidth
            UltraButton_PregledPodataka.Width = varLocalSingleButtonWidth
            UltraButton_Tisak.Width = varLocalSingleButtonWidth
            UltraButton_Auto_Korekcija.Width = varLocalSingleButtonWidth
            UltraButton_Cancel.Width = varLocalSingleButtonWidth

            ' The on-screen order comes from these X positions, not from the width assignments
            ' above: Redoslijed, Ispravak, PregledPodataka, Auto_Korekcija, Tisak, then Cancel.
            UltraButton_Redoslijed.Location = New Point(0, UltraButton_Redoslijed.Location.Y)
            UltraButton_Ispravak.Location = New Point(varLocalSingleButtonWidth + var_RazmakIzmedjuBotuna, UltraButton_Ispravak.Location.Y)
            UltraButton_PregledPodataka.Location = New Point(2 * varLocalSingleButtonWidth + 2 * var_RazmakIzmedjuBotuna, UltraButton_PregledPodataka.Location.Y)
            UltraButton_Auto_Korekcija.Location = New Point(3 * varLocalSingleButtonWidth + 3 * var_RazmakIzmedjuBotuna, UltraButton_Auto_Korekcija.Location.Y)
            UltraButton_Tisak.Location = New Point(4 * varLocalSingleButtonWidth + 4 * var_RazmakIzmedjuBotuna, UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point(5 * varLocalSingleButtonWidth + 5 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)

            ' Cancel takes whatever width is left so the row ends exactly at the panel edge. In
            ' the example above that is 600 - 505 = 95.
            UltraButton_Cancel.Width = varLocalWidth - UltraButton_Cancel.Location.X
        Catch ex As Exception
            mod_log_ErrorFileWrite("340058006" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Turns var_CurrentSortByIndex into a DataView sort expression. Each expression names a single
    ''' column with no direction, so every order is ascending. The same index and description are
    ''' also written into CurObj, so the object later handed to printing and exports carries the
    ''' order the user sees.
    ''' </summary>
    Public Sub Apply_SortByCurrentIndex()
        Try
            ' Only the values 1 to 4 are handled. Any other value leaves the view, the label and
            ' CurObj as they were.
            Select Case var_CurrentSortByIndex
                Case 1
                    'SortBy     --> BROJ +
                    CurObj.IzdatnicaDView.Sort = "iz_broj"
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_BROJ
                    CurObj.SortBy_Index = 1
                    CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_BROJ
                Case 2
                    'SortBy     --> DATUM + 
                    CurObj.IzdatnicaDView.Sort = "iz_datum"
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_DATUM
                    CurObj.SortBy_Index = 2
                    CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_DATUM
                Case 3
                    'SortBy     --> LOKACIJI +
                    CurObj.IzdatnicaDView.Sort = "mo_oznaka"
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_LOKACIJA
                    CurObj.SortBy_Index = 3
                    CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_LOKACIJA
                Case 4
                    'SortBy     --> IZNOS +
                    CurObj.IzdatnicaDView.Sort = "count_ukupno"
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_IZNOS
                    CurObj.SortBy_Index = 4
                    CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_IZNOS
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("340058007" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region


#Region "GRID FUNCTIONS"
    ''' <summary>
    ''' Keeps selection in step with activation, so the row moved to by keys or navigation buttons
    ''' is also highlighted as selected.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("340058008" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid builds its layout for the bound data. Every column is first hidden and
    ''' made read-only, and then only the nine listed columns are given a header, format, width and
    ''' alignment, with the last argument counting up from 0 to 8 in the order written. Columns that
    ''' are not listed, such as iz_id_pk, stay hidden but remain in each row, which is why the
    ''' actions can read iz_id_pk from the active row.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' The grid font size comes from configuration instead of the skin.
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_SKLADISTE_DOKUMENTI

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "iz_broj", str_GridHeader_BROJ, "", 50, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "iz_datum", str_GridHeader_DATUM, "dd.MM.yyyy", 70, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "iz_opis", str_GridHeader_OPIS, "", 110, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "mo_oznaka", str_GridHeader_UD_LOKACIJA, "", 110, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "iz_napomena", str_GridHeader_NAPOMENA, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "count_pov_nak", str_GridHeader_POV_NAK, "N2", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "count_osnovica", str_GridHeader_OSNOVICA, "N2", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "count_pdv", str_GridHeader_PDV, "N2", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "count_ukupno", str_GridHeader_UKUPNO, "N2", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)

        Catch ex As Exception
            mod_log_ErrorFileWrite("340058009" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' All four navigation buttons share this handler, and the button's Name is passed on to decide
    ''' the movement. Renaming one of these controls would change what is passed.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_up.Click, UltraButton_page_down.Click
        Try
            Dim varBtnSender As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, varBtnSender.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("340058010" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches by control Name to the same actions the keyboard handler uses. A name that
    ''' matches no case does nothing, so the strings here must stay equal to the designer names.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Redoslijed.Click, UltraButton_Ispravak.Click, UltraButton_PregledPodataka.Click, UltraButton_Auto_Korekcija.Click, UltraButton_Tisak.Click, UltraButton_Cancel.Click
        Try
            Dim varBtnSender As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case varBtnSender.Name
                Case "UltraButton_Redoslijed"
                    StartOption_IZDATNICA_REDOSLIJED()
                Case "UltraButton_Ispravak"
                    StartOption_IZDATNICA_ISPRAVAK()
                Case "UltraButton_PregledPodataka"
                    StartOption_IZDATNICA_PREGLED_PODATAKA()
                Case "UltraButton_Auto_Korekcija"
                    StartOption_AUTO_KOREKCIJA()
                Case "UltraButton_Tisak"
                    StartOption_IZDATNICA_TISAK()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("340058011" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Button ACTIONS"
    ''' <summary>
    ''' Opens the shared sort picker with the available orders. On OK it takes the SortIndex cell of
    ''' the chosen row as the new index, which only has an effect when it is 1 to 4.
    ''' </summary>
    Public Sub StartOption_IZDATNICA_REDOSLIJED()
        Try
            Dim frmPopUp = New frm_Pub_LIST_SELECT_SORTBY
            frmPopUp.SetData(mod_datatables_get_ORDER_IZDATNICE())
            frmPopUp.ShowDialog()

            ' Cancelling the picker keeps the current order.
            If frmPopUp.DialogResult = Windows.Forms.DialogResult.OK Then
                'promjeni redoslijed
                var_CurrentSortByIndex = CType(frmPopUp.sel_SortByRow.Cells("SortIndex").Value, Integer)
                Apply_SortByCurrentIndex()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("340058012" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then asks the database to put the active document into write mode. On
    ''' success it logs the activity and closes this list with DialogResult Retry, with write mode
    ''' already set for the caller. Nothing happens when no row is active.
    ''' </summary>
    Public Sub StartOption_IZDATNICA_ISPRAVAK()
        Try
            If UltraGrid_Main.ActiveRow Is Nothing Then
                Exit Sub
            End If

            Dim frm_PopUp_MsgBox = New frm_Pub_MESSAGEBOX(frm_Sklad_List_PrimOtpisIzdat_Izdatnica_MsgBox_ISPRAVAK, Enum_MessageBox.MSG_QUESTION)
            frm_PopUp_MsgBox.ShowDialog()
            ' Repaints the list and processes pending messages so the closed question box does not
            ' stay drawn during the database call that follows.
            Me.Refresh()
            Application.DoEvents()

            If frm_PopUp_MsgBox.DialogResult <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            'SET WRITE MODE
            Dim varLocalActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow = UltraGrid_Main.ActiveRow
            ' The id comes from the hidden iz_id_pk column, and the number is only used in the
            ' activity log text.
            Dim varIZDATNICA_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(varLocalActiveRow.Cells("iz_id_pk").Value)
            Dim varIZDATNICA_BROJ As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(varLocalActiveRow.Cells("iz_broj").Value)

            'setiraj IZDATNICA u BAZI
            Dim varReturnValue As Integer = var_DatabaseObject.DBase_Skladiste_Set_IZDATNICA_WRITE_MODE(varIZDATNICA_ID)

            ' Only a return value of 1 counts as success. Any other value shows an error box and
            ' leaves the form open, with the list unchanged.
            If varReturnValue = 1 Then
                'IZMJENA IZDATNICE AKTIVNOST KONOBARA
                mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.SKLAD_IZDATNICA_IZMJENA, str_ActLog_IZMJENA_IZDATNICE, str_PT_IZDATNICA & " " & varIZDATNICA_BROJ & ".")

                Me.DialogResult = Windows.Forms.DialogResult.Retry
            Else
                'GET WRITE MODE - UNSUCCESSFULL
                Dim frmPopUp_MessageBox = New frm_Pub_MESSAGEBOX(frm_Sklad_List_PrimOtpisIzdat_Izdatnica_MsgBox_IZMJENA_NOT_OK, Enum_MessageBox.MSG_ERROR)
                frmPopUp_MessageBox.ShowDialog()

            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("340058013" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, loads the full document for the active row and runs the auto-correction
    ''' inside a progress dialog. It shows the result for approval and, on OK, reloads the whole
    ''' list for the same period. Unlike most handlers here, its catch block also shows the
    ''' exception message to the user.
    ''' </summary>
    Public Sub StartOption_AUTO_KOREKCIJA()
        Try
            If UltraGrid_Main.ActiveRow Is Nothing Then
                Exit Sub
            End If

            'message box --> ASK
            Dim frm_PopUp_MsgBox = New frm_Pub_MESSAGEBOX(frm_Sklad_List_PrimOtpisIzdat_Izdatnica_MsgBox_AUTOKOREKCIJA_ASK, Enum_MessageBox.MSG_QUESTION)
            frm_PopUp_MsgBox.ShowDialog()


            If frm_PopUp_MsgBox.DialogResult = Windows.Forms.DialogResult.OK Then
                'READ row
                Dim varLocalActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow = UltraGrid_Main.ActiveRow
                Dim varIZDATNICA_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(varLocalActiveRow.Cells("iz_id_pk").Value)

                'ucitaj ojekt IZDATNICA
                Dim ObjIZDATNICA As cls_sklad_IZDATNICA_Item = var_DatabaseObject.DBase_Skladiste_Get_IZDATNICA_BY_ID(varIZDATNICA_ID)

                ' The loaded item is passed to the progress dialog through ArgumentObj_1. When the
                ' dialog closes, an empty Var_ErrorDescription is treated as success and ResObj is
                ' read as the auto-correction result. Otherwise the description is shown as an
                ' error.
                Dim varWaitObj = New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.AUTO_KOREKCIJA_IZDATNICA, var_DatabaseObject, frm_Sklad_List_PrimOtpisIzdat_Izdatnica_WaitMsg_AUTO_KOREKCIJA)
                varWaitObj.ArgumentObj_1 = ObjIZDATNICA
                varWaitObj.ShowDialog()

                If varWaitObj.Var_ErrorDescription = "" Then
                    'UCITAJ DOKUMENT - IZDATNICA POMOCNI LISTA
                    Dim varDocument As cls_sklad_IZDATNICA_AutoKorekcija_Item = varWaitObj.ResObj

                    'otvori prikaz auto korekcije u listi
                    Dim frmAutoKorekcija = New frm_Skladiste_IZDATNICA_AutoKorekcija_Item
                    frmAutoKorekcija.SetData(varDocument)
                    frmAutoKorekcija.ShowDialog()

                    ' The list is reloaded with the old DateStart, DateEnd and IsAll and rebound
                    ' through SetData, which resets the order to iz_broj and selects a row. Only
                    ' then is the corrected document selected again by its id, so this selection
                    ' replaces the one SetData made.
                    If frmAutoKorekcija.DialogResult = Windows.Forms.DialogResult.OK Then
                        'ucitaj listu dokumenata
                        CurObj = var_DatabaseObject.DBase_Skladiste_Get_LISTA_IZDATNICA(CurObj.DateStart, CurObj.DateEnd, CurObj.IsAll)
                        SetData(CurObj)

                        'selektiraj zapis
                        mod_ultra_grid_SelectRow(UltraGrid_Main, "iz_id_pk", CStr(varIZDATNICA_ID))

                        Dim frmPopUp1 = New frm_Pub_MESSAGEBOX(frm_Sklad_List_PrimOtpisIzdat_Izdatnica_MsgBox_AUTOKOREKCIJA_OK, Enum_MessageBox.MSG_INFO)
                        frmPopUp1.ShowDialog()
                    End If

                Else
                    'citanje nije uspjelo
                    Dim frmPopUp_MessageBox = New frm_Pub_MESSAGEBOX(varWaitObj.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                    frmPopUp_MessageBox.ShowDialog()
                End If
            End If

        Catch ex As Exception
            Dim frmPopUp_MessageBox = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmPopUp_MessageBox.ShowDialog()
            mod_log_ErrorFileWrite("332787714" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the active document in read-only view mode with the exit message that reports no
    ''' changes being saved. The dialog's result is not checked and the list is not reloaded.
    ''' Nothing happens when no row is active.
    ''' </summary>
    Public Sub StartOption_IZDATNICA_PREGLED_PODATAKA()
        Try
            If UltraGrid_Main.ActiveRow Is Nothing Then
                Exit Sub
            End If

            'READ row
            Dim varLocalActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow = UltraGrid_Main.ActiveRow
            Dim varIZDATNICA_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(varLocalActiveRow.Cells("iz_id_pk").Value)

            'ucitaj ojekt IZDATNICA
            Dim varIZDATNICA As cls_sklad_IZDATNICA_Item = var_DatabaseObject.DBase_Skladiste_Get_IZDATNICA_BY_ID(varIZDATNICA_ID)

            Dim frmPopUp = New frm_Skladiste_IZDATNICA_Item
            frmPopUp.enum_FormMode = Enum_DialogMode.VIEW_READONLY
            frmPopUp.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_BEZ_SNIMANJA_PROMJENA

            frmPopUp.SetIzdatnica(varIZDATNICA)
            frmPopUp.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("340058014" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick an output from the print selector. The values 1 to 5 map to POS print, A4
    ''' print, PDF, Excel and e-mail, and any other value does nothing.
    ''' </summary>
    Public Sub StartOption_IZDATNICA_TISAK()
        Try
            Dim frmPopUP = New frm_Pub_PRINT_SELECT
            frmPopUP.ShowDialog()
            Me.Refresh()
            Application.DoEvents()

            Select Case frmPopUP.v_Selected_Index
                Case 1
                    StartOption_LISTA_IZDATNICA_PRINT_POS()
                Case 2
                    StartOption_LISTA_IZDATNICA_PRINT_A4()
                Case 3
                    StartOption_LISTA_IZDATNICA_CREATE_PDF()
                Case 4
                    StartOption_LISTA_IZDATNICA_CREATE_EXCEL()
                Case 5
                    StartOption_LISTA_IZDATNICA_EMAIL_SEND()
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("340058015" & vbCrLf & ex.ToString)
        End Try
    End Sub

#Region "IZDATNICA LISTA BUTTONS"
    ''' <summary>
    ''' Sends the whole list, not the active row, to the configured POS printer dialog under the
    ''' izdatnica list print index.
    ''' </summary>
    Public Sub StartOption_LISTA_IZDATNICA_PRINT_POS()
        Try
            Dim frmPopUP = New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
            frmPopUP.SetPrintObjectAndIndex(CurObj, Enum_PrintIndex.PRINT_SKLADISTE_LISTA_IZDATNICA)
            frmPopUP.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("340058016" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same list and print index as the POS variant, but through the A4 print dialog.
    ''' </summary>
    Public Sub StartOption_LISTA_IZDATNICA_PRINT_A4()
        Try
            Dim frmPopUP = New frm_Pub_PRINT_A4
            frmPopUP.StartPrint_A4_SetData(CurObj, Enum_PrintIndex.PRINT_SKLADISTE_LISTA_IZDATNICA)
            frmPopUP.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("340058017" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The file name is built from the trimmed v_PoslProstor and v_NapUredaj joined by "_", then
    ''' the report title and the period as dd.MM.yyyy-dd.MM.yyyy. The dates are taken from CurObj
    ''' even when IsAll is True. Errors are both shown and logged.
    ''' </summary>
    Public Sub StartOption_LISTA_IZDATNICA_CREATE_PDF()
        Try
            Dim varReportNameGenerated As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_LISTA_IZDATNICE & " " & CurObj.DateStart.ToString("dd.MM.yyyy") & "-" & CurObj.DateEnd.ToString("dd.MM.yyyy")
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_SKLADISTE_LISTA_IZDATNICA, varReportNameGenerated, CurObj)

        Catch ex As Exception
            Dim frmPopUp As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmPopUp.ShowDialog()
            mod_log_ErrorFileWrite("340058018" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same name pattern as the PDF export, but also passes UltraGrid_Main along with
    ''' CurObj to the Excel routine.
    ''' </summary>
    Public Sub StartOption_LISTA_IZDATNICA_CREATE_EXCEL()
        Try
            Dim varReportNameGenerated As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_LISTA_IZDATNICE & " " & CurObj.DateStart.ToString("dd.MM.yyyy") & "-" & CurObj.DateEnd.ToString("dd.MM.yyyy")
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_SKLADISTE_LISTA_IZDATNICA, varReportNameGenerated, CurObj, UltraGrid_Main)
        Catch ex As Exception
            Dim frmPopUp As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmPopUp.ShowDialog()
            mod_log_ErrorFileWrite("340058019" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same name pattern and list object as the PDF export and hands them to the e-mail
    ''' routine. Errors are shown to the user and logged.
    ''' </summary>
    Public Sub StartOption_LISTA_IZDATNICA_EMAIL_SEND()
        Try
            Dim varReportNameGenerated As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_LISTA_IZDATNICE & " " & CurObj.DateStart.ToString("dd.MM.yyyy") & "-" & CurObj.DateEnd.ToString("dd.MM.yyyy")
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_SKLADISTE_LISTA_IZDATNICA, varReportNameGenerated, CurObj)
        Catch ex As Exception
            Dim frmPopUp As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmPopUp.ShowDialog()
            mod_log_ErrorFileWrite("340058020" & vbCrLf & ex.ToString)
        End Try
    End Sub
#End Region


#End Region
End Class
