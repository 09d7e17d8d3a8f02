''' <summary>
''' Shows every article with its KPD code and lets the user sort the list, set or clear the code of
''' one article, give one code to several chosen articles or to all articles of a group, and print
''' or export the list. Data enters through REFRESH_ALL_FROM_DATABASE. It loads the articles, wraps
''' them with varPub_KPS_Sifrarnik into a cls_osn_ARTIKAL_KPD_List, and hands that to SetData.
''' SetData binds the grid, applies the sort and colours the counter labels. F-keys and bottom
''' buttons both route to the same StartOption_* methods. Every write ends with a full reload.
''' CurObj is the shared state: the sort, print and export paths all read it, so SetData must have
''' run before any of them.
''' </summary>
Public Class frm_Osnovno_ARTIKLI_KPD_List

    ''' <summary>
    ''' Replaced as a whole on every SetData call. Its SortBy_Index and SortBy_Description are
    ''' copied into each reloaded object, so the user's chosen order survives a reload. The print,
    ''' PDF, Excel and e-mail options all pass this object as their data.
    ''' </summary>
    Public CurObj As cls_osn_ARTIKAL_KPD_List
    ''' <summary>
    ''' Filled from the database the first time F11 is used and then reused for the life of the
    ''' form. Later group selections show the groups as they were at that first load.
    ''' </summary>
    Dim GRUPE_ARTIKALA_list As cls_osn_GRUPA_ARTIKALA_List
    ''' <summary>
    ''' Filled the first time F10 is used and then kept. REFRESH_ALL_FROM_DATABASE never touches it,
    ''' so the multi-select form keeps working on the table and the IsSelected column created at
    ''' that first load.
    ''' </summary>
    Dim Artikli_LIST As cls_osn_ARTIKAL_List
    'Strings used from other forms
    'KPD Sifrarnik
    Public frm_Artikli_KPD_Sifre_Headline As String = "KPD ŠIFRARNIK ARTIKALA"
    ''' <summary>
    ''' The two legend lines name the same keys handled in the KeyDown handler. Display_GUI shows
    ''' them only in PC mode, where the buttons are hidden, so they must be edited together with the
    ''' key mapping.
    ''' </summary>
    Public frm_Artikli_KPD_Sifre_Fopt_1 As String = "F2 - Redoslijed    F4 - Unos KPD šifre    F6 - Poništi KPD šifru    F7 - Ispis"
    Public frm_Artikli_KPD_Sifre_Fopt_2 As String = "F10 - Unos KPD šifre više artikala    F11 - Unos KPD šifre grupi artikala     ESC - Izlaz"
    ''' <summary>
    ''' Shown in timer message boxes when an option needs an active grid row and none is active.
    ''' Both single-article options use it.
    ''' </summary>
    Public frm_Artikli_KPD_Sifre_MsgBox_AKCIJA_NIJE_DOZVOLJENA_NIJE_ODABRANA_STAVKA As String = "Akcija nije dozvoljena. Nije odabrana ni jedna stavka u listi!"
    Public frm_Artikli_KPD_Sifre_MsgBox_AKCIJA_NIJE_DOZVOLJENA_ARTIKAL_NEMA_KPD As String = "Akcija nije dozvoljena. Odabrani artikal nema definiranu KPD šifru!"
    Public frm_Artikli_KPD_Sifre_MsgBox_ASK_PONISTAVANJE_KPD_SIFRE As String = "Poništavanje KPD šifre za odabrani artikal?"
    Public frm_Artikli_KPD_Sifre_MsgBox_POSTUPAK_UNOSA_KPD_VISE_ARTIKALA_USPJESNO_ZAVRSEN As String = "Postupak unosa KPD šifre više artikala uspješno završen."
    Public frm_Artikli_KPD_Sifre_MsgBox_POSTUPAK_UNOSA_KPD_GRUPI_ARTIKALA_USPJESNO_ZAVRSEN As String = "Postupak unosa KPD šifre grupi artikala uspješno završen."
    Public frm_Artikli_KPD_Sifre_MsgBox_AKCIJA_NIJE_DOZVOLJENA_GRUPA_NE_SADRZI_ARTIKAL As String = "Akcija nije dozvoljena! Odabrana grupa artikala ne sadrži ni jedan artikal!"

    ''' <summary>
    ''' Only builds and styles the form. No data is loaded, so CurObj stays Nothing until SetData is
    ''' called. Until then, options that read CurObj fail into their Catch blocks and are only
    ''' logged.
    ''' </summary>
    Sub New()
        Try
            'metoda InitializeComponent je potrebna za rad dizajnera obrazaca
            InitializeComponent()

            ' Display_GUI must run after InitializeComponent because it styles and hides controls
            ' that only exist once the designer code has created them.
            Call Display_GUI()
            Call SetAllStaticStrings()

            'Look of form
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            End If
        Catch ex As Exception
            ' Each Catch in this form writes a distinct numeric code before the exception text, so
            ' a log entry can be traced back to the method that failed. Here the error is
            ' swallowed, so a partly styled form can still open.
            Call mod_log_ErrorFileWrite("5467899000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The keys reach the same StartOption methods as the buttons in UltraButton_ALL_Click, so PC
    ''' mode (keys) and POS mode (buttons) run identical logic. Setting DialogResult on Escape
    ''' closes the form when it was opened with ShowDialog.
    ''' </summary>
    Private Sub frm_Osnovno_ARTIKLI_KPD_List_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If (e.KeyCode = Keys.F2) Then
                Call StartOption_REDOSLIJED()
            ElseIf (e.KeyCode = Keys.F4) Then
                Call StartOption_DEFINIRAJ_KPD()
            ElseIf (e.KeyCode = Keys.F6) Then
                Call StartOption_PONISTI_KPD()
            ElseIf (e.KeyCode = Keys.F7) Then
                Call StartOption_TISAK()
            ElseIf (e.KeyCode = Keys.F10) Then
                Call StartOption_UNOS_KPD_VISE_ARTIKALA()
            ElseIf (e.KeyCode = Keys.F11) Then
                Call StartOption_UNOS_KPD_GRUPA_ARTIKALA()
            ElseIf (e.KeyCode = Keys.Escape) Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5467899001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets only captions. The str_Btn_* texts are shared with other forms, while the headline and
    ''' key legends come from this form's public fields.
    ''' </summary>
    Sub SetAllStaticStrings()
        Try
            Me.Text = frm_Artikli_KPD_Sifre_Headline

            lbl_main.Text = frm_Artikli_KPD_Sifre_Headline
            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            UltraButton_UnosKPD_GrupaArtikala.Text = str_Btn_UNOS_KPD_GRUPA_ARTIKALA
            UltraButton_UnosKPD_ViseArtikala.Text = str_Btn_UNOS_KPD_VISE_ARTIKALA
            UltraButton_Definiraj_KPD.Text = str_Btn_DEFINIRAJ_KPD_SIFRU
            UltraButton_Ponisti_KPD.Text = str_Btn_PONISTI_KPD_SIFRU
            UltraButton_Tisak.Text = str_Btn_ISPIS

            lbl_F_opt_1.Text = frm_Artikli_KPD_Sifre_Fopt_1
            lbl_F_opt_2.Text = frm_Artikli_KPD_Sifre_Fopt_2
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5467899002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Turns CurObj.SortBy_Index into a sort on the bound DataView. The grid is bound to that view,
    ''' so it reorders without rebinding. It also keeps CurObj.SortBy_Description and lbl_sortBy in
    ''' step. The numbers 1 to 4 must match the SortIndex values built in CreateSortByList.
    ''' </summary>
    Sub Apply_GridListSort()
        Try

            ' Example: index 3 sorts the view by "ga_name" and sets the label to the REDOSLIJED
            ' text, a space, and the GRUPA text.
            Select Case CurObj.SortBy_Index
                Case 1
                    CurObj.Artikli_KPD_Sifre_DView.Sort = "ar_sifra"
                    CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_SIFRA
                    lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_SIFRA
                Case 2
                    CurObj.Artikli_KPD_Sifre_DView.Sort = "ar_naziv"
                    CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NAZIV
                    lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_NAZIV
                Case 3
                    CurObj.Artikli_KPD_Sifre_DView.Sort = "ga_name"
                    CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_GRUPA
                    lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_GRUPA
                Case 4
                    CurObj.Artikli_KPD_Sifre_DView.Sort = "ar_kpd_sifra"
                    CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KPD_SIFRA
                    lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_KPD_SIFRA

                ' Any index outside 1 to 4, such as 0 from a new object or 7, is reset to 1 and
                ' sorted by "ar_sifra". After this call CurObj never holds an index the switch
                ' does not know.
                Case Else
                    CurObj.SortBy_Index = 1
                    CurObj.Artikli_KPD_Sifre_DView.Sort = "ar_sifra"

                    CurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_SIFRA
                    lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_SIFRA
            End Select
        Catch ex As Exception
            ' The user sees the message as filtered through mod_public_Get_DBase_ErrorMessage,
            ' while the log gets the full exception text.
            Dim Msg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm = New frm_Pub_MESSAGEBOX(Msg, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()

            Call mod_log_ErrorFileWrite("5467899003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the rows offered by the sort chooser. StartOption_REDOSLIJED reads the chosen row's
    ''' SortIndex straight into CurObj.SortBy_Index. A new sort option therefore needs a row here
    ''' and a matching Case in Apply_GridListSort.
    ''' </summary>
    Function CreateSortByList() As DataTable
        'Zaglavlje
        Dim table As New DataTable

        ' Create two typed columns in the DataTable.
        table.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        table.Columns.Add("SortByName", Type.GetType("System.String"))

        ' Add four rows with those columns filled in the DataTable.
        table.Rows.Add(1, str_SortBy_SIFRA)
        table.Rows.Add(2, str_SortBy_NAZIV)
        table.Rows.Add(3, str_SortBy_GRUPA)
        table.Rows.Add(4, str_SortBy_KPD_SIFRA)

        Return table
    End Function

    ''' <summary>
    ''' Reloads the list and rebuilds CurObj. It passes an article-list object with no query fields
    ''' set, unlike the group option, which sets Query_GRUPA_ID first. It reads CurObj.SortBy_Index,
    ''' so CurObj must already exist: the first load has to come through SetData. If the load
    ''' throws, SetData is never reached and the old list stays bound.
    ''' </summary>
    Sub REFRESH_ALL_FROM_DATABASE()
        Try
            'Full Refresh metoda
            Dim frmListObj_CategoryList As New cls_osn_ARTIKAL_List
            Dim frmListObjREFRESH As cls_osn_ARTIKAL_List = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(frmListObj_CategoryList)

            'Gotovo osvježavanje Grida
            Dim frmListObj_REFRESH As New cls_osn_ARTIKAL_KPD_List(frmListObjREFRESH.Lista_DTable, varPub_KPS_Sifrarnik)

            ' Copies the old sort into the new object. SetData then reapplies it through
            ' Apply_GridListSort, so the grid keeps the order the user picked.
            frmListObj_REFRESH.SortBy_Index = CurObj.SortBy_Index
            frmListObj_REFRESH.SortBy_Description = CurObj.SortBy_Description
            ' Must run before SetData, because SetData reads Var_Count_ARTIKLI_Sa_KPD_Sifrom and
            ' Var_Count_ARTIKLI_Bez_KPD_Sifre for the counter labels and their colours.
            frmListObj_REFRESH.Recalculate_COUNT()

            Call Me.SetData(frmListObj_REFRESH)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5467899015" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the given object as CurObj, selects the first row, applies the stored sort, then fills
    ''' the count caption and counter labels. After this call the previously active row is lost. The
    ''' edit options therefore reselect their article by ar_id_pk after reloading.
    ''' </summary>
    Sub SetData(ByVal InObj As cls_osn_ARTIKAL_KPD_List)
        Try
            CurObj = InObj

            Me.UltraGrid_Main.DataSource = CurObj.Artikli_KPD_Sifre_DView

            Call mod_ultra_grid_SelectRow_First(UltraGrid_Main)
            Call Apply_GridListSort()

            ' The count comes from the grid's rows after binding, not from the object's counters.
            Me.UltraGrid_Main.Text = str_PT_BROJ_STAVKI_U_LISTI & " " & UltraGrid_Main.Rows.Count

            lbl_count_sa_KPD_Sifrom.Text = str_PT_BROJ_ARTIKALA_SA_DEFINIRANOM_KPD_SIFROM & " " & CStr(CurObj.Var_Count_ARTIKLI_Sa_KPD_Sifrom)
            lbl_count_bez_KPD_Sifre.Text = str_PT_BROJ_ARTIKALA_BEZ_DEFINIRANE_KPD_SIFRE & " " & CStr(CurObj.Var_Count_ARTIKLI_Bez_KPD_Sifre)

            ' Articles with a code are styled neutral when there are none and OK when there is at
            ' least one. Articles without a code are neutral at zero and error-styled otherwise.
            ' Example: 120 with a code and 5 without gives an OK label and an error label.
            If CurObj.Var_Count_ARTIKLI_Sa_KPD_Sifrom = 0 Then
                Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_count_sa_KPD_Sifrom)
            Else
                Call SET_GUI_FORMS_LABEL_OK(lbl_count_sa_KPD_Sifrom)
            End If

            If CurObj.Var_Count_ARTIKLI_Bez_KPD_Sifre = 0 Then
                Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_count_bez_KPD_Sifre)
            Else
                Call SET_GUI_FORMS_LABEL_ERROR(lbl_count_bez_KPD_Sifre)
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5467899004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the skin colours to every label, button and the grid once, from the constructor. It
    ''' then switches the layout by program type, as commented below.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            'Form main background color
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'Labels 
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call SET_GUI_FORMS_LABEL_SORTBY(lbl_sortBy)
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_count_sa_KPD_Sifrom)
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_count_bez_KPD_Sifre)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_opt_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_opt_2)

            'Grid
            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            'Buttons 
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_UnosKPD_GrupaArtikala)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_UnosKPD_ViseArtikala)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Definiraj_KPD)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Ponisti_KPD)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            'PC or POS GUI mode
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraGrid_Main.Dock = System.Windows.Forms.DockStyle.Fill
                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False
                Me.UltraButton_Redoslijed.Visible = False
                Me.UltraButton_UnosKPD_GrupaArtikala.Visible = False
                Me.UltraButton_UnosKPD_ViseArtikala.Visible = False
                Me.UltraButton_Definiraj_KPD.Visible = False
                Me.UltraButton_Ponisti_KPD.Visible = False
                Me.UltraButton_Tisak.Visible = False

                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lbl_F_opt_1.Visible = True
                Me.lbl_F_opt_2.Visible = True
            Else
                Me.UltraButton_Redoslijed.Visible = True
                Me.UltraButton_UnosKPD_GrupaArtikala.Visible = True
                Me.UltraButton_UnosKPD_ViseArtikala.Visible = True
                Me.UltraButton_Definiraj_KPD.Visible = True
                Me.UltraButton_Ponisti_KPD.Visible = True
                Me.UltraButton_Tisak.Visible = True

                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lbl_F_opt_1.Visible = False
                Me.lbl_F_opt_2.Visible = False
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5467899005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stacks the four navigation buttons to fill the panel height, with var_RazmakIzmedjuBotuna
    ''' between them. Buttons_Count must equal the number of buttons placed below.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            'Zbog dinamičnog sizing-a tipki na panelu Panel_Buttons_UpDown
            Dim Buttons_Count As Integer = 4
            Dim PanelHeight As Integer = Panel_Buttons_UpDown.Height
            ' Example: height 400 and gap 5 give (400 - 3*5) / 4 = 96.25, which CInt rounds to 96.
            ' The buttons then start at 0, 101, 202 and 303.
            Dim ButtonHeight As Integer = CInt((PanelHeight - (Buttons_Count - 1) * var_RazmakIzmedjuBotuna) / Buttons_Count)

            UltraButton_page_up.Height = ButtonHeight
            UltraButton_up.Height = ButtonHeight
            UltraButton_down.Height = ButtonHeight
            UltraButton_page_down.Height = ButtonHeight

            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, ButtonHeight + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * ButtonHeight + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * ButtonHeight + 3 * var_RazmakIzmedjuBotuna)
            ' The last button takes whatever height remains, 400 - 303 = 97 in the example.
            ' Rounding never leaves a gap at the bottom or pushes the button past the edge.
            UltraButton_page_down.Height = PanelHeight - UltraButton_page_down.Location.Y
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5467899006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Lays out the seven bottom buttons side by side across the panel width, using the same gap as
    ''' the navigation panel. Buttons_Count must stay equal to the number of buttons positioned
    ''' here.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            'Zbog dinamičnog sizing-a tipki na panelu Panel_Bottom_Buttons
            Dim Buttons_Count As Integer = 7
            Dim PanelWidth As Integer = Panel_Bottom_Buttons.Width
            ' Example: width 700 and gap 4 give (700 - 24) / 7 = 96.57, which CInt rounds to 97.
            ' The left edges are 0, 101, 202, 303, 404, 505 and 606.
            Dim ButtonWidth As Integer = CInt((PanelWidth - (Buttons_Count - 1) * var_RazmakIzmedjuBotuna) / Buttons_Count)

            UltraButton_Redoslijed.Width = ButtonWidth
            UltraButton_UnosKPD_GrupaArtikala.Width = ButtonWidth
            UltraButton_UnosKPD_ViseArtikala.Width = ButtonWidth
            UltraButton_Definiraj_KPD.Width = ButtonWidth
            UltraButton_Ponisti_KPD.Width = ButtonWidth
            UltraButton_Tisak.Width = ButtonWidth


            UltraButton_Cancel.Width = ButtonWidth

            UltraButton_Redoslijed.Location = New Point(0, UltraButton_Redoslijed.Location.Y)
            UltraButton_UnosKPD_GrupaArtikala.Location = New Point(ButtonWidth + var_RazmakIzmedjuBotuna, UltraButton_UnosKPD_GrupaArtikala.Location.Y)
            UltraButton_UnosKPD_ViseArtikala.Location = New Point(2 * ButtonWidth + 2 * var_RazmakIzmedjuBotuna, UltraButton_UnosKPD_ViseArtikala.Location.Y)
            UltraButton_Definiraj_KPD.Location = New Point(3 * ButtonWidth + 3 * var_RazmakIzmedjuBotuna, UltraButton_Definiraj_KPD.Location.Y)
            UltraButton_Ponisti_KPD.Location = New Point(4 * ButtonWidth + 4 * var_RazmakIzmedjuBotuna, UltraButton_Ponisti_KPD.Location.Y)
            UltraButton_Tisak.Location = New Point(5 * ButtonWidth + 5 * var_RazmakIzmedjuBotuna, UltraButton_Tisak.Location.Y)

            UltraButton_Cancel.Location = New Point(6 * ButtonWidth + 6 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
            ' Cancel takes the remaining width, 700 - 606 = 94 in the example. It shrinks or grows
            ' by the rounding difference so the row ends exactly at the panel edge.
            UltraButton_Cancel.Width = PanelWidth - UltraButton_Cancel.Location.X
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5467899007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the selection on the active row. Keyboard moves, the navigation buttons and
    ''' reselect-by-value all change only the active row, and this makes it appear highlighted.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5467899008" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Starts by putting every column through the shared reset helper, then sets the eight columns
    ''' used here. Every column key named below must exist in the bound DataView. An exception at
    ''' any step skips the remaining settings and is only logged.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
            ' AutoFree sizing lets each row grow up to nine text lines. That is what makes the
            ' multi-line cells set below show their full text.
            UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 9
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = 10


            'Dodaj col_00x00x00_NAZIV sa Multi line vrijednostima
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("KPD_FULL_INFO").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("col_00x00x00_NAZIV").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("ar_naziv").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            '                         Column_Name   Caption                          MaskInput Wihth  Halign                      Position  
            '                         -----------   --------------------------------------- -----   ---------------------------------  ---------
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_sifra", str_GridHeader_SIFRA_SHORT, "", 40, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_naziv", str_GridHeader_NAZIV_ARTIKLA, "", 120, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_jmj", str_GridHeader_JMJ, "", 40, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "syak_name", str_GridHeader_KATEGORIJA_SHORT, "", 40, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ga_name", str_GridHeader_GRUPA, "", 60, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 4)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_kpd_sifra", str_GridHeader_KPD_SIFRA, "", 60, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 5)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "col_00x00x00_NAZIV", str_GridHeader_KPD_OPIS, "", 140, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 6)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "KPD_FULL_INFO", str_GridHeader_KPD_KATEGORIJA, "", 240, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 7)

            'Font size postavke za kolone
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("ar_naziv").CellAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("ar_naziv").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("ar_kpd_sifra").CellAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("ar_kpd_sifra").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("col_00x00x00_NAZIV").CellAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("col_00x00x00_NAZIV").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            ' The category column gets a smaller, non-bold font than the code and description
            ' columns, so its long text fits within the nine-line row limit more often.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("KPD_FULL_INFO").CellAppearance.FontData.SizeInPoints = 8
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("KPD_FULL_INFO").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5467899009" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The helper receives the clicked button's Name, so it decides the step (page or single row,
    ''' up or down) from that text. Renaming these buttons changes or breaks navigation.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click, UltraButton_page_down.Click, UltraButton_page_up.Click, UltraButton_up.Click
        Try
            Dim X As Infragistics.Win.Misc.UltraButton = sender

            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, X.Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5467899010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Dispatch is by control Name. A button renamed in the designer matches no Case and its click
    ''' silently does nothing.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click, UltraButton_Definiraj_KPD.Click, UltraButton_Ponisti_KPD.Click, UltraButton_Redoslijed.Click, UltraButton_Tisak.Click, UltraButton_UnosKPD_GrupaArtikala.Click, UltraButton_UnosKPD_ViseArtikala.Click
        Try
            Dim X As Infragistics.Win.Misc.UltraButton = sender
            Dim XName As String = X.Name

            Select Case XName
                Case "UltraButton_Tisak" : Call StartOption_TISAK()
                Case "UltraButton_Redoslijed" : Call StartOption_REDOSLIJED()
                Case "UltraButton_UnosKPD_GrupaArtikala" : Call StartOption_UNOS_KPD_GRUPA_ARTIKALA()
                Case "UltraButton_UnosKPD_ViseArtikala" : Call StartOption_UNOS_KPD_VISE_ARTIKALA()
                Case "UltraButton_Definiraj_KPD" : Call StartOption_DEFINIRAJ_KPD()
                Case "UltraButton_Ponisti_KPD" : Call StartOption_PONISTI_KPD()
                Case "UltraButton_Cancel" : Me.DialogResult = DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5467899011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the sort chooser with the list from CreateSortByList. On OK it stores the chosen
    ''' SortIndex in CurObj and reapplies the sort. Example: picking the NAZIV row yields 2, and the
    ''' view is sorted by "ar_naziv". Any other result leaves the sort as it was.
    ''' </summary>
    Sub StartOption_REDOSLIJED()
        Try
            Dim frmSortBy As frm_Pub_LIST_SELECT_SORTBY
            frmSortBy = New frm_Pub_LIST_SELECT_SORTBY
            'Create table for sortBY DataGridView
            Dim SortByDT As DataTable
            SortByDT = CreateSortByList()

            'Call form & pass object
            frmSortBy.SetData(SortByDT)
            frmSortBy.ShowDialog()

            'Set Data if form is closed
            If frmSortBy.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The cell Value is an Object assigned to an Integer, relying on VB's implicit
                ' conversion.
                Dim SortbyRow_index As Integer = frmSortBy.sel_SortByRow.Cells.Item("SortIndex").Value

                CurObj.SortBy_Index = SortbyRow_index
                Call Apply_GridListSort()
            End If
        Catch ex As Exception
            Dim Msg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm = New frm_Pub_MESSAGEBOX(Msg, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()

            Call mod_log_ErrorFileWrite("5467899012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Needs an active row. It builds an article object from that row, lets the user pick a code
    ''' from varPub_KPS_Sifrarnik, stores the code on the article, and saves the whole article
    ''' through DBase_Update_ARTIKLI. If the picker is not confirmed, nothing is written.
    ''' </summary>
    Public Sub StartOption_DEFINIRAJ_KPD()
        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                Dim Art_obj As cls_osn_ARTIKAL_Item = mod_objects_from_row_Get_ARTIKAL_From_UltraGridRow(UltraGrid_Main.ActiveRow)

                Dim frm As frm_Rest_KPD_SIFRARNIK = New frm_Rest_KPD_SIFRARNIK()
                frm.SetData(varPub_KPS_Sifrarnik)
                frm.ShowDialog()

                If frm.DialogResult = DialogResult.OK Then
                    Dim sifra As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells.Item("col_00x00x00_SIFRA").Value)
                    Dim naziv As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells.Item("col_00x00x00_NAZIV").Value)

                    Art_obj.sifra_KPD = sifra
                    ' The saved article returned by the database layer replaces the local one. Its
                    ' ID is then used to find the row again.
                    Art_obj = var_DatabaseObject.DBase_Update_ARTIKLI(Art_obj)


                    'Refresh GridLISTA
                    Call Me.REFRESH_ALL_FROM_DATABASE()
                    ' The reload rebinds the grid and selects the first row, so the edited article
                    ' is selected again by its ar_id_pk value.
                    Call mod_ultra_grid_SelectRow_ByValue(UltraGrid_Main, "ar_id_pk", CStr(Art_obj.ID))

                End If
            Else
                Dim frm = New frm_Pub_MESSAGEBOX_TIMER(frm_Artikli_KPD_Sifre_MsgBox_AKCIJA_NIJE_DOZVOLJENA_NIJE_ODABRANA_STAVKA, Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
            End If
        Catch ex As Exception
            ' Unlike the sort methods, the raw exception message is shown to the user here, and
            ' the full text is logged.
            Dim FRM_obj As frm_Pub_MESSAGEBOX
            FRM_obj = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            FRM_obj.ShowDialog()

            Call mod_log_ErrorFileWrite("5467899013" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Clears the KPD code of the active row's article after a confirmation question. The write,
    ''' reload and reselect follow the same steps as StartOption_DEFINIRAJ_KPD, with an empty string
    ''' saved as the code.
    ''' </summary>
    Public Sub StartOption_PONISTI_KPD()
        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                Dim Art_obj As cls_osn_ARTIKAL_Item = mod_objects_from_row_Get_ARTIKAL_From_UltraGridRow(UltraGrid_Main.ActiveRow)

                ' VB string comparison treats Nothing as "", so an article whose code is Nothing
                ' also falls to the no-code message and causes no database call.
                If Art_obj.sifra_KPD <> "" Then
                    Dim frm As frm_Pub_MESSAGEBOX
                    frm = New frm_Pub_MESSAGEBOX(frm_Artikli_KPD_Sifre_MsgBox_ASK_PONISTAVANJE_KPD_SIFRE, Enum_MessageBox.MSG_QUESTION)
                    frm.ShowDialog()

                    If frm.DialogResult = DialogResult.OK Then
                        Art_obj.sifra_KPD = ""
                        Art_obj = var_DatabaseObject.DBase_Update_ARTIKLI(Art_obj)

                        'Refresh GridLISTA
                        Call Me.REFRESH_ALL_FROM_DATABASE()

                        Call mod_ultra_grid_SelectRow_ByValue(UltraGrid_Main, "ar_id_pk", CStr(Art_obj.ID))

                    End If
                Else
                    Dim frm = New frm_Pub_MESSAGEBOX_TIMER(frm_Artikli_KPD_Sifre_MsgBox_AKCIJA_NIJE_DOZVOLJENA_ARTIKAL_NEMA_KPD, Enum_MessageBox.MSG_ERROR)
                    frm.ShowDialog()
                End If

            Else
                Dim frm = New frm_Pub_MESSAGEBOX_TIMER(frm_Artikli_KPD_Sifre_MsgBox_AKCIJA_NIJE_DOZVOLJENA_NIJE_ODABRANA_STAVKA, Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
            End If
        Catch ex As Exception
            Dim FRM_obj As frm_Pub_MESSAGEBOX
            FRM_obj = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            FRM_obj.ShowDialog()

            Call mod_log_ErrorFileWrite("5467899014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Gives one KPD code to every article of a chosen group. First the group is picked, then its
    ''' articles are loaded. The code picker opens only if the group has at least one article. Each
    ''' article is then written with the code-only update, followed by one full reload. Cancelling
    ''' either picker writes nothing.
    ''' </summary>
    Sub StartOption_UNOS_KPD_GRUPA_ARTIKALA()
        Try
            If GRUPE_ARTIKALA_list Is Nothing Then
                GRUPE_ARTIKALA_list = New cls_osn_GRUPA_ARTIKALA_List()

                ' The empty object created just above is replaced by the database result. The Is
                ' Nothing check means this load happens only once per form.
                GRUPE_ARTIKALA_list = var_DatabaseObject.DBase_Get_GRUPA_ARTIKALA()
            End If

            Dim frm_SEL_LIST As New frm_Pub_LIST_SELECT_MEDIUM()
            frm_SEL_LIST.enum_FormSelectMedData = Enum_SelectListMedium.GRUPE_ARTIKALA
            frm_SEL_LIST.SetData(GRUPE_ARTIKALA_list.Lista_DView)
            frm_SEL_LIST.ShowDialog()

            If frm_SEL_LIST.DialogResult = DialogResult.OK Then
                Dim v_GRUPA_ARTIKALA_ID As String = CStr(frm_SEL_LIST.sel_Row.Cells.Item("ga_id_pk").Value)
                Dim v_GRUPA_ARTIKALA_NAZIV As String = CStr(frm_SEL_LIST.sel_Row.Cells.Item("ga_name").Value)
                Dim Art_List_obj As New cls_osn_ARTIKAL_List()

                ' The group key is read as text and converted back to Integer, so it must hold a
                ' whole number or CInt throws into the Catch block.
                Art_List_obj.Query_GRUPA_ID = CInt(v_GRUPA_ARTIKALA_ID)
                Art_List_obj = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(Art_List_obj)

                ' This check runs before the code picker, so an empty group is refused without
                ' asking for a code.
                If Art_List_obj.Lista_DTable.Rows.Count <> 0 Then
                    Dim KPD_SIFRA As String = ""
                    Dim KPD_SIFRA_NAZIV As String = ""

                    Dim frm As frm_Rest_KPD_SIFRARNIK = New frm_Rest_KPD_SIFRARNIK()
                    frm.SetData(varPub_KPS_Sifrarnik)
                    frm.ShowDialog()

                    If frm.DialogResult = DialogResult.OK Then
                        KPD_SIFRA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells.Item("col_00x00x00_SIFRA").Value)
                        KPD_SIFRA_NAZIV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells.Item("col_00x00x00_NAZIV").Value)

                        ' A single article object is reused for every row. Only ID and sifra_KPD
                        ' are set on each pass, which is all DBase_Update_ARTIKLI_KPD_Sifra is
                        ' given. Unlike the single-article path, the full article is not saved.
                        Dim Art_obj As cls_osn_ARTIKAL_Item = New cls_osn_ARTIKAL_Item()
                        Dim err_int As Integer

                        'Unos KPD sifre za sve artikle iz liste
                        For Each article As DataRow In Art_List_obj.Lista_DTable.Rows
                            Art_obj.ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(article.Item("ar_id_pk"))
                            Art_obj.sifra_KPD = KPD_SIFRA
                            err_int = var_DatabaseObject.DBase_Update_ARTIKLI_KPD_Sifra(Art_obj)
                        Next

                        'Refresh GridLISTA
                        Call Me.REFRESH_ALL_FROM_DATABASE()

                        ' Repaints the reloaded grid and pumps pending messages before the modal
                        ' success box appears, so the user sees the new codes behind it.
                        Me.Refresh()
                        System.Windows.Forms.Application.DoEvents()

                        Dim frmBOX As frm_Pub_MESSAGEBOX
                        frmBOX = New frm_Pub_MESSAGEBOX(frm_Artikli_KPD_Sifre_MsgBox_POSTUPAK_UNOSA_KPD_GRUPI_ARTIKALA_USPJESNO_ZAVRSEN, Enum_MessageBox.MSG_INFO)
                        frmBOX.ShowDialog()

                    End If
                Else
                    Dim frmBOX As frm_Pub_MESSAGEBOX
                    frmBOX = New frm_Pub_MESSAGEBOX(frm_Artikli_KPD_Sifre_MsgBox_AKCIJA_NIJE_DOZVOLJENA_GRUPA_NE_SADRZI_ARTIKAL, Enum_MessageBox.MSG_ERROR)
                    frmBOX.ShowDialog()
                End If
            End If

        Catch ex As Exception
            Dim FRM_obj As frm_Pub_MESSAGEBOX
            FRM_obj = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            FRM_obj.ShowDialog()

            Call mod_log_ErrorFileWrite("5467899016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Gives one KPD code to articles ticked in a multi-select list. The article table is loaded
    ''' once, and an IsSelected column is added for the multi-select form to use. If nothing is
    ''' ticked, the method stops before the code picker. Otherwise each chosen row is written with
    ''' the code-only update, followed by one full reload.
    ''' </summary>
    Sub StartOption_UNOS_KPD_VISE_ARTIKALA()
        Try
            If Artikli_LIST Is Nothing Then
                Artikli_LIST = New cls_osn_ARTIKAL_List()
                Artikli_LIST = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(Artikli_LIST)

                ' A DataTable rejects a second column with the same name. The Is Nothing guard
                ' above keeps this from running twice on the cached table.
                Artikli_LIST.Lista_DTable.Columns.Add("IsSelected", System.Type.GetType("System.String"))
                ' The view is reset to the table's DefaultView after the column is added, and that
                ' view is what the multi-select form receives.
                Artikli_LIST.Lista_DView = Artikli_LIST.Lista_DTable.DefaultView
            End If

            Dim frm_SEL_LIST As New frm_Pub_LIST_SELECT_MULTISELECT(Enum_MultiSelectList.ARTIKLI)
            frm_SEL_LIST.SetData(Artikli_LIST.Lista_DView)

            frm_SEL_LIST.ShowDialog()

            If frm_SEL_LIST.DialogResult = DialogResult.OK Then
                Dim sel_DTable As DataTable

                sel_DTable = frm_SEL_LIST.sel_DTable

                'Provjera za break operaciju
                If sel_DTable.Rows.Count = 0 Then
                    Dim frmMsg = New frm_Pub_MESSAGEBOX_TIMER(str_AKCIJA_ZAUSTAVLJENA_NIJE_ODABRANA_STAVKA_U_LISTI, Enum_MessageBox.MSG_ERROR)
                    frmMsg.ShowDialog()

                    ' Leaving here skips the code picker and all writes, so an empty selection
                    ' never touches the database.
                    Exit Sub
                End If

                Dim KPD_SIFRA As String = ""
                Dim KPD_SIFRA_NAZIV As String = ""

                Dim frm As frm_Rest_KPD_SIFRARNIK = New frm_Rest_KPD_SIFRARNIK()
                frm.SetData(varPub_KPS_Sifrarnik)
                frm.ShowDialog()

                If frm.DialogResult = DialogResult.OK Then
                    KPD_SIFRA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells.Item("col_00x00x00_SIFRA").Value)
                    KPD_SIFRA_NAZIV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells.Item("col_00x00x00_NAZIV").Value)

                    Dim Art_obj As cls_osn_ARTIKAL_Item = New cls_osn_ARTIKAL_Item()
                    Dim err_int As Integer

                    'Unos KPD sifre za sve artikle iz liste
                    For i = 0 To sel_DTable.Rows.Count - 1
                        Art_obj.ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(sel_DTable.Rows(i).Item("ar_id_pk"))
                        Art_obj.sifra_KPD = KPD_SIFRA
                        err_int = var_DatabaseObject.DBase_Update_ARTIKLI_KPD_Sifra(Art_obj)
                    Next


                    'Refresh GridLISTA
                    Call Me.REFRESH_ALL_FROM_DATABASE()

                    Me.Refresh()
                    System.Windows.Forms.Application.DoEvents()

                    Dim frmBOX As frm_Pub_MESSAGEBOX
                    frmBOX = New frm_Pub_MESSAGEBOX(frm_Artikli_KPD_Sifre_MsgBox_POSTUPAK_UNOSA_KPD_VISE_ARTIKALA_USPJESNO_ZAVRSEN, Enum_MessageBox.MSG_INFO)
                    frmBOX.ShowDialog()

                End If
            End If
        Catch ex As Exception
            Dim FRM_obj As frm_Pub_MESSAGEBOX
            FRM_obj = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            FRM_obj.ShowDialog()

            Call mod_log_ErrorFileWrite("5467899017" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user choose an output, repaints the form so the chooser is gone from the screen,
    ''' then runs the matching option. Indexes 1 to 5 map to POS print, A4 print, PDF, Excel and
    ''' e-mail. Any other value does nothing.
    ''' </summary>
    Sub StartOption_TISAK()
        Try
            'Pozovi Print Select MODUL

            Dim frmPS As New frm_Pub_PRINT_SELECT()
            frmPS.ShowDialog()

            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            'Ovisno o odabiru pozovi određeni ispis
            Select Case frmPS.v_Selected_Index
                Case 1
                    Call StartOption_PRINT_POS()
                Case 2
                    Call StartOption_PRINT_A4()
                Case 3
                    Call StartOption_CREATE_PDF()
                Case 4
                    Call StartOption_CREATE_EXCEL()
                Case 5
                    Call StartOption_EMAIL_SEND()
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5467899018" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Prints CurObj as it stands after the last reload, with the KPD article print index that
    ''' every output option here uses.
    ''' </summary>
    Sub StartOption_PRINT_POS()
        Try
            Dim frm As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
            frm.SetPrintObjectAndIndex(CurObj, Enum_PrintIndex.PRINT_REST_KPD_SIFRARNIK_ARTIKLI)
            frm.ShowDialog()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5467899019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_PRINT_A4()
        Try
            Dim frm As New frm_Pub_PRINT_A4()
            frm.StartPrint_A4_SetData(CurObj, Enum_PrintIndex.PRINT_REST_KPD_SIFRARNIK_ARTIKLI)
            frm.ShowDialog()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5467899020" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The title joins the trimmed v_PoslProstor and v_NapUredaj with an underscore, then a space
    ''' and the report title. Example: " A1 " and "3" give "A1_3" followed by the title. The same
    ''' title is built for Excel and e-mail.
    ''' </summary>
    Sub StartOption_CREATE_PDF()
        Try
            Dim REPORT_TITLE As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim() & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim() & " " & str_Report_Title_KPD_SIFRARNIK_ARTIKALA

            Call mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_REST_KPD_SIFRARNIK_ARTIKLI, REPORT_TITLE, CurObj)
        Catch ex As Exception
            Dim FRM_obj As frm_Pub_MESSAGEBOX
            FRM_obj = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            FRM_obj.ShowDialog()

            Call mod_log_ErrorFileWrite("5467899021" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the PDF and e-mail options, the grid itself is passed along with CurObj.
    ''' </summary>
    Sub StartOption_CREATE_EXCEL()
        Try
            Dim REPORT_TITLE As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim() & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim() & " " & str_Report_Title_KPD_SIFRARNIK_ARTIKALA

            Call mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_REST_KPD_SIFRARNIK_ARTIKLI, REPORT_TITLE, CurObj, UltraGrid_Main)

        Catch ex As Exception
            Dim FRM_obj As frm_Pub_MESSAGEBOX
            FRM_obj = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            FRM_obj.ShowDialog()

            Call mod_log_ErrorFileWrite("5467899022" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sends CurObj under the same title format as the PDF. Failures are shown to the user and
    ''' logged.
    ''' </summary>
    Sub StartOption_EMAIL_SEND()
        Try
            Dim REPORT_TITLE As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim() & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim() & " " & str_Report_Title_KPD_SIFRARNIK_ARTIKALA

            Call mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_REST_KPD_SIFRARNIK_ARTIKLI, REPORT_TITLE, CurObj)

        Catch ex As Exception
            Dim FRM_obj As frm_Pub_MESSAGEBOX
            FRM_obj = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            FRM_obj.ShowDialog()

            Call mod_log_ErrorFileWrite("5467899023" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
