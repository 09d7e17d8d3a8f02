' Shows a small modal picker that lists one name column of a caller-supplied DataTable and hands
' back the row the user picks. The caller sets enum_CurFormSelectListSmall before calling SetData,
' because binding raises InitializeLayout and InitializeRow, and both read that field to choose
' the visible column and any rows to hide. SetData also sizes the form from the row count and the
' program type. Enter or a click on a row stores the active row in sel_SortByRow and sets
' DialogResult to OK, while Escape or the Cancel button sets Cancel; setting DialogResult closes a
' form shown with ShowDialog. Each method catches its own exceptions and writes them to the error
' log with a distinct numeric code instead of letting them propagate.
Option Strict Off
Option Explicit On

Imports Infragistics.Win.UltraWinGrid

Public Class frm_Pub_LIST_SELECT_SMALL

    ''' <summary>
    ''' Row the user confirmed. It is assigned only at the points that also set DialogResult to OK,
    ''' so callers should read it only after an OK result; Cancel leaves it unchanged.
    ''' </summary>
    Public sel_SortByRow As UltraGridRow
    ''' <summary>
    ''' Selects which column InitializeLayout unhides and whether InitializeRow filters rows. It
    ''' must be set before SetData binds the table; otherwise the layout events run with its default
    ''' value.
    ''' </summary>
    Public enum_CurFormSelectListSmall As Enum_SelectListSmall

    ''' <summary>
    ''' InitializeComponent has to run first because Display_GUI styles the grid and the Cancel
    ''' button it creates. Failures are logged, so the form can still be constructed half-styled.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            Call Display_GUI()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("747000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The caption is read from the shared string when the form loads, not in the constructor.
    ''' </summary>
    Private Sub frm_Pub_LIST_SELECT_SMALL_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Call Me.SetAllStaticStrings()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("747001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Pub_LIST_SELECT_SMALL_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try

            ' Enter confirms only when the grid has an active row; with an empty grid or no active
            ' row the key does nothing and the form stays open. Escape always cancels.
            Select Case e.KeyCode
                Case Keys.Enter
                    If Not UltraGrid_Main.ActiveRow Is Nothing Then
                        sel_SortByRow = UltraGrid_Main.ActiveRow
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    End If
                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("747002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the table, then sizes the form to fit its rows. For example, in PC mode 3 rows give 60
    ''' + 44*3 = 192 pixels, and in the other mode they give 68 + 132 + 43 = 243 pixels.
    ''' </summary>
    Public Sub SetData(in_Dtable As DataTable)

        Try
            UltraGrid_Main.DataSource = in_Dtable

            ' The row count is read after binding, so it reflects the rows the grid created from
            ' in_Dtable.
            Dim intRowNum As Integer = UltraGrid_Main.Rows.Count
            Dim int_FormHeight As Integer

            ' In PC mode the grid is docked to fill the form. In the other mode the docking set in
            ' the designer stays, a larger fixed margin of 111 pixels is added, and Display_GUI
            ' shows the Cancel button there.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraGrid_Main.Dock = Windows.Forms.DockStyle.Fill
                int_FormHeight = (60 + (44 * intRowNum))
            Else
                int_FormHeight = (68 + (44 * intRowNum) + 43)
            End If

            ' Clamps the height to 100..700. An empty table in PC mode gives 60 and is raised to
            ' 100. Fifteen rows in PC mode give 720, and fourteen rows in the other mode give 727;
            ' both become 700, and any further rows must be reached by scrolling.
            If int_FormHeight < 100 Then
                int_FormHeight = 100
            ElseIf int_FormHeight > 700 Then
                int_FormHeight = 700
            End If

            Me.Height = int_FormHeight

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("747003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Public so a caller can refresh the caption again; the Load handler calls it once.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        Try
            Me.Text = str_frm_SelListSmall_Caption

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("747004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared skin to the form, grid and button. It also makes the Cancel button depend
    ''' on program type: the button is hidden in PC mode, where Escape still cancels, and shown
    ''' otherwise.
    ''' </summary>
    Private Sub Display_GUI()

        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Cancel.Visible = False
            Else
                UltraButton_Cancel.Visible = True
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("747005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Closes with Cancel without touching sel_SortByRow.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click

        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("747007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Marks each newly activated row as selected, so the highlight follows keyboard navigation as
    ''' well as clicks. If ActiveRow is Nothing here, the resulting exception is only logged.
    ''' </summary>
    Private Sub UltraGrid_ChooseList_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("747008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once for each bound row.
    ''' </summary>
    Private Sub UltraGrid_ChooseList_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles UltraGrid_Main.InitializeRow

        Try
            ' Row filtering applies only to the NACINI_PLACANJA list. There, a row whose
            ' np_category_fk equals 4 is hidden. Option Strict Off lets the Object cell value be
            ' compared with the integer directly. If the table lacks that column, each row raises
            ' an exception that is logged, and no row is hidden.
            If enum_CurFormSelectListSmall = Enum_SelectListSmall.NACINI_PLACANJA Then
                If e.Row.Cells("np_category_fk").Value = 4 Then
                    e.Row.Hidden = True
                End If
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("747009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the layout in two steps. The helper first hides every column and makes it read-only,
    ''' then the case for the current list unhides only the column or columns meant to be seen.
    ''' Every column name used below must exist in the bound DataTable. A missing name throws and is
    ''' logged, which leaves all columns hidden and the grid showing blank rows.
    ''' </summary>
    Private Sub UltraGrid_ChooseList_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' Hides the band caption and the column headers, so only the values appear.
            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = False

            ' A value with no case below leaves every column hidden.
            Select Case enum_CurFormSelectListSmall
                Case Enum_SelectListSmall.KATEGORIJE_ARTIKALA
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("syak_name").Hidden = False
                Case Enum_SelectListSmall.GRUPE_ARTIKALA
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("ga_name").Hidden = False
                Case Enum_SelectListSmall.PNP_GRUPE
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("gpnp_name").Hidden = False
                Case Enum_SelectListSmall.PDV_GRUPE
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("gpdv_name").Hidden = False
                Case Enum_SelectListSmall.MJESTO_IZDAVANJA
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("mi_oznaka").Hidden = False
                Case Enum_SelectListSmall.GRUPE_SIROVINA
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("gs_name").Hidden = False
                Case Enum_SelectListSmall.SYSTEM_KATEGORIJE_SIROVINA
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("sysk_name").Hidden = False
                Case Enum_SelectListSmall.NACINI_PLACANJA
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").Hidden = False
                Case Enum_SelectListSmall.PRINT_RACUN_LISTA_STAVKE_BEZ_STAVKI
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("PrintOptionName").Hidden = False
                Case Enum_SelectListSmall.PRINT_INTERFACE
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Interface_name").Hidden = False
                Case Enum_SelectListSmall.COM_PORT_SPEED
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("COMspeed").Hidden = False
                Case Enum_SelectListSmall.LISTA_TERASA
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("ts_name").Hidden = False
                ' SLIJEDOVI is the only list that shows two columns. It gives them fixed widths of
                ' 250 and 50 so the long and short names sit side by side.
                Case Enum_SelectListSmall.SLIJEDOVI
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("ns_naziv_long").Hidden = False
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("ns_naziv_short").Hidden = False
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("ns_naziv_long").Width = 250
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("ns_naziv_short").Width = 50
                Case Enum_SelectListSmall.VELICINA_BOTUNA
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("SizeName").Hidden = False
                Case Enum_SelectListSmall.WINDOWS_PRINTERS
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Printer_name").Hidden = False
                Case Enum_SelectListSmall.DISPLAY_ZA_KUPCA
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("DeviceName").Hidden = False
                Case Enum_SelectListSmall.REGISTRACIJA_TRAJNA_VREMENSKA
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Name").Hidden = False
                Case Enum_SelectListSmall.LISTA_JMJ
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("sy_jmj_name").Hidden = False
                Case Enum_SelectListSmall.TOP_LISTA_TOUCH_ARTIKALA_REDOSLIJED
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("RedoslijedName").Hidden = False
                Case Enum_SelectListSmall.TOP_LISTA_TOUCH_ARTIKALA_BROJ
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("BrArt_Number").Hidden = False
                ' The sender and recipient lists both show the same Email_Address column.
                Case Enum_SelectListSmall.EMAIL_SENDER_LIST
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Email_Address").Hidden = False
                Case Enum_SelectListSmall.EMAIL_RECIPIENT_LIST
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Email_Address").Hidden = False
                Case Enum_SelectListSmall.LANGUAGE
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("LangName").Hidden = False
                Case Enum_SelectListSmall.GRUPE_PICA
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("sypk_name").Hidden = False
                Case Enum_SelectListSmall.REZERVACIJA_STOLA_AKCIJE
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Name").Hidden = False
                Case Enum_SelectListSmall.LISTA_KASA
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("ks_name").Hidden = False
                Case Enum_SelectListSmall.VRSTA_BOTUNA_GUI
                    ' From here on, most cases pair an explicitly hidden key column (ID, Index,
                    ' FilterIndex, NivoIndex and similar) with a visible name column. The row
                    ' returned in sel_SortByRow therefore still carries the key, while the user
                    ' sees only the name.
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("ID").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Name").Hidden = False
                Case Enum_SelectListSmall.SMJENE
                    ' SMJENE also keeps the start and end columns out of view, so only the name is
                    ' shown.
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("sm_id_pk").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("sm_name").Hidden = False
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("sm_start").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("sm_end").Hidden = True
                Case Enum_SelectListSmall.STANJE_SKLADISTA_FILTER
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("FilterIndex").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("FilterName").Hidden = False
                Case Enum_SelectListSmall.LISTA_ARTIKALA_FILTER
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("FilterIndex").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("FilterName").Hidden = False
                Case Enum_SelectListSmall.LISTA_KONOBARA_FILTER
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("FilterIndex").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("FilterName").Hidden = False
                Case Enum_SelectListSmall.LISTA_SIROVINA_FILTER
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("FilterIndex").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("FilterName").Hidden = False
                Case Enum_SelectListSmall.BLUE_POS_IMPORT_TAB_SELECT
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("TabIndex").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("TabName").Hidden = False
                Case Enum_SelectListSmall.KATEGORIJE_SIROVINA
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("sysk_id_pk").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("sysk_name").Hidden = False
                Case Enum_SelectListSmall.NABAVNI_NALOG_FILTER
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("FilterIndex").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("FilterName").Hidden = False
                Case Enum_SelectListSmall.KONOBAR_FIN_IZVJ_OPCIJE
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("ID").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Name").Hidden = False
                Case Enum_SelectListSmall.FILTER_KONZUMACIJE_LIST
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("FilterIndex").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("FilterName").Hidden = False
                Case Enum_SelectListSmall.NIVO_CIJENA
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("NivoIndex").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("NivoName").Hidden = False
                Case Enum_SelectListSmall.OPCIJA_POPUSTA
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Index").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Name").Hidden = False
                Case Enum_SelectListSmall.NEUSKLADENI_ARTIKLI_FILTER
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("FilterIndex").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("FilterName").Hidden = False
                Case Enum_SelectListSmall.BAR_CODE_TYPE
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Index").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Name").Hidden = False
                Case Enum_SelectListSmall.EXTERNAL_PRIMKE_STATUSI
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Index").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Name").Hidden = False
                Case Enum_SelectListSmall.EXTERNAL_SIROVINA_TIP
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Index").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Name").Hidden = False
                Case Enum_SelectListSmall.DA_NE
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Index").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Name").Hidden = False
                Case Enum_SelectListSmall.RACUNI_POPUST_OPCIJE
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Index").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Name").Hidden = False
                Case Enum_SelectListSmall.PROGRAM_TYPES
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Index").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Name").Hidden = False
                Case Enum_SelectListSmall.PROGRAM_USER_TYPES
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Index").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Name").Hidden = False
                Case Enum_SelectListSmall.ERACUN_PROVIDERS
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Index").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Name").Hidden = False
                Case Enum_SelectListSmall.SIROVINE_TYPES
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Index").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Name").Hidden = False
                Case Enum_SelectListSmall.ARTIKLI_TYPES
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Index").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Name").Hidden = False
                Case Enum_SelectListSmall.EMAIL_DEFAULT_PROVIDERS
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Index").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Name").Hidden = False
                Case Enum_SelectListSmall.LISTA_ARTIKALA_IMAGE_INFO_TYPE
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Index").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Name").Hidden = False
                Case Enum_SelectListSmall.NARUDZBA_TYPES
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Index").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Name").Hidden = False
                Case Enum_SelectListSmall.TIP_LICENCE
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Index").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Name").Hidden = False
                Case Enum_SelectListSmall.EMAIL_SEND_POSTAVKE
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Index").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Name").Hidden = False
                Case Enum_SelectListSmall.VAGA_TYPE
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("VagaIndex").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("VagaName").Hidden = False
                Case Enum_SelectListSmall.M2PAY_TIP_UREDAJA
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Index").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Name").Hidden = False
                Case Enum_SelectListSmall.OPCIJE_RACUNI_SA_BEZ_NAPOJNICE
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Index").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Name").Hidden = False
                Case Enum_SelectListSmall.TIP_FISKALIZACIJE
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Index").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Name").Hidden = False
                Case Enum_SelectListSmall.TIP_POREZA
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Index").Hidden = True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Name").Hidden = False
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("747010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The grid raises Click for any spot inside it, including empty space below the last row. This
    ''' handler therefore confirms only when the clicked point lies inside a row element.
    ''' </summary>
    Private Sub UltraGrid_ChooseList_Click(sender As Object, e As EventArgs) Handles UltraGrid_Main.Click

        Try

            Dim p_MousePos As Point

            ' Cursor.Position is in screen coordinates; it is converted to grid client coordinates
            ' because ElementFromPoint expects points relative to the grid.
            p_MousePos = Cursor.Position
            p_MousePos = UltraGrid_Main.PointToClient(p_MousePos)

            Dim oneuielement As Infragistics.Win.UIElement

            oneuielement = UltraGrid_Main.DisplayLayout.UIElement.ElementFromPoint(p_MousePos)

            If Not oneuielement Is Nothing Then
                ' Walks from the deepest element under the cursor, such as a cell's text, up
                ' through its parents until it finds a row element or runs out of parents. A click
                ' on blank area finds no row element, so the loop ends without closing the form.
                Do Until oneuielement Is Nothing
                    ' The type is compared exactly, so only a RowUIElement itself stops the walk.
                    If oneuielement.GetType Is GetType(Infragistics.Win.UltraWinGrid.RowUIElement) Then
                        ' Confirms using ActiveRow rather than the element's own row, relying on
                        ' the click having already activated the row under the cursor. Exit Do
                        ' stops the walk at the first row element found.
                        If Not UltraGrid_Main.ActiveRow Is Nothing Then
                            sel_SortByRow = UltraGrid_Main.ActiveRow
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                        End If
                        Exit Do
                    End If
                    oneuielement = oneuielement.Parent
                Loop
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("747011" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
