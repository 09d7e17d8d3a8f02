' Shows one reservation held in Current_Obj so it can be viewed or edited. The header fields
' appear in labels, and the item rows appear in UltraGrid_Main, which is bound to
' Current_Obj.StavkeDView. The caller passes a dialog mode to the constructor and must call
' SetData before any option runs, because every option reads Current_Obj. Function keys in KeyDown
' and toolbar clicks in UltraButton_ALL_Click both lead to the same StartOption_ methods. These
' change rows or the header, recompute Ukupno through RecalculateTotalValues, and finally insert
' or update through var_DatabaseObject. Layout depends on the program type: PC hides the touch
' button panels and shows function-key hint labels instead.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Manag_REZERVACIJA_Item

    Public Sub New(ByVal ViewIndex As mod_CONSTANTS.Enum_DialogMode)

        ' Every method in this form wraps its body in Try and only writes the exception to the
        ' error log with its own numeric code. A failure therefore never reaches the caller, and a
        ' step that was half done stays half done.
        Try
            ' This call is required by the Windows Form Designer.
            Me.InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Me.Display_GUI()

            ' The mode must be stored before SetAllStaticStrings, which picks the headline text
            ' from it. Display_GUI above does not read the mode, so calling it first is harmless.
            Me.enum_FormMode = ViewIndex

            SetAllStaticStrings()

            ' With the toolbar option on, the form keeps a fixed single border. Otherwise it is
            ' shown borderless.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            'Call Log Errors file writeline
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("33557700300" & vbNewLine & ex.ToString)
        End Try

    End Sub

    '----Variables----
    Public Current_Obj As cls_man_REZERVACIJA_Item
    ''' <summary>
    ''' Fills in the date on the header dialog for a reservation that has no time yet. It is only
    ''' applied when its own year is not 1, that is, when the caller has actually set it and it is
    ''' not the DateTime default.
    ''' </summary>
    Public Defaultnadnevak As DateTime

    '----Variables----
    Dim enum_FormMode As mod_CONSTANTS.Enum_DialogMode
    ''' <summary>
    ''' Set to False only after the insert or update call in StartOption_SAVE_AND_EXIT returns, so
    ''' FormClosing then closes without asking. If that call throws, the flag stays True.
    ''' </summary>
    Dim NeedMsgBoxOnExit As Boolean = True
    ''' <summary>
    ''' Loaded on the first add-item request and reused afterwards. The extra IsSelected column is
    ''' therefore added to its table only once, and the list reflects the database as it was at that
    ''' first load.
    ''' </summary>
    Dim ARTIKLIlist As cls_osn_ARTIKAL_List
    '----Variables----

    Private Sub frm_rezervation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' VIEW_NEW and VIEW_EDIT get the same edit setup. Any other mode value leaves the
            ' button visibility that Display_GUI set.
            Select Case Me.enum_FormMode
                Case Is = Enum_DialogMode.VIEW_READONLY
                    Me.SetView_READ_ONLY()
                Case Is = Enum_DialogMode.VIEW_NEW
                    Me.SetView_EDIT()
                Case Is = Enum_DialogMode.VIEW_EDIT
                    Me.SetView_EDIT()
            End Select

        Catch ex As Exception
            'Call Log Errors file writeline
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("33557700301" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs for every close, including closes started by setting DialogResult. After the user
    ''' confirms, StartOption_EXIT sets the result to Cancel. So the caller sees Cancel even when
    ''' Escape began the close with OK. Only a completed save, which clears NeedMsgBoxOnExit, or
    ''' read-only mode skips the question.
    ''' </summary>
    Private Sub frm_rezervation_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Try

            ' A read-only view has nothing to lose, so it closes without a question.
            If Me.enum_FormMode = Enum_DialogMode.VIEW_READONLY Then Exit Sub

            If Me.NeedMsgBoxOnExit = False Then Exit Sub

            Dim CriticalErrMsgBox As New frm_Pub_MESSAGEBOX(frm_Reservation_Msg_AskToExit, Enum_MessageBox.MSG_QUESTION)
            CriticalErrMsgBox.ShowDialog()

            If CriticalErrMsgBox.DialogResult = Windows.Forms.DialogResult.OK Then
                'just close the form
                Call StartOption_EXIT()
            Else
                ' Refusing the confirmation keeps the dialog open with the current edits intact.
                e.Cancel = True
            End If


        Catch ex As Exception
            'Call Log Errors file writeline
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("33557700302" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Read-only mode reacts only to F10, F11 and Escape. The edit modes map F2 to F9 onto the same
    ''' StartOption_ methods the touch toolbar uses, so both input paths behave alike.
    ''' </summary>
    Private Sub frm_rezervation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            If Me.enum_FormMode = Enum_DialogMode.VIEW_READONLY Then

                Select Case e.KeyCode

                    Case Keys.F10
                        ' The calculator and calendar are shared form objects that are not created
                        ' here. They are shown modally on top of this dialog.
                        memFrm_Calculator.ShowDialog()
                    Case Keys.F11
                        memFrm_Calendar.ShowDialog()

                    Case Keys.Escape
                        ' Setting DialogResult closes a modal dialog, which raises FormClosing. In
                        ' read-only mode that handler returns at once.
                        Me.DialogResult = Windows.Forms.DialogResult.OK

                End Select

            ElseIf Me.enum_FormMode = Enum_DialogMode.VIEW_NEW Or Me.enum_FormMode = Enum_DialogMode.VIEW_EDIT Then

                Select Case e.KeyCode

                    Case Keys.F2
                        ' Quantity, note, header, add, delete and save are the same actions the
                        ' toolbar buttons run through UltraButton_ALL_Click.
                        Call StartOption_KOLICINA_ARTIKLA()
                    Case Keys.F3
                        Call StartOption_NAPOMENA_ARTIKLA()
                    Case Keys.F4
                        Call StartOption_IZMJENA_ZAGLAVLJA()
                    Case Keys.F5
                        Call StartOption_ADD_ARTIKAL()
                    Case Keys.F8
                        Call StartOption_BRISI_ARTIKAL()
                    Case Keys.F9
                        Call StartOption_SAVE_AND_EXIT()
                    Case Keys.F10
                        memFrm_Calculator.ShowDialog()
                    Case Keys.F11
                        memFrm_Calendar.ShowDialog()

                    Case Keys.Escape
                        ' In edit modes this close passes through the confirmation in FormClosing,
                        ' which turns the result into Cancel if the user agrees.
                        Me.DialogResult = Windows.Forms.DialogResult.OK

                    ' F6 and F7 are matched but do nothing.
                    Case Keys.F6

                    Case Keys.F7


                End Select

            End If

        Catch ex As Exception
            'Call Log Errors file writeline
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("33557700303" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The window title always uses the PREGLED string, whatever the mode. Only lbl_main changes
    ''' with the mode. The value labels are cleared here and stay blank until SetData calls
    ''' Redisplay_ReservationHeader.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            Me.Text = frm_Reservation_LblMain_PREGLED

            Select Case Me.enum_FormMode

                Case Is = Enum_DialogMode.VIEW_READONLY
                    Me.lbl_main.Text = frm_Reservation_LblMain_PREGLED
                Case Is = Enum_DialogMode.VIEW_NEW
                    Me.lbl_main.Text = frm_Reservation_LblMain_UNOS
                Case Is = Enum_DialogMode.VIEW_EDIT
                    Me.lbl_main.Text = frm_Reservation_LblMain_IZMJENA

            End Select

            Me.lbl_Stat1.Text = str_PT_VRIJEME_REZERVACIJE
            Me.lbl_Stat2.Text = str_PT_VRIJEME_KREIRANJA
            Me.lbl_Stat3.Text = str_PT_KONOBAR
            Me.lbl_Stat4.Text = str_PT_STOL
            Me.lbl_Stat5.Text = str_PT_OSOBA_VEZANA_ZA_REZERVACIJU_STOLA
            Me.lbl_Stat6.Text = str_PT_KONTAKT_MOBITEL_OSOBE_ZA_REZERVACIJU
            Me.lbl_Stat7.Text = str_PT_UKUPNO
            Me.lbl_Stat8.Text = str_PT_NAPOMENA
            Me.lbl_Stat9.Text = str_PT_PREUZETO

            ' These blanks matter for saving, because StartOption_SAVE_AND_EXIT checks the label
            ' text and not the object.
            Me.lbl_vrijeme_rezervacije.Text = ""
            Me.lbl_vrijeme_kreiranja.Text = ""
            Me.lbl_preuzeto.Text = ""
            Me.lbl_konobar.Text = ""
            Me.lbl_stol.Text = ""
            Me.lbl_osoba.Text = ""
            Me.lbl_mob.Text = ""
            Me.lbl_ukupno.Text = ""
            Me.lbl_napomena.Text = ""

            ' The hint labels are filled later by SetView_READ_ONLY or SetView_EDIT from the Load
            ' handler. Only the PC layout makes them visible.
            Me.lbl_F_opt_1.Text = ""
            Me.lbl_F_opt_2.Text = ""


            'TOOLBAR naslovi buttona
            Me.UltraButton_IzmjenaZaglavlja.Text = str_Btn_DEFINICIJA_ZAGLAVLJA
            Me.UltraButton_UnosArtikla.Text = str_Btn_UNOS_ARTIKLA
            Me.UltraButton_BrisiArtikal.Text = str_Btn_BRISANJE_ARTIKLA
            Me.UltraButton_KolicinaArtikla.Text = str_Btn_KOLICINA_ARTIKLA
            Me.UltraButton_NapomenaArtikla.Text = str_Btn_NAPOMENA_ZA_ARTIKAL
            Me.UltraButton_SaveAndExit.Text = str_Btn_IZLAZ_I_SNIMANJE_PROMJENA

        Catch ex As Exception
            'Call Log Errors file writeline
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("33557700304" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the total from the grid rows rather than from the object's own rows, so it needs
    ''' SetData to have bound the grid first. For example, rows with rzs_ukupno 12.50 and 12.00 give
    ''' Ukupno 24.50.
    ''' </summary>
    Public Sub RecalculateTotalValues()
        Try

            Dim RowCounter As Integer
            Dim RowCount As Integer = Me.UltraGrid_Main.Rows.Count 'broraj itemova na ultragridu

            ' Resetting to zero first rebuilds the sum from scratch on each call. Without it,
            ' repeated calls after each edit would keep adding the same rows again.
            Current_Obj.Ukupno = 0
            For RowCounter = 0 To RowCount - 1 Step 1
                Current_Obj.Ukupno += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.UltraGrid_Main.Rows(RowCounter).Cells("rzs_ukupno").Value)
            Next

            ' The format shows at least one integer digit and two decimals, with digit grouping.
            ' For example, 1234.5 becomes 1,234.50, with the separators taken from the current
            ' culture.
            Me.lbl_ukupno.Text = Current_Obj.Ukupno.ToString("####,##0.00")

        Catch ex As Exception
            'Call Log Errors file writeline
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("33557700305" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies header fields of Current_Obj into the value labels. A DateTime whose year is 1 is the
    ''' type's default value and is treated as not set, so it shows as blank.
    ''' </summary>
    Public Sub Redisplay_ReservationHeader()
        Try

            ' A blank reservation time here later blocks saving, because the save checks this
            ' label.
            If Current_Obj.VrijemeRezervacije.Year <> 1 Then
                Me.lbl_vrijeme_rezervacije.Text = Current_Obj.VrijemeRezervacije.ToString("dd.MM.yyyy HH:mm")
            Else
                Me.lbl_vrijeme_rezervacije.Text = ""
            End If

            If Current_Obj.VrijemeUnosa.Year <> 1 Then
                Me.lbl_vrijeme_kreiranja.Text = Current_Obj.VrijemeUnosa.ToString("dd.MM.yyyy HH:mm")
            Else
                Me.lbl_vrijeme_kreiranja.Text = ""
            End If

            ' Check_In is shown with the shared yes and no strings.
            If Current_Obj.Check_In = True Then
                Me.lbl_preuzeto.Text = str_DA
            Else
                Me.lbl_preuzeto.Text = str_NE
            End If

            Me.lbl_konobar.Text = Current_Obj.Konobar_Name
            Me.lbl_stol.Text = Current_Obj.Stol_Number
            Me.lbl_osoba.Text = Current_Obj.Person_Name
            Me.lbl_mob.Text = Current_Obj.Person_Mobile
            Me.lbl_ukupno.Text = Current_Obj.Ukupno.ToString("####,##0.00")
            Me.lbl_napomena.Text = Current_Obj.Description

        Catch ex As Exception
            'Call Log Errors file writeline
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("33557700306" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the object given by the caller and shows its header. It then binds the grid to
    ''' StavkeDView, so adding, deleting and editing cells in the grid act on that view of the
    ''' object's rows. Binding raises InitializeLayout, which sets up the visible columns.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_man_REZERVACIJA_Item)

        Try
            'setiram obj
            Me.Current_Obj = InObj

            'set headera
            Call Me.Redisplay_ReservationHeader()

            'set gridmaina
            Me.UltraGrid_Main.DataSource = Me.Current_Obj.StavkeDView

        Catch ex As Exception
            ' On failure the form may hold the new object but show an unbound or stale grid.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("33557700307" & vbNewLine & ex.ToString)

            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Applies the shared skin helpers to every label, grid and button. It then chooses between two
    ''' layouts by program type. PC gets a full-size grid, no button panels and visible hint labels.
    ''' Other types get the touch button panels and hidden hint labels.
    ''' </summary>
    Private Sub Display_GUI()

        Try

            'boje forme
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)

            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat1)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat2)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat3)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat4)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat5)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat6)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat7)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat8)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat9)

            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_vrijeme_rezervacije)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_vrijeme_kreiranja)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_preuzeto)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_konobar)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_stol)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_osoba)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_mob)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_ukupno)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_napomena)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_opt_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_opt_2)

            Call SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_IzmjenaZaglavlja)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_UnosArtikla)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_BrisiArtikal)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_KolicinaArtikla)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_NapomenaArtikla)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_SaveAndExit)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)


            ' In the PC layout the grid fills the form, and the user works through the function
            ' keys listed in the hint labels.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                Me.UltraGrid_Main.Dock = DockStyle.Fill
                Me.Panel_Bottom_Buttons.Visible = False
                Me.Panel_Buttons_UpDown.Visible = False

                Me.UltraButton_IzmjenaZaglavlja.Visible = False
                Me.UltraButton_UnosArtikla.Visible = False
                Me.UltraButton_BrisiArtikal.Visible = False
                Me.UltraButton_KolicinaArtikla.Visible = False
                Me.UltraButton_NapomenaArtikla.Visible = False
                Me.UltraButton_SaveAndExit.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.Panel_Bottom_Buttons.Visible = False
                Me.lbl_F_opt_1.Visible = True
                Me.lbl_F_opt_2.Visible = True

            Else

                ' Outside PC every button starts visible. SetView_READ_ONLY later hides the
                ' editing ones when the mode is read-only.
                Me.UltraButton_IzmjenaZaglavlja.Visible = True
                Me.UltraButton_UnosArtikla.Visible = True
                Me.UltraButton_BrisiArtikal.Visible = True
                Me.UltraButton_KolicinaArtikla.Visible = True
                Me.UltraButton_NapomenaArtikla.Visible = True
                Me.UltraButton_SaveAndExit.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.Panel_Bottom_Buttons.Visible = True
                Me.lbl_F_opt_1.Visible = False
                Me.lbl_F_opt_2.Visible = False

            End If


        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("33557700308" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Stacks the four navigation buttons to fill the panel height, with a gap of
    ''' var_RazmakIzmedjuBotuna between them. Example: height 400 and gap 10 give (400 - 30) / 4 =
    ''' 92.5. Storing that in an Integer rounds it to 92, so the tops are 0, 102, 204 and 306.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize

        Try

            Dim int_UltraButtonsNumber As Integer = 4 'broj buttona

            Dim int_PanelHeight As Integer = Me.Panel_Buttons_UpDown.Height

            ' VB's / returns a Double, and assigning it to an Integer rounds it. The buttons may
            ' therefore not add up exactly to the panel height.
            Dim int_ButtonHeight As Integer = ((int_PanelHeight - (int_UltraButtonsNumber - 1) * var_RazmakIzmedjuBotuna) / int_UltraButtonsNumber)
            Me.UltraButton_page_up.Height = int_ButtonHeight
            Me.UltraButton_up.Height = int_ButtonHeight
            Me.UltraButton_down.Height = int_ButtonHeight
            Me.UltraButton_page_down.Height = int_ButtonHeight

            Me.UltraButton_page_up.Location = New System.Drawing.Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New System.Drawing.Point(Me.UltraButton_up.Location.X, int_ButtonHeight + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New System.Drawing.Point(Me.UltraButton_down.Location.X, (2 * int_ButtonHeight) + (2 * var_RazmakIzmedjuBotuna))
            Me.UltraButton_page_down.Location = New System.Drawing.Point(Me.UltraButton_page_down.Location.X, (3 * int_ButtonHeight) + (3 * var_RazmakIzmedjuBotuna))

            ' The last button takes whatever height is left, 400 - 306 = 94 in the example above,
            ' so rounding never leaves a gap or an overflow at the bottom.
            Me.UltraButton_page_down.Height = int_PanelHeight - Me.UltraButton_page_down.Location.Y

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("33557700310" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Lays out the seven toolbar buttons in one row across the panel width; the variable
    ''' int_PanelHeight actually holds the width. The order from left to right is add, delete,
    ''' quantity, note, header, save, cancel, whatever order the widths were set in. In read-only
    ''' mode nothing is moved.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize

        Try

            If Me.enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                Exit Sub
            End If

            Dim int_UltraButtonsNumber As Integer = 7 'broj buttona
            Dim int_PanelHeight As Integer = Me.Panel_Bottom_Buttons.Width

            ' Example: width 700 and gap 5 give (700 - 30) / 7 = 95.71, which rounds to 96. The
            ' left edges are then 0, 101, 202, 303, 404, 505 and 606.
            Dim int_ButtonWidth As Integer = ((int_PanelHeight - (int_UltraButtonsNumber - 1) * var_RazmakIzmedjuBotuna) / int_UltraButtonsNumber)
            Me.UltraButton_IzmjenaZaglavlja.Width = int_ButtonWidth
            Me.UltraButton_UnosArtikla.Width = int_ButtonWidth
            Me.UltraButton_BrisiArtikal.Width = int_ButtonWidth
            Me.UltraButton_KolicinaArtikla.Width = int_ButtonWidth
            Me.UltraButton_NapomenaArtikla.Width = int_ButtonWidth
            Me.UltraButton_SaveAndExit.Width = int_ButtonWidth
            Me.UltraButton_Cancel.Width = int_ButtonWidth

            Me.UltraButton_UnosArtikla.Location = New System.Drawing.Point(0, Me.UltraButton_UnosArtikla.Location.Y)
            Me.UltraButton_BrisiArtikal.Location = New System.Drawing.Point(int_ButtonWidth + var_RazmakIzmedjuBotuna, Me.UltraButton_BrisiArtikal.Location.Y)
            Me.UltraButton_KolicinaArtikla.Location = New System.Drawing.Point((2 * int_ButtonWidth) + (2 * var_RazmakIzmedjuBotuna), Me.UltraButton_KolicinaArtikla.Location.Y)
            Me.UltraButton_NapomenaArtikla.Location = New System.Drawing.Point((3 * int_ButtonWidth) + (3 * var_RazmakIzmedjuBotuna), Me.UltraButton_NapomenaArtikla.Location.Y)
            Me.UltraButton_IzmjenaZaglavlja.Location = New System.Drawing.Point((4 * int_ButtonWidth) + (4 * var_RazmakIzmedjuBotuna), Me.UltraButton_IzmjenaZaglavlja.Location.Y)
            Me.UltraButton_SaveAndExit.Location = New System.Drawing.Point((5 * int_ButtonWidth) + (5 * var_RazmakIzmedjuBotuna), Me.UltraButton_SaveAndExit.Location.Y)
            Me.UltraButton_Cancel.Location = New System.Drawing.Point((6 * int_ButtonWidth) + (6 * var_RazmakIzmedjuBotuna), Me.UltraButton_Cancel.Location.Y)
            ' The cancel button takes the remaining width, 700 - 606 = 94 in the example above.
            ' Rounding up elsewhere therefore narrows only this last button.
            Me.UltraButton_Cancel.Width = int_PanelHeight - Me.UltraButton_Cancel.Location.X

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("33557700311" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try

            ' Keeps the selection highlight on whichever row becomes active, whether the user
            ' clicked it or a navigation button moved there.
            Me.UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("33557700312" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when SetData binds the data source. All columns go through the first helper. The six
    ''' calls after it give each shown column its header text, format string, width, alignment
    ''' values and a position index from 0 to 5. N2 shows price, quantity and total with two
    ''' decimals.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try

            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ar_sifra", str_GridHeader_SIFRA, "", 40, HAlign.Left, _
                    HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ar_naziv", str_GridHeader_NAZIV_ARTIKLA, "", 150, HAlign.Left, _
                    HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "rzs_napomena", str_GridHeader_NAPOMENA, "", 180, HAlign.Left, _
                    HAlign.Left, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "rzs_cijena", str_GridHeader_CIJENA, "N2", 60, HAlign.Right, _
                    HAlign.Right, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "rzs_kolicina", str_GridHeader_KOLICINA, "N2", 60, HAlign.Right, _
                    HAlign.Right, 4)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "rzs_ukupno", str_GridHeader_UKUPNO, "N2", 70, HAlign.Right, _
                    HAlign.Right, 5)

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("33557700313" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Outside PC, this hides the six editing buttons and leaves only Cancel. On PC those buttons
    ''' are already hidden by Display_GUI, so only the hint texts change.
    ''' </summary>
    Public Sub SetView_READ_ONLY()
        Try

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                'modify BUTTONS TOOLBAR
                Me.UltraButton_IzmjenaZaglavlja.Visible = False
                Me.UltraButton_UnosArtikla.Visible = False
                Me.UltraButton_BrisiArtikal.Visible = False
                Me.UltraButton_KolicinaArtikla.Visible = False
                Me.UltraButton_NapomenaArtikla.Visible = False
                Me.UltraButton_SaveAndExit.Visible = False
                Me.UltraButton_Cancel.Visible = True
                '/modify BUTTONS TOOLBAR
            End If

            Me.lbl_F_opt_1.Text = frm_Reservation_F_Option_ReadOnly1
            Me.lbl_F_opt_2.Text = frm_Reservation_F_Option_ReadOnly2

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("33557700314" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The counterpart of SetView_READ_ONLY: outside PC all seven toolbar buttons become visible,
    ''' and the edit hint texts are set for the PC layout.
    ''' </summary>
    Public Sub SetView_EDIT()
        Try

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                'modify BUTTONS TOOLBAR
                Me.UltraButton_IzmjenaZaglavlja.Visible = True
                Me.UltraButton_UnosArtikla.Visible = True
                Me.UltraButton_BrisiArtikal.Visible = True
                Me.UltraButton_KolicinaArtikla.Visible = True
                Me.UltraButton_NapomenaArtikla.Visible = True
                Me.UltraButton_SaveAndExit.Visible = True
                Me.UltraButton_Cancel.Visible = True
                '/modify BUTTONS TOOLBAR
            End If

            Me.lbl_F_opt_1.Text = frm_Reservation_F_Option_Edit1
            Me.lbl_F_opt_2.Text = frm_Reservation_F_Option_Edit2

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("33557700315" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Passes only the grid and the pressed button's Name to the navigation helper. The four button
    ''' names therefore decide which movement is requested.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs  _
            ) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click

        Try

            Dim varBtnPressed As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Call mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, varBtnPressed.Name)

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("33557700320" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Chooses the action by comparing the button's Name with fixed strings. A button whose name
    ''' matches none of these cases does nothing, because the Select has no Case Else.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs  _
            ) Handles UltraButton_IzmjenaZaglavlja.Click, UltraButton_UnosArtikla.Click, UltraButton_BrisiArtikal.Click, UltraButton_KolicinaArtikla.Click, UltraButton_NapomenaArtikla.Click, UltraButton_SaveAndExit.Click, UltraButton_Cancel.Click

        Try

            Dim varBtnPressed As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case varBtnPressed.Name
                Case Is = "UltraButton_IzmjenaZaglavlja"
                    Call StartOption_IZMJENA_ZAGLAVLJA()
                Case Is = "UltraButton_UnosArtikla"
                    Call StartOption_ADD_ARTIKAL()
                Case Is = "UltraButton_BrisiArtikal"
                    Call StartOption_BRISI_ARTIKAL()
                Case Is = "UltraButton_KolicinaArtikla"
                    Call StartOption_KOLICINA_ARTIKLA()
                Case Is = "UltraButton_NapomenaArtikla"
                    Call StartOption_NAPOMENA_ARTIKLA()
                Case Is = "UltraButton_SaveAndExit"
                    Call StartOption_SAVE_AND_EXIT()
                Case Is = "UltraButton_Cancel"
                    ' Cancel only sets the result. The close it starts still runs the confirmation
                    ' in FormClosing for the edit modes.
                    Call StartOption_EXIT()
            End Select

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("33557700319" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the header dialog with Current_Obj. If the user confirms, this form takes the dialog's
    ''' CurReservationObj as the current object and refreshes the labels. If the user cancels, no
    ''' label is refreshed here.
    ''' </summary>
    Public Sub StartOption_IZMJENA_ZAGLAVLJA()
        Try

            Dim CurForm As New frm_Manag_REZERVACIJA_Zaglavlje()

            'setiram formu
            CurForm.SetData(Me.Current_Obj)

            'ako je nova rezervacija i vrijeme rezervacije nema unista onda setiram ono default (ko je uzeo iz db new rec)
            If Me.Current_Obj.VrijemeRezervacije.Year = 1 Then
                ' A new reservation whose time is still the default gets the caller's default date
                ' in the calendar box, but only if the caller supplied one.
                If Me.Defaultnadnevak.Year <> 1 Then
                    CurForm.UltraCalCombo_Datum.Value = Me.Defaultnadnevak
                End If
            End If

            'show form and wait results
            CurForm.ShowDialog()

            ' Repaints this form and lets pending messages run after the modal dialog closes,
            ' before the rest of the work continues.
            Me.Refresh()
            Application.DoEvents()

            If CurForm.DialogResult = Windows.Forms.DialogResult.OK Then
                Me.Current_Obj = CurForm.CurReservationObj
                Call Me.Redisplay_ReservationHeader()
            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("33557700321" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the active articles once, lets the user pick several in the multi-select list, and
    ''' appends one item row per pick. Example: picking two articles priced 5.00 and 8.50 adds rows
    ''' with quantity 1 and totals 5.00 and 8.50, and Ukupno rises by 13.50.
    ''' </summary>
    Public Sub StartOption_ADD_ARTIKAL()

        Try

            If Me.ARTIKLIlist Is Nothing Then
                Me.ARTIKLIlist = New cls_osn_ARTIKAL_List

                ' The active-only flag is set on the object passed to the query. The query's
                ' return value then replaces ARTIKLIlist.
                Me.ARTIKLIlist.Query_IS_ACTIVE = 1

                'query za sve artikle
                Me.ARTIKLIlist = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(Me.ARTIKLIlist)

                'prosiri za jednu kolonu za multiselect
                Me.ARTIKLIlist.Lista_DTable.Columns.Add("IsSelected", System.Type.GetType("System.String"))

                ' The view is taken again from the table so that it includes the new IsSelected
                ' column used by the multi-select form.
                Me.ARTIKLIlist.Lista_DView = Me.ARTIKLIlist.Lista_DTable.DefaultView
            End If

            'napravi formu 
            Dim CurForm As New frm_Pub_LIST_SELECT_MULTISELECT(mod_CONSTANTS.Enum_MultiSelectList.ARTIKLI)
            'setiram dataview
            CurForm.SetData(Me.ARTIKLIlist.Lista_DView)
            CurForm.ShowDialog()

            Me.Refresh()
            Application.DoEvents()

            If CurForm.DialogResult = Windows.Forms.DialogResult.OK Then
                'ako je OK resultat vratim dtable iz forme (svi selektirani)
                Dim CurDTable As DataTable = CurForm.sel_DTable

                Dim RowCounter As Integer
                Dim RowCount As Integer = CurDTable.Rows.Count

                ' Each selected row is added inside its own Try whose Catch is empty. A row that
                ' fails is skipped without any log entry, and the loop goes on with the next one.
                For RowCounter = 0 To RowCount - 1 Step 1

                    'uzimam ID artikla sa forme
                    Try
                        'napunim CURRENT OBJ                        
                        Dim curRowView As DataRowView = Me.Current_Obj.StavkeDView.AddNew()

                        ' An id of -1 marks a row that is not yet stored. The header uses the same
                        ' value, and StartOption_SAVE_AND_EXIT checks it to choose insert or
                        ' update.
                        curRowView.Item("rzs_id_pk") = -1
                        curRowView.Item("rzs_rzz_id_fk") = -1 'zapisave se kad snimim ceo datum(kad mi koji put snima nece ipak dati novi id vec ce update-at taj).

                        'ar_id_fk <> rzs_id_pk
                        curRowView.Item("rzs_ar_id_fk") = CurDTable.Rows(RowCounter).Item("ar_id_pk")

                        curRowView.Item("rzs_napomena") = DBNull.Value
                        ' A new row always starts with quantity 1, so its total equals the article
                        ' price. StartOption_KOLICINA_ARTIKLA recalculates the total when the
                        ' quantity changes.
                        curRowView.Item("rzs_cijena") = CurDTable.Rows(RowCounter).Item("ar_cijena")
                        curRowView.Item("rzs_kolicina") = 1
                        curRowView.Item("rzs_ukupno") = CurDTable.Rows(RowCounter).Item("ar_cijena")

                        ' The code and name are copied into the row so the grid's two text columns
                        ' show the article without a lookup.
                        curRowView.Item("ar_sifra") = CurDTable.Rows(RowCounter).Item("ar_sifra")
                        curRowView.Item("ar_naziv") = CurDTable.Rows(RowCounter).Item("ar_naziv")

                        ' AddNew returns a row view that is still being edited. EndEdit commits it
                        ' to the view, so it appears as a grid row before the selection below.
                        curRowView.EndEdit()

                        'selektiraj red
                        Call mod_ultra_grid_SelectRow(Me.UltraGrid_Main, Me.UltraGrid_Main.Rows.Count - 1)

                    Catch ex As Exception

                    End Try

                Next

                'prebrojiti svoteove u ponudi
                Call Me.RecalculateTotalValues()

            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("33557700322" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Needs an active row and a confirmation. It then removes the row from the bound view and
    ''' selects whatever now sits at the same index. Example: deleting index 2 of five rows selects
    ''' the row that was at index 3.
    ''' </summary>
    Public Sub StartOption_BRISI_ARTIKAL()
        Try

            If Me.UltraGrid_Main.ActiveRow Is Nothing Then
                Exit Sub
            End If

            Dim DeleteMsgBox As New frm_Pub_MESSAGEBOX(frm_Reservation_Msg_DelArtikal_ASK, Enum_MessageBox.MSG_QUESTION)
            DeleteMsgBox.ShowDialog()

            If DeleteMsgBox.DialogResult <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            Me.Refresh()
            Application.DoEvents()

            'izbrisati ili red na griridu
            Dim int_TekuciIndex As Integer = Me.UltraGrid_Main.ActiveRow.Index

            ' False suppresses the grid's own delete prompt, since the message box above has
            ' already asked.
            Me.UltraGrid_Main.ActiveRow.Delete(False)
            Call Me.RecalculateTotalValues()

            'selektiraj red
            Call mod_ultra_grid_SelectRow(Me.UltraGrid_Main, int_TekuciIndex)

            'prebrojiti
            Call Me.RecalculateTotalValues()

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("33557700323" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for a new quantity: through the number dialog on PC, or the touch keyboard on other
    ''' types. The value is kept within 1 to 999, and the row total becomes price times quantity,
    ''' rounded to two decimals. Cancelling either input leaves the row unchanged.
    ''' </summary>
    Public Sub StartOption_KOLICINA_ARTIKLA()
        Try

            If Me.UltraGrid_Main.ActiveRow Is Nothing Then
                Exit Sub
            End If

            Dim CurDisplayName As String = mod_convert_data_DB_To_APP_Get_TEXT(Me.UltraGrid_Main.ActiveRow.Cells("ar_naziv").Value)
            ' The starting value passes through an integer conversion, so a fractional quantity
            ' stored in the row is not offered as it is.
            Dim CurValue As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(Me.UltraGrid_Main.ActiveRow.Cells("rzs_kolicina").Value())
            Dim ToDisplay As String = frm_Reservation_Keyboard_Artikal_KOLICINA & ": " & CurDisplayName
            Dim AppReturnValue As Double = 0
            Dim dbl_Cijena As Double

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' NR_DOUBLE lets the PC dialog return fractions such as 2.5, and these pass the
                ' range check unchanged.
                Dim InputFrm_NUMBER As New frm_Input_NUMBER(ToDisplay, CurValue, Enum_InsertNumber.NR_DOUBLE)

                InputFrm_NUMBER.ShowDialog()

                If InputFrm_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                    AppReturnValue = InputFrm_NUMBER.newValue
                    ' Entries below 1 become 1 and entries above 999 become 999. For example, 0
                    ' turns into 1 and 1500 into 999.
                    If AppReturnValue < 1 Then
                        AppReturnValue = 1
                    ElseIf AppReturnValue > 999 Then
                        AppReturnValue = 999
                    End If
                Else
                    Exit Sub
                End If
            Else
                memFrm_Touch_Keyboard_NUMBER.SetData(CurValue, ToDisplay, False)
                memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                    AppReturnValue = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                    If AppReturnValue < 1 Then
                        AppReturnValue = 1
                    ElseIf AppReturnValue > 999 Then
                        AppReturnValue = 999
                    End If
                Else
                    Exit Sub
                End If
            End If

            Me.Refresh()
            Application.DoEvents()

            ' The price comes from the row itself, not from the article list, so the price
            ' recorded when the row was added is kept.
            dbl_Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.UltraGrid_Main.ActiveRow.Cells("rzs_cijena").Value)
            Me.UltraGrid_Main.ActiveRow.Cells("rzs_kolicina").Value = AppReturnValue
            ' Example: price 3.35 and quantity 3 give 10.05 as the row total, before the overall
            ' total is rebuilt below.
            Me.UltraGrid_Main.ActiveRow.Cells("rzs_ukupno").Value = mod_public_ROUND_DOUBLE(dbl_Cijena * AppReturnValue, 2)

            'prebrojiti svote u ponudi
            Call Me.RecalculateTotalValues()

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("33557700324" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Edits the note of the active row through the shared text input, passing the current note,
    ''' the number 30 and a caption with the article name. The note does not affect any amount, so
    ''' no total is recalculated.
    ''' </summary>
    Public Sub StartOption_NAPOMENA_ARTIKLA()
        Try

            If Me.UltraGrid_Main.ActiveRow Is Nothing Then
                Exit Sub
            End If

            Dim CurDisplayName As String = mod_convert_data_DB_To_APP_Get_TEXT(Me.UltraGrid_Main.ActiveRow.Cells("ar_naziv").Value)
            Dim CurValue As String = mod_convert_data_DB_To_APP_Get_TEXT(Me.UltraGrid_Main.ActiveRow.Cells("rzs_napomena").Value)
            Dim ToDisplay As String = frm_Reservation_Keyboard_Artikal_OPIS & ": " & CurDisplayName
            Dim AppReturnValue As String

            AppReturnValue = mod_Input_INSERT_TEXT(CurValue, 30, ToDisplay)

            ' The input returns str_SYS_KEYBOARD_CANCELED when cancelled. Any other value, even
            ' unchanged text, is converted and written back to the cell.
            If AppReturnValue <> str_SYS_KEYBOARD_CANCELED Then

                Me.Refresh()
                Application.DoEvents()

                Me.UltraGrid_Main.ActiveRow.Cells("rzs_napomena").Value = mod_convert_data_APP_To_DB_Get_TEXT(AppReturnValue)

            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("33557700325" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Saving needs a reservation time, a waiter name and a table in the header labels. Each
    ''' missing one shows an error and returns with the form still open. When all three are present,
    ''' the object is inserted or updated, and the dialog closes with OK.
    ''' </summary>
    Public Sub StartOption_SAVE_AND_EXIT()

        Try

            'SVI PODACI UNESENI DO KRAJA
            '- datum REZERVAC
            '- konobar
            '- stol
            '
            'ostale stvari se nude edit

            If Me.lbl_vrijeme_rezervacije.Text.Trim = "" Then
                'go to datum rezervacija box
                Dim msg As New frm_Pub_MESSAGEBOX(frm_Reservation_Msg_EMPTY_DATUM_REZERVACIJE, Enum_MessageBox.MSG_ERROR)
                msg.ShowDialog()
                Exit Sub
            End If

            ' The check reads label text that Redisplay_ReservationHeader filled from Current_Obj,
            ' so an empty or whitespace Konobar_Name blocks the save.
            If Me.lbl_konobar.Text.Trim = "" Then
                Dim msg As New frm_Pub_MESSAGEBOX(frm_Reservation_Msg_EMPTY_KONOBAR, Enum_MessageBox.MSG_ERROR)
                msg.ShowDialog()
                Exit Sub
            End If

            If Me.lbl_stol.Text.Trim = "" Then
                Dim msg As New frm_Pub_MESSAGEBOX(frm_Reservation_Msg_EMPTY_STOL, Enum_MessageBox.MSG_ERROR)
                msg.ShowDialog()
                Exit Sub
            End If

            'u bazu treba staviti 00:00:00


            Me.Current_Obj.NadnevakRezervacije = New DateTime(Me.Current_Obj.VrijemeRezervacije.Year, Me.Current_Obj.VrijemeRezervacije.Month, Me.Current_Obj.VrijemeRezervacije.Day, 0, 0, 0)
            ' NadnevakRezervacije was set just above to the day of the reservation time at
            ' midnight; for example, 14:30 on a day becomes that day at 00:00:00. VrijemeUnosa is
            ' set to the current local time on every save, updates included.
            Me.Current_Obj.VrijemeUnosa = Now


            ' An ID of -1 means the reservation has not been stored yet, so it is inserted; any
            ' other ID is updated. Either way, the object the database call returns replaces
            ' Current_Obj.
            If Me.Current_Obj.ID = -1 Then
                'INSERTAT CU OBJ
                Me.Current_Obj = var_DatabaseObject.DBase_Management_Insert_RESERVATION(Me.Current_Obj)
            Else
                'UPDEJTAT CU OBJ
                Me.Current_Obj = var_DatabaseObject.DBase_Management_Update_RESERVATION(Me.Current_Obj)
            End If

            ' These lines run only if the database call returned without an exception. A failed
            ' save is logged and leaves the dialog open with the flag still set.
            Me.NeedMsgBoxOnExit = False
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("33557700326" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Sets Cancel as the result. Called from the Cancel button or Escape path, it starts the
    ''' close, which still asks for confirmation in the edit modes. Called from FormClosing after
    ''' confirmation, it only fixes the result the caller will see.
    ''' </summary>
    Public Sub StartOption_EXIT()
        Try

            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("33557700327" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
