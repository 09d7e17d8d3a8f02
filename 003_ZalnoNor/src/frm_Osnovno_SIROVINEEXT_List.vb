''' <summary>
''' Shows the list of external raw-material records in a grid and is the starting point for sorting,
''' adding, editing, viewing and deleting them. SetData binds a list object's sorted view to the
''' grid, and Apply_GridListSort changes that view's Sort expression. Input comes from F-keys
''' through the form's KeyDown handler or from on-screen buttons, and both paths call the same
''' StartOption_* methods. Adding and editing open the item form, then reload the whole list from
''' var_DatabaseObject and call SetData again. Display_GUI decides whether the button panels or the
''' F-key hint labels are shown, and the two Resize handlers lay out the buttons.
''' </summary>
Public Class frm_Osnovno_SIROVINEEXT_List
    '
    '----------------------------------------------------------------------------------
    Public CurObj As cls_osn_SIROVINAEXT_List
    '
    Public Sub New()
        ' The steps run in this order: skin and visibility first (Display_GUI), then the localized
        ' captions, then the border style. Any exception is logged and not rethrown, so the form
        ' can still open half set up.
        Try

            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            '
            ' Add any initialization after the InitializeComponent() call.
            Call Display_GUI()
            '
            Call SetAllStaticStrings()
            '
            ' Ispravka na FORM GUI
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                ' The border style comes from a global configuration flag: a fixed single border
                ' when the flag is on, no border when it is off.
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If
            '
        Catch ex As Exception
            ' Each handler in this form logs under its own code prefix followed by the full
            ' exception text, so a log entry can be traced to one method.
            Call mod_log_ErrorFileWrite("6509000400" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Osnovno_Sirovine_Ext_External_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs once the form is loaded. By then SetData is expected to have bound the data, or
        ' there are no rows to move to.
        Try
            '
            UltraGrid_Main.BeginUpdate()
            ' Processing pending messages here gives the grid a chance to finish building its rows
            ' before the first one is activated.
            Application.DoEvents()
            ' Activating the first row raises AfterRowActivate, which also selects it, so the list
            ' opens with a highlighted current row.
            UltraGrid_Main.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInBand)
            UltraGrid_Main.EndUpdate()
            '
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("6509000401" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Osnovno_Sirovine_Ext_External_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Keyboard shortcuts, which are the main input on the PC layout where the buttons are
        ' hidden: F2 sort, F5 new, F6 edit, F8 delete, Enter details, Escape close. Any other key
        ' is ignored.
        Try
            '
            If e.KeyCode = Keys.F2 Then
                Call StartOption_REDOSLIJED()
            ElseIf e.KeyCode = Keys.F5 Then
                Call StartOption_UNOS()
            ElseIf e.KeyCode = Keys.F6 Then
                Call StartOption_IZMJENA()
            ElseIf e.KeyCode = Keys.F8 Then
                Call StartOption_BRISI()
            ElseIf e.KeyCode = Keys.Enter Then
                Call StartOption_DETALJI()
            ElseIf e.KeyCode = Keys.Escape Then
                ' Setting DialogResult on a form shown with ShowDialog closes it, so Escape
                ' returns Cancel to the caller.
                DialogResult = Windows.Forms.DialogResult.Cancel
            End If
            '
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("6509000402" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        ' Fills the form caption, labels, button captions and F-key hints from global localized
        ' strings. The form title and the headline label share the same string.
        Try
            '
            Me.Text = str_frm_SirExt_External_List_LblMain
            Me.lbl_main.Text = str_frm_SirExt_External_List_LblMain
            Me.lbl_description.Text = str_frm_SirExt_External_List_LblDescription
            '
            Me.UltraButton_Resoslijed.Text = str_Btn_REDOSLIJED
            Me.UltraButton_Unos.Text = str_Btn_UNOS
            Me.UltraButton_Izmjena.Text = str_Btn_IZMJENA
            Me.UltraButton_Brisi.Text = str_Btn_BRISI
            Me.UltraButton_Detalji.Text = str_Btn_DETALJI
            '
            Me.lab_F_options_1.Text = str_frm_SirExt_External_List_Fopt_1
            Me.lab_F_options_2.Text = str_frm_SirExt_External_List_Fopt_2
            '
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("6509000403" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetData(ByVal InObj As cls_osn_SIROVINAEXT_List)
        ' Takes the list object as the form's current data. A Nothing argument fails on the next
        ' line and is only logged.
        Try
            '
            CurObj = InObj
            '
            CurObj.SortBy_Index = 2
            ' The sort index is forced to 2 (name) on every call. Because the add and edit paths
            ' call SetData after reloading, they also reset any order the user chose earlier. The
            ' sort is applied before binding, so the grid gets an already ordered view.
            Call Apply_GridListSort()
            '
            UltraGrid_Main.DataSource = CurObj.Lista_DView_SIROVINE_EXTERNAL
            '
            Me.UltraGrid_Main.Text = str_frm_SirExt_External_List_GridCaption_ItemNr & " " & UltraGrid_Main.Rows.Count
            '
        Catch ex As Exception
            ' The grid caption shows the row count taken right after binding, so it reflects the
            ' newly loaded list.
            Call mod_log_ErrorFileWrite("6509000404" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Maps CurObj.SortBy_Index to a column of the list view and keeps three things in step: the
    ''' view's Sort expression, the description stored on CurObj, and the sort label. An index other
    ''' than 1, 2 or 3 changes nothing. Unlike most handlers here, a failure is also shown to the
    ''' user in an error box.
    ''' </summary>
    Public Sub Apply_GridListSort()
        Try
            '
            Select Case CurObj.SortBy_Index
                Case 1  'Šifra
                    '
                    CurObj.Lista_DView_SIROVINE_EXTERNAL.Sort = "sxt_sifra"
                    ' Index 1 orders by sxt_sifra. The description is the sort prefix string plus
                    ' the name of the chosen column.
                    CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_SIFRA
                    Me.lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_SIFRA
                    '
                Case 2  'Naziv
                    '
                    CurObj.Lista_DView_SIROVINE_EXTERNAL.Sort = "sxt_naziv"
                    ' Index 2 is the default that SetData always sets.
                    CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NAZIV
                    Me.lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_NAZIV
                    '
                Case 3
                    '
                    CurObj.Lista_DView_SIROVINE_EXTERNAL.Sort = "sxt_type_string"
                    ' Index 3 orders by the type text column, the same column shown first in the
                    ' grid.
                    CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_TIP
                    Me.lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_TIP
                    '
            End Select
            '
        Catch ex As Exception
            ' The full exception text goes through the database-message helper first, and only its
            ' result is shown, while the raw text is still logged.
            Dim MSG As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm As New frm_Pub_MESSAGEBOX(MSG, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            Call mod_log_ErrorFileWrite("6509000405" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the choices for the sort picker. The SortIndex values 1 to 3 must match the Case
    ''' values in Apply_GridListSort, because StartOption_REDOSLIJED passes the chosen value
    ''' straight through. Unlike the other methods, this one has no error handler.
    ''' </summary>
    Private Function CreateSortByList() As DataTable
        Dim tab As New DataTable
        '
        tab.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        tab.Columns.Add("SortByName", Type.GetType("System.String"))
        '
        tab.Rows.Add(New Object() {1, str_SortBy_SIFRA})
        tab.Rows.Add(New Object() {2, str_SortBy_NAZIV})
        tab.Rows.Add(New Object() {3, str_SortBy_TIP})
        '
        Return tab
    End Function

    ''' <summary>
    ''' Applies the shared skin to each label, the grid and all ten buttons, then picks the layout
    ''' from the licensed program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            '
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            '
            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            ' The sort label is styled here. Its text is set only later by Apply_GridListSort.
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)
            Call SET_GUI_FORMS_LABEL_SORTBY(Me.lbl_sortBy)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_2)
            '
            Call SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)
            '
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Resoslijed)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Unos)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Izmjena)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Brisi)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Detalji)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)
            '
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                '
                Me.UltraGrid_Main.Dock = DockStyle.Fill
                ' PC program type: the grid fills the form, both button panels and every button
                ' are hidden, and the F-key hint labels become the only guide to the shortcuts.
                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False
                '
                Me.UltraButton_Resoslijed.Visible = False
                Me.UltraButton_Unos.Visible = False
                Me.UltraButton_Izmjena.Visible = False
                Me.UltraButton_Brisi.Visible = False
                Me.UltraButton_Detalji.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False
                '
                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True
                '
            Else
                ' Any other program type shows all on-screen buttons, including paging and cancel,
                ' and hides the F-key hints.
                Me.UltraButton_Resoslijed.Visible = True
                Me.UltraButton_Unos.Visible = True
                Me.UltraButton_Izmjena.Visible = True
                Me.UltraButton_Brisi.Visible = True
                Me.UltraButton_Detalji.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True
                '
                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False
                '
            End If
            '
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("6509000406" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the panel height among four stacked navigation buttons with var_RazmakIzmedjuBotuna
    ''' pixels between them. The X positions are left as they are. For example, height 200 and
    ''' spacing 5 give CInt((200 - 15) / 4) = CInt(46.25) = 46 per button.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            ' Set up
            Dim btnNum As Integer = 4
            ' The height is read on each resize, so the layout follows the panel as it grows or
            ' shrinks.
            Dim tmp_PanelHeight As Integer = Panel_Buttons_UpDown.Height
            Dim tmp_ButtonHeight As Integer
            '
            ' Set button dimensions
            tmp_ButtonHeight = CInt((tmp_PanelHeight - ((btnNum - 1) * var_RazmakIzmedjuBotuna)) / btnNum)
            '
            UltraButton_page_up.Height = tmp_ButtonHeight
            ' All four buttons first get the same computed height.
            UltraButton_up.Height = tmp_ButtonHeight
            UltraButton_down.Height = tmp_ButtonHeight
            UltraButton_page_down.Height = tmp_ButtonHeight
            '
            ' Set button location
            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            ' Each button starts one button height plus one gap below the previous one. With 46
            ' and 5 the Y values are 0, 51, 102 and 153.
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, tmp_ButtonHeight + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, (2 * tmp_ButtonHeight) + (2 * var_RazmakIzmedjuBotuna))
            ' After placing it, the last button is stretched to the panel bottom to absorb
            ' rounding. With 200 it gets 200 - 153 = 47. CInt rounds to the nearest value, so when
            ' the quotient rounds up this button ends up slightly shorter instead.
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, (3 * tmp_ButtonHeight) + (3 * var_RazmakIzmedjuBotuna))
            '
            Me.UltraButton_page_down.Height = tmp_PanelHeight - Me.UltraButton_page_down.Location.Y
            '
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("6509000407" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same scheme as the vertical panel, but across the width for the six action buttons, keeping
    ''' each one's Y position. For example, width 600 and spacing 5 give CInt((600 - 25) / 6) =
    ''' CInt(95.83) = 96.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            '
            ' Set up
            Dim btnNum As Integer = 6
            ' The button count of 6 must match the number of buttons positioned below. The width
            ' is read fresh on every resize.
            Dim tmp_PanelWidth As Integer = Panel_Bottom_Buttons.Width
            Dim tmp_ButtonWidth As Integer
            '
            ' Set button dimensions
            tmp_ButtonWidth = CInt((tmp_PanelWidth - ((btnNum - 1) * var_RazmakIzmedjuBotuna)) / btnNum)
            '
            UltraButton_Resoslijed.Width = tmp_ButtonWidth
            UltraButton_Unos.Width = tmp_ButtonWidth
            UltraButton_Izmjena.Width = tmp_ButtonWidth
            UltraButton_Brisi.Width = tmp_ButtonWidth
            UltraButton_Detalji.Width = tmp_ButtonWidth
            UltraButton_Cancel.Width = tmp_ButtonWidth
            '
            ' Set button location
            Me.UltraButton_Resoslijed.Location = New Point(0, Me.UltraButton_Resoslijed.Location.Y)
            ' The X positions step by button width plus gap: 0, 101, 202, 303, 404 and 505 for
            ' width 96 and spacing 5.
            Me.UltraButton_Unos.Location = New Point(tmp_ButtonWidth + var_RazmakIzmedjuBotuna, Me.UltraButton_Unos.Location.Y)
            Me.UltraButton_Izmjena.Location = New Point((2 * tmp_ButtonWidth) + (2 * var_RazmakIzmedjuBotuna), Me.UltraButton_Izmjena.Location.Y)
            Me.UltraButton_Brisi.Location = New Point((3 * tmp_ButtonWidth) + (3 * var_RazmakIzmedjuBotuna), Me.UltraButton_Brisi.Location.Y)
            Me.UltraButton_Detalji.Location = New Point((4 * tmp_ButtonWidth) + (4 * var_RazmakIzmedjuBotuna), Me.UltraButton_Detalji.Location.Y)
            ' Cancel is placed last and then widened to the panel's right edge. With 600 it
            ' becomes 600 - 505 = 95, one pixel narrower because 95.83 was rounded up.
            Me.UltraButton_Cancel.Location = New Point((5 * tmp_ButtonWidth) + (5 * var_RazmakIzmedjuBotuna), Me.UltraButton_Cancel.Location.Y)
            '
            Me.UltraButton_Cancel.Width = tmp_PanelWidth - Me.UltraButton_Cancel.Location.X
            '
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("6509000408" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the selection on the active row, whether it was reached by keyboard, navigation
    ''' buttons or FirstRowInBand at load. If there is no active row, the failure is only logged.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            '
            UltraGrid_Main.ActiveRow.Selected = True
            '
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("6509000409" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid builds its layout for the bound data. Every column is first hidden and
    ''' made read-only, so only the eleven columns configured below are shown, no matter what other
    ''' columns the list carries.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            '
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)
            '
            Me.UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = 10

            ' Header text is 9 pt and not bold. The cell default is 10 pt and is overridden per
            ' column below.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.FontData.SizeInPoints = 9
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            '
            '
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "sxt_type_string", str_GridHeader_TIP, "", 50, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            ' The arguments are column key, header text, number format, width, two alignments, and
            ' a last value that rises from 0 to 10 in the order the columns are listed. The sxt_
            ' columns come first and the si_ columns follow.
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "sxt_naziv", str_GridHeader_EKSTERNA_SIROVINA, "", 190, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "sxt_sifra", str_GridHeader_SIFRA, "", 40, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "sxt_barcode_ean", str_GridHeader_BARKOD, "", 40, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "sxt_jmj", str_GridHeader_JMJ, "N2", 30, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "sxt_jmj_paket_kol", str_GridHeader_PAK_KOL, "N2", 40, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "sxt_grupa", str_GridHeader_GRUPA, "N2", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "sxt_napomena", str_GridHeader_NAPOMENA, "N2", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)
            '
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "si_ime", str_GridHeader_NAZIV_SIROVINE, "", 140, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 8)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "si_sifra", str_GridHeader_SIFRA, "", 30, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 9)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "si_jmj", str_GridHeader_JMJ, "", 30, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 10)
            '
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_type_string").CellAppearance.FontData.SizeInPoints = 9
            ' Columns are looked up by key. If the bound data lacks any of these keys, the lookup
            ' throws, and every setting after it in this method is skipped and only logged.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_naziv").CellAppearance.FontData.SizeInPoints = 11
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_sifra").CellAppearance.FontData.SizeInPoints = 8
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_barcode_ean").CellAppearance.FontData.SizeInPoints = 8
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_jmj").CellAppearance.FontData.SizeInPoints = 9
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_jmj_paket_kol").CellAppearance.FontData.SizeInPoints = 9
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_grupa").CellAppearance.FontData.SizeInPoints = 8
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_napomena").CellAppearance.FontData.SizeInPoints = 8
            '
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_sifra").CellAppearance.FontData.SizeInPoints = 8
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_ime").CellAppearance.FontData.SizeInPoints = 10
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_jmj").CellAppearance.FontData.SizeInPoints = 10
            '
            Dim GoldColor As Color = Color.Gold
            ' Colour marks the two column groups: khaki for the sxt_ fields, gold for the si_
            ' fields.
            Dim KhakiColor As Color = Color.Khaki
            '
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_type_string").CellAppearance.ForeColor = KhakiColor
            ' All eight sxt_ columns get the khaki foreground.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_naziv").CellAppearance.ForeColor = KhakiColor
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_sifra").CellAppearance.ForeColor = KhakiColor
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_barcode_ean").CellAppearance.ForeColor = KhakiColor
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_jmj").CellAppearance.ForeColor = KhakiColor
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_jmj_paket_kol").CellAppearance.ForeColor = KhakiColor
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_grupa").CellAppearance.ForeColor = KhakiColor
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_napomena").CellAppearance.ForeColor = KhakiColor
            '
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_ime").CellAppearance.ForeColor = GoldColor
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_jmj").CellAppearance.ForeColor = GoldColor
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_sifra").CellAppearance.ForeColor = GoldColor
            '
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_naziv").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_ime").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            '
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("6509000410" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler for the four navigation buttons. The grid and the clicked button's Name are
    ''' passed to the shared helper, so these buttons depend on keeping their names.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click, UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            Dim BTN As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The sender is cast to UltraButton, which holds because only these four buttons are
            ' wired to this handler.
            Call mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, BTN.Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("6509000411" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Routes the six action buttons to the same StartOption_* methods the F-keys use. The routing
    ''' matches on the control Name string and has no Case Else, so a renamed button would silently
    ''' do nothing.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Detalji.Click, UltraButton_Cancel.Click, UltraButton_Brisi.Click, UltraButton_Izmjena.Click, UltraButton_Unos.Click, UltraButton_Resoslijed.Click
        Try
            '
            Dim BTN As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            '
            Select Case BTN.Name
                ' The button name keeps its own spelling here, and the Case text must match it
                ' exactly.
                Case "UltraButton_Resoslijed"
                    Call StartOption_REDOSLIJED()
                Case "UltraButton_Unos"
                    Call StartOption_UNOS()
                Case "UltraButton_Izmjena"
                    Call StartOption_IZMJENA()
                Case "UltraButton_Brisi"
                    Call StartOption_BRISI()
                Case "UltraButton_Detalji"
                    Call StartOption_DETALJI()
                Case "UltraButton_Cancel"
                    DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
            '
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("6509000412" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_REDOSLIJED()
        Try
            ' Opens the shared sort picker modally, filled with the three choices from
            ' CreateSortByList.
            Dim frm As New frm_Pub_LIST_SELECT_SORTBY
            frm.SetData(CreateSortByList)
            frm.ShowDialog()
            ' Repaints the list and processes pending messages after the picker closes, before any
            ' re-sorting.
            Me.Refresh()
            Application.DoEvents()
            '
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                '
                Me.CurObj.SortBy_Index = CInt(frm.sel_SortByRow.Cells("SortIndex").Value)
                Call Apply_GridListSort()
                '
            End If
            '
        Catch ex As Exception
            Dim MSG As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm As New frm_Pub_MESSAGEBOX(MSG, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            Call mod_log_ErrorFileWrite("6509000413" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_UNOS()
        Try
            '
            Dim OBJ As New cls_osn_SIROVINAEXT_Item
            ' A new record always starts with the SIROVINA type name and type value preset.
            OBJ.Type_Name = str_ExtSir_Type_SIROVINA
            OBJ.Type_Enum = Enum_EXTERNAL_SIROVINA_TYPE.SIROVINA
            '
            Dim frm As New frm_Osnovno_SIROVINEEXT_Item
            ' Opens the item form in new-entry mode. Saving is left to that form; this list only
            ' reacts to its DialogResult.
            frm.SetData(OBJ, Enum_DialogMode.VIEW_NEW)
            frm.ShowDialog()
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' On OK, the full list is fetched again with a freshly created query object. The
                ' local CurObj is a separate variable from the form field, and SetData is what
                ' replaces the field.
                Dim Query As New cls_osn_SIROVINAEXT_Query
                Dim CurObj As cls_osn_SIROVINAEXT_List = var_DatabaseObject.DBase_Get_SIROVINE_EXTERNAL(Query)
                Me.SetData(CurObj)
                ' Selects the grid row whose sxt_id_pk equals the ID read back from the item
                ' form's CurObj after it closes. SetData has just reset the sort to name, so the
                ' new record is found by key, not by position.
                Call mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "sxt_id_pk", frm.CurObj.ID)
            End If
            '
        Catch ex As Exception
            Dim frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            Call mod_log_ErrorFileWrite("6509000414" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Edits the active row. Without one, a timed error message is shown and nothing else happens.
    ''' </summary>
    Public Sub StartOption_IZMJENA()
        Try
            '
            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then
                '
                Dim OBJ As cls_osn_SIROVINAEXT_Item = mod_objects_from_row_Get_SIROVINA_EXTERNAL_From_UltraGridRow(Me.UltraGrid_Main.ActiveRow)
                '
                Dim frm As New frm_Osnovno_SIROVINEEXT_Item
                ' The item object is built from the grid row's values and opened in edit mode.
                frm.SetData(OBJ, Enum_DialogMode.VIEW_EDIT)
                frm.ShowDialog()
                If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' After a confirmed edit, the whole list is reloaded and rebound, and the sort
                    ' returns to name order through SetData.
                    Dim Query As New cls_osn_SIROVINAEXT_Query
                    Dim CurObj As cls_osn_SIROVINAEXT_List = var_DatabaseObject.DBase_Get_SIROVINE_EXTERNAL(Query)
                    Me.SetData(CurObj)
                    ' The edited record is found again by OBJ.ID, taken before the edit, so it
                    ' stays selected after the reload even if its position changed.
                    Call mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "sxt_id_pk", OBJ.ID)
                End If
                '
            Else
                ' Shown when no row is active. The same timed message is used by edit, details and
                ' delete.
                Dim frm As New frm_Pub_MESSAGEBOX_TIMER(str_frm_SirExt_External_List_MsgBox_Error_NoOrigSirovinaSelected, Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
            End If
            '
        Catch ex As Exception
            Dim frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            Call mod_log_ErrorFileWrite("6509000415" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_DETALJI()
        Try
            '
            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then
                Dim Tmp_ROW As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.UltraGrid_Main.ActiveRow.ParentRow
                ' The item object is built from the active row. The parent row read on the line
                ' above is not used afterwards.
                Dim OBJ As cls_osn_SIROVINAEXT_Item = mod_objects_from_row_Get_SIROVINA_EXTERNAL_From_UltraGridRow(Me.UltraGrid_Main.ActiveRow)
                Dim frm As New frm_Osnovno_SIROVINEEXT_Item
                ' Read-only mode. No reload follows, because nothing is saved.
                frm.SetData(OBJ, Enum_DialogMode.VIEW_READONLY)
                frm.ShowDialog()
            Else
                '
                Dim frm As New frm_Pub_MESSAGEBOX_TIMER(str_frm_SirExt_External_List_MsgBox_Error_NoOrigSirovinaSelected, Enum_MessageBox.MSG_ERROR)
                ' Same no-selection message as edit and delete.
                frm.ShowDialog()
                '
            End If
            '
        Catch ex As Exception
            Dim frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            Call mod_log_ErrorFileWrite("6509000416" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_BRISI()
        Try

            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then
                '
                Dim CurRow As Integer = Me.UltraGrid_Main.ActiveRow.Index
                ' The row's index is stored before the prompt so that a nearby row can be selected
                ' once this one is removed.
                Dim OBJ As cls_osn_SIROVINAEXT_Item = mod_objects_from_row_Get_SIROVINA_EXTERNAL_From_UltraGridRow(Me.UltraGrid_Main.ActiveRow)
                '
                Dim frm As New frm_Pub_MESSAGEBOX(str_frm_SirExt_External_List_MsgBox_AskDelete, Enum_MessageBox.MSG_QUESTION)
                ' Asks for confirmation with a question box. Only OK goes on to delete.
                frm.ShowDialog()
                ' Repaints the list after the question box closes, before the database call.
                Me.Refresh()
                Application.DoEvents()
                If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' The record is deleted in the database first. If that call throws, the grid
                    ' row is left in place and the error is shown.
                    Call var_DatabaseObject.DBase_Delete_SIROVINA_EXTERNAL(OBJ.ID)
                    ' The row is then removed from the grid without the grid's own prompt, since
                    ' the user has already confirmed. The list is not reloaded from the database.
                    Me.UltraGrid_Main.ActiveRow.Delete(False)
                    ' Selects a row by the stored index, so after the removal the row that moved
                    ' into that place becomes current.
                    Call mod_ultra_grid_SelectRow(Me.UltraGrid_Main, CurRow)
                End If
                '
            Else
                Dim frm As New frm_Pub_MESSAGEBOX_TIMER(str_frm_SirExt_External_List_MsgBox_Error_NoOrigSirovinaSelected, Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
            End If
            '
        Catch ex As Exception
            ' Database errors from the delete pass through the message helper before they are
            ' shown, and are then logged in full.
            Dim MSG As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm As New frm_Pub_MESSAGEBOX(MSG, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            Call mod_log_ErrorFileWrite("6509000417" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
