' Shows the Android client records as a grid, and lets the user add, change and delete them while
' keeping the settings file in step. SetData binds the records' DataTable to the grid through its
' DefaultView and stores that view in curDView. The add, edit and delete routines, the
' serial-number check and the count caption all read curDView, so SetData must run before any of
' them. Each of those routines can be started by an F-key or a touch button. Add and edit open
' frm_Service_Pod_And_ANDROID_CLIENT_Item, copy its NewObj back into the row, rebuild the
' permission summary text and call SaveCurrentConfig. Display_GUI picks a layout from the licence
' program type: keyboard-only on PC, with on-screen buttons otherwise.
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Service_Pod_And_ANDROID_CLIENT_List

    ''' <summary>
    ''' Set only by SetData and left Nothing until then. Row positions used by
    ''' SerialNumberExists_exceptIndex are positions in this view, and new rows are added through
    ''' it.
    ''' </summary>
    Public curDView As DataView

#Region "CONSTRUCTOR"

    ''' <summary>
    ''' InitializeComponent must come first, because Display_GUI and SetAllStaticStrings both touch
    ''' controls it creates. An exception in any step is only logged, so the form can still open
    ''' with its styling or texts partly applied.
    ''' </summary>
    Public Sub New()

        Try
            'init components
            InitializeComponent()


            'display graphics
            Display_GUI()

            'setting all static strings
            SetAllStaticStrings()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("32087000" & vbNewLine & ex.ToString)
        End Try


    End Sub

#End Region

