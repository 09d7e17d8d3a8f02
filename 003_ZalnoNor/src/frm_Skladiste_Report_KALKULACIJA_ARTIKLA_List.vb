' Shows a list of article calculations in an Infragistics grid and lets the user sort, open, print
' and export it. SetData must run first: it stores the list manager in Current_Obj, binds the grid
' to its DataView and applies the default sort, and every later option reads Current_Obj. Keys and
' on-screen buttons both lead to the same StartOption_ methods. Sorting sets the Sort of the bound
' DataView, and the chosen order's description is kept on Current_Obj, which is then handed to the
' print, PDF, Excel and e-mail routines. Every handler catches its own exceptions and logs them
' under its own code, so a failure is written to the log and does not close the form.
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Skladiste_Report_KALKULACIJA_ARTIKLA_List

    '============================
    '   VARIABLES
    '============================
    Private Current_Obj As cls_man_KALKULACIJA_ARTIKLA_List

    '============================
    'INIT
    '============================
    Public Sub New()

        ' Display_GUI applies the colours, styles and visibility, and SetAllStaticStrings then
        ' sets the texts. A failure in either is only logged, so the form is still built, possibly
        ' half styled.
        Try

            ' This call is required by the designer.
            InitializeComponent()

            Display_GUI()

            ' Add any initialization after the InitializeComponent() call.
            SetAllStaticStrings()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("49120000" + vbNewLine + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Function keys mirror the bottom buttons. Escape closes a modal form by setting DialogResult
    ''' to OK, while the Cancel button sets Cancel, so a caller checking the result will see the two
    ''' exits differently.
    ''' </summary>
    Private Sub frm_KalkulacijaArtikala_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Try
            Select Case e.KeyCode
                Case Keys.F2
                    StartOption_REDOSLJED()

                Case Keys.F7
                    StartOption_TISAK()

                Case Keys.Enter
                    ' Enter opens the detail of the active row, the same as the details button.
                    StartOption_DETALJI()

                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case Keys.F10
                    memFrm_Calculator.ShowDialog()

                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("49120001" + vbNewLine + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Runs the quick search for typed characters only.
    ''' </summary>
    Private Sub frm_KalkulacijaArtikala_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress

        Try
            ' Spaces, punctuation and control characters are ignored, so only letters and digits
            ' start a search.
            If Char.IsLetter(e.KeyChar) = False And Char.IsNumber(e.KeyChar) = False Then Return

            ' The Char is widened to a one-character String, and the grid jumps to a row by
            ' matching it against the article name column.
            StartOption_SLOVO_TRAZI(e.KeyChar)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("49120002" + vbNewLine + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Must be called before the form is shown. Until then Current_Obj is Nothing, and the sort and
    ''' print options fail into their catch blocks.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_man_KALKULACIJA_ARTIKLA_List)
        Try
            Current_Obj = InObj

            'DATA
            Me.UltraGrid_Main.DataSource = Current_Obj.Lista_DView

            ' Each call resets the order to index 1, the article code, and overwrites any index
            ' already held on the object.
            Current_Obj.SortBy_Index = 1
            Apply_GridListSort()
        Catch ex As Exception
            Dim tmpString As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim mMessage As New frm_Pub_MESSAGEBOX(tmpString, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            mMessage.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("49120003" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Fills every caption from the language module. The window title and the headline label use
    ''' the same string.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        Try
            'Forms CAPTION
            Me.Text = mod_LANGUAGE.str_frmKalkArtikla_Main
            Me.lbl_main.Text = mod_LANGUAGE.str_frmKalkArtikla_Main
            Me.lbl_description.Text = mod_LANGUAGE.str_frmKalkArtikla_Description
            Me.UltraButton_Redoslijed.Text = mod_LANGUAGE.str_Btn_REDOSLIJED
            Me.UltraButton_Detalji_Kalkulacije.Text = mod_LANGUAGE.str_Btn_DETALJI_KALKULACIJE
            Me.UltraButton_Ispis.Text = mod_LANGUAGE.str_Btn_ISPIS
            Me.lab_F_options.Text = mod_LANGUAGE.str_frmKalkArtikla_Foptions

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("49120004" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Turns Current_Obj.SortBy_Index into a DataView sort column and a readable description. For
    ''' example, index 3 sorts by "syak_name", and both the label and SortBy_Description become the
    ''' "order" prefix, a space and the category name. An index outside 1 to 7 matches no case and
    ''' leaves the current sort and label unchanged.
    ''' </summary>
    Public Sub Apply_GridListSort()
        Try
            Select Case Current_Obj.SortBy_Index
                Case = 1
                    'SIFRA
                    Current_Obj.Lista_DView.Sort = "ar_sifra"
                    Current_Obj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_SIFRA
                    lbl_SortBy.Text = str_REDOSLIJED + " " + str_SortBy_SIFRA
                Case = 2
                    'NAZIV
                    Current_Obj.Lista_DView.Sort = "ar_naziv"
                    Current_Obj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_NAZIV
                    lbl_SortBy.Text = str_REDOSLIJED + " " + str_SortBy_NAZIV
                Case = 3
                    'KATEGORIJA
                    Current_Obj.Lista_DView.Sort = "syak_name"
                    Current_Obj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_KATEGORIJA
                    lbl_SortBy.Text = str_REDOSLIJED + " " + str_SortBy_KATEGORIJA
                Case = 4
                    'GRUPA
                    Current_Obj.Lista_DView.Sort = "ar_grupa_fk"
                    Current_Obj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_GRUPA
                    lbl_SortBy.Text = str_REDOSLIJED + " " + str_SortBy_GRUPA

                Case = 5
                    'PRODAJNA CIJENA
                    Current_Obj.Lista_DView.Sort = "Cijena_VPC"
                    Current_Obj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_PRODAJNA_CIJENA
                    lbl_SortBy.Text = str_REDOSLIJED + " " + str_SortBy_PRODAJNA_CIJENA

                Case = 6
                    'NABAVNA CIJENA
                    Current_Obj.Lista_DView.Sort = "UkupnoNab_VPC"
                    Current_Obj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_NABAVNA_CIJENA
                    lbl_SortBy.Text = str_REDOSLIJED + " " + str_SortBy_NABAVNA_CIJENA

                Case = 7
                    'MARZA
                    Current_Obj.Lista_DView.Sort = "Marza"
                    Current_Obj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_MARZA
                    lbl_SortBy.Text = str_REDOSLIJED + " " + str_SortBy_MARZA
            End Select
        Catch ex As Exception
            Dim tmpString As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim mMessage As New frm_Pub_MESSAGEBOX(tmpString, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            mMessage.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("49120005" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the table shown by the sort-selection dialog. The SortIndex values must match the
    ''' cases in Apply_GridListSort, because StartOption_REDOSLJED copies the chosen SortIndex
    ''' straight into SortBy_Index.
    ''' </summary>
    Private Function CreateSortByList() As DataTable

        Dim dt As New DataTable
        dt.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        dt.Columns.Add("SortByName", Type.GetType("System.String"))

        dt.Rows.Add(1, str_SortBy_SIFRA)
        dt.Rows.Add(2, str_SortBy_NAZIV)
        dt.Rows.Add(3, str_SortBy_KATEGORIJA)
        dt.Rows.Add(4, str_SortBy_GRUPA)
        dt.Rows.Add(5, str_SortBy_PRODAJNA_CIJENA)
        dt.Rows.Add(6, str_SortBy_NABAVNA_CIJENA)
        dt.Rows.Add(7, str_SortBy_MARZA)

        Return dt
    End Function

    '============================
    'GUI
    '============================
    Public Sub Display_GUI()

        Try
            ' Styling comes from the shared skin and the SET_GUI_ helpers, so this form looks like
            ' the others that use them.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            '==============================================
            'FORMS MAIN LABELS
            '==============================================
            'Headlines
            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)
            SET_GUI_FORMS_LABEL_SORTBY(Me.lbl_SortBy)

            '==============================================
            'FORMS MAIN INPUTS
            '==============================================

            'ULTRA GRID
            SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

            '===============================================
            'BUTTONS
            '===============================================
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Detalji_Kalkulacije)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Ispis)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            ' On the PC program type, the grid fills the form and both button panels are hidden.
            ' The buttons inside are still set visible but cannot be seen, because their panels
            ' are hidden, so the keyboard is the only input and the F-key hint label is shown. Any
            ' other type shows the touch buttons and hides the hint.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraGrid_Main.Dock = DockStyle.Fill
                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False

                Me.UltraButton_Redoslijed.Visible = False
                Me.UltraButton_Detalji_Kalkulacije.Visible = False
                Me.UltraButton_Ispis.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options.Visible = True
            Else
                Me.UltraButton_Redoslijed.Visible = True
                Me.UltraButton_Detalji_Kalkulacije.Visible = True
                Me.UltraButton_Ispis.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("49120006" + vbNewLine + ex.ToString)
        End Try

    End Sub

    '=========================================
    'OPTION PANEL---------RESIZE
    '=========================================
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize

        ' Stacks the four navigation buttons to fill the panel height, with
        ' var_RazmakIzmedjuBotuna between them. The "/" division gives a Double, which is rounded
        ' when stored in the Integer.
        Try

            Dim tmpNUmberOfButtons As Integer = 4
            Dim tmpHeightPanel As Integer = Me.Panel_Buttons_UpDown.Height
            ' Example with a gap of 4 and a panel height of 401: (401 - 3*4) / 4 = 97.25, stored
            ' as 97. Tops are then 0, 101, 202 and 303.
            Dim tmpButtonHeight As Integer = (tmpHeightPanel - (tmpNUmberOfButtons - 1) * var_RazmakIzmedjuBotuna) / tmpNUmberOfButtons

            Me.UltraButton_page_up.Height = tmpButtonHeight
            Me.UltraButton_up.Height = tmpButtonHeight
            Me.UltraButton_down.Height = tmpButtonHeight
            Me.UltraButton_page_down.Height = tmpButtonHeight

            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, tmpButtonHeight + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, (2 * tmpButtonHeight + 2 * var_RazmakIzmedjuBotuna))
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, (3 * tmpButtonHeight + 3 * var_RazmakIzmedjuBotuna))
            ' The last button is stretched to the panel bottom to absorb the rounding remainder.
            ' In the example its height becomes 401 - 303 = 98.
            Me.UltraButton_page_down.Height = tmpHeightPanel - Me.UltraButton_page_down.Location.Y
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("49120007" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same layout as the up/down panel, but laid out horizontally. The variables named Height hold
    ''' the panel width and button width here.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize

        Try

            Dim tmpNUmberOfButtons As Integer = 4
            Dim tmpHeightPanel As Integer = Me.Panel_Bottom_Buttons.Width
            Dim tmpButtonHeight As Integer = (tmpHeightPanel - (tmpNUmberOfButtons - 1) * var_RazmakIzmedjuBotuna) / tmpNUmberOfButtons

            Me.UltraButton_Redoslijed.Width = tmpButtonHeight
            Me.UltraButton_Detalji_Kalkulacije.Width = tmpButtonHeight
            Me.UltraButton_Ispis.Width = tmpButtonHeight
            Me.UltraButton_Cancel.Width = tmpButtonHeight

            Me.UltraButton_Redoslijed.Location = New Point(0, Me.UltraButton_Redoslijed.Location.Y)
            Me.UltraButton_Detalji_Kalkulacije.Location = New Point(tmpButtonHeight + var_RazmakIzmedjuBotuna, Me.UltraButton_Detalji_Kalkulacije.Location.Y)
            Me.UltraButton_Ispis.Location = New Point((2 * tmpButtonHeight + 2 * var_RazmakIzmedjuBotuna), Me.UltraButton_Ispis.Location.Y)
            Me.UltraButton_Cancel.Location = New Point((3 * tmpButtonHeight + 3 * var_RazmakIzmedjuBotuna), Me.UltraButton_Cancel.Location.Y)

            ' The Cancel button takes whatever width is left, so the row always ends exactly at
            ' the panel's right edge.
            Me.UltraButton_Cancel.Width = tmpHeightPanel - Me.UltraButton_Cancel.Location.X
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("49120008" + vbNewLine + ex.ToString)
        End Try
    End Sub

    '============================
    'ClICK EVENTS
    '============================
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_up.Click, UltraButton_down.Click

        ' One handler serves all four navigation buttons and passes the pressed button's Name, not
        ' the control, to the shared grid navigation routine.
        Try
            Dim PressedButton As Infragistics.Win.Misc.UltraButton = sender

            mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, PressedButton.Name)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("49120009" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches by control Name. These strings must match the designer names exactly, because a
    ''' renamed button falls through the Select and does nothing.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click,
        UltraButton_Redoslijed.Click, UltraButton_Ispis.Click,
        UltraButton_Detalji_Kalkulacije.Click

        Try
            Dim PressedButton As Infragistics.Win.Misc.UltraButton = sender

            Select Case PressedButton.Name
                Case "UltraButton_Redoslijed"
                    StartOption_REDOSLJED()
                Case "UltraButton_Detalji_Kalkulacije"
                    StartOption_DETALJI()
                Case "UltraButton_Ispis"
                    StartOption_TISAK()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("49120010" + vbNewLine + ex.ToString)
        End Try

    End Sub

    '============================
    'GRID
    '============================
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate

        Try
            ' Selects the row as soon as it becomes active, so the highlight follows keyboard and
            ' button navigation. If there is no active row, the exception is caught and logged.
            Me.UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("49120011" + vbNewLine + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Runs when the grid binds to the DataView. Every column is first hidden and made read-only,
    ''' and then only the columns named below are configured, each with a header, a format ("N2" for
    ''' amounts and the percentage, empty for text), a width and alignments.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try

            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            ' Two header lines are needed because the price and margin headers below join two
            ' strings with vbNewLine.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            Me.UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2

            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ar_sifra", str_GridHeader_SFR, "", 55, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ar_naziv", str_GridHeader_NAZIV_ARTIKLA, "", 170, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ar_jmj", str_GridHeader_JMJ, "", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "syak_name", str_GridHeader_KATEG, "", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ga_name", str_GridHeader_GRUPA, "", 120, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)


            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "UkupnoNab_VPC", str_GridHeader_PROSJECNA_NABAVNA_VPC_CIJENA_1 + vbNewLine + str_GridHeader_PROSJECNA_NABAVNA_VPC_CIJENA_2, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Cijena_VPC", str_GridHeader_PRODAJNA_VPC_CIJENA_1 + vbNewLine + str_GridHeader_PRODAJNA_VPC_CIJENA_2, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Marza_Postotak", mod_LANGUAGE_NEW.str_GridHeader_MARZA + vbNewLine + mod_LANGUAGE_NEW.str_GridHeader_PERCENT, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)

            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Marza", str_GridHeader_IZNOS_MARZE, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)


            ' The caption shows the row count at layout time. It is not refreshed later, because
            ' sorting does not change the number of rows.
            Me.UltraGrid_Main.Text = mod_LANGUAGE.frm_admin_listSmall_gridCaption_ARTIKLI + " " & Me.UltraGrid_Main.Rows.Count
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("49120012" + vbNewLine + ex.ToString)
        End Try
    End Sub

    '============================
    'START OPTION
    '============================
    Public Sub StartOption_SLOVO_TRAZI(ByVal in_char As String)
        Try
            mod_ultra_grid_SelectRow_ByFirstLetter(Me.UltraGrid_Main, "ar_naziv", in_char)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("49120013" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the sort dialog with the list from CreateSortByList. The new order is applied only
    ''' when the dialog returns OK.
    ''' </summary>
    Public Sub StartOption_REDOSLJED()
        Try

            Dim mFrm_SelectSortBy As New frm_Pub_LIST_SELECT_SORTBY
            mFrm_SelectSortBy.SetData(CreateSortByList)
            mFrm_SelectSortBy.ShowDialog()
            ' Repaints the form and pumps pending messages, so the area left by the closed dialog
            ' is redrawn before the sort runs.
            Me.Refresh() : Application.DoEvents()

            If mFrm_SelectSortBy.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The selected row's SortIndex cell holds one of the values 1 to 7 from
                ' CreateSortByList.
                Current_Obj.SortBy_Index = mFrm_SelectSortBy.sel_SortByRow.Cells("SortIndex").Value
                Apply_GridListSort()
            End If

        Catch ex As Exception
            Dim tmpString As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim mMessage As New frm_Pub_MESSAGEBOX(tmpString, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            mMessage.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("49120014" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing when no row is active, such as on an empty list.
    ''' </summary>
    Public Sub StartOption_DETALJI()
        Try

            '===========================================================================
            'CHECK IF ACTIVEROW EXIST
            '===========================================================================
            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then

                'GET ACTIVE print object
                Dim mActiveRow As UltraGridRow = Me.UltraGrid_Main.ActiveRow

                ' The grid row is turned into an article object and then into a calculation item,
                ' and the item form receives only that item, not the whole list.
                Dim mARTIKAL As cls_osn_ARTIKAL_Item = mod_OBJECT_FROM_ROW.mod_objects_from_row_Get_ARTIKAL_From_UltraGridRow(mActiveRow)
                Dim mPrintObj As cls_man_KALKULACIJA_ARTIKLA_Item = mod_OBJECT_TO_OBJECT.mod_object_to_object_Get_KALKULACIJA_ARTIKLA_From_ARTIKAL(mARTIKAL)
                'START frm_Skladiste_Report_KALKULACIJA_ARTIKLA_Item
                Dim mForm As New frm_Skladiste_Report_KALKULACIJA_ARTIKLA_Item
                mForm.SetData(mPrintObj)
                ' Shown modally, so control returns here only after the detail form closes.
                mForm.ShowDialog()
            End If


        Catch ex As Exception
            Dim tmpString As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim mMessage As New frm_Pub_MESSAGEBOX(tmpString, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            mMessage.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("49120015" + vbNewLine + ex.ToString)
        End Try
    End Sub

    '============================
    'PRINT
    '============================
    Public Sub StartOption_TISAK()

        ' Shows the output-type dialog and runs the option whose index was chosen: 1 POS printer,
        ' 2 A4, 3 PDF, 4 Excel, 5 e-mail. Any other index runs nothing. Errors here are only
        ' logged, with no message box, unlike the sort and details options.
        Try
            '==================================
            'SELECT FORM
            '==================================
            Dim mFrm_SelectPrintType As New frm_Pub_PRINT_SELECT()
            mFrm_SelectPrintType.ShowDialog()
            ' Redraws the form before a possibly slow print or export starts.
            Me.Refresh() : Application.DoEvents()

            Select Case mFrm_SelectPrintType.v_Selected_Index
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
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("49120016" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT_POS()

        Try

            ' Uses the configured POS printer. The whole list manager is passed with the print
            ' index that selects the article-calculation list layout.
            Dim mFrm As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
            'Set Data in CURRENT OBJECT
            mFrm.SetPrintObjectAndIndex(Me.Current_Obj, Enum_PrintIndex.PRINT_SKLADISTE_KALKULACIJA_ARTIKALA_LISTA)
            mFrm.ShowDialog()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("49120017" + vbNewLine + ex.ToString)
        End Try
    End Sub


    Public Sub StartOption_PRINT_A4()

        Try

            Dim mFrm As New frm_Pub_PRINT_A4
            ' The A4 form receives the same object and print index as the POS form. The object's
            ' SortBy_Description is set by Apply_GridListSort.
            mFrm.StartPrint_A4_SetData(Me.Current_Obj, Enum_PrintIndex.PRINT_SKLADISTE_KALKULACIJA_ARTIKALA_LISTA)
            mFrm.ShowDialog()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("49120018" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_CREATE_PDF()

        Try
            '======================================
            'CREATE PDF
            '======================================
            Dim tmpDescription As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim() + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " " + str_Report_Title_KALKULACIJA_ARTIKALA

            mod_PRINT_PDF.mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_SKLADISTE_KALKULACIJA_ARTIKALA_LISTA, tmpDescription, Me.Current_Obj)

        Catch ex As Exception
            ' Shows the raw exception message, whereas the sort and details options first pass the
            ' text through the database error formatter.
            Dim mMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            mMsg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("49120019" + vbNewLine + ex.ToString)
        End Try
    End Sub


    Public Sub StartOption_CREATE_EXCEL()

        Try
            '======================================
            'CREATE EXCEL
            '======================================
            Dim tmpDescription As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim() + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " " + str_Report_Title_KALKULACIJA_ARTIKALA

            ' Unlike the PDF and e-mail routines, Excel also receives the grid, alongside the data
            ' object.
            mod_PRINT_EXCEL.mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_SKLADISTE_KALKULACIJA_ARTIKALA_LISTA, tmpDescription, Me.Current_Obj, Me.UltraGrid_Main)

        Catch ex As Exception
            Dim mMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            mMsg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("49120020" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_EMAIL_SEND()

        Try
            '======================================
            'SEND EMAIL
            '======================================
            Dim tmpDescription As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim() + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " " + str_Report_Title_KALKULACIJA_ARTIKALA

            ' Uses the same print index and object as the other outputs. Failures are both shown
            ' to the user and logged.
            mod_PRINT_EMAIL.mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_SKLADISTE_KALKULACIJA_ARTIKALA_LISTA, tmpDescription, Me.Current_Obj)

        Catch ex As Exception
            Dim mMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            mMsg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("49120021" + vbNewLine + ex.ToString)
        End Try
    End Sub

End Class
