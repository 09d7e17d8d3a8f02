' Shows the receipts for a chosen date range in a two-level grid, with receipts in the upper band
' and their items in the child band, next to the ready-made XML text, and saves that text to a
' file. A caller passes a cls_ext_export_racuni to SetData, which binds its DataSet to the grid
' and fills the labels and the XML textbox. Binding fires InitializeLayout, which styles both
' bands, hides every item column except seven, and applies the first of five receipt-column views.
' Function keys and the bottom button bar both call the same StartOption methods, and Display_GUI
' shows only one of the two by program type. StartOption_PRIKAZ steps through the views using
' CurView, and StartOptions_SAVE_XML writes the stored XML string unchanged.
Imports System.Text
Imports System.IO

''' <summary>
''' SetData must run before the save, view or expand actions have anything to act on, because they
''' read CurObj and the grid's bound data rather than loading anything themselves.
''' </summary>
Public Class frm_Service_Ext_BluePOS_EXPORT_XML_RACUNI

    ''' <summary>
    ''' Set only by SetData and Nothing before that. StartOptions_SAVE_XML reads
    ''' CurObj.var_Racuni_XML directly, so a save before SetData throws; the outer catch of that
    ''' method then shows the exception text and logs it.
    ''' </summary>
    Public CurObj As cls_ext_export_racuni
    ''' <summary>
    ''' Holds the view the next StartOption_PRIKAZ call will apply, not the one on screen. Valid
    ''' values are 1 to 5: after view N is applied it becomes N+1, and 5 wraps to 1. Any other value
    ''' makes StartOption_PRIKAZ do nothing.
    ''' </summary>
    Private CurView As Integer = 1 'tu se pamti koji je view trenutno aktivan

    ''' <summary>
    ''' Folder the save dialog opens in. It changes after every confirmed save dialog, so the next
    ''' save starts in the last folder used, but only for as long as this form instance lives.
    ''' </summary>
    Private InitDir As String = "C:\"

    ''' <summary>
    ''' InitializeComponent has to come first because every later step touches designer controls.
    ''' The period label and XML box are emptied, so a form shown without SetData displays blank
    ''' text rather than designer placeholders.
    ''' </summary>
    Public Sub New()

        Try

            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Also blanked in SetAllStaticStrings; only SetData puts the date range here.
            lbl_period.Text = ""
            txt_xml.Clear()

            ' Texts are set before styling, and Display_GUI then decides whether the button bar or
            ' the F-key hint labels are shown.
            SetAllStaticStrings()
            Display_GUI()

        Catch ex As Exception
            ' A failure here is logged and not rethrown, so the form can still open with only part
            ' of its texts or styling applied.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005460400" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Gives keyboard access to the same actions as the bottom buttons, which matters in the PC
    ''' layout where Display_GUI hides the buttons. The up and down buttons have no key here, and
    ''' Enter toggles only the active row.
    ''' </summary>
    Private Sub frm_External_Export_XML_Racuni_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            ' Every branch calls the same public method that the matching button's click calls, so
            ' behaviour changes belong in those methods and not here.
            Select Case e.KeyCode

                Case Keys.F4 'prikaz racuna
                    StartOption_PRIKAZ()

                Case Keys.F5 'save to XML
                    StartOptions_SAVE_XML()

                Case Keys.F9 'prikaz headera
                    StartOption_SHOW_HEADERS()

                ' Keys.Oemplus and Keys.OemMinus are the plus and minus keys on the main keyboard;
                ' the numeric keypad's Add and Subtract keys have different codes and do nothing
                ' here.
                Case Keys.Oemplus 'prikaz stavki
                    StartOption_EXPAND_ALL()

                Case Keys.OemMinus 'sakrivanje stavki
                    StartOption_COLLAPSE_ALL()

                Case Keys.Enter
                    StartOption_ENTER()

                Case Keys.Escape
                    ' When the form was opened with ShowDialog, setting DialogResult closes it and
                    ' returns Cancel to the caller, the same as the Cancel button.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005460401" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the data object and fills the screen from it. The grid is bound to the whole DataSet,
    ''' so the grid builds band 0 from the first table and band 1 from its child relation.
    ''' InitializeLayout reads Bands(1) and named columns without checks, so the DataSet must have
    ''' that relation and those column names. If it lacks them, the layout stops at the first
    ''' failing statement and only a log entry shows it.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_ext_export_racuni)

        Try

            CurObj = InObj

            ' Both ends use the dd.MM.yyyy pattern, joined as "start - end" with a spaced hyphen.
            lbl_period.Text = CurObj.var_RacuniObj.Selected_Day_START.ToString("dd.MM.yyyy") _
                            & " - " & CurObj.var_RacuniObj.Selected_Day_END.ToString("dd.MM.yyyy")

            ' Appends the receipt count from the first table in brackets. With 37 receipts the
            ' label reads the localized grid title followed by " (37)". The count is of data rows,
            ' not of rows visible in the grid.
            lbl_title_GRID.Text = mod_LANGUAGE.frmExt_Racuni_Title_Grid _
                                & " (" & CurObj.var_RacuniObj.ListaRacuna_DSet.Tables(0).Rows.Count.ToString & ")"

            ' Assigning the DataSource fires UltraGrid_Main_InitializeLayout, which resets the
            ' column view to view 1 and expands every row.
            UltraGrid_Main.DataSource = CurObj.var_RacuniObj.ListaRacuna_DSet

            ' Shows the same string StartOptions_SAVE_XML writes. The save reads
            ' CurObj.var_Racuni_XML and not txt_xml.Text, so edits typed into the box are not
            ' saved.
            txt_xml.Text = CurObj.var_Racuni_XML

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005460402" & vbNewLine & ex.ToString)
        End Try


    End Sub