#Region "KEY EVENTS"

    Private Sub frm_Service_Mobile_Server_User_List_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try

            ' F5, F6 and F8 run the same add, edit and delete routines as the touch buttons, so
            ' keyboard and touch behave alike. F10 and F11 open the calculator and calendar
            ' dialogs modally.
            Select Case e.KeyCode

                '---------------------------------------------------------------
                Case Keys.F5
                    '---------------------------------------------------------------

                    Call StartOption_UNOS_KORISNIKA()

                    '---------------------------------------------------------------
                Case Keys.F6
                    '---------------------------------------------------------------

                    Call StartOption_IZMJENA_KORISNIKA()

                    '---------------------------------------------------------------
                Case Keys.F8
                    '---------------------------------------------------------------

                    Call StartOption_BRISANJE_KORISNIKA()

                    '---------------------------------------------------------------
                Case Keys.F10
                    '---------------------------------------------------------------

                    memFrm_Calculator.ShowDialog()

                    '---------------------------------------------------------------
                Case Keys.F11
                    '---------------------------------------------------------------

                    memFrm_Calendar.ShowDialog()

                    '---------------------------------------------------------------
                Case Keys.Escape
                    '---------------------------------------------------------------

                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    ' Escape closes the form with OK, while the Cancel button closes it with
                    ' Cancel, so a caller that checks the result sees different values for these
                    ' two ways out.
                    Return

            End Select


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("32087001" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "SET ALL STATIC STRINGS"
    ''' <summary>
    ''' Copies the shared text strings onto the window title, labels and buttons. The window title
    ''' and the headline label use the same string.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            Me.Text = frm_set_mobusers_MainLabel

            lbl_main.Text = frm_set_mobusers_MainLabel

            lbl_description.Text = frm_set_mobusers_Description

            UltraButton_UPIS_KORISNIKA.Text = str_Btn_UNOS_KORISNIKA
            UltraButton_IZMJENA_KORISNIKA.Text = str_Btn_IZMJENA_KORISNIKA
            UltraButton_BRISI_KORISNIKA.Text = str_Btn_BRISANJE_KORISNIKA


            ' Both F-option labels get their text here in every mode, but Display_GUI shows them
            ' only on PC, where they stand in for the hidden buttons.
            lab_F_options_1.Text = frm_set_mobusers_Foptions_1

            lab_F_options_2.Text = frm_set_mobusers_Foptions_2

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("32087002" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "SET DATA"

    ''' <summary>
    ''' The description column is only derived text, so it is filled for every row before binding,
    ''' or loaded rows would show it empty. An empty table gives npos2 = -1, the loop does not run
    ''' and the count shows 0. The grid edits inObj.Var_DataTable itself. SaveCurrentConfig writes
    ''' varConfig_BLUEPOS_SERVER_USERS, so changes reach the file only if that object holds this
    ''' same table.
    ''' </summary>
    Public Sub SetData(ByRef inObj As cls_settings_android_server_user_list)
        Try

            Dim i1 As Integer = 0

            'SERVICE VALUEs
            Dim npos1 As Integer = inObj.Var_DataTable.Rows.Count
            ' The highest row index. The loop below uses it as an inclusive upper bound.
            Dim npos2 As Integer = npos1 - 1

            'SETTING DESCRIPTION FOR COLUMN Use_DESCRIPTION_ALL

            For i1 = 0 To npos2
                ' Each row's summary is rebuilt from its own permission columns and written into
                ' the table itself, not just into the view.
                inObj.Var_DataTable.Rows(i1)("Use_DESCRIPTION_ALL") = GetDescription_FromRow(inObj.Var_DataTable.Rows(i1))
            Next


            ' The grid is bound to the table's DefaultView, so grid edits and view.AddNew both
            ' land in inObj.Var_DataTable, and any sort or filter on that view changes row
            ' positions.
            curDView = inObj.Var_DataTable.DefaultView
            UltraGrid_Main.DataSource = curDView
            ' The caption count is refreshed again after add and delete. Edit leaves it alone
            ' because the count does not change.
            UltraGrid_Main.Text = frm_set_mobusers_gridCount & " " & curDView.Count

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("32087003" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Checks whether any view row other than position inIndex already has serial inSerial, in a
    ''' linear scan in view order. Example: serials A1, B2, A1 with inSerial A1 and inIndex 0 skips
    ''' position 0, matches at 2 and returns True; serials A1, B2 with the same inputs return False.
    ''' An inIndex outside the view range, such as -1, means no row is skipped.
    ''' </summary>
    Public Function SerialNumberExists_exceptIndex(ByVal inSerial As String, inIndex As Integer) As Boolean
        Try

            Dim i As Integer = 0
            Dim IsFound As Boolean = False

            'SERVICE VALUEs
            Dim npos1 As Integer = curDView.Count
            Dim npos2 As Integer = npos1 - 1

            For i = 0 To npos2

                ' The stored value is read through the shared text conversion helper before it is
                ' compared with the requested serial.
                If (inSerial = mod_convert_data_DB_To_APP_Get_TEXT(curDView.Item(i).Item("AndroidSerial"))) Then
                    ' A match at the excluded position is the record being edited, so it does not
                    ' count as a duplicate and the scan continues.
                    If (inIndex = i) Then
                        'ok preskakanje trenutno izmjenjivanog zapisa
                    Else
                        'found
                        IsFound = True
                        Exit For
                    End If
                End If

            Next

            Return IsFound

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("32087004" & vbNewLine & ex.ToString)
            ' A failure reads as "not found". For example, calling this before SetData leaves
            ' curDView Nothing; the resulting exception is logged and False is returned.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds the permission summary from an object, for rows that are added or edited. It must
    ''' produce the same text as GetDescription_FromRow, which builds it for loaded rows, so both
    ''' functions keep the same ten segments in the same order. Each yes/no flag becomes its label,
    ''' a space, and str_DA or str_NE. For example, a true waiter-report flag gives
    ''' str_PT_FIN_IZVJ_KONOBAR &amp; " " &amp; str_DA.
    ''' </summary>
    Public Function GetDescription_FromObject(ByVal inObj As cls_settings_android_server_user) As String

        Try

            Dim strText As String = ""

            'Dozvola_FinIzvj_Konobar
            If (inObj.Dozvola_FinIzvj_Konobar = True) Then
                strText = strText & str_PT_FIN_IZVJ_KONOBAR & " " & str_DA
            Else
                strText = strText & str_PT_FIN_IZVJ_KONOBAR & " " & str_NE
            End If

            ' Segments are joined by a comma and four spaces. Nine separators sit between the ten
            ' segments, with none after the last.
            strText = strText & ",    "

            'Dozvola_FinIzvj_Sve
            If (inObj.Dozvola_FinIzvj_Sve = True) Then
                strText = strText & str_PT_FIN_IZVJ_SVE & " " & str_DA
            Else
                strText = strText & str_PT_FIN_IZVJ_SVE & " " & str_NE
            End If

            strText = strText & ",    "

            'Dozvola_Ponistavanje_Narudzbe
            If (inObj.Dozvola_Ponistavanje_Narudzbe = True) Then
                strText = strText & str_PT_PONISTAVANJE_NARUDZBE & " " & str_DA
            Else
                strText = strText & str_PT_PONISTAVANJE_NARUDZBE & " " & str_NE
            End If

            strText = strText & ",    "

            'Dozvola_Izdavanje_Racuna
            If (inObj.Dozvola_Izdavanje_Racuna = True) Then
                strText = strText & str_PT_IZDAVANJE_RACUNA & " " & str_DA
            Else
                strText = strText & str_PT_IZDAVANJE_RACUNA & " " & str_NE
            End If

            ' The next segment is the only one that is not yes/no: it prints
            ' Dozvola_Pregled_Racuna's value, so 2 gives the label, a space and "2".
            strText = strText & ",    "

            'Dozvola_Pregled_Racuna
            strText = strText & str_PT_PREGLED_RACUNA & " " & inObj.Dozvola_Pregled_Racuna.ToString

            strText = strText & ",    "

            'Dozvola_Pregled_Narudzbi
            If (inObj.Dozvola_Pregled_Narudzbi = True) Then
                strText = strText & str_PT_PREGLED_NARUDZBI & " " & str_DA
            Else
                strText = strText & str_PT_PREGLED_NARUDZBI & " " & str_NE
            End If

            strText = strText & ",    "

            'Dozvola_Pregled_OtvorenihStolova
            If (inObj.Dozvola_Pregled_OtvorenihStolova = True) Then
                strText = strText & str_PT_PREGLED_OTVORENI_STOLOVI & " " & str_DA
            Else
                strText = strText & str_PT_PREGLED_OTVORENI_STOLOVI & " " & str_NE
            End If

            strText = strText & ",    "

            'Dozvola_Pregled_StanjeSkladista
            If (inObj.Dozvola_Pregled_StanjeSkladista = True) Then
                strText = strText & str_PT_STANJE_SKLADISTA & " " & str_DA
            Else
                strText = strText & str_PT_STANJE_SKLADISTA & " " & str_NE
            End If

            strText = strText & ",    "

            'Dozvola_Slanje_Poruke
            If (inObj.Dozvola_SlanjePoruke = True) Then
                strText = strText & str_PT_SLANJE_PORUKE & " " & str_DA
            Else
                strText = strText & str_PT_SLANJE_PORUKE & " " & str_NE
            End If

            strText = strText & ",    "

            'IspisRacunaNaPOS
            If (inObj.IspisRacunaNaPOS = True) Then
                strText = strText & str_PT_ISPIS_RACUNA_POS & " " & str_DA
            Else
                strText = strText & str_PT_ISPIS_RACUNA_POS & " " & str_NE
            End If

            ' On success the string holds all ten segments. The catch below returns an empty
            ' string, which leaves the grid's summary cell blank for that row.
            Return strText

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("32087005" & vbNewLine & ex.ToString)
            Return ""
        End Try
    End Function


    ''' <summary>
    ''' The row counterpart of GetDescription_FromObject. Column names differ from property names
    ''' (for example Use_FinIzvj_All maps to Dozvola_FinIzvj_Sve). Any change to labels, order or
    ''' separators must be made in both functions, or loaded rows and edited rows will read
    ''' differently.
    ''' </summary>
    Public Function GetDescription_FromRow(ByVal inRow As DataRow) As String

        Try

            Dim strText As String = ""

            'Dozvola_FinIzvj_Konobar
            If (mod_convert_data_DB_To_APP_Get_BOOLEAN(inRow("Use_FinIzvj_Konobar")) = True) Then
                strText = strText & str_PT_FIN_IZVJ_KONOBAR & " " & str_DA
            Else
                strText = strText & str_PT_FIN_IZVJ_KONOBAR & " " & str_NE
            End If

            strText = strText & ",    "

            'Dozvola_FinIzvj_Sve
            If (mod_convert_data_DB_To_APP_Get_BOOLEAN(inRow("Use_FinIzvj_All")) = True) Then
                strText = strText & str_PT_FIN_IZVJ_SVE & " " & str_DA
            Else
                strText = strText & str_PT_FIN_IZVJ_SVE & " " & str_NE
            End If

            strText = strText & ",    "

            'Dozvola_Ponistavanje_Narudzbe
            If (mod_convert_data_DB_To_APP_Get_BOOLEAN(inRow("Use_Ponistavanje_Narudzbe")) = True) Then
                strText = strText & str_PT_PONISTAVANJE_NARUDZBE & " " & str_DA
            Else
                strText = strText & str_PT_PONISTAVANJE_NARUDZBE & " " & str_NE
            End If

            strText = strText & ",    "

            'Dozvola_Izdavanje_Racuna
            If (mod_convert_data_DB_To_APP_Get_BOOLEAN(inRow("Use_Izdavanje_Racuna")) = True) Then
                strText = strText & str_PT_IZDAVANJE_RACUNA & " " & str_DA
            Else
                strText = strText & str_PT_IZDAVANJE_RACUNA & " " & str_NE
            End If

            ' The next segment reads Use_Pregled_Racuna through the integer helper, and & turns
            ' that number into its decimal text, as the object version does with ToString.
            strText = strText & ",    "

            'Dozvola_Pregled_Racuna
            strText = strText & str_PT_PREGLED_RACUNA & " " & mod_convert_data_DB_To_APP_Get_INTEGER(inRow("Use_Pregled_Racuna"))

            strText = strText & ",    "

            'Dozvola_Pregled_Narudzbi
            If (mod_convert_data_DB_To_APP_Get_BOOLEAN(inRow("Use_Pregled_Narudzbi")) = True) Then
                strText = strText & str_PT_PREGLED_NARUDZBI & " " & str_DA
            Else
                strText = strText & str_PT_PREGLED_NARUDZBI & " " & str_NE
            End If

            strText = strText & ",    "

            'Dozvola_Pregled_OtvorenihStolova
            If (mod_convert_data_DB_To_APP_Get_BOOLEAN(inRow("Use_Pregled_OtvorenihStolova")) = True) Then
                strText = strText & str_PT_PREGLED_OTVORENI_STOLOVI & " " & str_DA
            Else
                strText = strText & str_PT_PREGLED_OTVORENI_STOLOVI & " " & str_NE
            End If

            strText = strText & ",    "

            'Dozvola_Pregled_StanjeSkladista
            If (mod_convert_data_DB_To_APP_Get_BOOLEAN(inRow("Use_Pregled_StanjeSkladista")) = True) Then
                strText = strText & str_PT_STANJE_SKLADISTA & " " & str_DA
            Else
                strText = strText & str_PT_STANJE_SKLADISTA & " " & str_NE
            End If

            strText = strText & ",    "

            'Dozvola_Slanje_Poruke
            If (mod_convert_data_DB_To_APP_Get_BOOLEAN(inRow("Use_SlanjePoruke")) = True) Then
                strText = strText & str_PT_SLANJE_PORUKE & " " & str_DA
            Else
                strText = strText & str_PT_SLANJE_PORUKE & " " & str_NE
            End If

            strText = strText & ",    "

            'IspisRacunaNaPOS
            If (mod_convert_data_DB_To_APP_Get_BOOLEAN((inRow("Use_IspisRacunaNaPOS"))) = True) Then
                strText = strText & str_PT_ISPIS_RACUNA_POS & " " & str_DA
            Else
                strText = strText & str_PT_ISPIS_RACUNA_POS & " " & str_NE
            End If

            Return strText

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("32087006" & vbNewLine & ex.ToString)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Serializes the whole varConfig_BLUEPOS_SERVER_USERS object to the settings file in the
    ''' application directory. Add, edit and delete each call this after a successful change. Errors
    ''' are only logged here, so a failed save never reaches the message boxes in those routines'
    ''' catch blocks.
    ''' </summary>
    Public Sub SaveCurrentConfig()
        Try

            Call modFile_SaveObject_Serialized(varConfig_BLUEPOS_SERVER_USERS, app_directory & "\" & str_CONFIG_FILE_NAME_bluepos_server_users)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("32087007" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "DISPLAY GUI"
    ''' <summary>
    ''' Applies the form skin to the labels, grid and every button, then chooses between keyboard
    ''' and touch layouts.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor



            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)

            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)


            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_UPIS_KORISNIKA)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_IZMJENA_KORISNIKA)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_BRISI_KORISNIKA)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)


            ' PC mode: the grid is docked to fill the form, all eight buttons are hidden, and the
            ' F-key labels tell the user which keys to press.
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then

                'navigacija nije vidljiva
                UltraGrid_Main.Dock = DockStyle.Fill

                UltraButton_UPIS_KORISNIKA.Visible = False
                UltraButton_IZMJENA_KORISNIKA.Visible = False
                UltraButton_BRISI_KORISNIKA.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False
                UltraButton_Cancel.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True

            Else
                'navigacija je vidljiva

                UltraButton_UPIS_KORISNIKA.Visible = True
                UltraButton_IZMJENA_KORISNIKA.Visible = True
                UltraButton_BRISI_KORISNIKA.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                UltraButton_Cancel.Visible = True


                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("32087008" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "GRID EVENTS"
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Makes selection follow activation, so rows reached by keyboard or the navigation
            ' buttons are highlighted. If ActiveRow is Nothing the access throws, and the error is
            ' only logged.
            Me.UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("32087009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            ' All columns are first hidden and locked by the helper. Only the serial, the
            ' free-text description and the derived permission summary are configured below. The
            ' raw permission columns get no further setup here.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            'setting header
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2
            UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True

            'setting row height
            UltraGrid_Main.DisplayLayout.Override.RowSizing = RowSizing.AutoFree
            ' Rows grow with their content up to six lines, which lets the long summary wrap
            ' inside its cell instead of being cut to a single line.
            UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 6
            UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 10

            ' These column keys must exist in the bound table. A missing key throws, and every
            ' layout step after it in this method is skipped.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("AndroidSerial").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Description").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Use_DESCRIPTION_ALL").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            'setting appereance of cols
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "AndroidSerial", frm_set_mobusers_gridHeader_ANDROID_SERIAL_1 & vbNewLine & frm_set_mobusers_gridHeader_ANDROID_SERIAL_2, "", 140, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            ' Widths are 140, 120 and 400; the summary gets the widest column because it holds ten
            ' joined segments. Serial is left-aligned and the other two right-aligned, and the
            ' final arguments run 0, 1, 2 across the three columns.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Description", frm_set_mobusers_gridHeader_DESCRIPTION_1 & vbNewLine & frm_set_mobusers_gridHeader_DESCRIPTION_2, "", 120, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Use_DESCRIPTION_ALL", frm_set_mobusers_gridHeader_DOZVOLJENE_AKCIJE, "", 400, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)


            'setting font of row cells
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("AndroidSerial").CellAppearance.FontData.SizeInPoints = 10
            ' Serial cells are 10 point bold, matching the row font size set above. The other two
            ' columns use 9 point bold.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("AndroidSerial").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Description").CellAppearance.FontData.SizeInPoints = 9
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Description").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Use_DESCRIPTION_ALL").CellAppearance.FontData.SizeInPoints = 9
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Use_DESCRIPTION_ALL").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("32087010" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "BUTTON EVENTS"

    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click, UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try

            ' All four navigation buttons share this handler. The button's Name is passed to the
            ' helper as the direction, so renaming a button changes what the helper receives.
            Dim inObj As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, inObj.Name)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("32087011" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click, UltraButton_UPIS_KORISNIKA.Click, UltraButton_IZMJENA_KORISNIKA.Click, UltraButton_BRISI_KORISNIKA.Click
        Try

            Dim inObj As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            ' Dispatch is by control Name string. A renamed button matches no case and its click
            ' silently does nothing.
            Select Case inObj.Name

                '------------------------------------------------------------------
                Case "UltraButton_UPIS_KORISNIKA"
                    '------------------------------------------------------------------

                    Call StartOption_UNOS_KORISNIKA()

                    '------------------------------------------------------------------
                Case "UltraButton_IZMJENA_KORISNIKA"
                    '------------------------------------------------------------------

                    Call StartOption_IZMJENA_KORISNIKA()

                    '------------------------------------------------------------------
                Case "UltraButton_BRISI_KORISNIKA"
                    '------------------------------------------------------------------

                    Call StartOption_BRISANJE_KORISNIKA()

                    '------------------------------------------------------------------
                Case "UltraButton_Cancel"
                    '------------------------------------------------------------------

                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("32087012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the item form on a fresh, empty object. Unlike the edit path, currentIndex is not set
    ''' here. parentFrm gives the item form a reference back to this list.
    ''' </summary>
    Public Sub StartOption_UNOS_KORISNIKA()
        Try

            Dim NewFrm As New frm_Service_Pod_And_ANDROID_CLIENT_Item
            NewFrm.parentFrm = Me

            NewFrm.SetCurrentData(New cls_settings_android_server_user)

            NewFrm.ShowDialog()

            ' Refresh and DoEvents repaint this form after the modal dialog closes, before the row
            ' work begins.
            Me.Refresh()

            Application.DoEvents()

            If (NewFrm.DialogResult = Windows.Forms.DialogResult.OK) Then

                'new row
                Dim obj As Data.DataRowView = curDView.AddNew

                ' curDView.AddNew returns a pending row. All twelve stored fields are copied from
                ' NewObj, and the summary column is filled from the same object so it matches the
                ' flags just written.
                obj("AndroidSerial") = NewFrm.NewObj.Serial_Number
                obj("Description") = NewFrm.NewObj.Napomena
                obj("Use_FinIzvj_Konobar") = NewFrm.NewObj.Dozvola_FinIzvj_Konobar
                obj("Use_FinIzvj_All") = NewFrm.NewObj.Dozvola_FinIzvj_Sve
                obj("Use_Ponistavanje_Narudzbe") = NewFrm.NewObj.Dozvola_Ponistavanje_Narudzbe
                obj("Use_Izdavanje_Racuna") = NewFrm.NewObj.Dozvola_Izdavanje_Racuna
                obj("Use_Pregled_Racuna") = NewFrm.NewObj.Dozvola_Pregled_Racuna
                obj("Use_Pregled_Narudzbi") = NewFrm.NewObj.Dozvola_Pregled_Narudzbi
                obj("Use_Pregled_OtvorenihStolova") = NewFrm.NewObj.Dozvola_Pregled_OtvorenihStolova
                obj("Use_Pregled_StanjeSkladista") = NewFrm.NewObj.Dozvola_Pregled_StanjeSkladista
                obj("Use_SlanjePoruke") = NewFrm.NewObj.Dozvola_SlanjePoruke
                obj("Use_IspisRacunaNaPOS") = NewFrm.NewObj.IspisRacunaNaPOS

                '---------------------------------------------------------------------------------
                'setting description for string treatment
                '---------------------------------------------------------------------------------
                obj("Use_DESCRIPTION_ALL") = Me.GetDescription_FromObject(NewFrm.NewObj)


                ' EndEdit commits the pending row into the table. Without it the row would stay
                ' uncommitted, and the save that follows could write the file without it.
                obj.EndEdit()

                ' The new row is found again by its serial and selected, then the caption count is
                ' refreshed to include it.
                Call mod_ultra_grid_SelectRow(UltraGrid_Main, "AndroidSerial", NewFrm.NewObj.Serial_Number)


                UltraGrid_Main.Text = frm_set_mobusers_gridCount & " " & curDView.Count

                'saving config
                Call SaveCurrentConfig()

            Else
                'nothing
            End If


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("32087013" & vbNewLine & ex.ToString)
            ' The error is logged with its code, turned into a user message by the helper and
            ' shown in an error box, then logged a second time without the code.
            Dim ErrorString As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MessageFrm As New frm_Pub_MESSAGEBOX(ErrorString, Enum_MessageBox.MSG_ERROR)
            MessageFrm.ShowDialog()
            Call mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub


    Public Sub StartOption_IZMJENA_KORISNIKA()
        Try

            ' With no active row there is nothing to edit, so the method returns without any
            ' message.
            If (UltraGrid_Main.ActiveRow Is Nothing) Then
                Return
            End If

            'setting old grid data to the ultra grid
            Dim ActRow As Infragistics.Win.UltraWinGrid.UltraGridRow = UltraGrid_Main.ActiveRow

            'Set old data
            Dim oldobj As New cls_settings_android_server_user

            ' Rebuilds a settings object from the grid cells through the shared conversion
            ' helpers, so the item form opens showing the stored values.
            oldobj.Serial_Number = mod_convert_data_DB_To_APP_Get_TEXT(ActRow.Cells("AndroidSerial").Value)
            oldobj.Napomena = mod_convert_data_DB_To_APP_Get_TEXT(ActRow.Cells("Description").Value)
            oldobj.Dozvola_FinIzvj_Konobar = mod_convert_data_DB_To_APP_Get_BOOLEAN(ActRow.Cells("Use_FinIzvj_Konobar").Value)
            oldobj.Dozvola_FinIzvj_Sve = mod_convert_data_DB_To_APP_Get_BOOLEAN(ActRow.Cells("Use_FinIzvj_All").Value)
            oldobj.Dozvola_Ponistavanje_Narudzbe = mod_convert_data_DB_To_APP_Get_BOOLEAN(ActRow.Cells("Use_Ponistavanje_Narudzbe").Value)
            oldobj.Dozvola_Izdavanje_Racuna = mod_convert_data_DB_To_APP_Get_BOOLEAN(ActRow.Cells("Use_Izdavanje_Racuna").Value)
            oldobj.Dozvola_Pregled_Narudzbi = mod_convert_data_DB_To_APP_Get_BOOLEAN(ActRow.Cells("Use_Pregled_Narudzbi").Value)
            oldobj.Dozvola_Pregled_Racuna = mod_convert_data_DB_To_APP_Get_INTEGER(ActRow.Cells("Use_Pregled_Racuna").Value)
            oldobj.Dozvola_Pregled_OtvorenihStolova = mod_convert_data_DB_To_APP_Get_BOOLEAN(ActRow.Cells("Use_Pregled_OtvorenihStolova").Value)
            oldobj.Dozvola_Pregled_StanjeSkladista = mod_convert_data_DB_To_APP_Get_BOOLEAN(ActRow.Cells("Use_Pregled_StanjeSkladista").Value)
            oldobj.Dozvola_SlanjePoruke = mod_convert_data_DB_To_APP_Get_BOOLEAN(ActRow.Cells("Use_SlanjePoruke").Value)
            oldobj.IspisRacunaNaPOS = mod_convert_data_DB_To_APP_Get_BOOLEAN(ActRow.Cells("Use_IspisRacunaNaPOS").Value)


            Dim NewFrm As New frm_Service_Pod_And_ANDROID_CLIENT_Item
            NewFrm.parentFrm = Me
            ' The active row's index is handed to the item form. It is the kind of position
            ' SerialNumberExists_exceptIndex expects for skipping the record being edited.
            NewFrm.currentIndex = ActRow.Index
            NewFrm.SetCurrentData(oldobj)

            NewFrm.ShowDialog()

            Me.Refresh()

            Application.DoEvents()

            If (NewFrm.DialogResult = Windows.Forms.DialogResult.OK) Then

                'updates row
                ActRow.Cells("AndroidSerial").Value = NewFrm.NewObj.Serial_Number
                ' Values are written through the grid cells rather than the DataRow, so the
                ' UpdateData call below is what commits them to the table before the save
                ' serializes it.
                ActRow.Cells("Description").Value = NewFrm.NewObj.Napomena
                ActRow.Cells("Use_FinIzvj_Konobar").Value = NewFrm.NewObj.Dozvola_FinIzvj_Konobar
                ActRow.Cells("Use_FinIzvj_All").Value = NewFrm.NewObj.Dozvola_FinIzvj_Sve
                ActRow.Cells("Use_Ponistavanje_Narudzbe").Value = NewFrm.NewObj.Dozvola_Ponistavanje_Narudzbe
                ActRow.Cells("Use_Izdavanje_Racuna").Value = NewFrm.NewObj.Dozvola_Izdavanje_Racuna
                ActRow.Cells("Use_Pregled_Racuna").Value = NewFrm.NewObj.Dozvola_Pregled_Racuna
                ActRow.Cells("Use_Pregled_Narudzbi").Value = NewFrm.NewObj.Dozvola_Pregled_Narudzbi
                ActRow.Cells("Use_Pregled_OtvorenihStolova").Value = NewFrm.NewObj.Dozvola_Pregled_OtvorenihStolova
                ActRow.Cells("Use_Pregled_StanjeSkladista").Value = NewFrm.NewObj.Dozvola_Pregled_StanjeSkladista
                ActRow.Cells("Use_SlanjePoruke").Value = NewFrm.NewObj.Dozvola_SlanjePoruke
                ActRow.Cells("Use_IspisRacunaNaPOS").Value = NewFrm.NewObj.IspisRacunaNaPOS

                '---------------------------------------------------------------------------------
                'setting description for string treatment
                '---------------------------------------------------------------------------------
                ActRow.Cells("Use_DESCRIPTION_ALL").Value = Me.GetDescription_FromObject(NewFrm.NewObj)

                'updating grid datasource
                UltraGrid_Main.UpdateData()

                ' The row is reselected by its possibly new serial, then scrolled into view so the
                ' edited record stays visible.
                Call mod_ultra_grid_SelectRow(UltraGrid_Main, "AndroidSerial", NewFrm.NewObj.Serial_Number)

                UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(ActRow)

                'saving config
                Call SaveCurrentConfig()

            Else
                'nothing
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("32087014" & vbNewLine & ex.ToString)
            Dim ErrorString As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MessageFrm As New frm_Pub_MESSAGEBOX(ErrorString, Enum_MessageBox.MSG_ERROR)
            MessageFrm.ShowDialog()
            Call mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub


    Public Sub StartOption_BRISANJE_KORISNIKA()
        Try

            ' Deleting needs an active row. Without one the method returns before asking anything.
            If (UltraGrid_Main.ActiveRow Is Nothing) Then
                Return
            End If

            Dim MessageFrm As New frm_Pub_MESSAGEBOX(frm_set_mobusers_MsgBox_AskDelete, Enum_MessageBox.MSG_QUESTION)
            MessageFrm.ShowDialog()

            Me.Refresh()

            Application.DoEvents()

            ' Only an OK answer goes on to delete. Any other result returns with the table
            ' untouched.
            If (MessageFrm.DialogResult = Windows.Forms.DialogResult.OK) Then
                'nothing
            Else
                Return
            End If


            'deleting record from datatable
            Dim tmpIndex As Integer = UltraGrid_Main.ActiveRow.Index
            ' Passing False skips the grid's own delete prompt, because the question was already
            ' asked above. The index is saved first so the selection can move to the row that
            ' takes its place: deleting B from A, B, C, D (index 1) selects C.
            UltraGrid_Main.ActiveRow.Delete(False)

            Call mod_ultra_grid_SelectRow(UltraGrid_Main, tmpIndex)


            ' The caption count is refreshed after the delete, before the save writes the
            ' shortened table.
            UltraGrid_Main.Text = frm_set_mobusers_gridCount & " " & curDView.Count

            'saving config
            Call SaveCurrentConfig()


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("32087015" & vbNewLine & ex.ToString)
            Dim ErrorString As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MessageFrm As New frm_Pub_MESSAGEBOX(ErrorString, Enum_MessageBox.MSG_ERROR)
            MessageFrm.ShowDialog()
            Call mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub

#End Region

End Class
