' Collects eight optional filter criteria and a date period, and returns them to the caller
' through CurrObject. The caller sets the period with SetData_FOR_DNEVNO or SetData_FOR_PERIOD,
' then shows the form modally. Each criterion is chosen in a modal list picker, which writes the
' chosen row's key into an ID label and its name into the paired textbox. Each picker's lookup
' data is read from the database on first use and cached for the life of the form. OK or F9 copies
' every pair into CurrObject and closes with DialogResult OK; Escape or Cancel closes with Cancel.
Imports System.Windows.Forms

Public Class frm_Izvj_Mat_PRODANI_ARTIKLI_Special_Query
    'BINDING VARS
    Public CurrObject As New cls_izvj_Mat_POSEBNO

    'MAIN FORM VARIABLES
    Private Konobari_LIST As cls_osn_KONOBAR_List
    Private Stolovi_LIST As cls_osn_STOL_List
    Private Tvrtke_LIST As cls_osn_TVRTKA_List
    Private NaruciteljiLIST As cls_osn_OSOBA_List
    ''' <summary>
    ''' The three DataTable caches feed the small picker, which takes a table. The list-class caches
    ''' feed the medium pickers through their Lista_DView.
    ''' </summary>
    Private NACIN_PLACANJAdtable As DataTable
    Private KASEdtable As DataTable
    Private ARTICLE_KAT_dtable As DataTable
    Private GRUPE_ARTIKALA_list As cls_osn_GRUPA_ARTIKALA_List