#Region "STATIC STRINGS"

    ''' <summary>
    ''' Public so it can be run again to reapply the language strings. It also blanks the period
    ''' label and sets the grid title without the count, so calling it after SetData drops both
    ''' values until SetData runs again.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        Try


            Me.Text = mod_LANGUAGE.frmExt_Racuni_Headline
            lbl_headline.Text = mod_LANGUAGE.frmExt_Racuni_Headline
            lbl_period.Text = ""
            ' SetData later appends the receipt count to this same text.
            lbl_title_GRID.Text = mod_LANGUAGE.frmExt_Racuni_Title_Grid
            lbl_title_XML.Text = mod_LANGUAGE.frmExt_Racuni_Title_XML

            lab_F_options_1.Text = mod_LANGUAGE.frmExt_Racuni_Lbl_Foptions_1
            lab_F_options_2.Text = mod_LANGUAGE.frmExt_Racuni_Lbl_Foptions_2

            'buttons
            UltraButton_prikaz.Text = mod_LANGUAGE.str_Btn_PRIKAZ
            ' UltraButton_up, UltraButton_down and UltraButton_Cancel get no text from here and
            ' keep what the form already had.
            UltraButton_Detalji.Text = mod_LANGUAGE.str_Btn_DETALJI
            UltraButton_DetaljiSvi.Text = mod_LANGUAGE.str_Btn_SVI_DETALJI
            UltraButton_BezDetaljaListe.Text = mod_LANGUAGE.str_Btn_BEZ_DETALJA
            UltraButton_PrikazZaglavlja.Text = mod_LANGUAGE.str_Btn_PRIKAZ_ZAGLAVLJA
            UltraButton_save_XML.Text = mod_LANGUAGE.str_Btn_SAVE_XML


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005460403" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region "GUI"

    ''' <summary>
    ''' Spreads the nine bottom buttons evenly across the panel with a gap of
    ''' var_RazmakIzmedjuBotuna between them. Example: panel width 900 and gap 10 give (900 -
    ''' 8*10)/9 = 91.1, stored as 91, so the buttons start at 0, 101, 202 … 808. The last button is
    ''' then widened to 900 - 808 = 92, so rounding never leaves a gap at the right edge.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize

        Try

            ' Must equal the number of buttons positioned below; adding or removing a button means
            ' changing this count and every position multiplier.
            Dim intNumOfButtons As Integer = 9 'broj donjih buttona
            Dim intTotalWidth As Integer = Panel_Bottom_Buttons.Width
            Dim intTotalHight As Integer = Panel_Bottom_Buttons.Height

            ' "/" divides as Double, and assigning the result to an Integer rounds to the nearest
            ' whole number (ties to even) instead of truncating. The width can therefore be one
            ' pixel larger than the exact share, which the last button's final width absorbs.
            Dim intWidth As Integer = (intTotalWidth - ((intNumOfButtons - 1) * var_RazmakIzmedjuBotuna)) / intNumOfButtons

            UltraButton_prikaz.Width = intWidth
            UltraButton_up.Width = intWidth
            UltraButton_down.Width = intWidth
            UltraButton_Detalji.Width = intWidth
            UltraButton_DetaljiSvi.Width = intWidth
            UltraButton_BezDetaljaListe.Width = intWidth
            UltraButton_PrikazZaglavlja.Width = intWidth
            UltraButton_save_XML.Width = intWidth
            UltraButton_Cancel.Width = intWidth

            ' Only X changes; each button keeps the Y it already had, so vertical placement is
            ' left to the form layout.
            UltraButton_prikaz.Location = New Point(0, UltraButton_prikaz.Location.Y)
            UltraButton_up.Location = New Point(intWidth + var_RazmakIzmedjuBotuna, UltraButton_up.Location.Y)
            UltraButton_down.Location = New Point(2 * intWidth + 2 * var_RazmakIzmedjuBotuna, UltraButton_down.Location.Y)
            UltraButton_Detalji.Location = New Point(3 * intWidth + 3 * var_RazmakIzmedjuBotuna, UltraButton_Detalji.Location.Y)
            UltraButton_DetaljiSvi.Location = New Point(4 * intWidth + 4 * var_RazmakIzmedjuBotuna, UltraButton_DetaljiSvi.Location.Y)
            UltraButton_BezDetaljaListe.Location = New Point(5 * intWidth + 5 * var_RazmakIzmedjuBotuna, UltraButton_BezDetaljaListe.Location.Y)
            UltraButton_PrikazZaglavlja.Location = New Point(6 * intWidth + 6 * var_RazmakIzmedjuBotuna, UltraButton_PrikazZaglavlja.Location.Y)
            UltraButton_save_XML.Location = New Point(7 * intWidth + 7 * var_RazmakIzmedjuBotuna, UltraButton_save_XML.Location.Y)
            ' Slot k starts at k*(width + gap), so the ninth button is at multiplier 8.
            UltraButton_Cancel.Location = New Point(8 * intWidth + 8 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)

            'za zadnji buttona proteze se do kraja panela
            UltraButton_Cancel.Width = intTotalWidth - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005460404" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Applies the shared look (black background and the SET_GUI_FORMS_* helper per control kind),
    ''' then chooses the input surface. The PC program type hides the bottom button panel and shows
    ''' the two F-key hint labels; any other type shows the buttons and hides the hints. The KeyDown
    ''' handler works in both cases.
    ''' </summary>
    Private Sub Display_GUI()

        Try

            Me.BackColor = Color.Black

            ' lbl_period gets the COUNT style and the two titles the STATIC style, so a change to
            ' a helper restyles these labels along with every other control passed to it.
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            SET_GUI_FORMS_LABEL_COUNT(lbl_period)
            SET_GUI_FORMS_LABEL_STATIC(lbl_title_GRID)
            SET_GUI_FORMS_LABEL_STATIC(lbl_title_XML)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            SET_GUI_FORMS_TEXTBOX_XML(txt_xml)


            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_prikaz)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Detalji)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_DetaljiSvi)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_BezDetaljaListe)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PrikazZaglavlja)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_save_XML)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            'ako je program PC onda NAVIGACIJA se POKAZUJE NA USER INTERFEJSU a ako neje pc onda ne
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                ' The panel is hidden, and each button's own Visible flag is also set, so the
                ' flags agree with the panel whichever branch ran.
                Panel_Bottom_Buttons.Visible = False

                UltraButton_prikaz.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_Detalji.Visible = False
                UltraButton_DetaljiSvi.Visible = False
                UltraButton_BezDetaljaListe.Visible = False
                UltraButton_PrikazZaglavlja.Visible = False
                UltraButton_save_XML.Visible = False
                UltraButton_Cancel.Visible = False

                ' In this layout the hint labels are the only on-screen guide to the F4, F5, F9,
                ' plus and minus keys.
                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True

            Else

                ' Non-PC layout: the buttons are the visible controls and the hint labels are
                ' hidden.
                Panel_Bottom_Buttons.Visible = True

                UltraButton_prikaz.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_Detalji.Visible = True
                UltraButton_DetaljiSvi.Visible = True
                UltraButton_BezDetaljaListe.Visible = True
                UltraButton_PrikazZaglavlja.Visible = True
                UltraButton_save_XML.Visible = True
                UltraButton_Cancel.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False

            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005460405" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region "GRID"

    ''' <summary>
    ''' Turns activation into selection, so the selected-row colours from InitializeLayout follow
    ''' the active row when it moves by keyboard or the up and down buttons. With single-row
    ''' selection, selecting this row clears the previous one.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate

        Try

            UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005460406" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Runs when the DataSet is bound in SetData and configures both bands in a fixed order: look,
    ''' locking, band 1 column visibility, captions, number formats, alignment and item widths. It
    ''' then resets CurView and applies view 1 to the receipt band, and finally expands all rows.
    ''' Every named column must exist in its table; the first missing one throws and everything
    ''' after it in this method is skipped, with the exception only logged.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        'NOTE: This procedure is an event handler and is invoked when the UltraGrid is being initialized.

        Try


            'POSTAVKE IZGLEDA
            UltraGrid_Main.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None
            UltraGrid_Main.DisplayLayout.Scrollbars = Infragistics.Win.UltraWinGrid.Scrollbars.Both
            ' With ResizeAllColumns the grid scales columns to its own width, so the fixed widths
            ' set later act as proportions rather than exact pixels.
            UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            ' Clicking any cell selects the whole row, and cells themselves cannot be selected;
            ' together with SelectTypeRow Single at most one row is selected at a time.
            UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            UltraGrid_Main.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
            UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
            UltraGrid_Main.DisplayLayout.Scrollbars = Infragistics.Win.UltraWinGrid.Scrollbars.Both
            UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns


            UltraGrid_Main.DisplayLayout.Appearance.BackColor() = Color.Black

            ' Band 0 holds the receipts and band 1 their items. Black borders on a black
            ' background make the grid lines invisible in both bands.
            UltraGrid_Main.DisplayLayout.Bands(0).Override.CellAppearance.BorderColor = Color.Black
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.BorderColor = Color.Black

            UltraGrid_Main.DisplayLayout.Bands(1).Override.CellAppearance.BorderColor = Color.Black
            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.BorderColor = Color.Black

            'HEADERI
            UltraGrid_Main.DisplayLayout.CaptionAppearance.BackColor = Color.Black
            UltraGrid_Main.DisplayLayout.CaptionAppearance.ForeColor = Color.LightSteelBlue

            UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.BackColor = Color.Black
            ' Header text is dark grey on black. The headers start hidden further down and only
            ' appear when StartOption_SHOW_HEADERS turns them on.
            UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.ForeColor = Color.FromArgb(64, 64, 64)
            UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None


            UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None

            UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.BackColor = Color.Black
            UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.ForeColor = Color.FromArgb(64, 64, 64)
            UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None

            UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.BorderColor = Color.Black
            UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.BorderColor = Color.Black

            'Racuni
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.ForeColor = Color.LightSteelBlue
            ' Receipt rows use light steel blue text and item rows khaki, so the two levels are
            ' told apart by colour as well as by indentation.
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.BackColor = Color.Black

            'Stavke
            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.ForeColor = Color.Khaki
            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.BackColor = Color.Black

            'KOD SELEKTIRANJA
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.ForeColor = Color.Black
            ' Selected rows invert the scheme to black text on the band's own colour, so the
            ' highlight matches the level of the selected row.
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.BackColor = Color.LightSteelBlue
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.BackColor2 = Color.SteelBlue

            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.ForeColor = Color.Black
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.BackColor = Color.Khaki
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.BackColor2 = Color.DarkKhaki

            'BOJA SCROLLBARA
            UltraGrid_Main.DisplayLayout.ScrollBarLook.Appearance.BackColor = Color.Black

            'FONT
            UltraGrid_Main.Font = New Font("Tahoma", 7, FontStyle.Regular)



            'sakrivanje headera
            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            ' Band captions stay hidden all the time; StartOption_SHOW_HEADERS toggles only the
            ' column headers below.
            UltraGrid_Main.DisplayLayout.Bands(1).HeaderVisible = False

            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = False
            UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = False

            ' Items are indented 80 against 20 for receipts, so each item sits visibly under its
            ' receipt.
            UltraGrid_Main.DisplayLayout.Bands(0).Indentation = 20
            UltraGrid_Main.DisplayLayout.Bands(1).Indentation = 80


            'zaključavanje ćelije
            Dim ColumnCountBand0 As Integer = UltraGrid_Main.DisplayLayout.Bands(0).Columns.Count
            Dim ColumnCountBand1 As Integer = UltraGrid_Main.DisplayLayout.Bands(1).Columns.Count

            Dim intRow As Integer

            For intRow = 0 To ColumnCountBand0 - 1
                UltraGrid_Main.DisplayLayout.Bands(0).Columns(intRow).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            Next

            ' Besides locking, this loop hides every item column, so any item column not listed by
            ' name below stays hidden, including columns added to the child table later.
            For intRow = 0 To ColumnCountBand1 - 1
                UltraGrid_Main.DisplayLayout.Bands(1).Columns(intRow).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

                'HIDE Columns

                UltraGrid_Main.DisplayLayout.Bands(1).Columns(intRow).Hidden = True

            Next

            'show columns
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_popust").Hidden = False
            ' Only these seven item columns are shown, and they stay the same for all five receipt
            ' views, since the views change band 0 only.
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_naziv").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_cijena").Hidden = False 'cijena
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_kolicina").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_iznos").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pdv").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pnp").Hidden = False


            ' Captions are set for every receipt column any view can show, so switching views
            ' needs no caption changes. Each key must exist in the first table or this statement
            ' throws.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Header.Caption = mod_LANGUAGE.str_GridHeader_BROJ_RACUNA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_vrijeme").Header.Caption = mod_LANGUAGE.str_GridHeader_NADNEVAK
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Header.Caption = mod_LANGUAGE.str_GridHeader_IZNOS
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pdv").Header.Caption = mod_LANGUAGE.str_GridHeader_PDV
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pnp").Header.Caption = mod_LANGUAGE.str_GridHeader_PNP
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_popust").Header.Caption = mod_LANGUAGE.str_GridHeader_P_PERCENT
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("kn_name").Header.Caption = mod_LANGUAGE.str_GridHeader_KONOBAR
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").Header.Caption = mod_LANGUAGE.str_GridHeader_PLACANJE
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ks_name").Header.Caption = mod_LANGUAGE.str_GridHeader_KASA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("tv_ime").Header.Caption = mod_LANGUAGE.str_GridHeader_TVRTKA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("st_name").Header.Caption = mod_LANGUAGE.str_GridHeader_STOL
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_napomena").Header.Caption = mod_LANGUAGE.str_GridHeader_NAPOMENA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_uuid").Header.Caption = mod_LANGUAGE.str_GridHeader_FISK_UUID
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_slanja").Header.Caption = mod_LANGUAGE.str_GridHeader_VRIJEME_SLANJA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_obrade").Header.Caption = mod_LANGUAGE.str_GridHeader_VRIJEME_OBRADE
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_jir").Header.Caption = mod_LANGUAGE.str_GridHeader_JIR_RACUNA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_paragon_broj").Header.Caption = mod_LANGUAGE.str_GridHeader_PARAGON_BROJ
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_ozn_pos_pros").Header.Caption = mod_LANGUAGE.str_GridHeader_OZN_PP
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_ozn_nap_uredaja").Header.Caption = mod_LANGUAGE.str_GridHeader_OZN_NU
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_zastitni_kod").Header.Caption = mod_LANGUAGE.str_GridHeader_ZASTITNI_KOD
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_naknadna_dostava_str").Header.Caption = mod_LANGUAGE.str_GridHeader_ND
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_storno_sign").Header.Caption = mod_LANGUAGE.str_GridHeader_ST
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_racun_source_broj_full").Header.Caption = mod_LANGUAGE.str_GridHeader_RN_POVEZNICA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_np").Header.Caption = mod_LANGUAGE.str_GridHeader_NP

            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_popust").Header.Caption = mod_LANGUAGE.str_GridHeader_P_PERCENT
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_naziv").Header.Caption = mod_LANGUAGE.str_GridHeader_NAZIV_ARTIKLA
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_cijena").Header.Caption = mod_LANGUAGE.str_GridHeader_CIJENA
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_kolicina").Header.Caption = mod_LANGUAGE.str_GridHeader_KOLICINA
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_iznos").Header.Caption = mod_LANGUAGE.str_GridHeader_IZNOS
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pdv").Header.Caption = mod_LANGUAGE.str_GridHeader_PDV
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pnp").Header.Caption = mod_LANGUAGE.str_GridHeader_PNP

            'FORMAT BROJEVA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_vrijeme").Format = "dd.MM.yyyy HH:mm:ss"
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_popust").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pdv").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pnp").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_slanja").Format = "dd.MM.yyyy HH:mm:ss"
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_obrade").Format = "dd.MM.yyyy HH:mm:ss"


            ' Quantity uses N2 as well, so a quantity of 3 shows as 3.00.
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_cijena").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_popust").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_kolicina").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_iznos").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pdv").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pnp").Format = "N2"


            'POSTAVKA ALIGMENT

            'rz
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_vrijeme").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_popust").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pdv").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pnp").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("kn_name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ks_name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("tv_ime").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("st_name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_napomena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_uuid").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_slanja").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_obrade").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_jir").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_paragon_broj").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_ozn_pos_pros").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_ozn_nap_uredaja").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_zastitni_kod").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_naknadna_dostava_str").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_storno_sign").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_racun_source_broj_full").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_np").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            'rs
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_naziv").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_popust").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_cijena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_kolicina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_iznos").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pdv").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pnp").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right


            'postvake alignmenta za headere
            'rz
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_vrijeme").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_popust").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pdv").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pnp").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("kn_name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ks_name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("tv_ime").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("st_name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_napomena").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_uuid").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_slanja").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_obrade").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_jir").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_paragon_broj").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_ozn_pos_pros").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_ozn_nap_uredaja").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_zastitni_kod").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_naknadna_dostava_str").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_storno_sign").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_racun_source_broj_full").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_np").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            'rs
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_naziv").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_popust").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_cijena").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_kolicina").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_iznos").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pdv").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pnp").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right


            'rs
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_naziv").Width = 160
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_popust").Width = 60
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_cijena").Width = 60
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_kolicina").Width = 70
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_iznos").Width = 100
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pdv").Width = 70
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pnp").Width = 70

            'view
            CurView = 1 'trenutno aktivan view

            StartOption_PRIKAZ() 'nastimavanje postavki za prikaz
            ' After this every receipt shows its items until StartOption_COLLAPSE_ALL or the Enter
            ' toggle hides them.
            mod_ultra_grid_ExpandAll(UltraGrid_Main) 'default jer u betama izmedju 2.0 i 3.0 da su stavke expandeane


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005460407" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' View 1, with eleven receipt columns. All five view methods follow one pattern: hide every
    ''' band 0 column, unhide a fixed list by key, then set widths. Hiding everything first keeps a
    ''' column shown by a previous view from staying on screen.
    ''' </summary>
    Private Sub SetAppereance_MAIN_1()

        Try

            'skrivanje
            Dim ColumnCountBand0 As Integer = UltraGrid_Main.DisplayLayout.Bands(0).Columns.Count
            Dim intRow As Integer

            ' If a key further down is missing, the exception comes after this loop, so the grid
            ' is left with only the columns unhidden before the failing line.
            For intRow = 0 To ColumnCountBand0 - 1
                UltraGrid_Main.DisplayLayout.Bands(0).Columns(intRow).Hidden = True
            Next

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_vrijeme").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("kn_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("st_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ks_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_popust").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("tv_ime").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pdv").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pnp").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Hidden = False

            'widths
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Width = 160
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_vrijeme").Width = 160

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").Width = 100
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("kn_name").Width = 110
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("st_name").Width = 60
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ks_name").Width = 60
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_popust").Width = 60
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("tv_ime").Width = 110
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pdv").Width = 90
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pnp").Width = 80
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Width = 100

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005460408" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' View 2, with seven columns: it drops st_name, rz_popust, tv_ime, rz_pdv and rz_pnp from view
    ''' 1 and adds rz_napomena.
    ''' </summary>
    Private Sub SetAppereance_MAIN_2()

        Try


            'skrivanje
            Dim ColumnCountBand0 As Integer = UltraGrid_Main.DisplayLayout.Bands(0).Columns.Count
            Dim intRow As Integer

            For intRow = 0 To ColumnCountBand0 - 1
                UltraGrid_Main.DisplayLayout.Bands(0).Columns(intRow).Hidden = True
            Next

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_vrijeme").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("kn_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ks_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_napomena").Hidden = False

            'widths
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Width = 160
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_vrijeme").Width = 160

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").Width = 100
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("kn_name").Width = 110
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ks_name").Width = 60
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Width = 100
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_napomena").Width = 130

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005460409" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' View 3, with nine columns: the receipt number, payment and amount plus the send and
    ''' processing times and four rz_fis_ columns. rz_vrijeme is not shown here.
    ''' </summary>
    Private Sub SetAppereance_MAIN_3()

        Try

            'skrivanje
            Dim ColumnCountBand0 As Integer = UltraGrid_Main.DisplayLayout.Bands(0).Columns.Count
            Dim intRow As Integer

            For intRow = 0 To ColumnCountBand0 - 1
                UltraGrid_Main.DisplayLayout.Bands(0).Columns(intRow).Hidden = True
            Next

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_slanja").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_obrade").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_jir").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_paragon_broj").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_naknadna_dostava_str").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_np").Hidden = False


            'widths

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Width = 130

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").Width = 90
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Width = 80

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_slanja").Width = 150
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_obrade").Width = 150

            ' rz_fis_jir gets the widest share (260 of the 1060 total for this view) and so keeps
            ' the most space after autofit scaling.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_jir").Width = 260
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_paragon_broj").Width = 120
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_naknadna_dostava_str").Width = 40
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_np").Width = 40


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005460410" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' View 4, with ten columns: receipt number and amount plus eight rz_fis_ columns, among them
    ''' rz_fis_uuid, rz_fis_zastitni_kod, rz_fis_storno_sign and rz_fis_racun_source_broj_full,
    ''' which no other view shows.
    ''' </summary>
    Private Sub SetAppereance_MAIN_4()

        Try

            'skrivanje
            Dim ColumnCountBand0 As Integer = UltraGrid_Main.DisplayLayout.Bands(0).Columns.Count
            Dim intRow As Integer

            For intRow = 0 To ColumnCountBand0 - 1
                UltraGrid_Main.DisplayLayout.Bands(0).Columns(intRow).Hidden = True
            Next

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_uuid").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_jir").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_paragon_broj").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_zastitni_kod").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_naknadna_dostava_str").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_storno_sign").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_racun_source_broj_full").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_np").Hidden = False


            'widths

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Width = 100

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Width = 90

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_uuid").Width = 170

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_jir").Width = 180
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_paragon_broj").Width = 130
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_zastitni_kod").Width = 190
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_naknadna_dostava_str").Width = 40
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_storno_sign").Width = 40
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_racun_source_broj_full").Width = 130
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_np").Width = 40

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005460411" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' View 5, with ten columns: like view 1 but without st_name and ks_name and with na_ime added.
    ''' na_ime appears only here and in no step of InitializeLayout, so it must exist in the
    ''' receipts table only for this view to apply fully.
    ''' </summary>
    Private Sub SetAppereance_MAIN_5()

        Try

            'skrivanje
            Dim ColumnCountBand0 As Integer = UltraGrid_Main.DisplayLayout.Bands(0).Columns.Count
            Dim intRow As Integer

            For intRow = 0 To ColumnCountBand0 - 1
                UltraGrid_Main.DisplayLayout.Bands(0).Columns(intRow).Hidden = True
            Next

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_vrijeme").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("kn_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_popust").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("tv_ime").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("na_ime").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pdv").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pnp").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Hidden = False


            'widths
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Width = 160
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_vrijeme").Width = 160

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").Width = 100
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("kn_name").Width = 110
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_popust").Width = 60
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("tv_ime").Width = 110
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("na_ime").Width = 110
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pdv").Width = 90
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pnp").Width = 80
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Width = 100


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005460412" & vbNewLine & ex.ToString)
        End Try

    End Sub



