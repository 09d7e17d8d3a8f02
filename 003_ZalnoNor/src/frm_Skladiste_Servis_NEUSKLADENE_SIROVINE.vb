' Shows one cls_sklad_SERVIS_Neuskladene_Sirovine object as a set of total labels and a grid bound
' to its Result_DView, and lets the user re-sort, filter, print or export that view. The
' constructor only styles the controls and loads the fixed captions. A caller must then call
' SetData, which stores the object in var_CurrentObj, binds the grid and applies the default sort
' and filter. The sort, filter and print paths all read var_CurrentObj, so before SetData they
' throw and the catch blocks only log the error. Keyboard keys and on-screen buttons lead to the
' same StartOption_ methods.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Skladiste_Servis_NEUSKLADENE_SIROVINE

  ''' <summary>
  ''' Holds the object passed to SetData. The grid, the sort and filter state and all print/export
  ''' calls share this one reference.
  ''' </summary>
  Public var_CurrentObj As cls_sklad_SERVIS_Neuskladene_Sirovine

  ''' <summary>
  ''' Filter choices for the filter picker. They are loaded on the first StartOption_FILTER call and
  ''' reused for the life of this form instance.
  ''' </summary>
  Private FILTER_OPTIONS_dtable As DataTable

  Public Sub New()
    Try
      InitializeComponent()
      ' Styling runs before the captions are set. Display_GUI also decides which buttons and
      ' panels are visible for the program type.
      Display_GUI()
      SetAllStaticStrings()

      ' With the toolbar option on, the form gets a fixed, non-resizable border. Otherwise it has
      ' no border or title bar at all.
      If mod_CONFIGURATION.varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
      Else
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
      End If
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("20845000" & vbCrLf & ex.ToString())
    End Try
  End Sub

  Private Sub frm_neuskladene_sirovine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Try
      ' BeginUpdate suspends grid painting while the active row is moved, and EndUpdate repaints
      ' once afterwards.
      UltraGrid_Main.BeginUpdate()
      System.Windows.Forms.Application.DoEvents()

      ' Moves to the last grid row when the form is shown. If that row becomes active,
      ' UltraGrid_Main_AfterRowActivate also marks it selected.
      Me.UltraGrid_Main.PerformAction(UltraGridAction.LastRowInGrid)

      UltraGrid_Main.EndUpdate()
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("20845001" & vbCrLf & ex.ToString())
    End Try
  End Sub

  Private Sub frm_neuskladene_sirovine_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    Try
      ' Each function key mirrors an on-screen button: F2 opens sort, F7 print and F12 filter.
      ' This lets the PC layout, where Display_GUI hides those buttons, still reach every option.
      Select Case e.KeyCode
        Case System.Windows.Forms.Keys.F2
          StartOption_REDOSLIJED()
        Case System.Windows.Forms.Keys.F7 'PRINT
          StartOption_PRINT()
        Case System.Windows.Forms.Keys.F12
          StartOption_FILTER()
        Case System.Windows.Forms.Keys.Escape
          ' Setting DialogResult on a form shown with ShowDialog closes it and returns Cancel to
          ' the caller.
          Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Case System.Windows.Forms.Keys.F10
          ' The calculator and calendar are shared form instances from mod_STARTUP. They are
          ' reused rather than created here.
          mod_STARTUP.memFrm_Calculator.ShowDialog()
        Case System.Windows.Forms.Keys.F11
          mod_STARTUP.memFrm_Calendar.ShowDialog()
        Case System.Windows.Forms.Keys.F8
        Case System.Windows.Forms.Keys.F9

      End Select
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("20845002" & vbCrLf & ex.ToString())
    End Try
  End Sub

  ''' <summary>
  ''' Loads every fixed caption from the language modules. The value labels filled by SetData are
  ''' not touched here.
  ''' </summary>
  Public Sub SetAllStaticStrings()
    Try
    Me.Text = mod_LANGUAGE_NEW.str_frm_NeusklSirovine_Headline
    lbl_headline.Text = mod_LANGUAGE_NEW.str_frm_NeusklSirovine_Headline
      'STATISTIKA
    lbl_stat_count_ukupna_nabava.Text = mod_LANGUAGE_NEW.str_PT_UKUPNA_NABAVA
    lbl_stat_count_utrosak_racuni.Text = mod_LANGUAGE_NEW.str_PT_UTROSAK_RACUNI
    lbl_stat_count_utrosak_inventure.Text = mod_LANGUAGE_NEW.str_PT_UTROSAK_INVENTURE
    lbl_stat_count_utrosak_izdatnice.Text = mod_LANGUAGE_NEW.str_PT_UTROSAK_IZDATNICE
    lbl_stat_count_utrosak_otpisi.Text = mod_LANGUAGE_NEW.str_PT_UTROSAK_OTPISI
    lbl_stat_count_ukupni_utrosak.Text = mod_LANGUAGE_NEW.str_PT_UKUPNI_UTROSAK

    lbl_stat_count_stanje_skladista.Text = mod_LANGUAGE.str_PT_STANJE_SKLADISTA
    lbl_stat_count_neuskladena_razlika.Text = mod_LANGUAGE_NEW.str_PT_NEUSKLADENA_RAZLIKA
    lbl_stat_count_neuskladena_razlika_minus.Text = mod_LANGUAGE_NEW.str_PT_RAZLIKA_MINUS
    lbl_stat_count_neuskladena_razlika_plus.Text = mod_LANGUAGE_NEW.str_PT_RAZLIKA_PLUS

    lbl_stat_broj_sirovina.Text = mod_LANGUAGE_NEW.str_PT_BROJ_SIROVINA
    lbl_stat_broj_sirovina_uskladeni.Text = mod_LANGUAGE_NEW.str_PT_BROJ_SIROVINA_USKLADENI
    lbl_stat_broj_sirovina_neuskladeni.Text = mod_LANGUAGE_NEW.str_PT_BROJ_SIROVINA_NEUSKLADENI

      'FOOTER
    lab_F_options.Text = mod_LANGUAGE_NEW.str_frm_NeusklSirovine_Foptions

      'BUTTONS
    UltraButton_Redoslijed.Text = mod_LANGUAGE.str_Btn_REDOSLIJED
    UltraButton_Filter.Text = mod_LANGUAGE.str_Btn_FILTER
    UltraButton_Tisak.Text = mod_LANGUAGE.str_Btn_ISPIS

    Catch ex As Exception
	mod_LOG_ERRORS.mod_log_ErrorFileWrite("20845003" & vbCrLf & ex.ToString)
    End Try
  End Sub

  Public Sub SetData(ByVal inObj As cls_sklad_SERVIS_Neuskladene_Sirovine)
    Try
      ' Only the reference is kept. Later sort and filter changes act on this object's
      ' Result_DView, so the caller sees them too.
      var_CurrentObj = inObj

      ' The format "####,##0.00" always gives two decimals and group separators. For example,
      ' 1234567.891 shows as 1,234,567.89 and 0 shows as 0.00; the separator characters follow the
      ' current culture.
      lbl_count_ukupna_nabava.Text = var_CurrentObj.Count_NABAVA.ToString("####,##0.00")
      lbl_count_utrosak_racuni.Text = var_CurrentObj.Count_UTROSAK_RACUNI.ToString("####,##0.00")
      lbl_count_utrosak_inventure.Text = var_CurrentObj.Count_UTROSAK_INVENTURE.ToString("####,##0.00")
      lbl_count_utrosak_izdatnice.Text = var_CurrentObj.Count_UTROSAK_IZDATNICE.ToString("####,##0.00")
      lbl_count_utrosak_otpisi.Text = var_CurrentObj.Count_UTROSAK_OTPISI.ToString("####,##0.00")
      lbl_count_ukupni_utrosak.Text = var_CurrentObj.Count_UTROSAK.ToString("####,##0.00")

      lbl_count_stanje_skladista.Text = var_CurrentObj.Count_STANJE_SKLADISTA.ToString("####,##0.00")
        lbl_count_neuskladena_razlika.Text = var_CurrentObj.Count_RAZLIKA_TOTAL.ToString("####,##0.00")
        lbl_count_neuskladena_razlika_minus.Text = var_CurrentObj.Count_RAZLIKA_MINUS.ToString("####,##0.00")
        lbl_count_neuskladena_razlika_plus.Text = var_CurrentObj.Count_RAZLIKA_PLUS.ToString("####,##0.00")

        ' Counts of materials are shown as plain integers with no grouping or decimals.
        lbl_broj_sirovina.Text = var_CurrentObj.Count_SIROVINE_COUNT_TOTAL.ToString()
        lbl_broj_sirovina_uskladeni.Text = var_CurrentObj.Count_SIROVINE_COUNT_USKLADENI.ToString()
        lbl_broj_sirovina_neuskladeni.Text = var_CurrentObj.Count_SIROVINE_COUNT_NEUSKLADENI.ToString()

      ' The grid binds to the DataView itself. Setting Sort and RowFilter on that view afterwards
      ' reorders and hides grid rows without rebinding.
      UltraGrid_Main.DataSource = var_CurrentObj.Result_DView

      'SET DEFAULT OPTIONS SORT + FILTER
      var_CurrentObj.SortBy_Index = 1
      Apply_SortByCurrentIndex()  'default option

      ' Index 0 clears RowFilter. The description is set by hand because ApplyFilter only displays
      ' Filter_Main_Description and never derives it from the index.
      var_CurrentObj.Filter_Main_Index = 0
      var_CurrentObj.Filter_Main_Description = mod_LANGUAGE_NEW.str_frmNeusklSir_Greska_FilterOption_SVI
      Call ApplyFilter()

      ' The caption count is read after the filter is applied, so it shows only the visible rows.
      UltraGrid_Main.Text = mod_LANGUAGE.frmItemNr_GridCaption & " " & UltraGrid_Main.Rows.Count
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("20845004" & vbCrLf & ex.ToString())
    End Try
  End Sub

  ''' <summary>
  ''' Maps SortBy_Index to a DataView sort column and keeps the object's description and lbl_SortBy
  ''' in step. The Sort string has no ASC/DESC, so ordering is ascending. For example, index 6 sorts
  ''' by Count_UTROSAK from smallest to largest. An index outside 1–8 matches no case and leaves the
  ''' previous sort and labels unchanged.
  ''' </summary>
  Public Sub Apply_SortByCurrentIndex()
    Try
      Select Case var_CurrentObj.SortBy_Index
        Case 1
          var_CurrentObj.Result_DView.Sort = "si_ime"
          var_CurrentObj.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_NAZIV
          lbl_SortBy.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_NAZIV
        Case 2
          var_CurrentObj.Result_DView.Sort = "si_sifra"
          var_CurrentObj.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_SIFRA
          lbl_SortBy.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_SIFRA
        Case 3
          var_CurrentObj.Result_DView.Sort = "sysk_name"
          var_CurrentObj.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_KATEGORIJA
          lbl_SortBy.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_KATEGORIJA
        Case 4
          var_CurrentObj.Result_DView.Sort = "gs_name"
          var_CurrentObj.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_GRUPA
          lbl_SortBy.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_GRUPA
        Case 5
        var_CurrentObj.Result_DView.Sort = "count_NABAVA"
          var_CurrentObj.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE_NEW.str_SortBy_NABAVA
          lbl_SortBy.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE_NEW.str_SortBy_NABAVA
        Case 6
          var_CurrentObj.Result_DView.Sort = "Count_UTROSAK"
          var_CurrentObj.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE_NEW.str_SortBy_UTROSAK
          lbl_SortBy.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE_NEW.str_SortBy_UTROSAK
        Case 7
          var_CurrentObj.Result_DView.Sort = "Count_STANJE_SKLADISTA"
          var_CurrentObj.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE_NEW.str_SortBy_STANJE_DKLADISTA
          lbl_SortBy.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE_NEW.str_SortBy_STANJE_DKLADISTA
        Case 8
                  ' Index 8 sorts on Count_RAZLIKA_ABS. The grid shows the Count_RAZLIKA column,
                  ' so this sort column comes from the bound view rather than from a grid column
                  ' set up here.
                  var_CurrentObj.Result_DView.Sort = "Count_RAZLIKA_ABS"
                  var_CurrentObj.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE_NEW.str_SortBy_RAZLIKA
                  lbl_SortBy.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE_NEW.str_SortBy_RAZLIKA

      End Select
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("20845005" & vbCrLf & ex.ToString())
    End Try
  End Sub

  ''' <summary>
  ''' Turns Filter_Main_Index into a DataView RowFilter expression. Index 0 and any unknown index
  ''' both clear the filter, so a bad index shows all rows instead of failing.
  ''' </summary>
  Public Sub ApplyFilter()
    Try
      Select Case var_CurrentObj.Filter_Main_Index
        Case 0
          var_CurrentObj.Result_DView.RowFilter = ""
        Case 1
          ' Keeps rows whose Count_RAZLIKA is not zero. With rows of 0, -1.5 and 2, this keeps
          ' -1.5 and 2.
          var_CurrentObj.Result_DView.RowFilter = "Count_RAZLIKA NOT IN (0.00)"
        Case 2
          ' The opposite of index 1: with the same rows of 0, -1.5 and 2, only the 0 row stays.
          var_CurrentObj.Result_DView.RowFilter = "Count_RAZLIKA = 0"
        Case Else
          var_CurrentObj.Result_DView.RowFilter = ""
      End Select

      ' The label shows whatever description the caller stored, so callers must set
      ' Filter_Main_Description together with Filter_Main_Index.
      lbl_filter.Text = mod_LANGUAGE.str_PT_FILTER & " " & var_CurrentObj.Filter_Main_Description
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("20845046" & vbCrLf & ex.ToString())
    End Try
  End Sub

  ''' <summary>
  ''' Builds a new table of sort choices on each call for the sort picker. The SortIndex values 1–8
  ''' must match the cases in Apply_SortByCurrentIndex, or a choice would match no case and change
  ''' nothing.
  ''' </summary>
  Public Function GetDatatable_REDOSLIJED() As DataTable
    Dim retDtable As New DataTable

    ' StartOption_REDOSLIJED reads the chosen row by the column name SortIndex, so renaming it
    ' breaks sort selection.
    retDtable.Columns.Add("SortIndex", System.Type.GetType("System.Int32"))
    retDtable.Columns.Add("SortByName", System.Type.GetType("System.String"))

    'ADD ROWS
    retDtable.Rows.Add(1, mod_LANGUAGE.str_SortBy_NAZIV)
    retDtable.Rows.Add(2, mod_LANGUAGE.str_SortBy_SIFRA)
    retDtable.Rows.Add(3, mod_LANGUAGE.str_SortBy_KATEGORIJA)
    retDtable.Rows.Add(4, mod_LANGUAGE.str_SortBy_GRUPA)
    retDtable.Rows.Add(5, mod_LANGUAGE_NEW.str_SortBy_NABAVA)
    retDtable.Rows.Add(6, mod_LANGUAGE_NEW.str_SortBy_UTROSAK)
    retDtable.Rows.Add(7, mod_LANGUAGE_NEW.str_SortBy_STANJE_DKLADISTA)
    retDtable.Rows.Add(8, mod_LANGUAGE_NEW.str_SortBy_RAZLIKA)

    Return retDtable
  End Function

  ''' <summary>
  ''' Applies the shared skin helpers to every label, the grid and the buttons. It then switches
  ''' between the PC layout and the on-screen-button layout.
  ''' </summary>
  Private Sub Display_GUI()
    Try
      'FORM
      Me.BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor


      'LABELS
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_COUNT(lbl_SortBy)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_filter)

      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_count_utrosak_racuni)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_count_utrosak_inventure)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_count_utrosak_izdatnice)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_count_utrosak_otpisi)

      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_count_ukupna_nabava)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_count_ukupni_utrosak)

      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_count_stanje_skladista)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_count_neuskladena_razlika)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_count_neuskladena_razlika_minus)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_count_neuskladena_razlika_plus)

      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_broj_sirovina)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_broj_sirovina_uskladeni)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_broj_sirovina_neuskladeni)

      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_broj_sirovina)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_broj_sirovina_uskladeni)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_count_ukupna_nabava)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_count_ukupni_utrosak)

      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_count_stanje_skladista)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_count_utrosak_racuni)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_count_utrosak_inventure)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_count_utrosak_izdatnice)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_count_utrosak_otpisi)

      ' The difference values and the unreconciled count use the error label style, which sets
      ' them apart from the other totals.
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_ERROR(lbl_count_neuskladena_razlika)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_ERROR(lbl_count_neuskladena_razlika_minus)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_ERROR(lbl_count_neuskladena_razlika_plus)

      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_ERROR(lbl_broj_sirovina_neuskladeni)

      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

      'GRID
      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

      'BUTTONS
      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Filter)
      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

	' In PC mode the touch buttons and navigation panels are hidden, and the grid fills the form.
	' The F-key legend becomes visible because keys are then the only way to reach sort, filter
	' and print.
	If mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC Then
        'SETUP GUI
        Panel_Buttons_UpDown.Visible = False
	  Panel_Bottom_Buttons.Visible = False
	  UltraGrid_Main.Dock = DockStyle.Fill

	  UltraButton_Redoslijed.Visible = False
        UltraButton_Filter.Visible = False
        UltraButton_Tisak.Visible = False
        UltraButton_Cancel.Visible = False
        UltraButton_page_up.Visible = False
        UltraButton_up.Visible = False
        UltraButton_down.Visible = False
        UltraButton_page_down.Visible = False
        lab_F_options.Visible = True
	Else

		' The else branch sets only the buttons and the legend. The two panels keep the visibility
		' they have in the designer.
		UltraButton_Redoslijed.Visible = True
        UltraButton_Filter.Visible = True
        UltraButton_Tisak.Visible = True
        UltraButton_Cancel.Visible = True
        UltraButton_page_up.Visible = True
        UltraButton_up.Visible = True
        UltraButton_down.Visible = True
        UltraButton_page_down.Visible = True
        lab_F_options.Visible = False
    End If
    Catch ex As Exception
	mod_LOG_ERRORS.mod_log_ErrorFileWrite("20845006" & vbCrLf & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Splits the panel height into four equal buttons with var_RazmakIzmedjuBotuna pixels between
  ''' them. The / operator gives a Double that is rounded when stored in an Integer. For example,
  ''' with height 400 and a gap of 5, (400 - 15) / 4 = 96.25, which becomes 96.
  ''' </summary>
  Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
    Try
      Dim NumberOfButtons As Integer = 4
      Dim VisinaDostupna As Integer = Panel_Buttons_UpDown.Height()
      Dim VisinaButtona As Integer = (VisinaDostupna - (NumberOfButtons - 1) * var_RazmakIzmedjuBotuna) / NumberOfButtons

      UltraButton_page_up.Height() = VisinaButtona
      UltraButton_up.Height() = VisinaButtona
      UltraButton_down.Height() = VisinaButtona
      UltraButton_page_down.Height() = VisinaButtona

      UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
      ' Each button's top is its index times (button height + gap). With the example numbers the
      ' tops are 0, 101, 202 and 303.
      UltraButton_up.Location = New Point(UltraButton_up.Location.X, 1 * VisinaButtona + 1 * var_RazmakIzmedjuBotuna)
      UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * VisinaButtona + 2 * var_RazmakIzmedjuBotuna)
      UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * VisinaButtona + 3 * var_RazmakIzmedjuBotuna)
      ' The last button is stretched to the panel bottom, so the rounding remainder is absorbed.
      ' In the example it becomes 400 - 303 = 97 pixels high.
      UltraButton_page_down.Height = VisinaDostupna - UltraButton_page_down.Location.Y
    Catch ex As Exception
	mod_LOG_ERRORS.mod_log_ErrorFileWrite("20845007" & vbCrLf & ex.ToString)
    End Try
  End Sub

  Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
    Try
      ' Keeps the selected row the same as the active row, so the selected appearance follows
      ' keyboard and button navigation.
      Me.UltraGrid_Main.ActiveRow.Selected = True
    Catch ex As Exception
	mod_LOG_ERRORS.mod_log_ErrorFileWrite("20845008" & vbCrLf & ex.ToString)
    End Try
  End Sub

  Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
    Try
      ' First hides every column and makes it read-only. Only the columns configured below are set
      ' up for display.
      mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

      'CaptionAppearance
      UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
      UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2
      UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
      UltraGrid_Main.DisplayLayout.CaptionAppearance.FontData.SizeInPoints = 13
      UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 9
      UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.Bold = DefaultableBoolean.False

      ' The arguments are column key, caption, format, width as a string, header and cell
      ' alignment, and position. Positions run from 0 to 12 in the order the calls appear.
      mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_sifra", mod_LANGUAGE.Str_GridHeader_SIFRA, "", CStr(60), HAlign.Left, HAlign.Left, 0)
      mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_ime", mod_LANGUAGE.Str_GridHeader_NAZIV, "", CStr(190), HAlign.Left, HAlign.Left, 1)
      mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_jmj", mod_LANGUAGE.Str_GridHeader_JMJ, "", CStr(50), HAlign.Right, HAlign.Right, 2)
      mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sysk_name", mod_LANGUAGE.Str_GridHeader_KAT, "", CStr(70), HAlign.Right, HAlign.Right, 3)
      mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gs_name", mod_LANGUAGE.Str_GridHeader_GRUPA, "", CStr(100), HAlign.Right, HAlign.Right, 4)

      ' "N2" gives two decimals with group separators. For example, 1234.5 shows as 1,234.50 in a
      ' culture that uses a comma for grouping.
      mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "count_NABAVA", mod_LANGUAGE.Str_GridHeader_NABAVA, "N2", CStr(100), HAlign.Right, HAlign.Right, 5)

      mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Count_UTROSAK_RACUNI", mod_LANGUAGE.Str_GridHeader_UTROSAK & vbCrLf & mod_LANGUAGE_NEW.str_GridHeader_RACUNI, "N2", CStr(90), HAlign.Right, HAlign.Right, 6)
      mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Count_UTROSAK_INVENTURE", mod_LANGUAGE.Str_GridHeader_UTROSAK & vbCrLf & mod_LANGUAGE_NEW.str_GridHeader_INVENTURE, "N2", CStr(90), HAlign.Right, HAlign.Right, 7)
      mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Count_UTROSAK_IZDATNICE", mod_LANGUAGE.Str_GridHeader_UTROSAK & vbCrLf & mod_LANGUAGE_NEW.str_GridHeader_IZDATNICE, "N2", CStr(90), HAlign.Right, HAlign.Right, 8)
      mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Count_UTROSAK_OTPISI", mod_LANGUAGE.Str_GridHeader_UTROSAK & vbCrLf & mod_LANGUAGE_NEW.str_GridHeader_OTPISI, "N2", CStr(90), HAlign.Right, HAlign.Right, 9)

      mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Count_UTROSAK", mod_LANGUAGE.Str_GridHeader_UTROSAK & vbCrLf & mod_LANGUAGE.Str_GridHeader_UKUPNO, "N2", CStr(100), HAlign.Right, HAlign.Right, 10)

      mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Count_STANJE_SKLADISTA", mod_LANGUAGE_NEW.Str_GridHeader_STANJE & vbCrLf & mod_LANGUAGE_NEW.Str_GridHeader_SKLADISTA, "N2", CStr(90), HAlign.Right, HAlign.Right, 11)
        mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Count_RAZLIKA", mod_LANGUAGE_NEW.Str_GridHeader_RAZLIKA, "N2", CStr(90), HAlign.Right, HAlign.Right, 12)

    Catch ex As Exception
	mod_LOG_ERRORS.mod_log_ErrorFileWrite("20845009" & vbCrLf & ex.ToString)
    End Try
  End Sub

  Private Sub UltraButton_NAVIGATION_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_page_down.Click, UltraButton_page_up.Click,
  UltraButton_down.Click, UltraButton_up.Click
    Try
      ' The sender is cast to UltraButton, so this handler works only for the four buttons listed
      ' in its Handles clause.
      Dim btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

      'NAVIGATION
      Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, btn.Name)
    Catch ex As Exception
	mod_LOG_ERRORS.mod_log_ErrorFileWrite("20845010" & vbCrLf & ex.ToString())
    End Try
  End Sub

  ''' <summary>
  ''' Dispatches on the button's Name string. A renamed button matches no case and does nothing,
  ''' without raising an error.
  ''' </summary>
  Private Sub UltraButton_All_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Redoslijed.Click, UltraButton_Filter.Click,
               UltraButton_Cancel.Click, UltraButton_Tisak.Click
    Try
      Dim btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

      Select Case btn.Name
        Case "UltraButton_Redoslijed"
          StartOption_REDOSLIJED()
        Case "UltraButton_Filter"
          StartOption_FILTER()
        Case "UltraButton_Tisak"
          StartOption_PRINT()
        Case "UltraButton_Cancel"
          Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
      End Select

    Catch ex As Exception
	mod_LOG_ERRORS.mod_log_ErrorFileWrite("20845011" & vbCrLf & ex.ToString)
    End Try
  End Sub

  Public Sub StartOption_REDOSLIJED()
    Try
        ' A new picker is created on each call and filled from GetDatatable_REDOSLIJED.
        Dim frmSL_S As New frm_Pub_LIST_SELECT_SORTBY

        'SET DATA
        frmSL_S.SetData(GetDatatable_REDOSLIJED)

        'SHOW FORM
        frmSL_S.ShowDialog()


        'get VALUE FROM select form
        If frmSL_S.DialogResult = Windows.Forms.DialogResult.OK Then
            ' The cell value is an Object and is converted implicitly to the Integer sort index.
            ' The sort only changes when the picker returns OK.
            var_CurrentObj.SortBy_Index = frmSL_S.sel_SortByRow.Cells("SortIndex").Value
            Call Apply_SortByCurrentIndex()
        End If
    Catch ex As Exception
	mod_LOG_ERRORS.mod_log_ErrorFileWrite("20845012" & vbCrLf & ex.ToString)
    End Try
  End Sub

  Public Sub StartOption_FILTER()
    Try
      ' Loaded once and cached in FILTER_OPTIONS_dtable, so later calls reuse the same table.
      If FILTER_OPTIONS_dtable Is Nothing Then
        FILTER_OPTIONS_dtable = mod_datatables_get_NEUSKLADENE_SIROVINE_FILTER()
      End If

      Dim frmPLS As New frm_Pub_LIST_SELECT_SMALL
      ' Tells the shared small picker which list it is showing before the data is set.
      frmPLS.enum_CurFormSelectListSmall = Enum_SelectListSmall.NEUSKLADENI_ARTIKLI_FILTER
      frmPLS.SetData(FILTER_OPTIONS_dtable)
      frmPLS.ShowDialog()
      ' Repaints this form after the picker closes and before the filter, which may be slow, is
      ' applied.
      Me.Refresh()
      System.Windows.Forms.Application.DoEvents()

		If frmPLS.DialogResult = System.Windows.Forms.DialogResult.OK Then
			' The filter table must have FilterIndex and FilterName columns. The name becomes the
			' text shown by ApplyFilter.
			Dim FilterIndex As Integer = frmPLS.sel_SortByRow.Cells("FilterIndex").Value
			Dim FilterName As String = frmPLS.sel_SortByRow.Cells("FilterName").Value

			var_CurrentObj.Filter_Main_Index = FilterIndex
			var_CurrentObj.Filter_Main_Description = FilterName
			ApplyFilter()

			' The caption count is refreshed after filtering, because the number of visible rows
			' has changed.
			UltraGrid_Main.Text = mod_LANGUAGE.frmItemNr_GridCaption & " " & UltraGrid_Main.Rows.Count
		End If
		' The picker is disposed after both OK and Cancel. If an exception is thrown before this
		' line, the catch block skips the disposal.
		frmPLS.Dispose()


    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("32991219" & vbCrLf & ex.ToString())
    End Try
  End Sub

  Public Sub StartOption_PRINT()
      Try
          Dim PrintPreviews As New frm_Pub_PRINT_SELECT
          PrintPreviews.ShowDialog()
          Me.Refresh()
          System.Windows.Forms.Application.DoEvents()

          ' The print selector returns an index from 1 to 5 for POS print, A4 print, PDF, Excel
          ' and e-mail. Any other value leaves this method without doing anything.
          Select Case PrintPreviews.v_Selected_Index

              Case 1  'PRINT_POS
                  StartOption_PRINT_POS()

              Case 2  'PRINT A4
                  StartOption_PRINT_A4()

              Case 3
                  StartOption_CREATE_PDF()


              Case 4  'excel
                  StartOption_CREATE_EXCEL()

              Case 5
                  StartOption_EMAIL_SEND()

          End Select

      Catch ex As Exception
          mod_LOG_ERRORS.mod_log_ErrorFileWrite("32991220" & vbCrLf & ex.ToString())
      End Try
  End Sub

  Public Sub StartOption_PRINT_POS()
    Try
      ' The POS print form is built with the configured POS printer and the object's
      ' Count_RAZLIKA_TOTAL. It then gets the whole object and the print index for this report.
      Dim PRINT_POS As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, var_CurrentObj.Count_RAZLIKA_TOTAL)
      PRINT_POS.SetPrintObjectAndIndex(var_CurrentObj, Enum_PrintIndex.PRINT_SKLADISTE_NEUSKLADENE_SIROVINE)
      PRINT_POS.ShowDialog()
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("32991221" & vbCrLf & ex.ToString())
    End Try
  End Sub

  Public Sub StartOption_PRINT_A4()
    Try
      Dim PRINT_A4 As New frm_Pub_PRINT_A4
      ' The A4 print form gets the same object and print index as the POS path.
      PRINT_A4.StartPrint_A4_SetData(var_CurrentObj, Enum_PrintIndex.PRINT_SKLADISTE_NEUSKLADENE_SIROVINE)
      PRINT_A4.ShowDialog()
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("32991222" & vbCrLf & ex.ToString())
    End Try
  End Sub

  Public Sub StartOption_CREATE_PDF()
    Try
            ' The file name is the two trimmed fiskalizacija values joined by an underscore, then
            ' a space and the report title. For example, "A1 " and " 2" give "A1_2 " followed by
            ' the title.
            Dim FileNameExtAndPath As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_NEUSKLADENE_SIROVINE
            Call mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_SKLADISTE_NEUSKLADENE_SIROVINE, FileNameExtAndPath, var_CurrentObj)
        Catch ex As Exception
            ' Unlike the other handlers, PDF creation shows the exception message to the user
            ' before logging the full exception.
            Dim NewMsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            NewMsgBox.ShowDialog()
            mod_log_ErrorFileWrite("32991223" & vbCrLf & ex.ToString)
        End Try
    End Sub

  Public Sub StartOption_CREATE_EXCEL()
    Try
        Dim FileNameExtAndPath As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_NEUSKLADENE_SIROVINE
        ' The Excel export is the only export that also receives the grid, in addition to the
        ' object and the file name.
        Call mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_SKLADISTE_NEUSKLADENE_SIROVINE, FileNameExtAndPath, var_CurrentObj, UltraGrid_Main)
        Catch ex As Exception
            Dim NewMsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            NewMsgBox.ShowDialog()
            mod_log_ErrorFileWrite("32991224" & vbCrLf & ex.ToString)
        End Try
    End Sub

  Public Sub StartOption_EMAIL_SEND()
    Try
        Dim FileNameExtAndPath As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_NEUSKLADENE_SIROVINE
        ' E-mail sending uses the same file name as PDF and Excel. Its errors are shown to the
        ' user and then logged, in the same way.
        Call mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_SKLADISTE_NEUSKLADENE_SIROVINE, FileNameExtAndPath, var_CurrentObj)
        Catch ex As Exception
            Dim NewMsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            NewMsgBox.ShowDialog()
            mod_log_ErrorFileWrite("32991225" & vbCrLf & ex.ToString)
        End Try
    End Sub

End Class
