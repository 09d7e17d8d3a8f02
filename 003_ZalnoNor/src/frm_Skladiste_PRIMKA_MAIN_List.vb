' Shows a list of stock receiving documents in an Infragistics grid, with supplier, base, VAT,
' refund and total columns, plus several rows of totals underneath, and routes F-keys and
' on-screen buttons to one shared set of action methods. A caller constructs the form, which
' styles its controls and lays out the bottom buttons, then must call SetData with a
' cls_sklad_PRIMKA_MAIN_List before showing it. SetData binds the grid to that object's
' PrimkeDView and fills every data label. CurObj is the state the later actions share: sorting
' rewrites its view's Sort and SortBy fields, and the print, PDF, Excel and e-mail paths each
' receive it whole. Starting a correction ends the dialog with Retry, and Escape or Cancel end it
' with Cancel.
Imports System.Math
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Skladiste_PRIMKA_MAIN_List
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    ' VARIABLES 
    '********************************************************************************************************************************************
    Public CurObj As cls_sklad_PRIMKA_MAIN_List
    ''' <summary>
    ''' Current sort key, valid from 1 to 6, matching the cases in Apply_SortByCurrentIndex. SetData
    ''' resets it to 1 and the sort-order picker overwrites it from the chosen row's SortIndex cell.
    ''' Any other value matches no case, so the view keeps its previous sort and the description
    ''' label is not changed.
    ''' </summary>
    Public var_CurrentSortByIndex As Integer

    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    ' INITIALIZE FORM
    '
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    Public Sub New()
        '*************************************
        Try
            InitializeComponent()
            '*******************************************
            ' Initialize form
            ' Set GUI and static strings
            Display_GUI()
            ' Styling runs first and captions second, and both only touch controls built by
            ' InitializeComponent, so they must come after it. Labels that depend on data, such as
            ' the count, period, supplier and totals, stay empty until SetData fills them.
            SetAllStaticStrings()
            '
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                ' With the toolbar option on, the form keeps a fixed single border, so it can be
                ' moved but not resized by its frame.
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                ' Without the toolbar option the form has no border or title bar at all, so the
                ' user leaves it only through Escape or the Cancel button.
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If
            '*******************************************
            ' Calculate Buttons positions
            Panel_Bottom_Buttons_Resize(Nothing, Nothing)
            '*******************************************
            '
        Catch ex As Exception
            ' Any failure while building the form is only logged with this code. The caller still
            ' receives the form, possibly only partly styled. The bottom-button layout is run
            ' directly above, passing Nothing, because that handler ignores its arguments. The
            ' up/down panel has no such direct call and is laid out only when its own Resize event
            ' fires.
            mod_log_ErrorFileWrite("340056000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    ' HANDLE FORM EVENTS
    '
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    ' FORM KEY_DOWN
    ' 

    Private Sub frm_Skladiste_Lista_Primke_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Each recognised key calls the same method that the matching bottom button calls, so the
        ' keyboard path on PC builds and the touch path on other builds behave alike. Any key not
        ' tested here is ignored.
        Try
            '**************************************************************************
            '
            ' IF F2 = redoslijed
            '
            '**************************************************************************
            If e.KeyCode = Windows.Forms.Keys.F2 Then
                ' F2 opens the sort-order picker. The grid is re-sorted only if the picker returns
                ' OK.
                StartOption_PRIMKE_REDOSLIJED()
                '**************************************************************************
                '
                ' IF F4 = PRETRAGA PO BROJU
                '
                '**************************************************************************
            ElseIf e.KeyCode = Windows.Forms.Keys.F4 Then
                ' F4 asks for a document number and moves the active row to the first match. The
                ' form stays open either way.
                StartOption_PRIMKE_PRETRAGA_PO_BROJU()
                '**************************************************************************
                '
                ' IF F6 = ISPRAVAK DOKUMENTA
                '
                '**************************************************************************
            ElseIf e.KeyCode = Windows.Forms.Keys.F6 Then
                ' F6 asks for confirmation and may close this form with Retry once the active
                ' document has been switched to write mode.
                StartOption_PRIMKE_ISPRAVAK()
                '**************************************************************************
                '
                ' IF F7 = TISAK DOKUMENTA
                '
                '**************************************************************************
            ElseIf e.KeyCode = Windows.Forms.Keys.F7 Then
                ' F7 opens the output chooser for the whole list, not just for the active row.
                StartOption_PRIMKE_TISAK()
                '**************************************************************************
                '
                ' IF ENTER = PREGLED PODATAKA (detaljni prikaz)
                '
                '**************************************************************************
            ElseIf e.KeyCode = Windows.Forms.Keys.Enter Then
                ' Enter opens the active document read-only. With no active row, for example on an
                ' empty list, nothing happens.
                StartOption_PRIMKE_PREGLED_PODATAKA()
            ElseIf e.KeyCode = Windows.Forms.Keys.Escape Then
                ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                ' Cancel to the code that opened it.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            ' Errors from any action started by a key are caught here as well, unless the action
            ' method catches them first, as every action method in this form does.
            mod_log_ErrorFileWrite("340056001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    ' SET ALL STATIC STRINGS
    '
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    Public Sub SetAllStaticStrings()
        Try
            '*******************************************************************************************
            '*******************************************************************************************
            ' SET LABELS
            Me.Text = frm_Sklad_List_PrimOtpisIzdat_Primka_MainLabel
            ' The window title and the headline label share one string, so both change together.
            lbl_main.Text = frm_Sklad_List_PrimOtpisIzdat_Primka_MainLabel
            ' These two hint labels describe the F-keys. Display_GUI shows them only on PC builds,
            ' where the bottom buttons are hidden.
            lab_F_options_1.Text = frm_Sklad_List_PrimOtpisIzdat_Primka_Foption_1
            lab_F_options_2.Text = frm_Sklad_List_PrimOtpisIzdat_Primka_Foption_2
            '*******************************************************************************************
            ' Statiticka polja na dnu forme
            lbl_Stat1.Text = str_PT_OSNOVICA
            ' Captions for the totals block under the grid, in the order refund, base, VAT, total
            ' and item count. They pair with the amount labels that SetData fills.
            lbl_Stat2.Text = str_PT_PDV
            lbl_Stat3.Text = str_PT_UKUPNO
            lbl_Stat4.Text = str_PT_POV_NAK
            lbl_Stat5.Text = str_PT_UKUPNO_STAVKI
            '*******************************************************************************************
            ' Bottom Buttons
            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            ' Button captions come from shared string variables. The correction button uses the
            ' IZMJENA string rather than one named after ISPRAVAK.
            UltraButton_PretragaPoBroju.Text = str_Btn_PRETRAGA_PO_BROJU
            UltraButton_Ispravak.Text = str_Btn_IZMJENA
            UltraButton_Tisak.Text = str_Btn_ISPIS
            UltraButton_PregledPodataka.Text = str_Btn_DETALJNI_PRIKAZ
            '*******************************************************************************************
            '*******************************************************************************************
        Catch ex As Exception
            mod_log_ErrorFileWrite("340056002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    ' SET DATA
    '
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    Public Sub SetData(InObj As cls_sklad_PRIMKA_MAIN_List)
        Try
            '*******************************************************************************************
            '*******************************************************************************************
            CurObj = InObj
            ' The grid is bound to PrimkeDView itself, so setting that view's Sort later reorders
            ' the grid with no rebinding. Setting DataSource also raises the grid's
            ' InitializeLayout, which hides and formats the columns before the rows are used
            ' below.
            UltraGrid_Main.DataSource = CurObj.PrimkeDView
            '*******************************************************************************************
            ' Apply sort by index
            var_CurrentSortByIndex = 1
            ' Each SetData call starts again from sort 1 (pr_sys_broj), whatever order was chosen
            ' before. It also writes that choice onto CurObj's SortBy fields before any print or
            ' export can read them.
            Apply_SortByCurrentIndex()
            '*******************************************************************************************
            ' Page Description
            lbl_nr.Text = frm_Sklad_List_PrimOtpisIzdat_Primka_NrOf_Static & " " & CurObj.PrimkeDView.Count
            '*******************************************************************************************
            ' Set Time interval text
            If CurObj.QueryObj.Is_All = False Then
                ' Is_All False means a date range was queried. Both ends are shown as dd.MM.yyyy,
                ' so a same-day range shows one date twice around the dash.
                lbl_TimeInterval.Text = str_frmPrintA4_lbl_PERIOD & " " & CurObj.QueryObj.DateStart.ToString("dd.MM.yyyy") & " - " & CurObj.QueryObj.DateEnd.ToString("dd.MM.yyyy")
            Else
                ' When the query covered all documents, a single caption replaces the date range.
                lbl_TimeInterval.Text = str_SVI_DOKUMENTI
            End If
            '*******************************************************************************************
            ' Dobavljač 
            If InObj.QueryObj.Dobavljac_ID <> -1 Then
                ' A Dobavljac_ID of -1 means no supplier filter, and the label is cleared. Any
                ' other id shows the stored name after a literal caption, rather than one of the
                ' shared string variables the other labels use.
                lbl_dobavljac.Text = "Dobavljač: " & InObj.QueryObj.Dobavljac_Name
            Else
                lbl_dobavljac.Text = ""
            End If

            '*******************************************************************************************
            ' Total values
            lbl_povratna_naknada.Text = CurObj.Total_POVRATNA_NAKNADA.ToString("####,##0.00")
            ' The pattern groups thousands and always shows two decimals. For example, 1234.5
            ' becomes 1,234.50 and 0 becomes 0.00, using the current culture's separators.
            lbl_IznosBezPDV.Text = CurObj.Total_OSNOVICA.ToString("####,##0.00")
            lbl_PDV.Text = CurObj.Total_PDV.ToString("####,##0.00")
            lbl_TOTAL.Text = CurObj.Total_UKUPNO.ToString("####,##0.00")
            ' The item count is written with plain ToString, so unlike the amounts it has no
            ' grouping and no decimals.
            lbl_count_stavke.Text = CurObj.Total_STAVKE_Count.ToString
            '*******************************************************************************************
            ' Total values - count
            lbl_povratna_naknada_count.Text = CurObj.Total_POVRATNA_NAKNADA_Count.ToString("####,##0.00")
            ' The second row of totals uses the same two-decimal pattern as the amounts above, so
            ' whole numbers here also appear as, for example, 5.00.
            lbl_IznosBezPDV_count.Text = CurObj.Total_OSNOVICA_Count.ToString("####,##0.00")
            lbl_PDV_count.Text = CurObj.Total_PDV_Count.ToString("####,##0.00")
            lbl_TOTAL_count.Text = CurObj.Total_UKUPNO_Count.ToString("####,##0.00")
            '*******************************************************************************************
            ' Total values - diff
            lbl_povratna_naknada_diff.Text = "(" & CurObj.Total_POVRATNA_NAKNADA_Diff.ToString("####,##0.00") & ")"
            ' Differences are wrapped in parentheses and keep their sign. For example, a
            ' difference of -12.3 appears as (-12.30).
            lbl_IznosBezPDV_diff.Text = "(" & CurObj.Total_OSNOVICA_Diff.ToString("####,##0.00") & ")"
            lbl_PDV_diff.Text = "(" & CurObj.Total_PDV_Diff.ToString("####,##0.00") & ")"
            lbl_TOTAL_diff.Text = "(" & CurObj.Total_UKUPNO_Diff.ToString("####,##0.00") & ")"
            ' Each difference label is hidden when its difference is exactly zero. Only nonzero
            ' differences remain on screen, in the error style that Display_GUI gave them. These
            ' lines only ever set Visible to False.
            If CurObj.Total_POVRATNA_NAKNADA_Diff = 0 Then
                lbl_povratna_naknada_diff.Visible = False
            End If
            ' The base difference follows the same zero test as the refund above. A tiny nonzero
            ' remainder, such as 0.001, is not zero, so its label stays visible and shows as
            ' (0.00).
            If CurObj.Total_OSNOVICA_Diff = 0 Then
                lbl_IznosBezPDV_diff.Visible = False
            End If
            If CurObj.Total_PDV_Diff = 0 Then
                lbl_PDV_diff.Visible = False
            End If
            If CurObj.Total_UKUPNO_Diff = 0 Then
                lbl_TOTAL_diff.Visible = False
            End If
            '*******************************************************************************************
            ' Select and activate last Row
            If UltraGrid_Main.Rows.Count <> 0 Then
                ' The last row in the current order is activated. After the sort 1 reset above,
                ' that is the row with the highest pr_sys_broj. AfterRowActivate then selects it.
                ' An empty list skips this step and leaves no active row, which correction and
                ' detail view check before doing anything.
                UltraGrid_Main.Rows(UltraGrid_Main.Rows.Count - 1).Activated = True
            End If
            '*******************************************************************************************
            '*******************************************************************************************
        Catch ex As Exception
            ' A failure here is only logged. Labels filled before the failing step keep their new
            ' text, and later ones keep their old text.
            mod_log_ErrorFileWrite("340056003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '**************************************************************************************************
    '**************************************************************************************************
    '
    ' METODA ZA PODESAVANJE GUI PODATAKA 
    '
    '**************************************************************************************************
    '**************************************************************************************************
    '
    Private Sub Display_GUI()
        Try
            '*****************************************************************
            '*****************************************************************
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            ' **************************************************
            ' **************************************************
            ' Povecaj font labela.
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            ' The headline style is given to the title, the period and the supplier label, the
            ' three lines that SetData fills with the query's context.
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_TimeInterval)
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_dobavljac)
            '*****************************************************************
            SET_GUI_FORMS_LABEL_COUNT(lbl_nr)
            ' The document count and the current sort description share the count style and sit
            ' together above the grid.
            SET_GUI_FORMS_LABEL_COUNT(lbl_SortByDescription)
            '*****************************************************************
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat1)
            ' The static style covers only the five caption labels of the totals block, not the
            ' values.
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat5)
            '*****************************************************************
            SET_GUI_FORMS_LABEL_STATIC2(lbl_povratna_naknada_count)
            ' The second row of totals gets its own style so that it reads apart from the main
            ' amounts.
            SET_GUI_FORMS_LABEL_STATIC2(lbl_IznosBezPDV_count)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_PDV_count)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_TOTAL_count)
            '*****************************************************************
            SET_GUI_FORMS_LABEL_ERROR(lbl_povratna_naknada_diff)
            ' Difference labels use the error style so any nonzero difference stands out. SetData
            ' hides those that are exactly zero.
            SET_GUI_FORMS_LABEL_ERROR(lbl_IznosBezPDV_diff)
            SET_GUI_FORMS_LABEL_ERROR(lbl_PDV_diff)
            SET_GUI_FORMS_LABEL_ERROR(lbl_TOTAL_diff)
            '*****************************************************************
            SET_GUI_FORMS_LABEL_MAIN(lbl_povratna_naknada)
            ' The main totals and the item count use the main style, the most prominent in the
            ' block.
            SET_GUI_FORMS_LABEL_MAIN(lbl_IznosBezPDV)
            SET_GUI_FORMS_LABEL_MAIN(lbl_PDV)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL)
            SET_GUI_FORMS_LABEL_MAIN(lbl_count_stavke)
            '*****************************************************************
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            ' Both F-key hint labels are styled here even on builds where they are hidden further
            ' down.
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)
            '*****************************************************************
            ' SET GUI FORMS ULTRA GRID
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            '*****************************************************************
            ' SET ULTRA BUTTON
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PretragaPoBroju)
            ' All ten buttons are styled whatever the program type, before the branch below
            ' decides whether they are visible.
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Ispravak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PregledPodataka)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)
            '*****************************************************************
            ' Na PC-u bez gumba, na tabletima s gumbima
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' On PC builds the grid fills the form, both button panels and all ten buttons are
                ' hidden, and the F-key hints are shown, so only the keyboard drives the form.
                UltraGrid_Main.Dock = DockStyle.Fill
                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False
                UltraButton_PretragaPoBroju.Visible = False
                UltraButton_Redoslijed.Visible = False
                UltraButton_Ispravak.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_PregledPodataka.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False
                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True
                '*********************************************************************
            Else
                ' Any other program type shows every button and hides the F-key hints. The grid
                ' keeps the docking set in the designer.
                UltraButton_PretragaPoBroju.Visible = True
                UltraButton_Redoslijed.Visible = True
                UltraButton_Ispravak.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_PregledPodataka.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False
            End If
            '****************************************************************
            ' **************************************************
            ' **************************************************
        Catch ex As Exception
            ' Styling failures are only logged. The form still opens with whatever styling was
            ' already applied.
            mod_log_ErrorFileWrite("340056004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '***************************************************************************************
    '***************************************************************************************
    '
    ' PODESAVANJE POZICIJE GUMBIMA ZA NAVIGACIJU GORE - DOLJE
    '
    '***************************************************************************************
    '***************************************************************************************
    '
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            '*****************************************************************
            '*****************************************************************
            Dim var_BrojGumba As Integer = 4                            ' Broj gumba
            ' Four buttons share the panel height, with var_RazmakIzmedjuBotuna pixels between
            ' each neighbouring pair.
            Dim var_VisinaPanela As Integer = Panel_Buttons_UpDown.Height ' Visina panela
            ' Visina gumba (mora se zaokruziti - INTEGER)
            Dim var_VisinaGumba As Integer = (var_VisinaPanela - (var_BrojGumba - 1) * var_RazmakIzmedjuBotuna) / var_BrojGumba

            ' visina buttona
            UltraButton_page_up.Height = var_VisinaGumba
            ' The height is a Double division stored in an Integer, so it is rounded to the
            ' nearest whole number, with halves going to even. For example, with a height of 200
            ' and a gap of 5, the result is (200 - 15) / 4 = 46.25, which becomes 46.
            UltraButton_up.Height = var_VisinaGumba
            UltraButton_down.Height = var_VisinaGumba
            UltraButton_page_down.Height = var_VisinaGumba
            ' lokacija prvog
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            ' Each button starts one button height plus one gap below the one before it. With the
            ' numbers above, the tops are 0, 51, 102 and 153.
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, var_VisinaGumba + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * var_VisinaGumba + 2 * var_RazmakIzmedjuBotuna)
            ' lokacija zadnjeg
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * var_VisinaGumba + 3 * var_RazmakIzmedjuBotuna)
            ' The last button runs to the bottom edge and absorbs the rounding. With a height of
            ' 200 it becomes 200 - 153 = 47. With a height of 202, the rounded height is 47, the
            ' last top is 156, and the last button shrinks to 46.
            UltraButton_page_down.Height = var_VisinaPanela - UltraButton_page_down.Location.Y

            '*****************************************************************
            '*****************************************************************
        Catch ex As Exception
            ' Layout errors are only logged, so the buttons keep their previous sizes and
            ' positions.
            mod_log_ErrorFileWrite("340056005" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '***************************************************************************************
    '***************************************************************************************
    '
    ' PODESAVANJE POZICIJE BOTUNA NA DNU FORME
    '
    '***************************************************************************************
    '***************************************************************************************
    '
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            '*****************************************************************
            '*****************************************************************
            Dim var_BrojGumba As Integer = 6                             ' Broj gumba
            ' Six buttons share the panel width, laid out left to right in the order sort, search,
            ' correction, detail, print, cancel. This differs from the order in which their
            ' captions are set.
            Dim var_SirinaPanela As Integer = Panel_Bottom_Buttons.Width ' Sirina panela
            ' Sirina gumba (mora se zaokruziti - INTEGER)
            Dim var_SirinaGumba As Integer = (var_SirinaPanela - (var_BrojGumba - 1) * var_RazmakIzmedjuBotuna) / var_BrojGumba
            ' Sirina gumba
            UltraButton_Redoslijed.Width = var_SirinaGumba
            ' The width is rounded the same way as the up/down heights. For example, with a width
            ' of 600 and a gap of 4, the result is (600 - 20) / 6 = 96.67, which becomes 97.
            UltraButton_PretragaPoBroju.Width = var_SirinaGumba
            UltraButton_Ispravak.Width = var_SirinaGumba
            UltraButton_PregledPodataka.Width = var_SirinaGumba
            UltraButton_Tisak.Width = var_SirinaGumba
            UltraButton_Cancel.Width = var_SirinaGumba
            ' lokacije
            UltraButton_Redoslijed.Location = New Point(0, UltraButton_Redoslijed.Location.Y)
            ' Button k, counting from 0, starts at k button widths plus k gaps. With the numbers
            ' above, the left edges are 0, 101, 202, 303, 404 and 505.
            UltraButton_PretragaPoBroju.Location = New Point(var_SirinaGumba + var_RazmakIzmedjuBotuna, UltraButton_PretragaPoBroju.Location.Y)
            UltraButton_Ispravak.Location = New Point(2 * var_SirinaGumba + 2 * var_RazmakIzmedjuBotuna, UltraButton_Ispravak.Location.Y)
            UltraButton_PregledPodataka.Location = New Point(3 * var_SirinaGumba + 3 * var_RazmakIzmedjuBotuna, UltraButton_PregledPodataka.Location.Y)
            UltraButton_Tisak.Location = New Point(4 * var_SirinaGumba + 4 * var_RazmakIzmedjuBotuna, UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point(5 * var_SirinaGumba + 5 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)

            ' Cancel stretches or shrinks to reach the right edge. With the numbers above it gets
            ' 600 - 505 = 95, two pixels narrower than the others because the rounding went up.
            UltraButton_Cancel.Width = var_SirinaPanela - UltraButton_Cancel.Location.X
            '*****************************************************************
            '*****************************************************************
        Catch ex As Exception
            ' Layout errors are only logged, so the buttons keep their previous sizes and
            ' positions.
            mod_log_ErrorFileWrite("340056006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    ' TOOLS 
    '
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    ' APPLY SORT BY INDEX
    '
    Public Sub Apply_SortByCurrentIndex()
        Try
            ' Each case sets one DataView sort column, which sorts ascending by default, and
            ' updates the label and CurObj's SortBy fields together. An index outside 1 to 6
            ' changes nothing.
            Select Case var_CurrentSortByIndex
                Case 1
                    ' Ascending by pr_sys_broj, the order every SetData call starts with. The
                    ' bound grid reorders at once.
                    CurObj.PrimkeDView.Sort = "pr_sys_broj"
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_BROJ
                    ' SortBy_Index and SortBy_Description are stored on CurObj, the object the
                    ' print and export methods below pass on, so those paths see the same order as
                    ' the screen.
                    CurObj.SortBy_Index = 1
                    CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_BROJ
                    Exit Select
                Case 2
                    ' Ascending by booking date.
                    CurObj.PrimkeDView.Sort = "pr_datum_knjizenja"
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_DATUM_KNJIZENJA
                    CurObj.SortBy_Index = 2
                    CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_DATUM_KNJIZENJA
                    Exit Select
                Case 3
                    ' Ascending by document date, the pr_datum column shown as the document date
                    ' in the grid.
                    CurObj.PrimkeDView.Sort = "pr_datum"
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_DATUM
                    CurObj.SortBy_Index = 3
                    CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_DATUM
                    Exit Select
                Case 4
                    ' Ascending by supplier name, so a text sort: names compare as strings.
                    CurObj.PrimkeDView.Sort = "do_name"
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_DOBAVLJAC
                    CurObj.SortBy_Index = 4
                    CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_DOBAVLJAC
                    Exit Select
                Case 5
                    ' Ascending by pr_ukupno, the same value as the grid's total column.
                    CurObj.PrimkeDView.Sort = "pr_ukupno"
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_IZNOS
                    CurObj.SortBy_Index = 5
                    CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_IZNOS
                    Exit Select
                Case 6
                    ' Ascending by due date.
                    CurObj.PrimkeDView.Sort = "pr_datum_dospijeca"
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_DATUM_DOSPIJECA
                    CurObj.SortBy_Index = 6
                    CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_DATUM_DOSPIJECA
                    Exit Select
            End Select
        Catch ex As Exception
            ' Calling this before SetData fails on the Nothing CurObj. The error is only logged,
            ' and neither the label nor the sort changes.
            mod_log_ErrorFileWrite("340056007" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '*******************************************************************************************************************************************
    '*******************************************************************************************************************************************
    '
    ' EVENTS FROM GRID
    ' 
    '*******************************************************************************************************************************************
    '*******************************************************************************************************************************************
    ' 
    ' 

    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        ' Selection follows activation, so a row reached by arrow keys, navigation buttons, the
        ' number search or SetData is also highlighted.
        Try
            '***********************************************
            UltraGrid_Main.ActiveRow.Selected = True
            '***********************************************
        Catch ex As Exception
            ' Errors here are only logged, so a failed selection leaves the row active but not
            ' highlighted.
            mod_log_ErrorFileWrite("340056008" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '*******************************************************************************************************************************************
    '*******************************************************************************************************************************************
    '
    ' INITIALIZE LAYOUT OF GRID
    '
    '*******************************************************************************************************************************************
    '*******************************************************************************************************************************************
    '
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        ' All columns are first hidden and made read-only, so only the twelve set up below appear.
        ' Any other column in the view stays hidden.
        Try
            '*******************************************************************************************
            '*******************************************************************************************
            ' HIDE ALL COLUMNS BY DEFAULT AND SET NO EDIT
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            ' The list font size comes from the configuration shared by the warehouse document
            ' lists.
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_SKLADISTE_DOKUMENTI
            '*******************************************************************************************
            ' Broj redova single band headera
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            ' Two header lines are needed because several captions join a _1 and a _2 string with
            ' vbNewLine.
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2
            '*******************************************************************************************
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pr_sys_broj", str_GridHeader_RED_BROJ_1 & vbNewLine & str_GridHeader_RED_BROJ_2, "", 60, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pr_broj", str_GridHeader_BROJ_PRIMKE_1 & vbNewLine & str_GridHeader_BROJ_PRIMKE_2, "", 100, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pr_datum", str_GridHeader_DATUM_PRIMKE_1 & vbNewLine & str_GridHeader_DATUM_PRIMKE_2, "dd.MM.yyyy", 110, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "do_name", str_GridHeader_NAZIV_DOBAVLJACA_1 & vbNewLine & str_GridHeader_NAZIV_DOBAVLJACA_2, "", 160, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 3)
            ' Booking and due dates are right-aligned, while the document date above is
            ' left-aligned.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pr_datum_knjizenja", str_GridHeader_DATUM_KNJIZENJA_1 & vbNewLine & str_GridHeader_DATUM_KNJIZENJA_2, "dd.MM.yyyy", 110, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pr_datum_dospijeca", str_GridHeader_DATUM_DOSPIJECA_1 & vbNewLine & str_GridHeader_DATUM_DOSPIJECA_2, "dd.MM.yyyy", 110, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)

            ' N0 shows the item count with no decimals. The count_greska column next to it uses
            ' N2.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "count_stavke", str_GridHeader_BROJ_STAVKI_1 & vbNewLine & str_GridHeader_BROJ_STAVKI_2, "N0", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "count_greska", str_GridHeader_GRESKA, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)

            ' The four amount columns match the totals that SetData shows below the grid: refund,
            ' base, VAT and total.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pr_povratna_naknada", str_GridHeader_POV_NAK, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pr_osnovica", str_GridHeader_OSNOVICA, "N2", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 9)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pr_PDV", str_GridHeader_PDV, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 10)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pr_ukupno", str_GridHeader_UKUPNO, "N2", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 11)
            '*******************************************************************************************
            '*******************************************************************************************
        Catch ex As Exception
            ' If layout setup fails partway, columns not yet reached stay hidden from the earlier
            ' step, and the error is logged.
            mod_log_ErrorFileWrite("340056009" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    ' CLICK EVENT NAVIGATION UP DOWN
    '
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_up.Click, UltraButton_down.Click
        Try
            '*****************************************************************
            '*****************************************************************
            ' HANDLE CLICK EVENT FOR UP - DOWN BUTTONS
            Dim ClickenBtn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The helper learns which button was pressed from its control Name, so renaming one of
            ' the four buttons in the designer changes what the helper receives.
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, ClickenBtn.Name)
            '*****************************************************************
            '*****************************************************************
        Catch ex As Exception
            ' Navigation errors are only logged, and the active row stays where it was.
            mod_log_ErrorFileWrite("340056010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    ' CLICK EVENT ON BOTTOM BUTTONS
    '
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) Handles UltraButton_Tisak.Click, UltraButton_Redoslijed.Click, UltraButton_PregledPodataka.Click, UltraButton_PretragaPoBroju.Click, UltraButton_Ispravak.Click, UltraButton_Cancel.Click
        Try
            ' HANDLE CLICK EVENT FOR BOTTOM BUTTONS
            Dim ClickenBtn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' Dispatch compares Name strings. A button renamed in the designer stays wired through
            ' Handles but matches no case and does nothing.
            Select Case ClickenBtn.Name
                Case "UltraButton_Redoslijed" : StartOption_PRIMKE_REDOSLIJED()
                Case "UltraButton_PretragaPoBroju" : StartOption_PRIMKE_PRETRAGA_PO_BROJU()
                Case "UltraButton_Ispravak" : StartOption_PRIMKE_ISPRAVAK()
                Case "UltraButton_PregledPodataka" : StartOption_PRIMKE_PREGLED_PODATAKA()
                Case "UltraButton_Tisak" : StartOption_PRIMKE_TISAK()
                ' Cancel closes the form the same way Escape does.
                Case "UltraButton_Cancel" : Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            ' Errors from the dispatched actions are caught inside those methods first. This catch
            ' only sees failures in the cast or the dispatch itself.
            mod_log_ErrorFileWrite("340056011" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    ' BOTTOM BUTTONS OPTIONS
    '
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    ' REDOSLIJED
    '
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    Public Sub StartOption_PRIMKE_REDOSLIJED()
        Try
            ' ***********************************************************
            Dim NewObj As frm_Pub_LIST_SELECT_SORTBY
            ' ***********************************************************
            NewObj = New frm_Pub_LIST_SELECT_SORTBY()
            ' The picker is filled with this list's table of sort options. Its rows carry a
            ' SortIndex that must match the case numbers in Apply_SortByCurrentIndex.
            NewObj.SetData(mod_datatables_get_ORDER_PRIMKE())
            ' The picker is modal, so the code below runs only after it closes.
            NewObj.ShowDialog()
            ' ***********************************************************
            If NewObj.DialogResult = Windows.Forms.DialogResult.OK Then
                ' if canceled we do nothing
                ' refresh is only if new sort by record is selected
                ' ***********************************************************
                ' get sort by index
                Me.var_CurrentSortByIndex = NewObj.sel_SortByRow.Cells("SortIndex").Value
                ' Only an OK result changes the index and re-sorts. Any other result leaves both
                ' the view and CurObj's sort fields untouched. The SortIndex cell value is
                ' converted to Integer implicitly.
                Apply_SortByCurrentIndex()
                ' ***********************************************************
            End If
            ' ***********************************************************
        Catch ex As Exception
            ' If reading the chosen row fails, the error is logged and the previous sort stays in
            ' place.
            mod_log_ErrorFileWrite("340056012" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    ' PRETRAGA PO BROJU
    '
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    Public Sub StartOption_PRIMKE_PRETRAGA_PO_BROJU()
        Try
            '*****************************************************************************************************************************
            '*****************************************************************************************************************************
            ' CONVERT TO STRING
            '*****************************************************************************************************************************
            Dim var_BrojPrimke As String            ' ucitaj broj primke koji zelis
            ' Holds each row's pr_broj after it passes through the DOUBLE converter, stored as
            ' text so that IndexOf can do a substring test.
            Dim var_BrojPrimkeIzListe As String     ' pretvorena vrijednost koja se cita iz DS-a
            '*****************************************************************************************************************************
            '*****************************************************************************************************************************
            ' insert text
            '*****************************************************************************************************************************
            var_BrojPrimke = mod_Input_INSERT_TEXT("", 30, frm_Sklad_List_PrimIzdat_Primke_keyboard_Msg_PRETRAGA_BROJ)
            '*****************************************************************************************************************************
            '*****************************************************************************************************************************
            ' check if IS CANCEL
            ' if is canceled ret_val is empty - we dont change last dis
            If var_BrojPrimke <> str_SYS_KEYBOARD_CANCELED Then
                ' loop on DS
                ' find the string and goto
                For Each ActualRow As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid_Main.Rows
                    '*********************************************************************************************************************
                    ' convert broj primke from DB to APP
                    var_BrojPrimkeIzListe = mod_convert_data_DB_To_APP_Get_DOUBLE(ActualRow.Cells("pr_broj").Value)
                    '*********************************************************************************************************************
                    If var_BrojPrimkeIzListe.IndexOf(var_BrojPrimke) > -1 Then
                        ' A match is a substring test taking the first hit in the grid's current
                        ' order. For example, typing 12 stops at 112 if that row comes before 12.
                        ' On a hit the row is selected and activated, the form is repainted, and
                        ' the method returns without showing a message.
                        ActualRow.Selected = True
                        ActualRow.Activate()
                        Me.Refresh()
                        ' DoEvents lets the repaint of the newly activated row finish before the
                        ' method returns.
                        Application.DoEvents()
                        Exit Sub
                    End If
                Next
                ' no data in list
                Dim NewMsg_TimeOUT As New frm_Pub_MESSAGEBOX_TIMER(frm_Sklad_List_PrimIzdat_Primke_Msg_PRETRAGA_EMPTY, Enum_MessageBox.MSG_ERROR)
                ' Reached only when no row matched. A timed error message is shown and the active
                ' row stays where it was.
                NewMsg_TimeOUT.ShowDialog()
            End If
            '*****************************************************************************************************************************
            '*****************************************************************************************************************************
        Catch ex As Exception
            ' Search errors are only logged under this code, so the user sees no message for them.
            mod_log_ErrorFileWrite("340088912" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    ' ISPRAVAK DOKUMENTA
    '
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    Public Sub StartOption_PRIMKE_ISPRAVAK()
        Try
            '******************************************************************************************************************
            '******************************************************************************************************************
            '
            If Not UltraGrid_Main.ActiveRow Is Nothing Then
                '*********************************************************************
                ' PITAJ ZA POTVRDU ISPRAVKA
                Dim MESG As New frm_Pub_MESSAGEBOX(frm_Sklad_List_PrimOtpisIzdat_Primke_MsgBox_ISPRAVAK, Enum_MessageBox.MSG_QUESTION)
                ' The question box must return OK to continue. The repaint and DoEvents afterwards
                ' clear the closed dialog from the list before the database call starts.
                MESG.ShowDialog()
                Me.Refresh()
                Application.DoEvents()
                '*********************************************************************
                ' IZVRSI NAREDENU KOMANDU
                '*********************************************************************
                If MESG.DialogResult = Windows.Forms.DialogResult.OK Then

                    '*****************************************************
                    Dim var_DataRow As UltraGridRow = Me.UltraGrid_Main.ActiveRow
                    ' The row's key and number are read through the DB-to-app converters. The key
                    ' drives the update, and the number is used only in the activity text.
                    Dim var_Primka_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(var_DataRow.Cells("pr_id_pk").Value)
                    Dim var_Primka_BROJ As String = mod_convert_data_DB_To_APP_Get_TEXT(var_DataRow.Cells("pr_broj").Value)
                    ' The database call returns 1 when the document was switched to write mode.
                    ' Any other value shows an error and keeps this list open.
                    Dim var_result1 As Integer = var_DatabaseObject.DBase_Skladiste_Set_PRIMKA_WRITE_MODE(var_Primka_ID)
                    If var_result1 = 1 Then
                        ' insert into activity log
                        mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.SKLAD_PRIMKA_IZMJENA, str_ActLog_IZMJENA_PRIMKE, str_PT_PRIMKA & " " & var_Primka_BROJ & ".")
                        ' The activity is logged first, then Retry closes this modal form. Retry
                        ' is the only result this form returns besides Cancel.
                        Me.DialogResult = Windows.Forms.DialogResult.Retry
                    Else
                        Dim MSG_ERR As New frm_Pub_MESSAGEBOX(frm_Sklad_List_PrimOtpisIzdat_Primke_MsgBox_IZMJENA_NOT_OK, Enum_MessageBox.MSG_ERROR)
                        ' After the error box closes, the list stays on the same row and the user
                        ' can try again.
                        MSG_ERR.ShowDialog()
                    End If
                    '*****************************************************
                End If
                '*********************************************************************
            End If
            '******************************************************************************************************************
            '******************************************************************************************************************
        Catch ex As Exception
            ' Exceptions are only logged. If one occurs after the database call succeeds, the
            ' document may already be in write mode while this form stays open.
            mod_log_ErrorFileWrite("340056013" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    ' PREGLED DOKUMENTA
    '
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    Public Sub StartOption_PRIMKE_PREGLED_PODATAKA()
        Try
            '******************************************************************************************************************
            '******************************************************************************************************************
            If Not UltraGrid_Main.ActiveRow Is Nothing Then
                ' ******************************************************************************************
                ' FILL OBJECT
                Dim var_DataRow As UltraGridRow = UltraGrid_Main.ActiveRow
                ' Only the key is taken from the grid. The whole document is reloaded from the
                ' database by that key, so the view shows stored data rather than the grid's
                ' values.
                Dim var_Primka_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(var_DataRow.Cells("pr_id_pk").Value)
                Dim LocObj_PrimkaItem As cls_sklad_PRIMKA_MAIN_Item = var_DatabaseObject.DBase_Skladiste_Get_PRIMKA_BY_ID(var_Primka_ID)
                ' ******************************************************************************************
                ' INITIALIZE FORM AND SHOW
                Dim NewForm As New frm_Skladiste_PRIMKA_MAIN_Item
                ' The item form opens read-only, with the exit-message value for leaving without
                ' saving changes, and is shown modally. This list re-reads nothing after it
                ' closes.
                NewForm.enum_FormMode = Enum_DialogMode.VIEW_READONLY
                NewForm.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_BEZ_SNIMANJA_PROMJENA
                NewForm.SetData(LocObj_PrimkaItem)
                NewForm.ShowDialog()
                ' ******************************************************************************************
            End If
            '******************************************************************************************************************
            '******************************************************************************************************************

        Catch ex As Exception
            mod_log_ErrorFileWrite("340056014" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '****************************************************************************************
    '****************************************************************************************
    '
    ' METODA ZA POZIVANJE BUTTON OPTIONs
    '
    '****************************************************************************************
    '****************************************************************************************
    Public Sub StartOption_PRIMKE_TISAK()
        Try
            '******************************************************************************************************************
            '******************************************************************************************************************
            Dim NewMsg As New frm_Pub_PRINT_SELECT
            ' The chooser is modal. The repaint and DoEvents afterwards remove its image before a
            ' slow print or export starts.
            NewMsg.ShowDialog()
            Me.Refresh()
            Application.DoEvents()
            '******************************************************************************************************************
            '******************************************************************************************************************
            Select Case NewMsg.v_Selected_Index
                ' Values 1 to 5 choose POS print, A4 print, PDF, Excel or e-mail. Any other value
                ' does nothing.
                Case 1 : StartOption_LISTA_PRIMKI_PRINT_POS()
                Case 2 : StartOption_LISTA_PRIMKI_PRINT_A4()
                Case 3 : StartOption_LISTA_PRIMKI_CREATE_PDF()
                Case 4 : StartOption_LISTA_PRIMKI_CREATE_EXCEL()
                Case 5 : StartOption_LISTA_PRIMKI_EMAIL_SEND()
            End Select
            '******************************************************************************************************************
            '******************************************************************************************************************
        Catch ex As Exception
            mod_log_ErrorFileWrite("340056015" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    ' PRIMKE - START OPTION POS
    '
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    Public Sub StartOption_LISTA_PRIMKI_PRINT_POS()
        Try
            '********************************************************************************************
            '********************************************************************************************
            ' INIT PRINT POS
            Dim NewMsg As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
            '********************************************************************************************
            NewMsg.SetPrintObjectAndIndex(CurObj, Enum_PrintIndex.PRINT_SKLADISTE_LISTA_PRIMKI)
            ' The POS print form gets the whole CurObj and the print index for this list, so it
            ' works from the same view, sort fields and totals that this form maintains.
            NewMsg.ShowDialog()
            '********************************************************************************************
            '********************************************************************************************
        Catch ex As Exception
            mod_log_ErrorFileWrite("340056016" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    ' PRIMKE - START OPTION A4
    '
    '********************************************************************************************************************************************
    '********************************************************************************************************************************************
    '
    Public Sub StartOption_LISTA_PRIMKI_PRINT_A4()
        Try
            '********************************************************************************************
            '********************************************************************************************
            ' INIT PRINT A4
            Dim NewMsg As New frm_Pub_PRINT_A4
            '********************************************************************************************
            NewMsg.StartPrint_A4_SetData(CurObj, Enum_PrintIndex.PRINT_SKLADISTE_LISTA_PRIMKI)
            ' The A4 path receives the same object and print index as the POS path. Only the print
            ' form differs.
            NewMsg.ShowDialog()
            '********************************************************************************************
            '********************************************************************************************
        Catch ex As Exception
            mod_log_ErrorFileWrite("340056017" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '***************************************************************************************************************************************
    '***************************************************************************************************************************************
    '
    ' A4 CREATE PDF
    '
    '***************************************************************************************************************************************
    '***************************************************************************************************************************************
    '
    Public Sub StartOption_LISTA_PRIMKI_CREATE_PDF()
        Try
            '********************************************************************************************
            '********************************************************************************************
            Dim var_FileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "
            ' SET FILE NAME
            If CurObj.QueryObj.DateStart.Year = 1 Then
                ' Year 1 is the default Date value and is read as no period, so only the report
                ' title is added. Otherwise the range is added as dd.MM.yyyy-dd.MM.yyyy. The name
                ' starts with the two trimmed fiscal config values joined by an underscore and
                ' followed by a space. SetData uses Is_All for the same choice instead.
                var_FileName &= str_Report_Title_LISTA_PRIMKE
            Else
                var_FileName &= str_Report_Title_LISTA_PRIMKE & " " & CurObj.QueryObj.DateStart.ToString("dd.MM.yyyy") & "-" & CurObj.QueryObj.DateEnd.ToString("dd.MM.yyyy")
            End If
            ' CREATE PDF
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_SKLADISTE_LISTA_PRIMKI, var_FileName, CurObj)
            '********************************************************************************************
            '********************************************************************************************
        Catch ex As Exception
            ' Export errors are shown to the user with the exception message and also logged. The
            ' other handlers in this form only log.
            Dim NewMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            NewMsg.ShowDialog()
            mod_log_ErrorFileWrite("340056018" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '***************************************************************************************************************************************
    '***************************************************************************************************************************************
    '
    ' A4 CREATE EXCEL
    '
    '***************************************************************************************************************************************
    '***************************************************************************************************************************************
    '
    Public Sub StartOption_LISTA_PRIMKI_CREATE_EXCEL()
        Try
            '********************************************************************************************
            '********************************************************************************************
            Dim var_FileName As String = ""
            ' SET FILE NAME
            If CurObj.QueryObj.DateStart.Year = 1 Then
                ' The naming rule is the same as in the PDF path, written as one expression per
                ' branch. The Excel helper also receives the grid itself, which the PDF and e-mail
                ' helpers do not.
                var_FileName = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_LISTA_PRIMKE
            Else
                var_FileName = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_LISTA_PRIMKE & " " & CurObj.QueryObj.DateStart.ToString("dd.MM.yyyy") & "-" & CurObj.QueryObj.DateEnd.ToString("dd.MM.yyyy")
            End If
            '*******************************************************************************************
            ' EXCEL EXPORT
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_SKLADISTE_LISTA_PRIMKI, var_FileName, CurObj, UltraGrid_Main)
            '*******************************************************************************************
            '********************************************************************************************
        Catch ex As Exception
            ' Excel failures show their message before logging, like the PDF path.
            Dim NewMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            NewMsg.ShowDialog()
            mod_log_ErrorFileWrite("340056019" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '****************************************************************************************
    '****************************************************************************************
    '
    ' START EMAIL SEND
    '
    '****************************************************************************************
    '****************************************************************************************
    '
    Public Sub StartOption_LISTA_PRIMKI_EMAIL_SEND()
        Try
            '********************************************************************************************
            '********************************************************************************************
            Dim var_FileName As String = ""
            ' SET FILE NAME
            If CurObj.QueryObj.DateStart.Year = 1 Then
                ' The e-mail path builds its file name with the same rule as the PDF and Excel
                ' paths, so all three produce matching names for one list and period.
                var_FileName = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_LISTA_PRIMKE
            Else
                var_FileName = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_LISTA_PRIMKE & " " & CurObj.QueryObj.DateStart.ToString("dd.MM.yyyy") & "-" & CurObj.QueryObj.DateEnd.ToString("dd.MM.yyyy")
            End If
            '*******************************************************************************************
            '
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_SKLADISTE_LISTA_PRIMKI, var_FileName, CurObj)
            '*******************************************************************************************
            '********************************************************************************************
        Catch ex As Exception
            ' E-mail failures show their message and are logged under their own code.
            Dim NewMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            NewMsg.ShowDialog()
            mod_log_ErrorFileWrite("340056020" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
