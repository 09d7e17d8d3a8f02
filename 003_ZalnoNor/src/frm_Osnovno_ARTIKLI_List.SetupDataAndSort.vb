' A form that lists articles in a grid and shows details for the selected article. The constructor
' sets the barcode symbology, border style, localized captions and search panel visibility from
' configuration. SetData binds a list object's DataView to the grid. It then applies the sort and
' display mode, derives the filter description, reruns the search and updates the labels and
' caption. Apply_GridListSort reads Var_CurrentList_Obj, so SetData must run before it. Function
' keys dispatch to StartOption routines, and every handler logs exceptions under its own numeric
' code instead of rethrowing.
Partial Public Class frm_Osnovno_ARTIKLI_List
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Bound in SetData to the list object's DataView; its row count feeds the caption.
    ''' </summary>
    Protected WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid

    Dim CurSelArticle As New cls_osn_ARTIKAL_Item

#Region " VARIABLES "

    'PICTURE CONTROL PATHS
    Dim var_PNG_path As String = "C:\"
    Dim var_JPG_path As String = "C:\"

    Dim var_ListView_Index As Int32 = 0

#End Region

#Region " FORM LISTENERS "

    Public Sub New()

        ' The whole constructor shares one Try, so an exception at any step skips every later
        ' step, leaving the border, captions and search panel at their designer values, and only
        ' logs it.
        Try

            ' This call is required by the Windows Form Designer.
            InitializeComponent()


            ' Cleared here; SetData later fills it with the list's current search text.
            lbl_search.Text = ""

            'DISPLAY GUI RELATED STUFF
            Display_GUI()

            'RESET CURRENTLY SELECTED ARTICLE
            ResetCurrentSelectedArticle()

            'SET BARCODE TYPE
            Select Case varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_BARCODE_TYPE
                ' Configured values 1 to 3 pick the symbology; any other value matches no Case and
                ' keeps whatever symbology the designer set.
                Case 1 'QRCODE
                    Barcode_Artikal.Symbology = TechnoRiver.BarcodeDeveloper.BarcodeControl.BarcodeSymbology.QRCode

                Case 2 'CODE128
                    Barcode_Artikal.Symbology = TechnoRiver.BarcodeDeveloper.BarcodeControl.BarcodeSymbology.Code128

                Case 3 'EAN13
                    Barcode_Artikal.Symbology = TechnoRiver.BarcodeDeveloper.BarcodeControl.BarcodeSymbology.EAN13
            End Select

            'SET TOOLBAR
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                ' With the toolbar option on, the form keeps a fixed single border with a title
                ' bar; otherwise it is borderless.
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

            ' SetAllStaticStrings catches its own exceptions, so a failure there is logged under
            ' its own code and the constructor goes on to the search panel step.
            SetAllStaticStrings()


            'show advanced search only when enabled
            If varConfig_ADVANCED_SEARCH Then

            Else
                ' The If branch is empty, so the panel is only ever hidden here, never shown.
                panel_search.Visible = False
            End If


        Catch EX As Exception
            mod_log_ErrorFileWrite("4340210000" & vbNewLine & EX.ToString)

        End Try

    End Sub

    Private Sub frm_Osnovno_ListBig_Artikli_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Runs on Load, after the constructor has already reset the current selected article.
            RedisplayCurrentSelectedArticles()


        Catch EX As Exception
            mod_log_ErrorFileWrite("4340210001" & vbNewLine & EX.ToString)

        End Try
    End Sub

    Private Sub frm_Osnovno_ListBig_Artikli_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try


            ' Each listed key starts one option. F10 opens the calculator modally and blocks until
            ' it closes, and keys not listed do nothing.
            Select Case e.KeyCode

                Case Windows.Forms.Keys.F1

                    StartOption_PRIKAZ()

                Case Windows.Forms.Keys.F2

                    StartOption_LISTA_ARTIKALA_REDOSLJED()

                Case Windows.Forms.Keys.F4

                    StartOption_LISTA_ARTIKALA_NORMATIV()

                Case Windows.Forms.Keys.F5

                    StartOption_LISTA_ARTIKALA_UPIS_ARTIKLA()

                Case Windows.Forms.Keys.F6

                    StartOption_LISTA_ARTIKALA_IZMJENA_PODATAKA()

                Case Windows.Forms.Keys.F7

                    StartOption_LISTA_ARTIKALA_TISAK()

                Case Windows.Forms.Keys.F8

                    StartOption_LISTA_ARTIKALA_BRISI()

                Case Windows.Forms.Keys.F3

                    StartOption_LISTA_ARTIKALA_AUTO_PDV()

                Case Windows.Forms.Keys.F9

                    StartOption_LISTA_ARTIKALA_AUTO_PNP()

                Case Windows.Forms.Keys.F11

                    StartOption_PONISTI_PRETRAGU()

                Case Windows.Forms.Keys.Enter
                    StartOption_LISTA_ARTIKALA_PREGLED_PODATAKA()

                Case Windows.Forms.Keys.Escape

                    ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                    ' OK to the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case Windows.Forms.Keys.F10

                    memFrm_Calculator.ShowDialog()

                Case Windows.Forms.Keys.F12

                    StartOption_FILTER()

            End Select

        Catch EX As Exception
            mod_log_ErrorFileWrite("4340210002" & vbNewLine & EX.ToString)

        End Try
    End Sub

    Private Sub frm_Osnovno_ListBig_Artikli_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Try

            If Char.IsLetter(e.KeyChar) Or Char.IsNumber(e.KeyChar) Then

            End If


        Catch EX As Exception
            mod_log_ErrorFileWrite("4340210003" & vbNewLine & EX.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' The order matters: the DataSource is set first so sort and display apply to the bound view,
    ''' and the caption's row count is read only after the search refresh.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_osn_ARTIKAL_List)

        Try

            'define current list object
            Var_CurrentList_Obj = InObj

            'define datasource to grid
            Me.UltraGrid_Main.DataSource = Var_CurrentList_Obj.Lista_DView

            'sort list
            Apply_GridListSort()

            'set grid representation mode
            Apply_Prikaz()

            'set filter text for all simple filters
            Select Case Var_CurrentList_Obj.Filter_Main_Index

                ' Filter index 0 is all, 1 active and 2 inactive; any other value, for example 5,
                ' gets the "all" description, though only the text is set here and the view itself
                ' is not changed.
                Case 0
                    'all
                    Var_CurrentList_Obj.Filter_Main_Description = str_frmARTIKLIlist_FilterOption_SVI

                Case 1
                    'active
                    Var_CurrentList_Obj.Filter_Main_Description = str_frmARTIKLIlist_FilterOption_AKTIVNI

                Case 2
                    'inactive
                    Var_CurrentList_Obj.Filter_Main_Description = str_frmARTIKLIlist_FilterOption_NEAKTIVNI

                Case Else
                    'default - like all
                    Var_CurrentList_Obj.Filter_Main_Description = str_frmARTIKLIlist_FilterOption_SVI

            End Select


            'DISPLAY SEARCH TEXT
            lbl_search.Text = Var_CurrentList_Obj.Filter_Search_Text

            'refresh search
            Grid_START_SEARCH_MAIN(Var_CurrentList_Obj.Filter_Search_Text)


            'set filter messages
            lbl_filter.Text = str_PT_FILTER & " " & Var_CurrentList_Obj.Filter_Main_Description

            'change grid caption
            Me.UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_ARTIKLI & " " & CStr(Me.UltraGrid_Main.Rows.Count)

            ' Apply_GridListSort already recoloured the grid, so SetData colours it again after
            ' the search and caption updates.
            RedisplayGridForeColor()

        Catch Ex As Exception

            ' The exception text is turned into a user message and shown modally, so SetData does
            ' not return until the dialog is closed; then it is logged.
            Dim ErrMsgStr As String = mod_public_Get_DBase_ErrorMessage(Ex.ToString)

            Dim dlg_MsgBox As New frm_Pub_MESSAGEBOX(ErrMsgStr, Enum_MessageBox.MSG_ERROR)
            dlg_MsgBox.ShowDialog()

            mod_log_ErrorFileWrite("4340210004" & vbNewLine & Ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' The assignments run in order inside one Try, so a missing string stops all later labels and
    ''' buttons from being set.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        Try

            'form caption
            Me.Text = str_frmARTIKLIlist_MainString_LISTA_ARTIKALA

            lbl_main.Text = str_frmARTIKLIlist_MainString_LISTA_ARTIKALA
            GroupBox_DetaljiArtikla.Text = str_frmARTIKLIlist_GboxDetalji

            lbl_stat1.Text = str_PT_SIFRA
            lbl_stat2.Text = str_PT_JMJ
            lbl_stat3.Text = str_PT_NAZIV_ARTIKLA
            lbl_stat4.Text = str_PT_PROD_CIJENA
            lbl_stat5.Text = str_PT_POP_CIJENA

            lbl_stat6.Text = str_PT_PNP
            lbl_stat7.Text = str_PT_PDV
            lbl_stat8.Text = str_PT_LOK_ISPOR
            lbl_stat9.Text = str_PT_VRSTA_PICA
            lbl_stat10.Text = str_PT_GRUPA
            lbl_stat11.Text = str_PT_VRSTA_ARTIKLA
            lbl_stat14.Text = mod_LANGUAGE_NEW.str_PT_TIP
            lbl_stat15.Text = str_PT_ARTIKAL_AKTIVAN
            lbl_stat16.Text = str_PT_OPIS_ARTIKLA
            lbl_stat18.Text = str_PT_INDEX_BOJE
            lbl_stat19.Text = str_PT_INDEX_VELICINE


            lbl_stat20.Text = str_PT_PRETRAGA


            Me.UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            Me.UltraButton_Filter.Text = str_Btn_FILTER
            Me.UltraButton_Upis.Text = str_Btn_UNOS
            Me.UltraButton_Prikaz.Text = str_Btn_PRIKAZ
            Me.UltraButton_Izmjena.Text = str_Btn_IZMJENA
            Me.UltraButton_Brisi.Text = str_Btn_BRISI
            Me.UltraButton_AutoChange_PDV.Text = str_Btn_AUTO_IZMJENA_PDV_GRUPE
            Me.UltraButton_AutoChange_PNP.Text = str_Btn_AUTO_IZMJENA_PNP_GRUPE
            Me.UltraButton_Normativ.Text = str_Btn_NORMATIV
            Me.UltraButton_Tisak.Text = str_Btn_ISPIS
            Me.UltraButton_PregledPodataka.Text = str_Btn_DETALJNI_PRIKAZ

            Me.lab_F_options_1.Text = str_frmARTIKLIlist_Foption1_LISTA_ARTIKALA
            Me.lab_F_options_2.Text = str_frmARTIKLIlist_Foption2_LISTA_ARTIKALA
            Me.lab_F_options_3.Text = str_frmARTIKLIlist_Foption3_LISTA_ARTIKALA


        Catch Ex As Exception
            mod_log_ErrorFileWrite("4340210005" & vbNewLine & Ex.ToString)

        End Try


    End Sub

#End Region

    ''' <summary>
    ''' Builds a two-column table of the seven sort choices. SortIndex 1 to 7 matches the Cases in
    ''' Apply_GridListSort, so choosing index 2 leads to a sort on "ar_naziv".
    ''' </summary>
    Public Function CreateSortByList() As DataTable

        Dim Lista_Redoslijed As New DataTable

        'define schema
        Lista_Redoslijed.Columns.Add("SortIndex", System.Type.GetType("System.Int32"))
        Lista_Redoslijed.Columns.Add("SortByName", System.Type.GetType("System.String"))

        'get data
        Lista_Redoslijed.Rows.Add(1, str_SortBy_SIFRA)
        Lista_Redoslijed.Rows.Add(2, str_SortBy_NAZIV)
        Lista_Redoslijed.Rows.Add(3, str_SortBy_CIJENA)
        Lista_Redoslijed.Rows.Add(4, str_SortBy_KATEGORIJA)
        Lista_Redoslijed.Rows.Add(5, str_SortBy_GRUPA)
        Lista_Redoslijed.Rows.Add(6, mod_LANGUAGE_NEW.str_SortBy_TIP)

        Lista_Redoslijed.Rows.Add(7, str_SortBy_NORMATIV)

        Return Lista_Redoslijed

    End Function

    Public Sub Apply_GridListSort()

        Try

            ' Each index sets the view's Sort to one column name, which DataView sorts ascending,
            ' and writes the same description to the list object and the label. An index outside 1
            ' to 7, including 0, matches no Case and keeps the previous sort and text.
            Select Case Var_CurrentList_Obj.SortBy_Index

                Case 1
                    Var_CurrentList_Obj.Lista_DView.Sort = "ar_sifra"
                    Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_SIFRA
                    lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_SIFRA

                Case 2
                    Var_CurrentList_Obj.Lista_DView.Sort = "ar_naziv"
                    Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NAZIV
                    lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_NAZIV

                Case 3
                    Var_CurrentList_Obj.Lista_DView.Sort = "ar_cijena"
                    Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_CIJENA
                    lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_CIJENA


                Case 4
                    Var_CurrentList_Obj.Lista_DView.Sort = "syak_name"
                    Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KATEGORIJA
                    lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_KATEGORIJA

                Case 5
                    ' Rows are ordered by the group key value, not by the group's displayed name.
                    Var_CurrentList_Obj.Lista_DView.Sort = "ar_grupa_fk"
                    Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_GRUPA
                    lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_GRUPA

                Case 6
                    Var_CurrentList_Obj.Lista_DView.Sort = "ar_type_string"
                    Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & mod_LANGUAGE_NEW.str_SortBy_TIP
                    lbl_sortBy.Text = str_REDOSLIJED & " " & mod_LANGUAGE_NEW.str_SortBy_TIP


                Case 7
                    ' DataView.Sort throws when the named column is absent from the table, which
                    ' lands in the Catch below and shows an error dialog.
                    Var_CurrentList_Obj.Lista_DView.Sort = "NormativItems"
                    Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NORMATIV
                    lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_NORMATIV

            End Select

            ' Row order has just changed, so the fore colours are reapplied to the re-sorted rows.
            RedisplayGridForeColor()

        Catch Ex As Exception

            Dim ErrMsgStr As String = mod_public_Get_DBase_ErrorMessage(Ex.ToString)

            Dim dlg_MsgBox As New frm_Pub_MESSAGEBOX(ErrMsgStr, Enum_MessageBox.MSG_ERROR)
            dlg_MsgBox.ShowDialog()

            mod_log_ErrorFileWrite("4340210006" & vbNewLine & Ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Returns a table with only the id and name columns and no rows, for the caller to fill.
    ''' </summary>
    Private Function CreateEmptyTouchGroups_DTable() As DataTable

        'define new tmp grouping dtable
        Dim DTable As New DataTable

        'define schema
        DTable.Columns.Add("gt_id_pk", System.Type.GetType("System.Int32"))
        DTable.Columns.Add("gt_name", System.Type.GetType("System.String"))

        Return DTable

    End Function

End Class
