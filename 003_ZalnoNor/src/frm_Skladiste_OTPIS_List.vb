' Shows a list of otpis documents in an UltraGrid bound to the OtpisDView of a
' cls_sklad_OTPIS_List handed in through SetData, together with the row count and four totals.
' Every action can be reached both from a key in the KeyDown handler and from a bottom button
' routed through UltraButton_ALL_Click, and both paths call the same StartOption methods. Sorting
' goes through var_CurrentSortByIndex and Apply_SortByCurrentIndex, which also writes the chosen
' order back into CurObj. CurObj is also the object that the POS, A4, PDF, Excel and e-mail
' options pass on. The edit and automatic-otpis actions close the dialog with DialogResult.Retry,
' while auto-correction reloads the list in place; every method catches its exceptions and writes
' them through mod_log_ErrorFileWrite.
Option Explicit On
Imports Infragistics.Win.UltraWinGrid
Public Class frm_Skladiste_OTPIS_List

#Region " 0.0 - DEKLARACIJA VARIJABLI FORMA "

    ''' <summary>
    ''' Holds the list shown in the grid. SetData sets it, and an auto-correction reload replaces
    ''' it. Sorting, the total labels and all output options read it, so while it is Nothing those
    ''' methods fail inside their Try blocks and only log the error.
    ''' </summary>
    Public CurObj As cls_sklad_OTPIS_List

    ''' <summary>
    ''' Chosen sort order, meaningful only as 1 to 4, the values Apply_SortByCurrentIndex handles.
    ''' SetData resets it to 1 on every call, and the sort dialog in StartOption_OTPIS_REDOSLIJED
    ''' can change it.
    ''' </summary>
    Public var_CurrentSortByIndex As Integer

#End Region

