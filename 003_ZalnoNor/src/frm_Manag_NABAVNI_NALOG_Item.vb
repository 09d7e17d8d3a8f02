' A dialog that shows one cls_man_NABAVNI_NALOG_Item: its header fields in labels and its lines in
' a grid bound to Stavke_DView. The caller constructs it with a dialog mode, calls SetData and
' shows it modally. Keys and bottom buttons route into the StartOption methods. These add lines
' chosen by hand or by category and filter, change quantities, delete lines or re-edit the header;
' each edit sets IsFormDirty, which FormClosing checks before it lets the form close. Saving
' inserts or updates through var_DatabaseObject, while read-only mode allows only printing and
' export. The layout depends on whether the program type is PC (keyboard only) or a touch type
' with on-screen buttons.
Imports ZalnoNor.mod_CONVERT_DATA
Imports System.Windows.Forms
Imports System.Drawing
Imports Infragistics.Win.UltraWinGrid
Imports LorviLor

Public Class frm_Manag_NABAVNI_NALOG_Item

    ''' <summary>
    ''' Order being shown. It stays Nothing until SetData is called, so every action that reads it
    ''' depends on the caller calling SetData after construction. Its Stavke_DView is the grid's
    ''' data source, so lines added or removed through the view appear in the grid. After a save it
    ''' is replaced by the object the database call returns.
    ''' </summary>
    Public Current_Obj As cls_man_NABAVNI_NALOG_Item
    ''' <summary>
    ''' Mode fixed by the constructor. VIEW_READONLY allows only printing and exit; VIEW_NEW and
    ''' VIEW_EDIT decide between insert and update in StartOption_SAVE_AND_EXIT.
    ''' </summary>
    Dim enum_FormMode As mod_CONSTANTS.Enum_DialogMode
    ''' <summary>
    ''' Category table fetched on the first automatic entry, with an extra -1 row appended, then
    ''' reused on later runs for the life of this form instance.
    ''' </summary>
    Dim KATEGORIJE_SIROVINA_dtable As DataTable
    ''' <summary>
    ''' Filter choice table built lazily by Get_NabavniNalog_Auto_Filter and cached the same way as
    ''' the category table.
    ''' </summary>
    Dim SKLADISTE_FILTER_dtable As DataTable
    ''' <summary>
    ''' Declared without a type. It is set True by each action that changes lines or the header,
    ''' cleared on load and just before a save closes the form, and checked by FormClosing.
    ''' </summary>
    Dim IsFormDirty = False


    ''' <summary>
    ''' Builds the designer controls, then stores the mode, styles the controls and finally sets
    ''' their texts. SetAllStaticStrings reads enum_FormMode, so the mode must be stored before it
    ''' runs. Exceptions are only logged, so a failure here still leaves a form that can be shown,
    ''' possibly only partly set up.
    ''' </summary>
    Public Sub New(ByVal UseIndex As mod_CONSTANTS.Enum_DialogMode)
        Try
            InitializeComponent()
            enum_FormMode = UseIndex
            Display_GUI()
            SetAllStaticStrings()
            ' A fixed single border when the configuration flag is on; otherwise the form has no
            ' border at all.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If


            Exit Sub
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621000" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Clears the dirty flag on load, so nothing done before the form is shown counts as an unsaved
    ''' change.
    ''' </summary>
    Private Sub frm_Management_NabavniNalog_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            IsFormDirty = False
            '************************
            Exit Sub
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621001" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' When lines or the header were changed, asks for confirmation. Any answer other than OK
    ''' cancels the close and keeps the form open. StartOption_SAVE_AND_EXIT clears the flag before
    ''' it sets DialogResult, so a save closes the form without this question.
    ''' </summary>
    Private Sub frm_Management_NabavniNalog_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If IsFormDirty = True Then
                Dim qForm = New ZalnoNor.frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_NabNalog_msgBox_ExitWithoutSave_ASK, mod_CONSTANTS.Enum_MessageBox.MSG_QUESTION)
                qForm.ShowDialog()
                If qForm.DialogResult <> Windows.Forms.DialogResult.OK Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
            '******************************
            Exit Sub
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621002" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub



    ''' <summary>
    ''' Maps function keys to actions. The editing keys F2, F4, F5, F6, F8 and F9 do nothing in
    ''' read-only mode, F7 works only in read-only mode, and Escape always runs the exit path. F3
    ''' and all other keys are ignored.
    ''' </summary>
    Private Sub frm_Management_NabavniNalog_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try


            Select Case e.KeyCode

                Case Keys.F4
                    If enum_FormMode <> mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY Then StartOption_DEFINICIJA_ZAGLAVLJA()
                    Exit Sub

                Case Keys.F5
                    If enum_FormMode <> mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY Then StartOption_UNOS()
                    Exit Sub

                Case Keys.F2
                    If enum_FormMode <> mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY Then StartOption_UNOS_AUTO()
                    Exit Sub

                Case Keys.F6
                    If enum_FormMode <> mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY Then StartOption_KOLICINA()
                    Exit Sub

                Case Keys.F7
                    ' The test is inverted compared with the other keys: printing is offered only
                    ' when the form is read-only, matching SetView_EDIT, which hides the print
                    ' button.
                    If enum_FormMode = mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY Then StartOption_PRINT()
                    Exit Sub

                Case Keys.F8
                    If enum_FormMode <> mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY Then StartOption_BRISI()
                    Exit Sub

                Case Keys.F9
                    If enum_FormMode <> mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY Then StartOption_SAVE_AND_EXIT()
                    Exit Sub

                Case Keys.Escape
                    StartOption_EXIT()
                    Exit Sub

                Case Keys.F3

                    Exit Sub


                Case Else

                    Exit Sub


            End Select

            Exit Sub
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621003" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Loads the captions for the form, the static labels and the buttons from mod_LANGUAGE. It
    ''' then picks the read-only or the edit text for the two function-key hint labels according to
    ''' the current mode.
    ''' </summary>
    Sub SetAllStaticStrings()
        Try


            Me.Text = mod_LANGUAGE.frm_NabNalog_LblMain

            lbl_main.Text = mod_LANGUAGE.frm_NabNalog_LblMain
            lbl_Stat_1.Text = mod_LANGUAGE.str_PT_BROJ_NALOGA
            lbl_Stat_2.Text = mod_LANGUAGE.str_PT_DOBAVLJAC
            lbl_Stat_3.Text = mod_LANGUAGE.str_PT_NADNEVAK
            lbl_Stat_4.Text = mod_LANGUAGE.str_PT_KREATOR
            lbl_Stat_5.Text = mod_LANGUAGE.str_PT_NAPOMENA


            UltraButton_Unos.Text = mod_LANGUAGE.str_Btn_UNOS
            UltraButton_Unos_Auto.Text = mod_LANGUAGE.str_Btn_AUTOMATSKI_UNOS
            UltraButton_Brisi.Text = mod_LANGUAGE.str_Btn_BRISI
            UltraButton_Kolicina.Text = mod_LANGUAGE.str_Btn_KOLICINA
            UltraButton_Zaglavlje.Text = mod_LANGUAGE.str_Btn_ZAGLAVLJE
            UltraButton_SaveAndExit.Text = mod_LANGUAGE.str_Btn_IZLAZ_I_SIMANJE
            UltraButton_Tisak.Text = mod_LANGUAGE.str_Btn_ISPIS


            If enum_FormMode = mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY Then
                lab_F_options_1.Text = mod_LANGUAGE.frm_NabNalog_F_opt_ReadOnly_1
                lab_F_options_2.Text = mod_LANGUAGE.frm_NabNalog_F_opt_ReadOnly_2


            Else
                lab_F_options_1.Text = mod_LANGUAGE.frm_NabNalog_F_opt_Edit_1
                lab_F_options_2.Text = mod_LANGUAGE.frm_NabNalog_F_opt_Edit_2

            End If

            '*******************
            Exit Sub
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621004" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Binds an order to the form. It copies the header values into labels, binds the grid to the
    ''' order's Stavke_DView, writes the row count into the grid caption and then applies the view
    ''' for the current mode. It does not mark the form dirty; StartOption_DEFINICIJA_ZAGLAVLJA
    ''' calls it again after a header edit and sets the flag itself.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_man_NABAVNI_NALOG_Item)
        Try

            Current_Obj = InObj

            lbl_Broj_naloga.Text = Current_Obj.Broj
            lbl_Dobavljac.Text = Current_Obj.Dobavljac_Name
            lbl_Dobavljac_ID.Text = Current_Obj.Dobavljac_ID

            ' A DateTime left at its default value has Year 1. Such a date is shown as an empty
            ' label instead of the formatted minimum date.
            If Current_Obj.Nadnevak.Year <> 1 Then
                lbl_Nadnevak.Text = Current_Obj.Nadnevak.ToString("dd.MM.yyyy")
            Else
                lbl_Nadnevak.Text = ""
            End If
            lbl_Nalog_kreirao.Text = Current_Obj.Konobar_Name
            lbl_Nalog_kreirao_ID.Text = Current_Obj.Konobar_ID
            lbl_Napomena.Text = Current_Obj.Napomena


            ' The count is read after the new view is bound, so the caption matches the bound
            ' lines. For example, a view with 12 lines gives the count caption followed by " 12".
            UltraGrid_Main.DataSource = Current_Obj.Stavke_DView
            UltraGrid_Main.Text = mod_LANGUAGE.frm_NabNalog_Gridcaption_COUNT & " " & UltraGrid_Main.Rows.Count


            ' The mode decides which buttons and hint texts apply once data is bound. Every mode
            ' other than VIEW_READONLY gets the edit view.
            Select Case enum_FormMode


                Case mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY

                    SetView_READ_ONLY()

                Case Else

                    SetView_EDIT()

            End Select

            '*****************************
            Exit Sub
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621005" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Scans the current lines one by one for a matching nns_sirovina_id_fk and stops at the first
    ''' match. Both entry methods use it to skip items already on the order, so those paths never
    ''' add a second line for the same item. An empty view returns False, and so does any exception,
    ''' after it is logged.
    ''' </summary>
    Function SirovinaExistsIn_List(ByVal sirID As Integer) As Boolean
        Try

            Dim vret As Boolean = False
            Dim ii As Integer

            Dim mmax = Current_Obj.Stavke_DView.Count
            Dim KAT_ID = -1

            For ii = 0 To mmax - 1

                ' Each line's item id goes through the shared integer conversion before it is
                ' compared with the requested id.
                KAT_ID = mod_convert_data_DB_To_APP_Get_INTEGER(Current_Obj.Stavke_DView(ii).Item("nns_sirovina_id_fk"))


                If KAT_ID = sirID Then

                    vret = True
                    Exit For

                End If

            Next

            '*****************************
            Return vret
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621006" & vbNewLine & ex.ToString)
            Return False
        End Try


    End Function


    ''' <summary>
    ''' Builds the choice table for the automatic-entry filter. It holds index 1 and index 2 for the
    ''' two named filters and -1 for no filter. The chosen FilterIndex is later passed to the wait
    ''' form as filter_ID. The return type is Object, but the value is a DataTable, which
    ''' StartOption_UNOS_AUTO stores in a DataTable field.
    ''' </summary>
    Function Get_NabavniNalog_Auto_Filter() As Object


        Dim dtable As DataTable = New DataTable


        dtable.Columns.Add("FilterIndex", Type.GetType("System.Int32"))
        dtable.Columns.Add("FilterName", Type.GetType("System.String"))


        dtable.Rows.Add(New Object() {1, mod_LANGUAGE.frm_NabNalog_FilterOption_ISPOD_MIN_VRIJEDNOSTI})
        dtable.Rows.Add(New Object() {2, mod_LANGUAGE.frm_NabNalog_FilterOption_BISPOD_NULTE_VRIJEDNOSTI})


        ' The no-filter option is added last, so it appears after the two real filters in the
        ' list.
        dtable.Rows.Add(New Object() {-1, mod_LANGUAGE.frm_NabNalog_FilterOption_BEZ_FILTERA})


        Return dtable

    End Function