#Region "_____F O R M S   &   I N I T I A L I Z A T I O N_____ "
    ''' <summary>
    ''' InitializeComponent must run first, because every later step touches designer controls. An
    ''' exception in any step is logged and skips the remaining steps, so the form can still open
    ''' partly styled or with stale texts.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            Display_GUI()
            SetAllStaticStrings()
            ResetAlllabelsAndTextBoxes()
        Catch exc As Exception
            ' Each handler in this form catches everything, writes a distinct numeric code plus
            ' the exception text to the error log, and does not rethrow. The user therefore gets
            ' no message when a step fails.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("104043000" & vbCrLf & exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Form-level shortcuts. Escape only sets DialogResult, which is enough to close a form shown
    ''' with ShowDialog.
    ''' </summary>
    Private Sub frm_adminReport_Mat_Posebno_Query_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If (e.KeyCode = Keys.Escape) Then
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            ElseIf (e.KeyCode = Keys.F10) Then
                ' Calculator and calendar are shared form instances held by mod_STARTUP. They are
                ' shown modally on top of this dialog and reused rather than created here.
                mod_STARTUP.memFrm_Calculator.ShowDialog()
            ElseIf (e.KeyCode = Keys.F11) Then
                mod_STARTUP.memFrm_Calendar.ShowDialog()
            ElseIf (e.KeyCode = Keys.F9) Then
                ' F9 runs the same code as the OK button. Passing Nothing works because
                ' UltraButton_OK_Click reads neither argument.
                Me.UltraButton_OK_Click(Nothing, Nothing)
            End If
        Catch exc As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("104043003" & vbCrLf & exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Fills every visible caption from the language modules, so the form follows the current
    ''' language. The window title and the headline label share one string.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            'Main Form Text
            Me.Text = mod_LANGUAGE.frmIzvjFilter_MAIN_LABEL

            lbl_main.Text = mod_LANGUAGE.frmIzvjFilter_MAIN_LABEL
            lbl_description.Text = mod_LANGUAGE.frmIzvjFilter_Description
            lbl_stat1_konobar.Text = mod_LANGUAGE.str_PT_KONOBAR
            lbl_stat1_stol.Text = mod_LANGUAGE.str_PT_STOL
            lbl_stat1_nacin_placanja.Text = mod_LANGUAGE.str_PT_PLACANJE
            lbl_stat1_tvrtka.Text = mod_LANGUAGE.str_PT_TVRTKA
            lbl_stat1_narucitelj.Text = mod_LANGUAGE.str_PT_OSOBA
            lbl_stat1_kasa.Text = mod_LANGUAGE.str_PT_KASA
            ' The two article captions come from mod_LANGUAGE_NEW rather than mod_LANGUAGE, so a
            ' new caption must be added to the module that actually holds it.
            lbl_stat1_artikal_kategorija.Text = mod_LANGUAGE_NEW.str_PT_ARTIKAL_KATEG
            lbl_stat1_artikal_grupa.Text = mod_LANGUAGE_NEW.str_PT_ARTIKAL_GRUPA

            ' These labels show the keyboard hints. Display_GUI makes them visible only for the PC
            ' program type.
            lab_F_options_1.Text = mod_LANGUAGE.frmIzvjFilter_Foptions_1
            lab_F_options_2.Text = mod_LANGUAGE.frmIzvjFilter_Foptions_2
        Catch exc As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("104043004" & vbCrLf & exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Empties every criterion so the dialog starts with no filter. UltraButton_OK_Click treats an
    ''' empty ID label as "not selected", so the label and its textbox are always cleared together
    ''' to keep each pair consistent.
    ''' </summary>
    Public Sub ResetAlllabelsAndTextBoxes()
        Try
            txt_konobar.Text = ""
            lbl_konobar_ID.Text = ""

            txt_stol.Text = ""
            lbl_stol_ID.Text = ""

            txt_nacin_placanja.Text = ""
            lbl_nacin_placanja_ID.Text = ""

            txt_tvrtka.Text = ""
            lbl_tvrtka_ID.Text = ""

            txt_narucitelj.Text = ""
            lbl_narucitelj_ID.Text = ""

            txt_kasa.Text = ""
            lbl_kasa_ID.Text = ""

            txt_Art_Kat.Text = ""
            lbl_Art_Kat_ID.Text = ""

            txt_Art_Grupa.Text = ""
            lbl_Art_Grupa_ID.Text = ""


        Catch exc As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("104043005" & vbCrLf & exc.ToString)
        End Try
    End Sub
#End Region
   
#Region "_____D I S P L A Y   D A T A   M U L T I L A N G U A G E_____ "
    ''' <summary>
    ''' Prepares a single-day report. It shows the day as two-digit day and month plus a four-digit
    ''' year, separated by dots. It stores the day and the DNEVNO period type in CurrObject.
    ''' Selected_Day_Start and Selected_Day_End are not touched here, so readers of CurrObject must
    ''' choose the fields by enum_PeriodType.
    ''' </summary>
    Public Sub SetData_FOR_DNEVNO(ByVal selDate As DateTime)
        Try
            'Display All Needed Data for THIS Form:
            Me.lbl_period.Text = mod_LANGUAGE.str_PT_ZA_DAN & " " & selDate.ToString("dd.MM.yyyy")

            'UPDATE CurObject Date:
            Me.CurrObject.enum_PeriodType = Enum_Period_Type.DNEVNO
            Me.CurrObject.Selected_Day = selDate
        Catch exc As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("104043006" & vbCrLf & exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Prepares a report over a range. Only the PERIOD and VRIJEME types change the caption: PERIOD
    ''' shows dates only, and VRIJEME adds 24-hour hours and minutes. Any other enum value leaves
    ''' lbl_period with its previous text, yet still stores that type and both bounds in CurrObject.
    ''' </summary>
    Public Sub SetData_FOR_PERIOD(ByVal selDate_START As DateTime, ByVal selDate_END As DateTime, ByVal in_EnumPeriod As Enum_Period_Type)
        Try
            'Display All Needed Data for THIS Form:
            Select Case in_EnumPeriod
                Case Enum_Period_Type.PERIOD
                    Me.lbl_period.Text = mod_LANGUAGE.str_PT_ZA_PERIOD & " " & selDate_START.ToString("dd.MM.yyyy") & " - " & selDate_END.ToString("dd.MM.yyyy")
                Case Enum_Period_Type.VRIJEME
                    Me.lbl_period.Text = mod_LANGUAGE.str_PT_ZA_PERIOD & " " & selDate_START.ToString("dd.MM.yyyy HH:mm") & " - " & selDate_END.ToString("dd.MM.yyyy HH:mm")
            End Select

            'UPDATE CurObject Period:
            Me.CurrObject.enum_PeriodType = in_EnumPeriod
            ' The bounds are stored exactly as given, with no check that the start is earlier than
            ' the end.
            Me.CurrObject.Selected_Day_Start = selDate_START
            Me.CurrObject.Selected_Day_End = selDate_END

        Catch exc As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("104043007" & vbCrLf & exc.ToString)
        End Try
    End Sub
#End Region

#Region "_____DISPLAY GUI_____ "
    ''' <summary>
    ''' Applies the shared skin styles to every control, then chooses between the mouse-and-keyboard
    ''' layout and the touch layout. The textboxes get the lost-focus style here so they start in
    ''' the unfocused look; the GotFocus and LostFocus handlers switch it afterwards.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor

            'Labels and Textboxes:
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            ' lbl_period, filled by the SetData_ methods, reuses the sort-by label style rather
            ' than having a style of its own.
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_SORTBY(Me.lbl_period)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)

            'Left Panel Static Labels
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1_konobar)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1_stol)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1_nacin_placanja)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1_tvrtka)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1_narucitelj)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1_kasa)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1_artikal_kategorija)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1_artikal_grupa)

            'Left Panel Textboxes
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_konobar)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_stol)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_nacin_placanja)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_tvrtka)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_narucitelj)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_kasa)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_Art_Kat)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_Art_Grupa)

            'Bottom Function Labels:
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_2)

            ' Select Buttons:
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Konobar_SELECT)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Konobar_CLEAR)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Stol_SELECT)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Stol_CLEAR)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Placanje_SELECT)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Placanje_CLEAR)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Tvrtka_SELECT)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Tvrtka_CLEAR)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Osoba_SELECT)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Osoba_CLEAR)


            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Kasa_SELECT)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Kasa_CLEAR)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Art_Kat_SELECT)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Art_Kat_CLEAR)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Art_Grupa_SELECT)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Art_Grupa_CLEAR)


            'Move UP/Down Buttons:
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)

            'OK/Cancel Buttons:
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_OK)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            'TOUCH SCREEN OR PC:
            If (mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                Me.UltraButton_Konobar_SELECT.Visible = False
                Me.UltraButton_Konobar_CLEAR.Visible = False
                Me.UltraButton_Stol_SELECT.Visible = False
                Me.UltraButton_Stol_CLEAR.Visible = False
                Me.UltraButton_Placanje_SELECT.Visible = False
                Me.UltraButton_Placanje_CLEAR.Visible = False
                Me.UltraButton_Tvrtka_SELECT.Visible = False
                Me.UltraButton_Tvrtka_CLEAR.Visible = False
                Me.UltraButton_Osoba_SELECT.Visible = False
                Me.UltraButton_Osoba_CLEAR.Visible = False
                Me.UltraButton_Kasa_SELECT.Visible = False
                Me.UltraButton_Kasa_CLEAR.Visible = False
                Me.UltraButton_Art_Kat_SELECT.Visible = False
                Me.UltraButton_Art_Kat_CLEAR.Visible = False
                Me.UltraButton_Art_Grupa_SELECT.Visible = False
                Me.UltraButton_Art_Grupa_CLEAR.Visible = False

                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_down.Visible = False
                Me.UltraButton_up.Visible = False
                'F_options
                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True
            Else
                Me.UltraButton_Konobar_SELECT.Visible = True
                Me.UltraButton_Konobar_CLEAR.Visible = True
                Me.UltraButton_Stol_SELECT.Visible = True
                Me.UltraButton_Stol_CLEAR.Visible = True
                Me.UltraButton_Placanje_SELECT.Visible = True
                Me.UltraButton_Placanje_CLEAR.Visible = True
                Me.UltraButton_Tvrtka_SELECT.Visible = True
                Me.UltraButton_Tvrtka_CLEAR.Visible = True
                Me.UltraButton_Osoba_SELECT.Visible = True
                Me.UltraButton_Osoba_CLEAR.Visible = True
                Me.UltraButton_Kasa_SELECT.Visible = True
                Me.UltraButton_Kasa_CLEAR.Visible = True
                Me.UltraButton_Art_Kat_SELECT.Visible = True
                Me.UltraButton_Art_Kat_CLEAR.Visible = True
                Me.UltraButton_Art_Grupa_SELECT.Visible = True
                Me.UltraButton_Art_Grupa_CLEAR.Visible = True

                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_down.Visible = True
                Me.UltraButton_up.Visible = True
                'F_options
                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False
            End If

        Catch exc As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("104043008" & vbCrLf & exc.ToString)
        End Try
    End Sub
#End Region

#Region "_____ L I S T   S E L E C T _____ "
    ''' <summary>
    ''' Shared keyboard handler for all eight criterion textboxes. It tells them apart by the
    ''' control's Name string, so renaming a textbox in the designer makes its cases stop matching
    ''' with no error.
    ''' </summary>
    Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_kasa.KeyDown, txt_nacin_placanja.KeyDown, txt_narucitelj.KeyDown, txt_stol.KeyDown, txt_konobar.KeyDown, txt_tvrtka.KeyDown, txt_Art_Kat.KeyDown, txt_Art_Grupa.KeyDown

        Try
            Dim sel_control As System.Windows.Forms.TextBox
            sel_control = CType(sender, System.Windows.Forms.TextBox)

            ' Return and Down move forward through tab stops, Up moves back. The last argument
            ' wraps, so Down on the last stop returns to the first.
            If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

            ElseIf e.KeyCode = Keys.F4 Then
                'List Select
                Select Case sel_control.Name
                    Case "txt_konobar"
                        Me.StartOptions_SelectKonobar()
                    Case "txt_stol"
                        Me.StartOptions_Stol()
                    Case "txt_nacin_placanja"
                        Me.StartOptions_NaciniPlacanja()
                    Case "txt_tvrtka"
                        Me.StartOptions_Tvrtka()
                    Case "txt_narucitelj"
                        Me.StartOptions_Osoba()
                    Case "txt_kasa"
                        Me.StartOptions_Kasa()
                    Case "txt_Art_Kat"
                        Me.StartOptions_Artikal_Kategorija()
                    Case "txt_Art_Grupa"
                        Me.StartOptions_Artikal_Grupa()
                End Select

            ElseIf e.KeyCode = Keys.Back Then
                Select Case sel_control.Name
                    Case "txt_konobar"
                        Me.lbl_konobar_ID.Text = ""
                        Me.txt_konobar.Text = ""
                    Case "txt_stol"
                        Me.lbl_stol_ID.Text = ""
                        Me.txt_stol.Text = ""
                    Case "txt_nacin_placanja"
                        Me.lbl_nacin_placanja_ID.Text = ""
                        Me.txt_nacin_placanja.Text = ""
                    Case "txt_tvrtka"
                        Me.lbl_tvrtka_ID.Text = ""
                        Me.txt_tvrtka.Text = ""
                    Case "txt_narucitelj"
                        Me.lbl_narucitelj_ID.Text = ""
                        Me.txt_narucitelj.Text = ""
                    Case "txt_kasa"
                        Me.lbl_kasa_ID.Text = ""
                        Me.txt_kasa.Text = ""
                    Case "txt_Art_Kat"
                        Me.lbl_Art_Kat_ID.Text = ""
                        Me.txt_Art_Kat.Text = ""
                    Case "txt_Art_Grupa"
                        Me.lbl_Art_Grupa_ID.Text = ""
                        Me.txt_Art_Grupa.Text = ""
                End Select
            End If


        Catch exc As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("104043010" & vbCrLf & exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Tapping a textbox opens its picker, but only on a touch program type. On PC the method
    ''' returns at once, so a mouse click only places the caret and F4 is the way to open the
    ''' picker.
    ''' </summary>
    Private Sub txt_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_stol.Click, txt_nacin_placanja.Click, txt_narucitelj.Click, txt_konobar.Click, txt_tvrtka.Click, txt_kasa.Click, txt_Art_Kat.Click, txt_Art_Grupa.Click
        Try
            If (mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then Exit Sub
            Dim sel_control As System.Windows.Forms.TextBox
            sel_control = CType(sender, System.Windows.Forms.TextBox)
            Select Case sel_control.Name
                Case "txt_konobar"
                    Me.StartOptions_SelectKonobar()
                Case "txt_stol"
                    Me.StartOptions_Stol()
                Case "txt_nacin_placanja"
                    Me.StartOptions_NaciniPlacanja()
                Case "txt_tvrtka"
                    Me.StartOptions_Tvrtka()
                Case "txt_narucitelj"
                    Me.StartOptions_Osoba()
                Case "txt_kasa"
                    Me.StartOptions_Kasa()
                Case "txt_Art_Kat"
                    Me.StartOptions_Artikal_Kategorija()
                Case "txt_Art_Grupa"
                    Me.StartOptions_Artikal_Grupa()
            End Select
        Catch exc As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("104043011" & vbCrLf & exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The got-focus and lost-focus handlers only switch the skin styling, which marks the active
    ''' criterion for the user.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_stol.GotFocus, txt_nacin_placanja.GotFocus, txt_narucitelj.GotFocus, txt_konobar.GotFocus, txt_tvrtka.GotFocus, txt_kasa.GotFocus, txt_Art_Kat.GotFocus, txt_Art_Grupa.GotFocus
        Try
            Dim sel_control As System.Windows.Forms.TextBox
            sel_control = CType(sender, System.Windows.Forms.TextBox)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(sel_control)
        Catch exc As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("104043012" & vbCrLf & exc.ToString)
        End Try
    End Sub
    Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_stol.LostFocus, txt_nacin_placanja.LostFocus, txt_narucitelj.LostFocus, txt_konobar.LostFocus, txt_tvrtka.LostFocus, txt_kasa.LostFocus, txt_Art_Kat.LostFocus, txt_Art_Grupa.LostFocus
        Try
            Dim sel_control As System.Windows.Forms.TextBox
            sel_control = CType(sender, System.Windows.Forms.TextBox)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(sel_control)
        Catch exc As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("104043013" & vbCrLf & exc.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the result from the form. Each non-empty ID label has its text assigned to the ID
    ''' property, relying on Visual Basic's conversion on assignment, and the textbox text becomes
    ''' the name. For example, lbl_stol_ID "12" with txt_stol "T12" gives Stol_ID 12 and Stol_Name
    ''' "T12". An empty label gives -1 and "", meaning no filter on that field. The period fields
    ''' are left as the SetData_ methods stored them.
    ''' </summary>
    Private Sub UltraButton_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click
        Try

            'SELECTED: 
            If (Me.lbl_konobar_ID.Text <> "") Then
                Me.CurrObject.Konobar_ID = Me.lbl_konobar_ID.Text
                Me.CurrObject.Konobar_Name = Me.txt_konobar.Text
            Else
                Me.CurrObject.Konobar_ID = -1
                Me.CurrObject.Konobar_Name = ""
            End If
            If (Me.lbl_stol_ID.Text <> "") Then
                Me.CurrObject.Stol_ID = Me.lbl_stol_ID.Text
                Me.CurrObject.Stol_Name = Me.txt_stol.Text
            Else
                Me.CurrObject.Stol_ID = -1
                Me.CurrObject.Stol_Name = ""
            End If

            If (Me.lbl_nacin_placanja_ID.Text <> "") Then
                Me.CurrObject.PayType_ID = Me.lbl_nacin_placanja_ID.Text
                Me.CurrObject.PayType_Name = Me.txt_nacin_placanja.Text
            Else
                Me.CurrObject.PayType_ID = -1
                Me.CurrObject.PayType_Name = ""
            End If
            If (Me.lbl_tvrtka_ID.Text <> "") Then
                Me.CurrObject.Tvrtka_ID = Me.lbl_tvrtka_ID.Text
                Me.CurrObject.Tvrtka_Name = Me.txt_tvrtka.Text
            Else
                Me.CurrObject.Tvrtka_ID = -1
                Me.CurrObject.Tvrtka_Name = ""
            End If
            If (Me.lbl_narucitelj_ID.Text <> "") Then
                Me.CurrObject.Narucitelj_ID = Me.lbl_narucitelj_ID.Text
                Me.CurrObject.Narucitelj_Name = Me.txt_narucitelj.Text
            Else
                Me.CurrObject.Narucitelj_ID = -1
                Me.CurrObject.Narucitelj_Name = ""
            End If
            If (Me.lbl_kasa_ID.Text <> "") Then
                Me.CurrObject.Kasa_ID = Me.lbl_kasa_ID.Text
                Me.CurrObject.Kasa_Name = Me.txt_kasa.Text
            Else
                Me.CurrObject.Kasa_ID = -1
                Me.CurrObject.Kasa_Name = ""
            End If

            If (Me.lbl_Art_Kat_ID.Text <> "") Then
                Me.CurrObject.Artikal_Kategorija_ID = Me.lbl_Art_Kat_ID.Text
                Me.CurrObject.Artikal_Kategorija_Name = Me.txt_Art_Kat.Text
            Else
                Me.CurrObject.Artikal_Kategorija_ID = -1
                Me.CurrObject.Artikal_Kategorija_Name = ""
            End If

            If (Me.lbl_Art_Grupa_ID.Text <> "") Then
                Me.CurrObject.Artikal_Grupa_ID = Me.lbl_Art_Grupa_ID.Text
                Me.CurrObject.Artikal_Grupa_Name = Me.txt_Art_Grupa.Text
            Else
                Me.CurrObject.Artikal_Grupa_ID = -1
                Me.CurrObject.Artikal_Grupa_Name = ""
            End If

            ' Set last, so the dialog closes only after all eight pairs have been copied. If a
            ' copy throws, the exception is logged and the dialog stays open.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Catch exc As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("104043019" & vbCrLf & exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Shared click handler for all on-screen buttons, dispatched by button Name. As with the
    ''' textboxes, renaming a button in the designer makes its case stop matching with no error.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click, UltraButton_up.Click, UltraButton_Cancel.Click, UltraButton_Konobar_CLEAR.Click, UltraButton_Konobar_SELECT.Click, UltraButton_Stol_CLEAR.Click, UltraButton_Stol_SELECT.Click, UltraButton_Placanje_CLEAR.Click, UltraButton_Placanje_SELECT.Click, UltraButton_Tvrtka_CLEAR.Click, UltraButton_Tvrtka_SELECT.Click, UltraButton_Osoba_CLEAR.Click, UltraButton_Osoba_SELECT.Click, UltraButton_Kasa_CLEAR.Click, UltraButton_Kasa_SELECT.Click, UltraButton_Art_Grupa_CLEAR.Click, UltraButton_Art_Grupa_SELECT.Click, UltraButton_Art_Kat_CLEAR.Click, UltraButton_Art_Kat_SELECT.Click
        Try

            Dim sel_control As Infragistics.Win.Misc.UltraButton
            sel_control = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case sel_control.Name
                Case "UltraButton_Cancel"
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                ' Up and Down buttons repeat the keyboard navigation for touch users, moving from
                ' the currently active control with wrap-around.
                Case "UltraButton_up"
                    Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                Case "UltraButton_down"
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                Case "UltraButton_Konobar_SELECT"
                    Me.StartOptions_SelectKonobar()
                ' Each CLEAR case empties both halves of its pair, then returns focus to the
                ' textbox so that Up/Down continue from that criterion.
                Case "UltraButton_Konobar_CLEAR"
                    Me.txt_konobar.Text = ""
                    Me.lbl_konobar_ID.Text = ""
                    Me.txt_konobar.Select()
                    Me.txt_konobar.Focus()

                Case "UltraButton_Stol_SELECT"
                    Me.StartOptions_Stol()
                Case "UltraButton_Stol_CLEAR"
                    Me.txt_stol.Text = ""
                    Me.lbl_stol_ID.Text = ""
                    Me.txt_stol.Select()
                    Me.txt_stol.Focus()

                Case "UltraButton_Placanje_SELECT"
                    Me.StartOptions_NaciniPlacanja()
                Case "UltraButton_Placanje_CLEAR"
                    Me.txt_nacin_placanja.Text = ""
                    Me.lbl_nacin_placanja_ID.Text = ""
                    Me.txt_nacin_placanja.Select()
                    Me.txt_nacin_placanja.Focus()

                Case "UltraButton_Tvrtka_SELECT"
                    Me.StartOptions_Tvrtka()
                Case "UltraButton_Tvrtka_CLEAR"
                    Me.txt_tvrtka.Text = ""
                    Me.lbl_tvrtka_ID.Text = ""
                    Me.txt_tvrtka.Select()
                    Me.txt_tvrtka.Focus()

                Case "UltraButton_Osoba_SELECT"
                    Me.StartOptions_Osoba()
                Case "UltraButton_Osoba_CLEAR"
                    Me.txt_narucitelj.Text = ""
                    Me.lbl_narucitelj_ID.Text = ""
                    Me.txt_narucitelj.Select()
                    Me.txt_narucitelj.Focus()

                Case "UltraButton_Kasa_SELECT"
                    Me.StartOptions_Kasa()
                Case "UltraButton_Kasa_CLEAR"
                    Me.txt_kasa.Text = ""
                    Me.lbl_kasa_ID.Text = ""
                    Me.txt_kasa.Select()
                    Me.txt_kasa.Focus()

                Case "UltraButton_Art_Kat_SELECT"
                    Me.StartOptions_Artikal_Kategorija()
                Case "UltraButton_Art_Kat_CLEAR"
                    Me.txt_Art_Kat.Text = ""
                    Me.lbl_Art_Kat_ID.Text = ""
                    Me.txt_Art_Kat.Select()
                    Me.txt_Art_Kat.Focus()

                Case "UltraButton_Art_Grupa_SELECT"
                    Me.StartOptions_Artikal_Grupa()
                Case "UltraButton_Art_Grupa_CLEAR"
                    Me.txt_Art_Grupa.Text = ""
                    Me.lbl_Art_Grupa_ID.Text = ""
                    Me.txt_Art_Grupa.Select()
                    Me.txt_Art_Grupa.Focus()

            End Select

        Catch exc As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("104043023" & vbCrLf & exc.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads and caches the list on first use, shows it in the medium picker, and on OK copies the
    ''' row's kn_id_pk and kn_name into the pair through the conversion helpers. Cancelling leaves
    ''' any earlier selection untouched. The row is read before Dispose, because the picker's
    ''' sel_Row is not used afterwards. Focus then goes back to the textbox whatever the outcome.
    ''' </summary>
    Public Sub StartOptions_SelectKonobar()
        Try
            If (Konobari_LIST Is Nothing) Then
                Konobari_LIST = mod_CONFIGURATION.var_DatabaseObject.DBase_Get_KONOBAR_LISTA(True)
            End If

            Dim frm_List_Categories As New frm_Pub_LIST_SELECT_MEDIUM
            frm_List_Categories.enum_FormSelectMedData = Enum_SelectListMedium.KONOBARI
            frm_List_Categories.SetData(Konobari_LIST.Lista_DView)
            frm_List_Categories.ShowDialog()

            If (frm_List_Categories.DialogResult = System.Windows.Forms.DialogResult.OK) Then

                ' The column names must match the picker's grid columns for this list type. A
                ' mismatch throws and is logged, and the selection is not applied.
                Me.lbl_konobar_ID.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(frm_List_Categories.sel_Row.Cells.Item("kn_id_pk").Value)
                Me.txt_konobar.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(frm_List_Categories.sel_Row.Cells.Item("kn_name").Value)

            End If
            frm_List_Categories.Dispose()
            Me.txt_konobar.Select()
            Me.txt_konobar.Focus()
        Catch exc As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("104043014" & vbCrLf & exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the other medium pickers, this list object is built here. Lista_DTable comes from the
    ''' database and Lista_DView is set to that table's DefaultView, so every opening passes the
    ''' same view object.
    ''' </summary>
    Public Sub StartOptions_Stol()
        Try
            If (Me.Stolovi_LIST Is Nothing) Then
                Me.Stolovi_LIST = New cls_osn_STOL_List
                Me.Stolovi_LIST.Lista_DTable = mod_CONFIGURATION.var_DatabaseObject.DBase_Get_STOLOVI_LISTA(False, -1)
                Me.Stolovi_LIST.Lista_DView = Me.Stolovi_LIST.Lista_DTable.DefaultView
            End If
            Dim frm_List_Categories As New frm_Pub_LIST_SELECT_MEDIUM
            frm_List_Categories.enum_FormSelectMedData = Enum_SelectListMedium.STOLOVI
            frm_List_Categories.SetData(Me.Stolovi_LIST.Lista_DView)
            frm_List_Categories.ShowDialog()

            If (frm_List_Categories.DialogResult = System.Windows.Forms.DialogResult.OK) Then
                Me.lbl_stol_ID.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(frm_List_Categories.sel_Row.Cells.Item("st_id_pk").Value)
                Me.txt_stol.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(frm_List_Categories.sel_Row.Cells.Item("st_name").Value)
            End If
            frm_List_Categories.Dispose()
            txt_stol.Select()
            txt_stol.Focus()
        Catch exc As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("104043015" & vbCrLf & exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Payment methods use the small picker, which takes a DataTable directly and exposes the
    ''' chosen row as sel_SortByRow rather than sel_Row. The key and name are read from np_id_pk and
    ''' np_name.
    ''' </summary>
    Public Sub StartOptions_NaciniPlacanja()
        Try
            If (NACIN_PLACANJAdtable Is Nothing) Then
                NACIN_PLACANJAdtable = mod_CONFIGURATION.var_DatabaseObject.DBase_Get_NACINI_PLACANJA(1)
            End If

            Dim frm_List_Categories As New frm_Pub_LIST_SELECT_SMALL
            frm_List_Categories.enum_CurFormSelectListSmall = Enum_SelectListSmall.NACINI_PLACANJA
            frm_List_Categories.SetData(NACIN_PLACANJAdtable)
            frm_List_Categories.ShowDialog()

            If (frm_List_Categories.DialogResult = System.Windows.Forms.DialogResult.OK) Then

                Me.lbl_nacin_placanja_ID.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(frm_List_Categories.sel_SortByRow.Cells.Item("np_id_pk").Value)
                Me.txt_nacin_placanja.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(frm_List_Categories.sel_SortByRow.Cells.Item("np_name").Value)

            End If
            frm_List_Categories.Dispose()
            Me.txt_nacin_placanja.Select()
            Me.txt_nacin_placanja.Focus()
        Catch exc As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("104043016" & vbCrLf & exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Companies use the medium picker; the name is read from tv_ime and the key from tv_id_pk.
    ''' </summary>
    Public Sub StartOptions_Tvrtka()
        Try

            If (Tvrtke_LIST Is Nothing) Then
                Tvrtke_LIST = mod_CONFIGURATION.var_DatabaseObject.DBase_Get_TVRTKE_LISTA(-1)
            End If

            Dim frm_List_Categories As New frm_Pub_LIST_SELECT_MEDIUM
            frm_List_Categories.enum_FormSelectMedData = Enum_SelectListMedium.TVRTKE
            frm_List_Categories.SetData(Tvrtke_LIST.Lista_DView)
            frm_List_Categories.ShowDialog()

            If (frm_List_Categories.DialogResult = System.Windows.Forms.DialogResult.OK) Then

                Me.lbl_tvrtka_ID.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(frm_List_Categories.sel_Row.Cells.Item("tv_id_pk").Value)
                Me.txt_tvrtka.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(frm_List_Categories.sel_Row.Cells.Item("tv_ime").Value)
            End If
            frm_List_Categories.Dispose()
            Me.txt_tvrtka.Select()
            Me.txt_tvrtka.Focus()
        Catch exc As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("104043017" & vbCrLf & exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the narucitelj pair. The picker's list type is NARUCITELJI, and the key and name come
    ''' from na_id_pk and na_ime.
    ''' </summary>
    Public Sub StartOptions_Osoba()
        Try

            If (NaruciteljiLIST Is Nothing) Then
                NaruciteljiLIST = mod_CONFIGURATION.var_DatabaseObject.DBase_Get_NARUCITELJI_LISTA(-1)
            End If

            Dim frm_Naructelji As New frm_Pub_LIST_SELECT_MEDIUM
            frm_Naructelji.enum_FormSelectMedData = Enum_SelectListMedium.NARUCITELJI
            frm_Naructelji.SetData(NaruciteljiLIST.Lista_DView)
            frm_Naructelji.ShowDialog()

            If (frm_Naructelji.DialogResult = System.Windows.Forms.DialogResult.OK) Then
                Me.lbl_narucitelj_ID.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(frm_Naructelji.sel_Row.Cells.Item("na_id_pk").Value)
                Me.txt_narucitelj.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(frm_Naructelji.sel_Row.Cells.Item("na_ime").Value)
            End If
            frm_Naructelji.Dispose()
            Me.txt_narucitelj.Select()
            Me.txt_narucitelj.Focus()
        Catch exc As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("6898435577" & vbCrLf & exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Registers use the small picker, so the result is again read from sel_SortByRow, using the
    ''' ks_id_pk and ks_name columns.
    ''' </summary>
    Public Sub StartOptions_Kasa()
        Try
            If (KASEdtable Is Nothing) Then
                KASEdtable = mod_CONFIGURATION.var_DatabaseObject.DBase_Servis_Get_LISTA_KASA()
            End If

            Dim frm_List_Categories As New frm_Pub_LIST_SELECT_SMALL
            frm_List_Categories.enum_CurFormSelectListSmall = Enum_SelectListSmall.LISTA_KASA
            frm_List_Categories.SetData(KASEdtable)
            frm_List_Categories.ShowDialog()

            If (frm_List_Categories.DialogResult = System.Windows.Forms.DialogResult.OK) Then
                Me.lbl_kasa_ID.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(frm_List_Categories.sel_SortByRow.Cells.Item("ks_id_pk").Value)
                Me.txt_kasa.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(frm_List_Categories.sel_SortByRow.Cells.Item("ks_name").Value)
            End If
            frm_List_Categories.Dispose()
            Me.txt_kasa.Select()
            Me.txt_kasa.Focus()
        Catch exc As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("9846646866" & vbCrLf & exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Article categories use the small picker and the syak_ columns. The cell values are assigned
    ''' to the label and textbox as they are, without the mod_CONVERT_DATA helpers used by the other
    ''' pickers.
    ''' </summary>
    Public Sub StartOptions_Artikal_Kategorija()
        Try
            If (ARTICLE_KAT_dtable Is Nothing) Then
                Me.ARTICLE_KAT_dtable = mod_CONFIGURATION.var_DatabaseObject.DBase_Get_SYS_ARTIKLI_KATEGORIJE()
            End If

            Dim frm_List_Categories As New frm_Pub_LIST_SELECT_SMALL
            frm_List_Categories.enum_CurFormSelectListSmall = Enum_SelectListSmall.KATEGORIJE_ARTIKALA
            frm_List_Categories.SetData(Me.ARTICLE_KAT_dtable)
            frm_List_Categories.ShowDialog()
            If (frm_List_Categories.DialogResult = System.Windows.Forms.DialogResult.OK) Then
                Me.lbl_Art_Kat_ID.Text = frm_List_Categories.sel_SortByRow.Cells.Item("syak_id_pk").Value
                Me.txt_Art_Kat.Text = frm_List_Categories.sel_SortByRow.Cells.Item("syak_name").Value
            End If
            frm_List_Categories.Dispose()
            Me.txt_Art_Kat.Select()
            Me.txt_Art_Kat.Focus()
        Catch exc As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("9846646878" & vbCrLf & exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Article groups use the medium picker variant with editing, set through its own enum
    ''' property, enum_FormSelectMediumEditData. The chosen row comes from sel_Row, and ga_id_pk and
    ''' ga_name are assigned without conversion helpers.
    ''' </summary>
    Public Sub StartOptions_Artikal_Grupa()
        Try
            If (Me.GRUPE_ARTIKALA_list Is Nothing) Then
                Me.GRUPE_ARTIKALA_list = mod_CONFIGURATION.var_DatabaseObject.DBase_Get_GRUPA_ARTIKALA()
            End If

            Dim frm_List_Categories As New frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
            frm_List_Categories.enum_FormSelectMediumEditData = Enum_SelectListMediumEdit.GRUPE_ARTIKALA
            frm_List_Categories.SetData(Me.GRUPE_ARTIKALA_list.Lista_DView)
            frm_List_Categories.ShowDialog()

            If (frm_List_Categories.DialogResult = System.Windows.Forms.DialogResult.OK) Then
                Me.lbl_Art_Grupa_ID.Text = frm_List_Categories.sel_Row.Cells.Item("ga_id_pk").Value
                Me.txt_Art_Grupa.Text = frm_List_Categories.sel_Row.Cells.Item("ga_name").Value
            End If
            ' The picker is disposed whether or not a group was chosen. Focus returns to the group
            ' textbox, so keyboard navigation continues from there.
            frm_List_Categories.Dispose()
            Me.txt_Art_Grupa.Select()
            Me.txt_Art_Grupa.Focus()
        Catch exc As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("9846646879" & vbCrLf & exc.ToString)
        End Try
    End Sub
#End Region

End Class