#Region " 1.0 - KLASA FORMA I KONTROLA TIPKOVNICE ZA CIJELI PROJEKT "

    ''' <summary>
    ''' DEFAULT CONSTRUCTOR
    ''' </summary>
    Public Sub New()

        ' The steps run in a fixed order. Display_GUI styles the controls and picks the PC or
        ' touch layout, then the language strings are filled in, then the border style is chosen
        ' from the toolbar setting.
        Try

            '' THIS CALL IS REQUIRED BY THE WINDOWS FORM DESIGNER.
            Me.InitializeComponent()

            '' Add any initialization after the InitializeComponent() call.
            Me.Display_GUI()

            Me.SetAllStaticStrings()

            ' With the toolbar setting on, the form keeps a fixed single border; otherwise it is
            ' shown with no border at all.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

            ' Lays out the bottom buttons once by hand, so they are spread across the panel's
            ' current width even if no later Resize event fires. Nothing and Nothing are enough
            ' because the handler ignores its arguments.
            Call Panel_Bottom_Buttons_Resize(Nothing, Nothing)

        Catch ex As Exception

            ' An error at any step is only written to the error file, so the form is still
            ' constructed even if part of its setup did not run.
            Call mod_log_ErrorFileWrite("340057000" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Maps keys to the same StartOption methods the bottom buttons call: F2 sort order, F6
    ''' ISPRAVAK, F7 TISAK output choice, F10 automatic otpis, F12 auto-correction, Enter read-only
    ''' view. Any other key is ignored.
    ''' </summary>
    Private Sub frm_Skladiste_Lista_Otpis_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Try

            If (e.KeyCode = Keys.F2) Then

                Call StartOption_OTPIS_REDOSLIJED()

            ElseIf (e.KeyCode = Keys.F6) Then

                Call StartOption_OTPIS_ISPRAVAK()

            ElseIf (e.KeyCode = Keys.F7) Then

                Call StartOption_OTPIS_TISAK()

            ElseIf (e.KeyCode = Keys.F10) Then

                Call StartOption_OTPIS_AUTO_DOZVOLJENI_OTPIS()

            ElseIf (e.KeyCode = Keys.F12) Then

                Call StartOption_AUTO_KOREKCIJA()

            ElseIf (e.KeyCode = Keys.Enter) Then

                Call StartOption_OTPIS_PREGLED_PODATAKA()

            ElseIf (e.KeyCode = Keys.Escape) Then

                ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                ' Cancel to the opener. This matches the Cancel button case in
                ' UltraButton_ALL_Click.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End If

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("340057001" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' SUB ZA POSTAVLJANJE SVIH STATICKIH STRINGOVA NA FORMI OVISNO O ODABRANOM JEZIKU.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        ' All text comes from shared string variables, so calling this again after they change
        ' relabels the form. It leaves lbl_TimeInterval, lbl_nr, lbl_SortByDescription and the
        ' four value labels alone; SetData and Apply_SortByCurrentIndex fill those.
        Try

            '' NASLOVNA LABELA FORME ILI DIALOGA.
            Me.Text = frm_Sklad_List_PrimOtpisIzdat_Otpis_MainLabel
            Me.lbl_main.Text = frm_Sklad_List_PrimOtpisIzdat_Otpis_MainLabel

            '' FUNCTION KEYS INFO - SAMO AKO JE PRISUTNO NA FORMI ILI PODESAVANJIMA.
            Me.lab_F_options_1.Text = frm_Sklad_List_PrimOtpisIzdat_Otpis_Foption_1
            Me.lab_F_options_2.Text = frm_Sklad_List_PrimOtpisIzdat_Otpis_Foption_2

            '' STATIC LABELS ZA OZNAKE STATISTIKE.
            Me.lbl_Stat1.Text = str_PT_OSNOVICA
            Me.lbl_Stat2.Text = str_PT_PDV
            Me.lbl_Stat3.Text = str_PT_UKUPNO
            Me.lbl_Stat4.Text = str_PT_POVRATNA_NAKNADA

            '' LABELE BUTTONA FORME.
            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            UltraButton_Ispravak.Text = str_Btn_IZMJENA
            UltraButton_AutoOtpis.Text = str_Btn_AUTO_DOZVOLJENI_OTPIS
            UltraButton_Auto_Korekcija.Text = str_Btn_AUTO_KOREKCIJA
            UltraButton_Tisak.Text = str_Btn_ISPIS
            UltraButton_PregledPodataka.Text = str_Btn_DETALJNI_PRIKAZ

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("340057002" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Postavlja sve probrane i dohvacene podatke na GUI.
    ''' </summary>
    ''' <param name="InObj"></param>
    Public Sub SetData(ByVal InObj As cls_sklad_OTPIS_List)

        ' Must run before any action that reads CurObj. It binds the grid to OtpisDView, so a
        ' later change to that view's Sort reorders the grid without rebinding. It also fills the
        ' period, count and total labels from the same object.
        Try

            Me.CurObj = InObj

            Me.UltraGrid_Main.DataSource = Me.CurObj.OtpisDView

            ' Sort by index:
            Me.var_CurrentSortByIndex = 1
            Call Apply_SortByCurrentIndex()

            ' When IsAll is True the label shows str_SVI_DOKUMENTI. Otherwise it shows DateStart
            ' and DateEnd, both in dd.MM.yyyy form.
            If (Me.CurObj.IsAll = False) Then
                Me.lbl_TimeInterval.Text = str_frmPrintA4_lbl_PERIOD & " " & Me.CurObj.DateStart.ToString("dd.MM.yyyy") & " - " & Me.CurObj.DateEnd.ToString("dd.MM.yyyy")
            Else
                Me.lbl_TimeInterval.Text = str_SVI_DOKUMENTI
            End If

            ' The count is the view's row count, so it matches the rows the grid shows.
            Me.lbl_nr.Text = frm_Sklad_List_PrimOtpisIzdat_Otpis_NrOf_Static & " " & Me.CurObj.OtpisDView.Count

            ' The ####,##0.00 format gives group separators and exactly two decimals. For example,
            ' 1234.5 becomes 1,234.50 where the culture uses a comma for groups and a point for
            ' decimals; the actual separator characters follow the current culture.
            Me.lbl_povratna_naknada.Text = Me.CurObj.count_POVRATNA_NAKNADA.ToString("####,##0.00")
            Me.lbl_IznosBezPDV.Text = Me.CurObj.count_OSNOVICA.ToString("####,##0.00")
            Me.lbl_PDV.Text = Me.CurObj.count_PDV.ToString("####,##0.00")
            Me.lbl_TOTAL.Text = Me.CurObj.count_UKUPNO.ToString("####,##0.00")

            ' Runs after sorting, so the highlight lands on whichever row the current order puts
            ' at the bottom.
            Call mod_ultra_grid_SelectRow_Last(Me.UltraGrid_Main)

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("340057003" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' SUB ZA SET-ANJE GLOBALNIH METRIKA I PARAMETARA PRI ULAZU U FORMU
    ''' </summary>
    Private Sub Display_GUI()

        ' Applies the skin colour and one styling helper per kind of control, then uses the
        ' licensed program type to choose between a keyboard layout and a button layout.
        Try

            '' SET-ANJE VARIJABLI ZA RAZLICITA PODRUCJA FORME SA PRIPADAJUCIM BOJAMA I FONTOVIMA.
            '' SVAKO PODRUCJE IMA SVOJE POSTAVKE. (defaultno definirano i korigirano po potrebi...)
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            '' SET-ANJE I FORMATIRANJE SVIH KONTROLA NA FORMI. 
            '' (IF izmedju pojedinih tipova kontrola jer su fontovi i default formatiranje razliciti )

            '' LABELE.
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_TimeInterval)
            Call SET_GUI_FORMS_LABEL_COUNT(lbl_nr)
            Call SET_GUI_FORMS_LABEL_COUNT(lbl_SortByDescription)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat2)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat3)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat4)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_povratna_naknada)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_IznosBezPDV)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_PDV)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            '' GRID.
            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            '' BUTTONE.
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Ispravak)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Auto_Korekcija)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PregledPodataka)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_AutoOtpis)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            '' PREGLEDAVANJE GRIDA GORE DOLJE.
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' For PC the grid fills the form, both button panels and every button are hidden, and
            ' the F-key hint labels are shown. Any other program type shows every button and hides
            ' the hints. The keys in the KeyDown handler stay active in both layouts.
            Select Case varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM

                Case Enum_PROGRAM_TYPE.PC

                    Me.UltraGrid_Main.Dock = DockStyle.Fill

                    Me.Panel_Buttons_UpDown.Visible = False
                    Me.Panel_Bottom_Buttons.Visible = False

                    UltraButton_Redoslijed.Visible = False
                    UltraButton_Ispravak.Visible = False
                    UltraButton_Tisak.Visible = False
                    UltraButton_Auto_Korekcija.Visible = False
                    UltraButton_PregledPodataka.Visible = False
                    UltraButton_AutoOtpis.Visible = False
                    UltraButton_Cancel.Visible = False

                    Me.UltraButton_page_up.Visible = False
                    Me.UltraButton_up.Visible = False
                    Me.UltraButton_down.Visible = False
                    Me.UltraButton_page_down.Visible = False

                    Me.lab_F_options_1.Visible = True
                    Me.lab_F_options_2.Visible = True

                Case Else

                    UltraButton_Redoslijed.Visible = True
                    UltraButton_Ispravak.Visible = True
                    UltraButton_Tisak.Visible = True
                    UltraButton_Auto_Korekcija.Visible = True
                    UltraButton_PregledPodataka.Visible = True
                    UltraButton_AutoOtpis.Visible = True
                    UltraButton_Cancel.Visible = True

                    Me.UltraButton_page_up.Visible = True
                    Me.UltraButton_up.Visible = True
                    Me.UltraButton_down.Visible = True
                    Me.UltraButton_page_down.Visible = True

                    Me.lab_F_options_1.Visible = False
                    Me.lab_F_options_2.Visible = False

            End Select

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("340057004" & vbNewLine & ex.ToString)

        End Try

    End Sub

    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize

        Try

            Dim var_ButtonsCount As Integer = 4
            Dim var_TotalHeight As Integer = Me.Panel_Buttons_UpDown.Height
            ' Splits the panel height among four stacked buttons separated by
            ' var_RazmakIzmedjuBotuna. The / operator returns a Double, which is rounded when
            ' stored in the Integer. Example: height 400 and spacing 4 give (400 - 12) / 4 = 97,
            ' so the buttons start at 0, 101, 202 and 303.
            Dim var_SingleButtonHeight As Integer = ((var_TotalHeight - (var_ButtonsCount - 1) * var_RazmakIzmedjuBotuna) / var_ButtonsCount)

            Me.UltraButton_page_up.Height = var_SingleButtonHeight
            Me.UltraButton_up.Height = var_SingleButtonHeight
            Me.UltraButton_down.Height = var_SingleButtonHeight
            Me.UltraButton_page_down.Height = var_SingleButtonHeight

            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, var_SingleButtonHeight + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, 2 * var_SingleButtonHeight + 2 * var_RazmakIzmedjuBotuna)
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, 3 * var_SingleButtonHeight + 3 * var_RazmakIzmedjuBotuna)
            ' Stretches the last button to the panel bottom so the rounding above never leaves a
            ' gap or overhang. In the example it gets 400 - 303 = 97.
            Me.UltraButton_page_down.Height = var_TotalHeight - Me.UltraButton_page_down.Location.Y

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("340057005" & vbNewLine & ex.ToString)

        End Try

    End Sub

    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As EventArgs) Handles Panel_Bottom_Buttons.Resize

        Try

            Dim var_ButtonCount As Integer = 7
            Dim var_TotalWidth As Integer = Me.Panel_Bottom_Buttons.Width
            ' Same scheme across seven buttons, laid out left to right as Redoslijed, Ispravak,
            ' PregledPodataka, AutoOtpis, Auto_Korekcija, Tisak, Cancel; this is not the order in
            ' which widths are assigned. Example: width 700 and spacing 5 give (700 - 30) / 7 =
            ' 95.71, stored as 96.
            Dim var_SingleButtonWidth As Integer = ((var_TotalWidth - (var_ButtonCount - 1) * var_RazmakIzmedjuBotuna) / var_ButtonCount)

            ' Set width of all buttons at bottom.
            Me.UltraButton_Redoslijed.Width = var_SingleButtonWidth
            Me.UltraButton_Ispravak.Width = var_SingleButtonWidth
            Me.UltraButton_AutoOtpis.Width = var_SingleButtonWidth
            Me.UltraButton_PregledPodataka.Width = var_SingleButtonWidth
            Me.UltraButton_Auto_Korekcija.Width = var_SingleButtonWidth
            Me.UltraButton_Tisak.Width = var_SingleButtonWidth
            Me.UltraButton_Cancel.Width = var_SingleButtonWidth

            ' Set location of all buttons at bottom.
            Me.UltraButton_Redoslijed.Location = New Point(0, Me.UltraButton_Redoslijed.Location.Y)
            Me.UltraButton_Ispravak.Location = New Point(var_SingleButtonWidth + var_RazmakIzmedjuBotuna, Me.UltraButton_Ispravak.Location.Y)
            Me.UltraButton_PregledPodataka.Location = New Point(2 * var_SingleButtonWidth + 2 * var_RazmakIzmedjuBotuna, Me.UltraButton_PregledPodataka.Location.Y)
            Me.UltraButton_AutoOtpis.Location = New Point(3 * var_SingleButtonWidth + 3 * var_RazmakIzmedjuBotuna, Me.UltraButton_AutoOtpis.Location.Y)
            Me.UltraButton_Auto_Korekcija.Location = New Point(4 * var_SingleButtonWidth + 4 * var_RazmakIzmedjuBotuna, Me.UltraButton_Auto_Korekcija.Location.Y)
            Me.UltraButton_Tisak.Location = New Point(5 * var_SingleButtonWidth + 5 * var_RazmakIzmedjuBotuna, Me.UltraButton_Tisak.Location.Y)
            ' Only the X positions are set; each button keeps its own Y. In the example each step
            ' is 96 + 5 = 101, so Cancel starts at 6 * 101 = 606.
            Me.UltraButton_Cancel.Location = New Point(6 * var_SingleButtonWidth + 6 * var_RazmakIzmedjuBotuna, Me.UltraButton_Cancel.Location.Y)

            ' Set width of cancel button so it fills last space at bottom.
            Me.UltraButton_Cancel.Width = var_TotalWidth - Me.UltraButton_Cancel.Location.X

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("340057006" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Turns the index into a sort expression on a single column, with no direction given, so the
    ''' order is ascending. It shows the matching text in lbl_SortByDescription and copies both
    ''' index and text into CurObj, so output routines that receive CurObj can see the same order.
    ''' An index outside 1 to 4 matches no Case and leaves the previous sort, label and CurObj
    ''' values unchanged.
    ''' </summary>
    Public Sub Apply_SortByCurrentIndex()

        Try

            Select Case Me.var_CurrentSortByIndex

                Case 1

                    Me.CurObj.OtpisDView.Sort = "ot_broj"

                    Me.lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_BROJ

                    Me.CurObj.SortBy_Index = 1
                    Me.CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_BROJ

                Case 2

                    Me.CurObj.OtpisDView.Sort = "ot_datum"

                    Me.lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_DATUM

                    Me.CurObj.SortBy_Index = 2
                    Me.CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_DATUM

                Case 3

                    Me.CurObj.OtpisDView.Sort = "ot_opis"

                    Me.lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_OPIS

                    Me.CurObj.SortBy_Index = 3
                    Me.CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_OPIS

                Case 4

                    ' Case 4 sorts on count_ukupno, the column shown under str_GridHeader_UKUPNO.
                    Me.CurObj.OtpisDView.Sort = "count_ukupno"

                    Me.lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_IZNOS

                    Me.CurObj.SortBy_Index = 4
                    Me.CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_IZNOS

            End Select

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("340057007" & vbNewLine & ex.ToString)

        End Try

    End Sub

#End Region

#Region " 2.0 - GRID "

    ''' <summary>
    ''' Keeps the selection on the active row, so moves made with keys or the navigation buttons
    ''' highlight the row the StartOption methods act on. If ActiveRow is Nothing, the resulting
    ''' exception is only logged.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As System.Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate

        Try

            Me.UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("340057008" & vbNewLine & ex.ToString)

        End Try

    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try

            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            ' Font size comes from varConfig_FONT_SIZE_LIST_SKLADISTE_DOKUMENTI rather than the
            ' skin, so changing that value changes this grid's text size.
            Me.UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_SKLADISTE_DOKUMENTI

            ' Each call passes the column key, the header text, a format (empty, dd.MM.yyyy, or N2
            ' for two decimals), a width, two alignment values and a running number 0 to 7. The
            ' keys must match the column names in OtpisDView, and sorting and the StartOption
            ' methods read ot_broj, ot_datum, ot_opis, count_ukupno and ot_id_pk by name.
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ot_broj", str_GridHeader_BROJ, "", 70, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ot_datum", str_GridHeader_DATUM, "dd.MM.yyyy", 100, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ot_opis", str_GridHeader_OPIS, "", 110, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ot_napomena", str_GridHeader_NAPOMENA, "", 200, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "count_pov_nak", str_GridHeader_POV_NAK, "N2", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "count_osnovica", str_GridHeader_OSNOVICA, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "count_pdv", str_GridHeader_PDV, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "count_ukupno", str_GridHeader_UKUPNO, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("340057009" & vbNewLine & ex.ToString)

        End Try

    End Sub

#End Region

#Region " 3.0 - UPDOWN, LISTBOXPAGE "

    ''' <summary>
    ''' One handler serves all four navigation buttons. It passes the button's Name to
    ''' mod_ultra_grid_NavigateBtnPresseed, so renaming a button in the designer changes the string
    ''' that helper receives.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click, UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_down.Click

        Try

            Dim tmpButtn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Call mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, CType(tmpButtn, System.Windows.Forms.Control).Name)

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("340057010" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Dispatches on the control Name, so each Case string must match the designer name exactly. A
    ''' renamed button reaches no Case and its click does nothing.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) Handles UltraButton_Redoslijed.Click, UltraButton_Ispravak.Click, UltraButton_PregledPodataka.Click, UltraButton_Auto_Korekcija.Click, UltraButton_Tisak.Click, UltraButton_AutoOtpis.Click, UltraButton_Cancel.Click

        Try

            Dim tmpButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Dim tmpButtonName As String = CType(tmpButton, System.Windows.Forms.Control).Name

            Select Case tmpButtonName

                Case "UltraButton_Redoslijed"

                    '' F2 - REDOSLIDJED
                    Call StartOption_OTPIS_REDOSLIJED()

                Case "UltraButton_Ispravak"

                    Call StartOption_OTPIS_ISPRAVAK()

                Case "UltraButton_PregledPodataka"

                    Call StartOption_OTPIS_PREGLED_PODATAKA()

                Case "UltraButton_Auto_Korekcija"

                    Call StartOption_AUTO_KOREKCIJA()

                Case "UltraButton_Tisak"

                    Call StartOption_OTPIS_TISAK()

                Case "UltraButton_AutoOtpis"

                    Call StartOption_OTPIS_AUTO_DOZVOLJENI_OTPIS()

                Case "UltraButton_Cancel"

                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("340057011" & vbNewLine & ex.ToString)

        End Try

    End Sub

#End Region

#Region " OPTION - SORT BY "

#Region " 4_1.1 - START OPTION - F2 - REDOSLIJED "

    ''' <summary>
    ''' Opens the sort dialog filled from mod_datatables_get_ORDER_OTPIS. On OK, the SortIndex cell
    ''' of its selected row becomes var_CurrentSortByIndex and is applied at once; any other result
    ''' keeps the current order.
    ''' </summary>
    Public Sub StartOption_OTPIS_REDOSLIJED()

        Try

            Dim MemFrmDataReport As New frm_Pub_LIST_SELECT_SORTBY

            MemFrmDataReport.SetData(mod_datatables_get_ORDER_OTPIS())
            MemFrmDataReport.ShowDialog()

            If MemFrmDataReport.DialogResult = System.Windows.Forms.DialogResult.OK Then

                ' A SortIndex outside 1 to 4 is still stored here, but it leaves the view unsorted
                ' anew, since Apply_SortByCurrentIndex has no Case for it.
                Me.var_CurrentSortByIndex = CInt(MemFrmDataReport.sel_SortByRow.Cells("SortIndex").Value)
                Call Apply_SortByCurrentIndex()

            End If

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("340057012" & vbNewLine & ex.ToString)

        End Try

    End Sub

#End Region

#Region " 4_1.2 - START OPTION - F6 - ISPRAVAK OTPISA "

    ''' <summary>
    ''' Needs an active row and a confirmed question. It then asks the database to put that otpis
    ''' into write mode, identified by its ot_id_pk. No editing happens on this form: on success the
    ''' dialog closes with Retry, and that is the value ShowDialog returns to the opener.
    ''' </summary>
    Public Sub StartOption_OTPIS_ISPRAVAK()

        Try

            If Not Me.UltraGrid_Main.ActiveRow Is Nothing Then

                Dim MsgBox_DialogResult As System.Windows.Forms.DialogResult
                Dim MessageBoxForm As frm_Pub_MESSAGEBOX
                Dim tmpUltraGridRow As Infragistics.Win.UltraWinGrid.UltraGridRow
                Dim tmpID_INTEGER As Integer
                Dim tmpBROJ_INTEGER As Integer
                Dim tmpSELECT As Integer
                Dim MessageBoxForm_DB As frm_Pub_MESSAGEBOX

                ' Show MessageBox with question.
                MessageBoxForm = New frm_Pub_MESSAGEBOX(frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_ISPRAVAK, Enum_MessageBox.MSG_QUESTION)
                MessageBoxForm.ShowDialog()
                '' REFRESH FORME.
                Me.Refresh()
                Application.DoEvents()

                MsgBox_DialogResult = MessageBoxForm.DialogResult

                If MsgBox_DialogResult = System.Windows.Forms.DialogResult.OK Then

                    tmpUltraGridRow = Me.UltraGrid_Main.ActiveRow
                    tmpID_INTEGER = CInt(mod_convert_data_DB_To_APP_Get_INTEGER((tmpUltraGridRow.Cells("ot_id_pk").Value)))
                    ' ot_broj is used only in the activity-log text; the database call takes the
                    ' ot_id_pk value alone.
                    tmpBROJ_INTEGER = CInt(mod_convert_data_DB_To_APP_Get_INTEGER((tmpUltraGridRow.Cells("ot_broj").Value)))

                    tmpSELECT = var_DatabaseObject.DBase_Skladiste_Set_OTPIS_WRITE_MODE(tmpID_INTEGER)

                    ' Only a return of exactly 1 counts as success. Any other value shows the
                    ' IZMJENA_NOT_OK error, writes no activity and leaves the list open.
                    If tmpSELECT = 1 Then

                        Call mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.SKLAD_OTPIS_IZMJENA, str_ActLog_IZMJENA_OTPISA, str_PT_OTPIS & " " & tmpBROJ_INTEGER & ".")
                        Me.DialogResult = System.Windows.Forms.DialogResult.Retry

                    Else

                        MessageBoxForm_DB = New frm_Pub_MESSAGEBOX(frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_IZMJENA_NOT_OK, Enum_MessageBox.MSG_ERROR)
                        MessageBoxForm_DB.ShowDialog()

                    End If

                End If

            End If

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("340057013" & vbNewLine & ex.ToString)

        End Try

    End Sub

#End Region

#Region " 4_1.3 - START OPTION - ENTER - PREGLED PODATAKA OTPISA "

    ''' <summary>
    ''' Read-only view. It loads the full otpis from the database by ot_id_pk instead of using grid
    ''' values, and opens frm_Skladiste_OTPIS_Item in VIEW_READONLY with the no-save exit message.
    ''' The result of that form is ignored, so the list is never reloaded here. With no active row,
    ''' for example on an empty list, Enter does nothing.
    ''' </summary>
    Public Sub StartOption_OTPIS_PREGLED_PODATAKA()

        Try

            If Not Me.UltraGrid_Main.ActiveRow Is Nothing Then

                Dim tmpUltraGridRow As Infragistics.Win.UltraWinGrid.UltraGridRow
                Dim tmpID_INTEGER As Integer
                Dim tmpOtpis As cls_sklad_OTPIS_Item
                Dim MemFrm As frm_Skladiste_OTPIS_Item

                tmpUltraGridRow = Me.UltraGrid_Main.ActiveRow
                tmpID_INTEGER = CInt(mod_convert_data_DB_To_APP_Get_INTEGER((tmpUltraGridRow.Cells("ot_id_pk").Value)))

                tmpOtpis = var_DatabaseObject.DBase_Skladiste_Get_OTPIS_BY_ID(tmpID_INTEGER)
                ' Open Dialog.
                MemFrm = New frm_Skladiste_OTPIS_Item
                ' Define mode of EDIT.
                MemFrm.enum_FormMode = Enum_DialogMode.VIEW_READONLY
                ' Define exit message of the form.
                MemFrm.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_BEZ_SNIMANJA_PROMJENA
                ' Set data on form.
                MemFrm.SetOtpis(tmpOtpis)
                ' Show form as dialog.
                MemFrm.ShowDialog()

            End If

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("340057014" & vbNewLine & ex.ToString)

        End Try

    End Sub

#End Region

#Region " 4_1.4 - START OPTION - F10 - AUTO DOZVOLJENI OTPIS "

    ''' <summary>
    ''' Builds an automatic otpis for a chosen period and, unlike the other row actions, needs no
    ''' active row. The steps run in a fixed order: confirm; stop if
    ''' DBase_Skladiste_Check_NEPROKNJIZENI_OTPIS_EXISTS returns True; pick the period; run the job
    ''' behind the progress dialog; check the result for emptiness; insert; log; close with Retry.
    ''' Cancelling either dialog ends the method with nothing written.
    ''' </summary>
    Public Sub StartOption_OTPIS_AUTO_DOZVOLJENI_OTPIS()

        Try

            Dim MsgBox_DialogResult As System.Windows.Forms.DialogResult
            Dim MessageBoxForm As frm_Pub_MESSAGEBOX
            Dim var_NEPROKNJIZEN_OTPIS As Boolean
            Dim MessageBoxForm_NEPROKNJIZEN_OTPIS As frm_Pub_MESSAGEBOX
            Dim tmp_cls_sklad_OTPIS_Item_Auto As cls_sklad_OTPIS_Item_Auto
            Dim MemFrm_Wait_With_Progress As frm_Pub_WAIT_BW_PROGRESS
            Dim tmpObj_AUTO_OTPIS As cls_sklad_OTPIS_Item_Auto
            Dim MemFrm_OTPIS_EMPTY As frm_Pub_MESSAGEBOX
            Dim MessageBoxForm_NEDOVRSEN As frm_Pub_MESSAGEBOX

            ' Show MessageBox with question.
            MessageBoxForm = New frm_Pub_MESSAGEBOX(frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_AUTO_OTPIS, Enum_MessageBox.MSG_QUESTION)
            MessageBoxForm.ShowDialog()
            '' REFRESH FORME.
            Me.Refresh()
            Application.DoEvents()

            MsgBox_DialogResult = MessageBoxForm.DialogResult

            If MsgBox_DialogResult = System.Windows.Forms.DialogResult.OK Then

                ' This check runs before the period dialog, so the user is stopped before choosing
                ' any dates.
                var_NEPROKNJIZEN_OTPIS = var_DatabaseObject.DBase_Skladiste_Check_NEPROKNJIZENI_OTPIS_EXISTS()

                If var_NEPROKNJIZEN_OTPIS = True Then

                    MessageBoxForm_NEPROKNJIZEN_OTPIS = New frm_Pub_MESSAGEBOX(CStr(frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_POSTOJI_NEPROKNJIZENI_OTPIS), Enum_MessageBox.MSG_ERROR)
                    MessageBoxForm_NEPROKNJIZEN_OTPIS.ShowDialog()

                    Exit Sub

                End If

                memFrm_Izvj_SelectPeriod.ShowDialog()

                If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                    tmp_cls_sklad_OTPIS_Item_Auto = New cls_sklad_OTPIS_Item_Auto

                    ' The times are forced to cover whole days: the start is 00:00:00 and the end
                    ' 23:59:59, and any time part from the period dialog is dropped. Choosing the
                    ' same day for both therefore covers that entire day.
                    tmp_cls_sklad_OTPIS_Item_Auto.DateStart = New Date(memFrm_Izvj_SelectPeriod.var_SelectedDay_Start.Year, memFrm_Izvj_SelectPeriod.var_SelectedDay_Start.Month, memFrm_Izvj_SelectPeriod.var_SelectedDay_Start.Day, 0, 0, 0)
                    tmp_cls_sklad_OTPIS_Item_Auto.DateEnd = New Date(memFrm_Izvj_SelectPeriod.var_SelectedDay_End.Year, memFrm_Izvj_SelectPeriod.var_SelectedDay_End.Month, memFrm_Izvj_SelectPeriod.var_SelectedDay_End.Day, 23, 59, 59)

                    ' The progress dialog runs the AUTO_OTPIS job against var_DatabaseObject, with
                    ' the period object as ArgumentObj_1. An empty Var_ErrorDescription means
                    ' success, and ResObj carries the result.
                    MemFrm_Wait_With_Progress = New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.AUTO_OTPIS, var_DatabaseObject, frm_Sklad_List_PrimOtpisIzdat_Otpis_WaitMsg_AUTO_OTPIS)
                    MemFrm_Wait_With_Progress.ArgumentObj_1 = tmp_cls_sklad_OTPIS_Item_Auto
                    MemFrm_Wait_With_Progress.ShowDialog()

                    If MemFrm_Wait_With_Progress.Var_ErrorDescription = "" Then

                        ' CType of Nothing yields Nothing without an error, so casting before the
                        ' Nothing check below does not throw.
                        tmpObj_AUTO_OTPIS = CType(MemFrm_Wait_With_Progress.ResObj, cls_sklad_OTPIS_Item_Auto)

                        ' Three empty outcomes give the same AUTO_OTPIS_EMPTY message and insert
                        ' nothing: no result object, no CurOtpis in it, or a CurOtpis whose
                        ' SirovineList_DTable has zero rows.
                        If MemFrm_Wait_With_Progress.ResObj Is Nothing Then

                            MemFrm_OTPIS_EMPTY = New frm_Pub_MESSAGEBOX(frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_AUTO_OTPIS_EMPTY, Enum_MessageBox.MSG_ERROR)
                            MemFrm_OTPIS_EMPTY.ShowDialog()

                            Exit Sub

                        Else

                            If tmpObj_AUTO_OTPIS.CurOtpis Is Nothing Then

                                MemFrm_OTPIS_EMPTY = New frm_Pub_MESSAGEBOX(frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_AUTO_OTPIS_EMPTY, Enum_MessageBox.MSG_ERROR)
                                MemFrm_OTPIS_EMPTY.ShowDialog()

                                Exit Sub

                            Else

                                If tmpObj_AUTO_OTPIS.CurOtpis.SirovineList_DTable.Rows.Count = 0 Then

                                    MemFrm_OTPIS_EMPTY = New frm_Pub_MESSAGEBOX(frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_AUTO_OTPIS_EMPTY, Enum_MessageBox.MSG_ERROR)
                                    MemFrm_OTPIS_EMPTY.ShowDialog()

                                    Exit Sub

                                Else

                                    '' INSERT ALL    *****************************
                                    tmpObj_AUTO_OTPIS.CurOtpis = var_DatabaseObject.DBase_Skladiste_Insert_OTPIS_ALL(tmpObj_AUTO_OTPIS.CurOtpis)
                                    '' INSERT ALL    *****************************

                                    Call mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.SKLAD_OTPIS_AUTOMATSKI, "Unos automatski Otpis", "Broj otpisa: " & tmpObj_AUTO_OTPIS.CurOtpis.Broj.ToString & ", Ukupno: " & tmpObj_AUTO_OTPIS.CurOtpis.Count_TOTAL.ToString("####,##0.00"))
                                    ' Closes the list with Retry, as after an edit, instead of
                                    ' reloading it here.
                                    Me.DialogResult = System.Windows.Forms.DialogResult.Retry

                                End If

                            End If

                        End If

                    Else

                        ' A non-empty Var_ErrorDescription is shown to the user as it is; nothing
                        ' was inserted on this path.
                        MessageBoxForm_NEDOVRSEN = New frm_Pub_MESSAGEBOX(MemFrm_Wait_With_Progress.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                        MessageBoxForm_NEDOVRSEN.ShowDialog()

                    End If

                End If

            End If

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("340057015" & vbNewLine & ex.ToString)

        End Try

    End Sub

#End Region

#Region " 4_1.10 - START OPTION - AUTO KOREKCIJA "

    ''' <summary>
    ''' Auto-correction of the active row's otpis. The stored otpis is loaded by ot_id_pk and
    ''' processed by the AUTO_KOREKCIJA_OTPIS job behind the progress dialog. The result is then
    ''' shown in frm_Skladiste_OTPIS_AutoKorekcija_Item for confirmation. Only an OK there changes
    ''' this list, and it is refreshed in place rather than closed with Retry.
    ''' </summary>
    Public Sub StartOption_AUTO_KOREKCIJA()

        Try

            If Not Me.UltraGrid_Main.ActiveRow Is Nothing Then

                Dim MessageBoxForm As frm_Pub_MESSAGEBOX
                Dim MsgBox_DialogResult As Windows.Forms.DialogResult
                Dim tmpUltraGridRow As Infragistics.Win.UltraWinGrid.UltraGridRow
                Dim tmpID_INTEGER As Integer
                Dim tmpOtpis As cls_sklad_OTPIS_Item
                Dim MemFrm_Wait_With_Progress As frm_Pub_WAIT_BW_PROGRESS
                Dim tmpObj_AUTO_KOREKCIJA As cls_sklad_OTPIS_AutoKorekcija_Item
                Dim MemFrm As frm_Skladiste_OTPIS_AutoKorekcija_Item
                Dim tmpOtpisOBj As cls_sklad_OTPIS_List
                Dim MemFrm_OK As frm_Pub_MESSAGEBOX
                Dim MessageBoxForm_NOT_OK As frm_Pub_MESSAGEBOX

                MessageBoxForm = New frm_Pub_MESSAGEBOX(frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_AUTOKOREKCIJA_ASK, Enum_MessageBox.MSG_QUESTION)
                MessageBoxForm.ShowDialog()

                MsgBox_DialogResult = MessageBoxForm.DialogResult

                If MsgBox_DialogResult = System.Windows.Forms.DialogResult.OK Then

                    tmpUltraGridRow = Me.UltraGrid_Main.ActiveRow
                    tmpID_INTEGER = CInt(mod_convert_data_DB_To_APP_Get_INTEGER((tmpUltraGridRow.Cells("ot_id_pk").Value)))

                    tmpOtpis = var_DatabaseObject.DBase_Skladiste_Get_OTPIS_BY_ID(tmpID_INTEGER)

                    MemFrm_Wait_With_Progress = New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.AUTO_KOREKCIJA_OTPIS, var_DatabaseObject, frm_Sklad_List_PrimOtpisIzdat_Otpis_WaitMsg_AUTO_KOREKCIJA)
                    MemFrm_Wait_With_Progress.ArgumentObj_1 = tmpOtpis
                    MemFrm_Wait_With_Progress.ShowDialog()

                    If MemFrm_Wait_With_Progress.Var_ErrorDescription = "" Then

                        tmpObj_AUTO_KOREKCIJA = CType(MemFrm_Wait_With_Progress.ResObj, cls_sklad_OTPIS_AutoKorekcija_Item)

                        MemFrm = New frm_Skladiste_OTPIS_AutoKorekcija_Item

                        MemFrm.SetData(tmpObj_AUTO_KOREKCIJA)
                        MemFrm.ShowDialog()

                        If MemFrm.DialogResult = System.Windows.Forms.DialogResult.OK Then

                            ' Refresh data into main object.
                            tmpOtpisOBj = var_DatabaseObject.DBase_Skladiste_Get_LISTA_OTPISA(Me.CurObj.DateStart, Me.CurObj.DateEnd, Me.CurObj.IsAll)

                            '' SET PRIMLJENI OTPIS U GLAVNI OBJEKT LIST
                            Me.CurObj = tmpOtpisOBj

                            ' Recalculate data on form.
                            Call Me.SetData(Me.CurObj)

                            ' Select same row(s) on grid.
                            Call mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "ot_id_pk", CType(tmpID_INTEGER, String))

                            MemFrm_OK = New frm_Pub_MESSAGEBOX(frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_AUTOKOREKCIJA_OK, Enum_MessageBox.MSG_INFO)
                            MemFrm_OK.ShowDialog()

                        End If

                    Else

                        MessageBoxForm_NOT_OK = New frm_Pub_MESSAGEBOX(MemFrm_Wait_With_Progress.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                        MessageBoxForm_NOT_OK.ShowDialog()

                    End If

                End If

            End If

        Catch ex As Exception

            ' Like the PDF, Excel and e-mail options, this method shows ex.Message to the user as
            ' well as logging the full exception.
            Dim MsgBox_ERROR As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MsgBox_ERROR.ShowDialog()

            Call mod_log_ErrorFileWrite("337754714" & vbNewLine & ex.ToString)

        End Try

    End Sub

#End Region

#End Region

#Region " OPTION - PRINT "

    ''' <summary>
    ''' Opens the output choice dialog and dispatches on v_Selected_Index: 1 POS print, 2 A4, 3 PDF,
    ''' 4 Excel, 5 e-mail. Any other value runs nothing. Each choice passes CurObj together with
    ''' PRINT_SKLADISTE_LISTA_OTPISA, so the sort index and text that Apply_SortByCurrentIndex
    ''' stored in CurObj travel with it.
    ''' </summary>
    Public Sub StartOption_OTPIS_TISAK()

        Try

            '' TISAK ISPLATE   **************************************************************************************************
            Dim MemFrm_PrintSelect As New frm_Pub_PRINT_SELECT

            MemFrm_PrintSelect.ShowDialog()

            '' REFRESH FORME.
            Me.Refresh()
            ' As after the question boxes, this repaints the list before a possibly long output
            ' step starts on the UI thread.
            Application.DoEvents()

            ' PROVJERA INDEXA OPCIJE KOJA JE ODABRANA.
            Select Case MemFrm_PrintSelect.v_Selected_Index

                Case 1

                    '' POS PRINT
                    Call StartOption_LISTA_OTPISA_PRINT_POS()

                Case 2

                    '' A4 PRINT
                    Call StartOption_LISTA_OTPISA_PRINT_A4()

                Case 3

                    '' CREATE PDF 
                    Call StartOption_LISTA_OTPISA_CREATE_PDF()

                Case 4

                    '' CREATE EXCEL
                    Call StartOption_LISTA_OTPISA_CREATE_EXCEL()

                Case 5

                    '' SEND EMAIL
                    Call StartOption_LISTA_OTPISA_EMAIL_SEND()

            End Select

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("340057016" & vbNewLine & ex.ToString)

        End Try

    End Sub

    Public Sub StartOption_LISTA_OTPISA_PRINT_POS()

        Try

            ' Uses the POS printer from varConfig_PRINTER_POS. The print object and index are set
            ' before ShowDialog, so the print form has them when it opens.
            Dim MemFrm As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)

            Call MemFrm.SetPrintObjectAndIndex(Me.CurObj, Enum_PrintIndex.PRINT_SKLADISTE_LISTA_OTPISA)

            MemFrm.ShowDialog()

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("340057017" & vbNewLine & ex.ToString)

        End Try

    End Sub

    Public Sub StartOption_LISTA_OTPISA_PRINT_A4()

        Try

            Dim MemFrm As New frm_Pub_PRINT_A4

            ' The data and index are handed over before the A4 form is shown, in the same order as
            ' the POS option.
            Call MemFrm.StartPrint_A4_SetData(Me.CurObj, Enum_PrintIndex.PRINT_SKLADISTE_LISTA_OTPISA)

            MemFrm.ShowDialog()

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("340057018" & vbNewLine & ex.ToString)

        End Try

    End Sub

    Public Sub StartOption_LISTA_OTPISA_CREATE_PDF()

        Try

            Dim prom_PDF As String

            ' The file name joins the trimmed v_PoslProstor and v_NapUredaj with an underscore,
            ' then adds the report title and the period as dd.MM.yyyy-dd.MM.yyyy. The dates come
            ' from CurObj even when IsAll is True, so the name always carries a period. The Excel
            ' and e-mail options build the same name, so a change here should be repeated there.
            prom_PDF = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim _
                        & " " & str_Report_Title_LISTA_OTPISA _
                        & " " & Me.CurObj.DateStart.ToString("dd.MM.yyyy") & "-" & Me.CurObj.DateEnd.ToString("dd.MM.yyyy")

            Call mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_SKLADISTE_LISTA_OTPISA, prom_PDF, Me.CurObj)

        Catch ex As Exception

            ' Errors from PDF creation are shown to the user as well as logged.
            Dim MsgBox_ERROR As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MsgBox_ERROR.ShowDialog()

            Call mod_log_ErrorFileWrite("340057019" & vbNewLine & ex.ToString)

        End Try

    End Sub

    Public Sub StartOption_LISTA_OTPISA_CREATE_EXCEL()

        Try

            Dim tmpNazivDokumentaPROM As String
            Dim tmpNazivDokumentaPROM_A4 As String

            '' PRINT EXCEL

            '' ODABIR NAZIVA DOKUMENTA.
            tmpNazivDokumentaPROM_A4 = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim _
                                    & " " & str_Report_Title_LISTA_OTPISA _
                                    & " " & Me.CurObj.DateStart.ToString("dd.MM.yyyy") & "-" & Me.CurObj.DateEnd.ToString("dd.MM.yyyy")
            tmpNazivDokumentaPROM = tmpNazivDokumentaPROM_A4

            '' PRINT EXCEL
            Call mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_SKLADISTE_LISTA_OTPISA, tmpNazivDokumentaPROM, Me.CurObj, Me.UltraGrid_Main)

        Catch ex As Exception

            Dim MsgBox_ERROR As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MsgBox_ERROR.ShowDialog()

            Call mod_log_ErrorFileWrite("340057020" & vbNewLine & ex.ToString)

        End Try

    End Sub

    Public Sub StartOption_LISTA_OTPISA_EMAIL_SEND()

        Try

            Dim tmpNazivDokumentaPROM As String

            '' ODABIR NAZIVA DOKUMENTA.
            tmpNazivDokumentaPROM = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim _
                                        & " " & str_Report_Title_LISTA_OTPISA _
                                        & " " & Me.CurObj.DateStart.ToString("dd.MM.yyyy") & "-" & Me.CurObj.DateEnd.ToString("dd.MM.yyyy")

            Call mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_SKLADISTE_LISTA_OTPISA, tmpNazivDokumentaPROM, Me.CurObj)

        Catch ex As Exception

            ' Errors from sending are shown to the user as well as logged, so a failed send does
            ' not pass silently.
            Dim MsgBox_ERROR As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MsgBox_ERROR.ShowDialog()

            Call mod_log_ErrorFileWrite("340057021" & vbNewLine & ex.ToString)

        End Try

    End Sub

#End Region

End Class