#Region "GUI"

    ''' <summary>
    ''' Applies the shared skin to the form, labels, grid and buttons, then chooses the layout by
    ''' program type. SetView_READ_ONLY and SetView_EDIT later change button visibility only for
    ''' non-PC types, so the PC layout set here stays keyboard-only.
    ''' </summary>
    Private Sub Display_GUI()
        Try


            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_2)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_3)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_4)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_5)


            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_Broj_naloga)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_Dobavljac)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_Nadnevak)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_Nalog_kreirao)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_Napomena)


            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)


            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Unos)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Unos_Auto)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Brisi)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Kolicina)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Zaglavlje)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_SaveAndExit)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)


            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' On PC both button panels are hidden, the grid fills the form and the function-key
            ' hints replace the buttons. Any other program type shows every button and hides the
            ' hints.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False
                UltraGrid_Main.Dock = DockStyle.Fill

                UltraButton_Unos.Visible = False
                UltraButton_Unos_Auto.Visible = False
                UltraButton_Brisi.Visible = False
                UltraButton_Kolicina.Visible = False
                UltraButton_Zaglavlje.Visible = False
                UltraButton_SaveAndExit.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False


                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True

            Else

                UltraButton_Unos.Visible = True
                UltraButton_Unos_Auto.Visible = True
                UltraButton_Brisi.Visible = True
                UltraButton_Kolicina.Visible = True
                UltraButton_Zaglavlje.Visible = True
                UltraButton_SaveAndExit.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False


            End If

            '***************************************
            Exit Sub
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621007" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Stacks the four navigation buttons with equal heights and a gap of var_RazmakIzmedjuBotuna
    ''' between them. For example, a panel 401 high with a gap of 4 gives (401-12)/4 = 97.25, which
    ''' CInt rounds to 97. The buttons then start at 0, 101, 202 and 303.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try


            Dim BtnCount As Integer = 4
            Dim Height_Pan As Integer = Panel_Buttons_UpDown.Height
            Dim Height_Button As Integer

            Height_Button = CInt((Height_Pan - (BtnCount - 1) * var_RazmakIzmedjuBotuna) / BtnCount)


            UltraButton_page_up.Height = Height_Button
            UltraButton_up.Height = Height_Button
            UltraButton_down.Height = Height_Button
            UltraButton_page_down.Height = Height_Button


            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, Height_Button + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, (2 * Height_Button) + (2 * var_RazmakIzmedjuBotuna))
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, (3 * Height_Button) + (3 * var_RazmakIzmedjuBotuna))
            ' The last button is stretched to the panel bottom, so the rounding remainder is
            ' absorbed there. In the example above it becomes 401-303 = 98 high.
            UltraButton_page_down.Height = Height_Pan - UltraButton_page_down.Location.Y


            '*********************
            Exit Sub
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621008" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the bottom button row with the layout for the current mode, because read-only and
    ''' edit modes show different button sets.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try

            Select Case enum_FormMode


                Case mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY

                    Panel_Bottom_Buttons_Resize_READ_ONLY()

                Case Else

                    Panel_Bottom_Buttons_Resize_EDIT()

            End Select

            '*********************
            Exit Sub
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621009" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Splits the width into four slots but places only the print and cancel buttons, in the third
    ''' and fourth slots, leaving the left half empty. With a width of 400 and a gap of 4, each slot
    ''' is (400-12)/4 = 97 wide, print starts at 202 and cancel at 303. Cancel is then stretched to
    ''' 400-303 = 97.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize_READ_ONLY()
        Try

            Dim BtnCount As Integer = 4
            Dim Width_Pan As Integer = Panel_Bottom_Buttons.Width
            Dim Width_Button As Integer

            Width_Button = CInt((Width_Pan - (BtnCount - 1) * var_RazmakIzmedjuBotuna) / BtnCount)


            UltraButton_Tisak.Width = Width_Button
            UltraButton_Cancel.Width = Width_Button

            UltraButton_Tisak.Location = New Point((2 * Width_Button) + (2 * var_RazmakIzmedjuBotuna), UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point((3 * Width_Button) + (3 * var_RazmakIzmedjuBotuna), UltraButton_Cancel.Location.Y)
            UltraButton_Cancel.Width = Width_Pan - UltraButton_Cancel.Location.X

            '*********************
            Exit Sub
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621010" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Splits the panel width into seven slots for the edit buttons and puts cancel in the last
    ''' one. With a width of 700 and a gap of 4, (700-24)/7 = 96.57 rounds up to 97, so the buttons
    ''' start at 0, 101, 202, 303, 404, 505 and 606. Print is not placed here because SetView_EDIT
    ''' hides it.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize_EDIT()
        Try

            Dim BtnCount As Integer = 7
            Dim Width_Pan As Integer = Panel_Bottom_Buttons.Width
            Dim Width_Button As Integer

            Width_Button = CInt((Width_Pan - (BtnCount - 1) * var_RazmakIzmedjuBotuna) / BtnCount)

            UltraButton_Unos.Width = Width_Button
            UltraButton_Unos_Auto.Width = Width_Button
            UltraButton_Brisi.Width = Width_Button
            UltraButton_Kolicina.Width = Width_Button
            UltraButton_Zaglavlje.Width = Width_Button
            UltraButton_SaveAndExit.Width = Width_Button
            UltraButton_Cancel.Width = Width_Button


            UltraButton_Unos.Location = New Point(0, UltraButton_Unos.Location.Y)
            UltraButton_Unos_Auto.Location = New Point(Width_Button + var_RazmakIzmedjuBotuna, UltraButton_Unos_Auto.Location.Y)
            UltraButton_Brisi.Location = New Point((2 * Width_Button) + (2 * var_RazmakIzmedjuBotuna), UltraButton_Unos.Location.Y)
            UltraButton_Kolicina.Location = New Point((3 * Width_Button) + (3 * var_RazmakIzmedjuBotuna), UltraButton_Brisi.Location.Y)
            UltraButton_Zaglavlje.Location = New Point((4 * Width_Button) + (4 * var_RazmakIzmedjuBotuna), UltraButton_Zaglavlje.Location.Y)
            UltraButton_SaveAndExit.Location = New Point((5 * Width_Button) + (5 * var_RazmakIzmedjuBotuna), UltraButton_SaveAndExit.Location.Y)
            UltraButton_Cancel.Location = New Point((6 * Width_Button) + (6 * var_RazmakIzmedjuBotuna), UltraButton_Cancel.Location.Y)
            ' Cancel is sized to reach the right edge. In the example it becomes 700-606 = 94
            ' wide, so when CInt rounds up, the last button shrinks instead of running past the
            ' panel.
            UltraButton_Cancel.Width = Width_Pan - UltraButton_Cancel.Location.X

            '*********************
            Exit Sub
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621011" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Read-only view: on non-PC types only the print and cancel buttons stay visible. The hint
    ''' texts are set for every program type, so they match the mode even when the view is applied
    ''' again after SetData.
    ''' </summary>
    Sub SetView_READ_ONLY()
        Try


            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                UltraButton_Unos.Visible = False
                UltraButton_Unos_Auto.Visible = False
                UltraButton_Brisi.Visible = False
                UltraButton_Kolicina.Visible = False
                UltraButton_Zaglavlje.Visible = False
                UltraButton_SaveAndExit.Visible = False
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True
            End If

            lab_F_options_1.Text = mod_LANGUAGE.frm_NabNalog_F_opt_ReadOnly_1
            lab_F_options_2.Text = mod_LANGUAGE.frm_NabNalog_F_opt_ReadOnly_2


            '******************
            Exit Sub
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621012" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Edit view: on non-PC types all editing buttons and cancel are shown and print is hidden,
    ''' since printing is offered only in read-only mode, as with F7 in the key handler.
    ''' </summary>
    Sub SetView_EDIT()
        Try

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then

                UltraButton_Unos.Visible = True
                UltraButton_Unos_Auto.Visible = True
                UltraButton_Brisi.Visible = True
                UltraButton_Kolicina.Visible = True
                UltraButton_Zaglavlje.Visible = True
                UltraButton_SaveAndExit.Visible = True
                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = True

            End If
            lab_F_options_1.Text = mod_LANGUAGE.frm_NabNalog_F_opt_Edit_1
            lab_F_options_2.Text = mod_LANGUAGE.frm_NabNalog_F_opt_Edit_2


            '******************
            Exit Sub
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621013" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Marks the activated row as selected, so the highlight follows the active row, which is the
    ''' row StartOption_BRISI and StartOption_KOLICINA act on.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try


            UltraGrid_Main.ActiveRow.Selected = True


            '******************
            Exit Sub
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621014" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Runs when the grid's layout is initialised. It first hides every column and disables
    ''' editing, then shows only the six columns listed, each with its caption, format, width,
    ''' header and cell alignment and a display position from 0 to 5. Columns not named here, such
    ''' as the id columns, stay hidden and cannot be typed into.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try


            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            ' The grid font size comes from the same configuration value used for the storage
            ' document lists.
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = CSng(varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_SKLADISTE_DOKUMENTI)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_ime", mod_LANGUAGE.str_GridHeader_NAZIV_SIROVINE, "", 160, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_jmj", mod_LANGUAGE.str_GridHeader_JMJ, "", 40, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sysk_name", mod_LANGUAGE.str_GridHeader_KATEGORIJA, "", 70, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gs_name", mod_LANGUAGE.str_GridHeader_GRUPA, "", 110, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 3)

            ' Both quantity columns use the N4 format, which shows four decimal places, and are
            ' right-aligned.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "nns_stanje_skladista", mod_LANGUAGE.str_GridHeader_STANJE_SKLADISTA, "N4", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "nns_kolicina", mod_LANGUAGE.str_GridHeader_KOLICINA_ZA_NABAVU, "N4", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)


            '*********************
            Exit Sub
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621015" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub


#End Region

#Region "BUTTONS_CLICK"


    ''' <summary>
    ''' Shared handler for the four scroll buttons. The helper receives the pressed button's control
    ''' Name, so these names decide the direction of movement.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click, UltraButton_page_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        Try

            Dim ctl As Infragistics.Win.Misc.UltraButton =
            CType(sender, Infragistics.Win.Misc.UltraButton)
            '***********************************
            mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, ctl.Name)

            '******************
            Exit Sub
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621016" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Routes every bottom button to the matching StartOption method by its control Name. If a
    ''' button is renamed in the designer, its click falls through the Select and does nothing. No
    ''' mode check is done here; the mode is enforced by which buttons SetView_READ_ONLY and
    ''' SetView_EDIT leave visible.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) _
        Handles UltraButton_Unos.Click, UltraButton_Unos_Auto.Click, UltraButton_Brisi.Click, UltraButton_Kolicina.Click, UltraButton_Zaglavlje.Click, UltraButton_SaveAndExit.Click, UltraButton_Tisak.Click, UltraButton_Cancel.Click
        Try


            Dim ctl As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case ctl.Name

                Case "UltraButton_Unos"

                    StartOption_UNOS()

                Case "UltraButton_Unos_Auto"

                    StartOption_UNOS_AUTO()

                Case "UltraButton_Brisi"

                    StartOption_BRISI()

                Case "UltraButton_Kolicina"

                    StartOption_KOLICINA()

                Case "UltraButton_Zaglavlje"

                    StartOption_DEFINICIJA_ZAGLAVLJA()

                Case "UltraButton_SaveAndExit"

                    StartOption_SAVE_AND_EXIT()

                Case "UltraButton_Tisak"

                    StartOption_PRINT()

                Case "UltraButton_Cancel"

                    StartOption_EXIT()


            End Select

            '**********************
            Exit Sub
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621017" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub

#End Region


#Region "STARTNO"


    ''' <summary>
    ''' Manual entry. It loads active items limited by Query_ONLY_ROBA, lets the user pick several
    ''' in a multi-select list, fetches stock for the picked items through the wait form, and
    ''' appends each picked item that is not already on the order.
    ''' </summary>
    Sub StartOption_UNOS()
        Try

            Dim sirObj As cls_osn_SIROVINA_List

            sirObj = New cls_osn_SIROVINA_List
            sirObj.Query_IS_ACTIVE = 1
            sirObj.Query_ONLY_ROBA = True
            '**********************
            '*** Get Artikli ****
            '*********************
            sirObj = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(sirObj)

            ' The IsSelected column is added to the loaded table before its default view is sorted
            ' by name and given to the multi-select list.
            sirObj.Lista_DTable.Columns.Add("IsSelected", Type.GetType("System.String"))

            sirObj.Lista_DView = sirObj.Lista_DTable.DefaultView

            sirObj.Lista_DView.Sort = "si_ime"

            '*************************
            'Multi Select
            '***********************
            Dim ListForm = New frm_Pub_LIST_SELECT_MULTISELECT(Enum_MultiSelectList.SIROVINE)
            '************************
            ListForm.SetData(sirObj.Lista_DView)
            ListForm.ShowDialog()


            ' Repaints the form as soon as the modal list closes, before the database work starts.
            Me.Refresh()
            Application.DoEvents()
            '******************

            If ListForm.DialogResult = Windows.Forms.DialogResult.OK Then

                '***************************************
                '*** Dohvat snimljenog skladista *******
                '*****************************************
                Dim WaitForm = New frm_Pub_WAIT_BW_PROGRESS(mod_CONSTANTS.Enum_DB_Wait_With_Progress.STANJE_SKLADISTA_NABAVNI_NALOG_SELECT, var_DatabaseObject, mod_LANGUAGE.frm_NabNalog_WaitMsg_STANJE_SKLADISTA_NABAVNI_NALOG)
                ' The wait form runs the stock query for the picked items. Its three arguments are
                ' a fixed start date, the order's Nadnevak and the table of picked rows.
                WaitForm.ArgumentObj_1 = New DateTime(2000, 1, 1)
                WaitForm.ArgumentObj_2 = Current_Obj.Nadnevak
                WaitForm.ArgumentObj_3 = ListForm.sel_DTable
                WaitForm.ShowDialog()


                Me.Refresh()
                Application.DoEvents()
                '******************
                '***********************
                '*** Postoji li greska ili je sve u redu ***
                '***********************
                If WaitForm.Var_ErrorDescription = "" Then

                    Dim repObj As cls_sklad_REPORT_Stanje_Detaljno = WaitForm.ResObj

                    Dim ii As Integer
                    Dim mmax = repObj.ResultListDView_STANJE_SKLADISTA.Count

                    Dim SIR_ID As Integer

                    Dim Found As Boolean

                    ' For each item in the stock result that is not yet on the order, a new line
                    ' is appended. It gets -1 in both id columns, the current stock as
                    ' nns_stanje_skladista, a starting quantity of 1, and the name, unit, category
                    ' and group fields the grid shows. Items already present are skipped, so
                    ' picking an item again keeps its existing quantity.
                    For ii = 0 To mmax - 1


                        SIR_ID = mod_convert_data_DB_To_APP_Get_INTEGER(repObj.ResultListDView_STANJE_SKLADISTA(ii).Item("SirID"))
                        Found = SirovinaExistsIn_List(SIR_ID)

                        If Found = False Then

                            'add sirovina

                            Dim newRow = Current_Obj.Stavke_DView.AddNew
                            newRow("nns_id_pk") = -1
                            newRow("nns_nabavni_nalog_id_fk") = -1
                            newRow("nns_sirovina_id_fk") = repObj.ResultListDView_STANJE_SKLADISTA(ii).Item("SirID")
                            newRow("nns_stanje_skladista") = repObj.ResultListDView_STANJE_SKLADISTA(ii).Item("KolicinaNaSkladistu")
                            newRow("nns_kolicina") = 1

                            newRow("si_ime") = repObj.ResultListDView_STANJE_SKLADISTA(ii).Item("SirName")
                            newRow("si_jmj") = repObj.ResultListDView_STANJE_SKLADISTA(ii).Item("SirJMJ")
                            newRow("si_sifra") = DBNull.Value
                            newRow("si_kategorija_fk") = repObj.ResultListDView_STANJE_SKLADISTA(ii).Item("SirKategorijaID")
                            newRow("si_grupa_fk") = repObj.ResultListDView_STANJE_SKLADISTA(ii).Item("SirGrupaID")
                            newRow("gs_name") = repObj.ResultListDView_STANJE_SKLADISTA(ii).Item("SirGrupaName")
                            newRow("sysk_name") = repObj.ResultListDView_STANJE_SKLADISTA(ii).Item("SirKategorijaName")

                            ' EndEdit commits the new row to the view, so the bound grid shows it
                            ' and later SirovinaExistsIn_List calls in this loop find it. That
                            ' also stops a SirID repeated inside one result from being added
                            ' twice.
                            newRow.EndEdit()

                            ' Selects the row just added, so after the loop the last added item is
                            ' highlighted. The dirty flag and the caption count are updated for
                            ' each added row.
                            mod_ULTRAGRID_MAIN.mod_ultra_grid_SelectRow(UltraGrid_Main, "nns_sirovina_id_fk", SIR_ID)

                            IsFormDirty = True

                            UltraGrid_Main.Text = mod_LANGUAGE.frm_NabNalog_Gridcaption_COUNT & " " & UltraGrid_Main.Rows.Count

                        End If

                    Next

                    ' Once the loop ends, pending grid edits are pushed into the data source.
                    UltraGrid_Main.UpdateData()


                Else
                    ' When the wait form reports an error, its description is shown and no lines
                    ' are added.
                    Dim msgForm = New frm_Pub_MESSAGEBOX(WaitForm.Var_ErrorDescription, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                    msgForm.ShowDialog()

                End If

            End If

            '******************
            Exit Sub
        Catch ex As Exception


            ' Unexpected errors are shown to the user with the full exception text and also
            ' logged.
            Dim msgForm = New frm_Pub_MESSAGEBOX(ex.ToString, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            msgForm.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621018" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Automatic entry. The user picks a category and then a stock filter; the wait form selects
    ''' matching items with their stock, and the same append loop as in StartOption_UNOS adds the
    ''' items not yet on the order. Cancelling either list ends the method with no change.
    ''' </summary>
    Sub StartOption_UNOS_AUTO()
        Try


            If KATEGORIJE_SIROVINA_dtable Is Nothing Then
                KATEGORIJE_SIROVINA_dtable = var_DatabaseObject.DBase_Get_SYS_KATEGORIJE_SIROVINA()
                ' The -1 row is added as an object array, which fills the columns in order. The
                ' fetched table's first two columns must therefore accept an integer id and a
                ' name.
                KATEGORIJE_SIROVINA_dtable.Rows.Add(New Object() {-1, mod_LANGUAGE.frm_NabNalog_FilterOption_BEZ_FILTERA})
            End If

            '****************
            '*** KATEGORIJA FILTER ****
            '************************
            Dim LstFormCAT As New frm_Pub_LIST_SELECT_SMALL
            ' The category id is read from sysk_id_pk of the chosen row and held as a String, so
            ' the -1 row reaches the wait form as the text -1.
            LstFormCAT.enum_CurFormSelectListSmall = mod_CONSTANTS.Enum_SelectListSmall.KATEGORIJE_SIROVINA
            LstFormCAT.SetData(KATEGORIJE_SIROVINA_dtable)
            LstFormCAT.ShowDialog()
            '*******************
            Me.Refresh()
            Application.DoEvents()
            '*******************
            If LstFormCAT.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub
            '*****************************
            Dim cat_ID As String = LstFormCAT.sel_SortByRow.Cells("sysk_id_pk").Value
            Dim cat_NAME As String = LstFormCAT.sel_SortByRow.Cells("sysk_name").Value


            ' Built on first use and then reused, like the category table.
            If SKLADISTE_FILTER_dtable Is Nothing Then
                SKLADISTE_FILTER_dtable = Get_NabavniNalog_Auto_Filter()
            End If


            '****************
            '*** FILTER ****
            '************************
            Dim LstFormFILTER As New frm_Pub_LIST_SELECT_SMALL
            LstFormFILTER.enum_CurFormSelectListSmall = mod_CONSTANTS.Enum_SelectListSmall.NABAVNI_NALOG_FILTER
            LstFormFILTER.SetData(SKLADISTE_FILTER_dtable)
            LstFormFILTER.ShowDialog()
            '*******************
            Me.Refresh()
            Application.DoEvents()
            '*******************
            If LstFormFILTER.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub
            '*****************************
            Dim filter_ID As String = LstFormFILTER.sel_SortByRow.Cells("FilterIndex").Value
            Dim filter_NAME As String = LstFormFILTER.sel_SortByRow.Cells("FilterName").Value



            '***************************************
            '*** Dohvat snimljenog skladista *******
            '*****************************************
            Dim WaitForm = New frm_Pub_WAIT_BW_PROGRESS(mod_CONSTANTS.Enum_DB_Wait_With_Progress.STANJE_SKLADISTA_NABAVNI_NALOG_AUTO, var_DatabaseObject, mod_LANGUAGE.frm_NabNalog_WaitMsg_STANJE_SKLADISTA_NABAVNI_NALOG)
            ' In this mode the wait form gets four arguments: the fixed start date, the order's
            ' Nadnevak, the category id and the filter index, both ids as strings.
            WaitForm.ArgumentObj_1 = New DateTime(2000, 1, 1)
            WaitForm.ArgumentObj_2 = Current_Obj.Nadnevak
            WaitForm.ArgumentObj_3 = cat_ID
            WaitForm.ArgumentObj_4 = filter_ID
            WaitForm.ShowDialog()


            Me.Refresh()
            Application.DoEvents()
            '******************

            '***********************
            '*** Postoji li greska ili je sve u redu ***
            '***********************
            If WaitForm.Var_ErrorDescription = "" Then

                Dim repObj As cls_sklad_REPORT_Stanje_Detaljno = WaitForm.ResObj

                Dim ii As Integer
                Dim mmax = repObj.ResultListDView_STANJE_SKLADISTA.Count
                Dim SIR_ID As Integer
                Dim Found As Boolean

                ' Same append logic as in StartOption_UNOS: items already on the order are
                ' skipped, and new ones start with quantity 1 and the current stock.
                For ii = 0 To mmax - 1

                    SIR_ID = mod_convert_data_DB_To_APP_Get_INTEGER(repObj.ResultListDView_STANJE_SKLADISTA(ii).Item("SirID"))
                    Found = SirovinaExistsIn_List(SIR_ID)

                    If Found = False Then

                        'add sirovina

                        Dim newRow = Current_Obj.Stavke_DView.AddNew
                        newRow("nns_id_pk") = -1
                        newRow("nns_nabavni_nalog_id_fk") = -1
                        newRow("nns_sirovina_id_fk") = repObj.ResultListDView_STANJE_SKLADISTA(ii).Item("SirID")
                        newRow("nns_stanje_skladista") = repObj.ResultListDView_STANJE_SKLADISTA(ii).Item("KolicinaNaSkladistu")
                        newRow("nns_kolicina") = 1

                        newRow("si_ime") = repObj.ResultListDView_STANJE_SKLADISTA(ii).Item("SirName")
                        newRow("si_jmj") = repObj.ResultListDView_STANJE_SKLADISTA(ii).Item("SirJMJ")
                        newRow("si_sifra") = DBNull.Value
                        newRow("si_kategorija_fk") = repObj.ResultListDView_STANJE_SKLADISTA(ii).Item("SirKategorijaID")
                        newRow("si_grupa_fk") = repObj.ResultListDView_STANJE_SKLADISTA(ii).Item("SirGrupaID")
                        newRow("gs_name") = repObj.ResultListDView_STANJE_SKLADISTA(ii).Item("SirGrupaName")
                        newRow("sysk_name") = repObj.ResultListDView_STANJE_SKLADISTA(ii).Item("SirKategorijaName")

                        newRow.EndEdit()

                        mod_ULTRAGRID_MAIN.mod_ultra_grid_SelectRow(UltraGrid_Main, "nns_sirovina_id_fk", SIR_ID)

                        IsFormDirty = True

                        UltraGrid_Main.Text = mod_LANGUAGE.frm_NabNalog_Gridcaption_COUNT & " " & UltraGrid_Main.Rows.Count

                    End If

                Next

                UltraGrid_Main.UpdateData()


            Else
                ' A reported error is shown and the order is left unchanged.
                Dim msgForm = New frm_Pub_MESSAGEBOX(WaitForm.Var_ErrorDescription, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                msgForm.ShowDialog()
            End If

            '******************
            Exit Sub
        Catch ex As Exception


            Dim msgForm = New frm_Pub_MESSAGEBOX(ex.ToString, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            msgForm.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621018" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Deletes the active line after confirmation. Without an active row, a timed error message is
    ''' shown instead.
    ''' </summary>
    Sub StartOption_BRISI()
        Try

            If UltraGrid_Main.ActiveRow IsNot Nothing Then

                Dim qForm = New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_NabNalog_msgBox_DelSirovina_ASK, mod_CONSTANTS.Enum_MessageBox.MSG_QUESTION)
                qForm.ShowDialog()

                If qForm.DialogResult = Windows.Forms.DialogResult.OK Then

                    Me.Refresh()
                    Application.DoEvents()

                    ' The index is taken before the delete, because ActiveRow no longer points at
                    ' the removed row afterwards. The row now at that index is then selected.
                    Dim rowInd As Integer = UltraGrid_Main.ActiveRow.Index
                    ' Delete(False) removes the row without the grid's own confirmation, since the
                    ' question above has already been asked.
                    UltraGrid_Main.ActiveRow.Delete(False)
                    mod_ULTRAGRID_MAIN.mod_ultra_grid_SelectRow(UltraGrid_Main, rowInd)

                    IsFormDirty = True

                    UltraGrid_Main.Text = mod_LANGUAGE.frm_NabNalog_Gridcaption_COUNT & " " & UltraGrid_Main.Rows.Count

                End If

            Else
                Dim msgForm = New frm_Pub_MESSAGEBOX_TIMER(mod_LANGUAGE.frm_NabNalog_msgBox_NoSirovina, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                msgForm.ShowDialog()

            End If

            '**********************
            Exit Sub
        Catch ex As Exception

            Dim msgForm = New frm_Pub_MESSAGEBOX(ex.ToString, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            msgForm.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621019" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Changes the quantity of the active line. PC builds ask through frm_Input_NUMBER and other
    ''' types through the shared touch keyboard form; cancelling either leaves the line unchanged.
    ''' </summary>
    Sub StartOption_KOLICINA()
        Try

            If UltraGrid_Main.ActiveRow IsNot Nothing Then

                ' The row object is kept so it can be scrolled back into view after the new value
                ' is written and the row is selected again by its item id.
                Dim active_ROW = UltraGrid_Main.ActiveRow


                Dim sirId_Cur As Integer = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("nns_sirovina_id_fk").Value)
                Dim sirIme_Cur As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("si_ime").Value)
                Dim kolicina_Cur As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("nns_kolicina").Value)

                Dim newKolicina As Double = -1

                If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC Then

                    Dim SelNumForm = New frm_Input_NUMBER(mod_LANGUAGE.str_UNESITE_VRIJEDNOST, kolicina_Cur, mod_CONSTANTS.Enum_InsertNumber.NR_DOUBLE)
                    SelNumForm.ShowDialog()

                    If SelNumForm.DialogResult = Windows.Forms.DialogResult.OK Then
                        newKolicina = SelNumForm.newValue
                        ' Clamps the entered value. A value below 0 becomes 1 and one above 100000
                        ' becomes 100000, so -5 gives 1, 250000 gives 100000, and 0 stays 0.
                        If newKolicina < 0 Then
                            newKolicina = 1
                        ElseIf newKolicina > 100000 Then
                            newKolicina = 100000
                        End If
                    Else
                        Exit Sub
                    End If

                Else

                    memFrm_Touch_Keyboard_NUMBER.SetData(kolicina_Cur, mod_LANGUAGE.str_UNESITE_VRIJEDNOST, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()


                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then

                        newKolicina = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        ' The touch keyboard value goes through the same clamping as the PC input.
                        If newKolicina < 0 Then
                            newKolicina = 1
                        ElseIf newKolicina > 100000 Then
                            newKolicina = 100000
                        End If

                    Else
                        Exit Sub
                    End If

                End If


                ' Repaints after the input dialog closes, before the grid is updated.
                Me.Refresh()
                Application.DoEvents()

                UltraGrid_Main.ActiveRow.Cells("nns_kolicina").Value = newKolicina
                ' The new value is written to the cell and then pushed to the bound view with
                ' UpdateData.
                UltraGrid_Main.UpdateData()


                ' Selects the row again by item id and scrolls the saved row into view in the
                ' first scroll region, so the edited line stays visible.
                mod_ULTRAGRID_MAIN.mod_ultra_grid_SelectRow(UltraGrid_Main, "nns_sirovina_id_fk", sirId_Cur)
                UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(active_ROW)

                IsFormDirty = True


            Else
                Dim msgForm = New frm_Pub_MESSAGEBOX_TIMER(mod_LANGUAGE.frm_NabNalog_msgBox_NoSirovina, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                msgForm.ShowDialog()

            End If

            '**********************
            Exit Sub
        Catch ex As Exception


            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621020" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Opens the header editor on the current order. On OK the object it returns is bound again
    ''' through SetData, which refreshes the labels and the grid, and only then is the form marked
    ''' dirty. Cancel leaves the order as it was.
    ''' </summary>
    Sub StartOption_DEFINICIJA_ZAGLAVLJA()
        Try


            Dim DefZaglFrm = New frm_Manag_NABAVNI_NALOG_Zaglavlje
            DefZaglFrm.SetData(Current_Obj)
            DefZaglFrm.ShowDialog()

            Me.Refresh()
            Application.DoEvents()
            '*********************
            If DefZaglFrm.DialogResult = Windows.Forms.DialogResult.OK Then
                SetData(DefZaglFrm.CurNabNalogObj)
                IsFormDirty = True
            End If

            '*******************
            Exit Sub
        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621021" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Saves the order. VIEW_NEW inserts and VIEW_EDIT updates, each replacing Current_Obj with the
    ''' returned object; in any other mode nothing is written, yet the form still closes with OK.
    ''' </summary>
    Sub StartOption_SAVE_AND_EXIT()
        Try
            '*****************************************
            If enum_FormMode = mod_CONSTANTS.Enum_DialogMode.VIEW_NEW Then


                Current_Obj = var_DatabaseObject.DBase_Management_Insert_NABAVNI_NALOG(Current_Obj)

            ElseIf enum_FormMode = mod_CONSTANTS.Enum_DialogMode.VIEW_EDIT Then

                Current_Obj = var_DatabaseObject.DBase_Management_Update_NABAVNI_NALOG(Current_Obj)

            End If
            '**************************************
            IsFormDirty = False
            ' The dirty flag is cleared first because setting DialogResult closes a modal form,
            ' and FormClosing would otherwise ask about unsaved changes. If the database call
            ' throws, the error is shown, DialogResult is not set and the form stays open with its
            ' changes.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            '*********************
            Exit Sub
        Catch ex As Exception
            Dim msgForm = New frm_Pub_MESSAGEBOX(ex.ToString, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            msgForm.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621022" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Setting DialogResult to Cancel closes the modal form. FormClosing still asks first when
    ''' there are unsaved changes.
    ''' </summary>
    Sub StartOption_EXIT()
        Try


            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

            '*******************
            Exit Sub
        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621023" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user choose an output: 1 POS printer, 2 A4, 3 PDF, 4 Excel, 5 e-mail. Any other
    ''' value of v_Selected_Index does nothing.
    ''' </summary>
    Sub StartOption_PRINT()
        Try

            Dim printChooseForm = New frm_Pub_PRINT_SELECT
            printChooseForm.ShowDialog()


            Me.Refresh()
            Application.DoEvents()
            '******************

            Select Case printChooseForm.v_Selected_Index


                Case 1

                    StartOption_PRINT_POS()

                Case 2

                    StartOption_PRINT_A4()

                Case 3

                    StartOption_CREATE_PDF()

                Case 4

                    StartOption_CREATE_EXCEL()

                Case 5

                    StartOption_EMAIL_SEND()


            End Select

            '*************************************
            Exit Sub
        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621024" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Prints Current_Obj through the POS print form, using the configured POS printer and the
    ''' order's print index.
    ''' </summary>
    Sub StartOption_PRINT_POS()
        Try


            Dim mPrintForm = New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
            mPrintForm.SetPrintObjectAndIndex(Current_Obj, mod_CONSTANTS.Enum_PrintIndex.PRINT_MANAG_NABAVNI_NALOG)
            mPrintForm.ShowDialog()


            '***********************************
            Exit Sub
        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621025" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Hands Current_Obj to the A4 print form with the same print index and shows that form
    ''' modally.
    ''' </summary>
    Sub StartOption_PRINT_A4()
        Try


            Dim prForm As New frm_Pub_PRINT_A4
            prForm.StartPrint_A4_SetData(Current_Obj, mod_CONSTANTS.Enum_PrintIndex.PRINT_MANAG_NABAVNI_NALOG)
            prForm.ShowDialog()


            '********************
            Exit Sub
        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621026" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The title joins the trimmed v_PoslProstor and v_NapUredaj with an underscore, then adds the
    ''' report title and the order number. For example, " P1 ", "3" and Broj 15 give "P1_3", a
    ''' space, the title, a space and 15. Errors here show only ex.Message.
    ''' </summary>
    Sub StartOption_CREATE_PDF()
        Try


            Dim pdfTitleDocument As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim &
                "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " &
                mod_LANGUAGE.str_Report_Title_NABAVNI_NALOG & " " & Current_Obj.Broj

            mod_PRINT_PDF.mod_print_pdf_CREATE_PDF(mod_CONSTANTS.Enum_PrintIndex.PRINT_MANAG_NABAVNI_NALOG, pdfTitleDocument, Current_Obj)

            '************************************
            Exit Sub
        Catch ex As Exception
            Dim msgForm = New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            msgForm.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621027" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same title pattern as the PDF output and also passes the grid to the Excel helper.
    ''' </summary>
    Sub StartOption_CREATE_EXCEL()
        Try


            Dim pdfTitleDocument As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim &
                "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " &
                mod_LANGUAGE.str_Report_Title_NABAVNI_NALOG & " " & Current_Obj.Broj

            mod_PRINT_EXCEL.mod_print_excel_CREATE_EXCEL(mod_CONSTANTS.Enum_PrintIndex.PRINT_MANAG_NABAVNI_NALOG, pdfTitleDocument, Current_Obj, UltraGrid_Main)

            '************************************
            Exit Sub
        Catch ex As Exception
            Dim msgForm = New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            msgForm.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621028" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Sends the order by e-mail under the same title pattern. As with PDF and Excel, the user sees
    ''' only the exception message, while the log gets the full text.
    ''' </summary>
    Sub StartOption_EMAIL_SEND()
        Try


            Dim pdfTitleDocument As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim &
                "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " &
                mod_LANGUAGE.str_Report_Title_NABAVNI_NALOG & " " & Current_Obj.Broj

            mod_PRINT_EMAIL.mod_print_email_EMAIL_SEND(mod_CONSTANTS.Enum_PrintIndex.PRINT_MANAG_NABAVNI_NALOG, pdfTitleDocument, Current_Obj)

            '******************
            Exit Sub
        Catch ex As Exception
            Dim msgForm = New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            msgForm.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300621029" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub


#End Region

End Class