#End Region

#Region "GENERIAL BUTTONS EVENTS"

    ''' <summary>
    ''' Shared handler for the up and down buttons. The button's Name is the only thing passed to
    ''' mod_ultra_grid_NavigateBtnPresseed, so that name is what tells the two buttons apart.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click, UltraButton_up.Click

        Try

            Dim CurBtn As Infragistics.Win.Misc.UltraButton = sender

            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, CurBtn.Name)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005460413" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Sends each bottom button to the same method its keyboard shortcut uses. Matching is by the
    ''' control's Name string, so renaming a button means changing its Case text too; otherwise the
    ''' click silently does nothing.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                                        UltraButton_Cancel.Click, _
                                                                        UltraButton_prikaz.Click, _
                                                                        UltraButton_Detalji.Click, _
                                                                        UltraButton_DetaljiSvi.Click, _
                                                                        UltraButton_BezDetaljaListe.Click, _
                                                                        UltraButton_PrikazZaglavlja.Click, _
                                                                        UltraButton_save_XML.Click

        Try

            Dim CurBtn As Infragistics.Win.Misc.UltraButton = sender

            Select Case CurBtn.Name

                Case "UltraButton_prikaz"
                    StartOption_PRIKAZ()

                Case "UltraButton_Detalji"
                    ' The details button toggles only the active row, the same as the Enter key,
                    ' while the two buttons below expand or collapse every row.
                    StartOption_ENTER()

                Case "UltraButton_DetaljiSvi"
                    StartOption_EXPAND_ALL()

                Case "UltraButton_BezDetaljaListe"
                    StartOption_COLLAPSE_ALL()

                Case "UltraButton_PrikazZaglavlja"
                    StartOption_SHOW_HEADERS()

                Case "UltraButton_save_XML"
                    StartOptions_SAVE_XML()

                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel


            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005460414" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Writes the stored XML string to a file chosen by the user. It refuses to save when the
    ''' string is empty, suggests a file name built from configuration and the date range,
    ''' overwrites any existing file, and reports success or the error in a message box. The writer
    ''' is closed in its own try, so the close runs after both a good and a failed write.
    ''' </summary>
    Public Sub StartOptions_SAVE_XML()

        Try


            ' In Visual Basic a string compares equal to "" when it is Nothing, so a missing XML
            ' string is blocked here as well as an empty one.
            If CurObj.var_Racuni_XML = "" Then

                Dim MSGFOrm = New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frmExt_Racuni_MsgBox_LOG_EMPTY, Enum_MessageBox.MSG_ERROR)
                MSGFOrm.ShowDialog()
                Exit Sub

            End If


            Dim SaveFileDialog As System.Windows.Forms.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()

            ' add a filter 
            SaveFileDialog.Filter = "Blue POS Racuni XML File(*.xml)|*.xml"
            SaveFileDialog.InitialDirectory = InitDir
            SaveFileDialog.FilterIndex = 1
            ' RestoreDirectory puts the process's current directory back after the dialog closes;
            ' the folder the user picked is remembered through InitDir instead.
            SaveFileDialog.RestoreDirectory = True

            'definiranje imena
            ' T_TRGOVINA_BLUEPOS_RACUNI_XXX_DDMMYYYY_DDMMYYYY.XML
            Dim strFileName As String = varConfig_LICENCE_WORK.str_CONFIG_ObjectType.Trim
            strFileName += "_" + varConfig_LICENCE_WORK.str_CONFIG_ObjectName.Trim
            strFileName += "_BluePOS_Racuni"
            strFileName += "_" + CurObj.var_RacuniObj.Selected_Day_START.ToString("ddMMyyyy")
            strFileName += "_" + CurObj.var_RacuniObj.Selected_Day_END.ToString("ddMMyyyy")
            strFileName += ".xml"
            strFileName = strFileName.Replace(" ", "")
            strFileName = mod_public_Check_And_CorrectFileName(strFileName)
            SaveFileDialog.FileName = strFileName

            ' Only OK continues; cancelling the dialog leaves InitDir and the disk untouched.
            If SaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' Repaints the form after the dialog closes so the area it covered is drawn again
                ' before the write starts.
                Me.Refresh()
                Application.DoEvents()

                ' InitDir is updated before the write is attempted, so even a failed save makes
                ' the next dialog open in this folder.
                InitDir = GetFileDirectoryFromFullPath(SaveFileDialog.FileName)

                Dim objWriter As System.IO.StreamWriter = Nothing

                Try

                    ' False means an existing file is overwritten, not appended to. The text is
                    ' encoded with code page 1250 and written as-is, with no formatting or
                    ' validation of the XML.
                    objWriter = New System.IO.StreamWriter(SaveFileDialog.FileName, False, System.Text.Encoding.GetEncoding(1250))
                    objWriter.Write(CurObj.var_Racuni_XML)


                    ' The message shows the full path. The writer is flushed and closed only by
                    ' the Close call further down, after this message has been dismissed.
                    Dim MSGFOrm = New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frmExt_Racuni_MsgBox_DATOTEKA _
                                                    & " " & SaveFileDialog.FileName _
                                                    & " " & mod_LANGUAGE.frmExt_Racuni_MsgBox_JE_USPJESNO_KREIRANA _
                                                    , Enum_MessageBox.MSG_INFO)

                    MSGFOrm.ShowDialog()

                Catch ex As Exception

                    ' Write errors are shown with ex.Message only and are not written to the error
                    ' log, unlike failures caught by the outer handler.
                    Dim MSGFOrm As frm_Pub_MESSAGEBOX
                    MSGFOrm = New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frmExt_Racuni_MsgBox_ERROR_SAVING_FILE _
                                                & " " & ex.Message _
                                                , Enum_MessageBox.MSG_ERROR)
                    MSGFOrm.ShowDialog()

                End Try

                ' Runs on both paths. An exception from Close is swallowed, which also covers the
                ' case where the StreamWriter constructor threw and objWriter is still Nothing.
                Try

                    'zatvaranje i oslobađanje resursa
                    objWriter.Close()

                Catch


                End Try


            End If

        Catch ex As Exception
            ' Anything else that fails in this method, such as a missing CurObj or a dialog error,
            ' is shown in full with ex.ToString and also logged.
            Dim MSGFOrm As frm_Pub_MESSAGEBOX
            MSGFOrm = New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            MSGFOrm.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005460415" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Applies the view numbered by CurView and moves CurView on to the next one, so repeated F4
    ''' presses or button clicks show the views in the order 2, 3, 4, 5, 1, 2 after loading. Cycling
    ''' only goes forward; there is no step back.
    ''' </summary>
    Public Sub StartOption_PRIKAZ()

        Try

            'odredjivanje koji view trenutno aktivan i sa setapovaliti grid
            Select Case CurView

                Case 1
                    SetAppereance_MAIN_1()
                    CurView = 2

                Case 2
                    SetAppereance_MAIN_2()
                    CurView = 3

                Case 3
                    SetAppereance_MAIN_3()
                    CurView = 4

                Case 4
                    SetAppereance_MAIN_4()
                    CurView = 5

                Case 5
                    SetAppereance_MAIN_5()
                    CurView = 1

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005460416" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Expands every row across the whole grid through the module helper, whichever row is active.
    ''' </summary>
    Public Sub StartOption_EXPAND_ALL()

        Try

            mod_ultra_grid_ExpandAll(UltraGrid_Main)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005460417" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Public Sub StartOption_COLLAPSE_ALL()

        Try

            mod_ultra_grid_CollapseAll(UltraGrid_Main)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005460418" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the state from band 0 only and sets both bands to the opposite value, so the two bands
    ''' stay in step even if band 1 was changed on its own. Band captions stay hidden either way.
    ''' </summary>
    Public Sub StartOption_SHOW_HEADERS()

        Try

            'Provjereva da li je vidljiv HeadColHeaders
            If UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True Then
                UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = False
                UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = False
            Else
                UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True
                UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = True
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005460419" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Toggles expansion of the active row, opening or closing its item list. With no active row,
    ''' for example before any row is activated, it does nothing.
    ''' </summary>
    Public Sub StartOption_ENTER()

        Try

            If Not (UltraGrid_Main.ActiveRow Is Nothing) Then

                ' IsExpanded is read for the current state, and Expanded is written to change it.
                If UltraGrid_Main.ActiveRow.IsExpanded Then

                    UltraGrid_Main.ActiveRow.Expanded = False
                Else

                    UltraGrid_Main.ActiveRow.Expanded = True

                End If

            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005460420" & vbNewLine & ex.ToString)
        End Try

    End Sub

End Class
