''' <summary>
''' Shows the e-invoice settings as rows of a grid, lets the user change them one at a time and
''' saves them when the form closes. The constructor styles the controls, sets the label texts and
''' creates an empty settings table; the grid stays empty until a caller runs DisplayCurrentConfig,
''' which adds five rows from the global configuration and binds them. Enter or the change button
''' edits the active row, either through a selection list for the business process or through the
''' shared row editor, and sets Flag_Is_Changed. On closing, a set flag makes SaveNewConfigParams
''' read every value back from the grid by its numeric ID, replace the global configuration and
''' serialize it to a file in the application directory.
''' </summary>
Public Class frm_Service_Pod_ExtSus_ERACUN_POSTAVKE_2

    Private CurrentObj As cls_settings_ext_sust_eracun_postavke
    ''' <summary>
    ''' Each row holds ID, type number, name, description and value in that order, matching the
    ''' order of the arguments passed to Rows.Add in FillSettingsValues.
    ''' </summary>
    Private Settings_DTable As System.Data.DataTable
    Private Settings_DView As System.Data.DataView
    ''' <summary>
    ''' Set only after an edit is confirmed and checked only when the form closes; nothing in this
    ''' form sets it back to False.
    ''' </summary>
    Private Flag_Is_Changed As Boolean = False

#Region " FORM LANGUAGE "
    ''' <summary>
    ''' These texts are copied to the controls by SetAllStaticStrings during construction, so
    ''' changing them afterwards needs another call to that method.
    ''' </summary>
    Public frm_PostERacuna_Lbl_Main As String = "POSTAVKE ERAČUNA"
    Public frm_PostERacuna_Foptions As String = "ENTER - Izmjeni postavku    ESC - Izlaz"

    'Podaci
    Public frm_PostRada_Eracun_lbl_stat_OPIS_STAVKE_U_XML_main As String = "OPIS STAVKE"
    Public frm_PostRada_Eracun_lbl_stat_OPIS_STAVKE_U_XML_desc As String = "Da li se prilikom slanja ERačuna u XML datoteci za stavke računa upisuje opis artikla."

    Public frm_PostRada_Eracun_lbl_stat_PRIKAZ_OPCIJA_main As String = "DODATNE OPCIJE ZA ERAČUN"
    Public frm_PostRada_Eracun_lbl_stat_PRIKAZ_OPCIJA_desc As String = "Da li se prilikom slanja ERačuna korisniku prikazuju dodatne opcije za slanje ERačuna. To uključuje definiranje slijedećih parametara: poslovni proces, broj narudžbenice, poslovna jedinica kupca, nadnevci isporuke i dospijeća te odabir prateće dokumentacije vezane za ERačun."

    Public frm_PostRada_Eracun_lbl_stat_POSLOVNI_PROCES_DEFAULT_main As String = "POSLOVNI PROCES DEFAULT"
    Public frm_PostRada_Eracun_lbl_stat_POSLOVNI_PROCES_DEFAULT_desc As String = "Defaultna oznaka poslovnog procesa koja se koristi prilikom izdavanja ERačuna. Dozvoljene su opcije od 1-9 koje se odnose na poslovne procese P1-P9."

    Public frm_PostRada_Eracun_lbl_stat_DATUM_DOSPJECA_BROJ_DANA_main As String = "BROJ DANA DATUMA DOSPIJEĆA"
    Public frm_PostRada_Eracun_lbl_stat_DATUM_DOSPJECA_BROJ_DANA_desc As String = "Defaultni broj dana za datum dospijeća od datuma računa koji se korisniku prikazuje prilikom izdavanja ERačuna."

    Public frm_PostRada_Eracun_lbl_stat_DATUM_ISPORUKE_BROJ_DANA_main As String = "BROJ DANA DATUMA ISPORUKE"
    Public frm_PostRada_Eracun_lbl_stat_DATUM_ISPORUKE_BROJ_DANA_desc As String = "Defaultni broj dana za datum isporuke od datuma računa koji se korisniku prikazuje prilikom izdavanja ERačuna."

#End Region

#Region "Init, load, close "

    ''' <summary>
    ''' InitializeComponent must run first because Display_GUI and SetAllStaticStrings touch its
    ''' controls. An exception skips all remaining steps, so Settings_DTable can stay Nothing, and a
    ''' later DisplayCurrentConfig then fails and is only logged.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        Try
            InitializeComponent()
            Display_GUI()
            ' Add any initialization after the InitializeComponent() call.
            SetAllStaticStrings()

            ' The columns of this table must match the five values added per row in
            ' FillSettingsValues, and the grid layout refers to them by name.
            Settings_DTable = mod_SETTINGS.mod_settings_Get_Settings_DTable_Empty()

        Catch ex As Exception
            'Log error
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("24309000" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Saving depends only on the flag, not on DialogResult, so closing with Escape or the cancel
    ''' button still writes edits that were already confirmed.
    ''' </summary>
    Private Sub frm_Service_Podesavanje_OsnovnePostavke_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            If Flag_Is_Changed Then
                SaveNewConfigParams()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("24309001" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub frm_Service_Podesavanje_OsnovnePostavke_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try
            ' Setting DialogResult closes a form shown with ShowDialog, which raises FormClosing
            ' and with it the save check.
            If e.KeyCode = Windows.Forms.Keys.Escape Then
                DialogResult = DialogResult.Cancel
            ElseIf e.KeyCode = Windows.Forms.Keys.Enter Then
                StartOption_IZMJENA_ODABRANE_STAVKE()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("24309003" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region "StartOption "

    Public Sub SetAllStaticStrings()

        Try
            'Sve statičke labele
            Me.Text = Me.frm_PostERacuna_Lbl_Main
            Me.lbl_main.Text = Me.frm_PostERacuna_Lbl_Main
            Me.lbl_F_options.Text = Me.frm_PostERacuna_Foptions

            Me.UltraButton_Izmjena.Text = str_Btn_IZMJENA


        Catch ex As Exception
            'Log error
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("24309004" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Rows are appended without clearing the table, so a second call leaves every setting ID in
    ''' the grid twice.
    ''' </summary>
    Public Sub DisplayCurrentConfig()

        Try
            'Refesh all data
            'Ucitaj trenutni config u objekt
            FillSettingsValues(mod_CONFIGURATION.varConfig_EXT_SUSTAVI_ERACUN_POSTAVKE)

            ' DefaultView is a view over the same table, so edits committed through the grid
            ' change the table rows themselves.
            Settings_DView = Settings_DTable.DefaultView
            Me.UltraGrid_Main.DataSource = Settings_DView

        Catch ex As Exception
            'Log error
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("24309005" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The IDs 456001, 456003, 456601, 456202 and 456203 are the keys that GetNewConfigParams and
    ''' StartOption_IZMJENA_ODABRANE_STAVKE use to find rows, so they must stay identical in all
    ''' three places. The type number follows the kind of value: 4 on both boolean rows, 1 on the
    ''' process row, 2 on both day-count rows. If inObj is Nothing the first Add throws and no row
    ''' is added.
    ''' </summary>
    Public Sub FillSettingsValues(inObj As cls_settings_ext_sust_eracun_postavke)

        Try
            'Punjenje settings obekta s vrijednostima iz forme ili configa
            'Popuni grid s vrijednostima
            Settings_DTable.Rows.Add(456001, 4, frm_PostRada_Eracun_lbl_stat_OPIS_STAVKE_U_XML_main, frm_PostRada_Eracun_lbl_stat_OPIS_STAVKE_U_XML_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_ERacun_OPIS_STAVKE_U_XML))
            Settings_DTable.Rows.Add(456003, 4, frm_PostRada_Eracun_lbl_stat_PRIKAZ_OPCIJA_main, frm_PostRada_Eracun_lbl_stat_PRIKAZ_OPCIJA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_ERacun_PRIKAZ_OPCIJA))

            ' The process value goes into the grid unconverted and is read back as text.
            Settings_DTable.Rows.Add(456601, 1, frm_PostRada_Eracun_lbl_stat_POSLOVNI_PROCES_DEFAULT_main, frm_PostRada_Eracun_lbl_stat_POSLOVNI_PROCES_DEFAULT_desc, inObj.var_CONFIG_ERacun_POSLOVNI_PROCES_DEFAULT)

            Settings_DTable.Rows.Add(456202, 2, frm_PostRada_Eracun_lbl_stat_DATUM_DOSPJECA_BROJ_DANA_main, frm_PostRada_Eracun_lbl_stat_DATUM_DOSPJECA_BROJ_DANA_desc, inObj.var_CONFIG_ERacun_DATUM_DOSPJECA_BROJ_DANA)
            Settings_DTable.Rows.Add(456203, 2, frm_PostRada_Eracun_lbl_stat_DATUM_ISPORUKE_BROJ_DANA_main, frm_PostRada_Eracun_lbl_stat_DATUM_ISPORUKE_BROJ_DANA_desc, inObj.var_CONFIG_ERacun_DATUM_ISPORUKE_BROJ_DANA)

        Catch ex As Exception
            'Log error
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("24309006" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a new object only from the current grid cells, so it reflects every edit committed
    ''' with UpdateData.
    ''' </summary>
    Public Function GetNewConfigParams() As cls_settings_ext_sust_eracun_postavke

        Dim NewObj As New cls_settings_ext_sust_eracun_postavke

        Try

            NewObj.var_CONFIG_ERacun_OPIS_STAVKE_U_XML = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(Me.UltraGrid_Main, 456001)
            NewObj.var_CONFIG_ERacun_PRIKAZ_OPCIJA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(Me.UltraGrid_Main, 456003)
            NewObj.var_CONFIG_ERacun_POSLOVNI_PROCES_DEFAULT = mod_SETTINGS.mod_settings_Get_GridValue_TEXT_By_ID(Me.UltraGrid_Main, 456601)
            NewObj.var_CONFIG_ERacun_DATUM_DOSPJECA_BROJ_DANA = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(Me.UltraGrid_Main, 456202)
            NewObj.var_CONFIG_ERacun_DATUM_ISPORUKE_BROJ_DANA = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(Me.UltraGrid_Main, 456203)

            Return NewObj

        Catch ex As Exception
            'Log error
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("24309007" & vbNewLine & ex.ToString)
            ' The object is returned even after a failure, so fields after the failing one keep
            ' their defaults; if reading ID 456202 fails, the two booleans and the process are
            ' filled but both day counts are not, and SaveNewConfigParams still saves that object.
            Return NewObj
        End Try

    End Function

    ''' <summary>
    ''' The global configuration is replaced before the file is written, so if serialization fails
    ''' the new values still apply in memory for this session but are not on disk.
    ''' </summary>
    Public Sub SaveNewConfigParams()

        Try

            Dim newConfig As cls_settings_ext_sust_eracun_postavke = GetNewConfigParams()

            'Postavi novi config u rad
            mod_CONFIGURATION.varConfig_EXT_SUSTAVI_ERACUN_POSTAVKE = newConfig

            'Upisi vrijednati u objekt
            CurrentObj = mod_CONFIGURATION.varConfig_EXT_SUSTAVI_ERACUN_POSTAVKE

            'Snimi konfiguraciju u datoteku
            mod_FILESYSTEM.modFile_SaveObject_Serialized(mod_CONFIGURATION.varConfig_EXT_SUSTAVI_ERACUN_POSTAVKE, app_directory & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_ERacun_Postavke)

        Catch ex As Exception
            'Log error
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("24309008" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Row 456601 uses a list of allowed business processes instead of free input; every other row
    ''' goes through the shared row editor.
    ''' </summary>
    Public Sub StartOption_IZMJENA_ODABRANE_STAVKE()
        Try

            If Me.UltraGrid_Main.ActiveRow Is Nothing Then
                Exit Sub
            End If

            ' The cell value is read as text and converted implicitly to Integer; a non-numeric
            ' value throws and is logged by the outer handler.
            Dim ID As Integer = mod_convert_data_DB_To_APP_Get_TEXT(Me.UltraGrid_Main.ActiveRow.Cells("Settings_ID").Value)
            If ID = 456601 Then
                'Default Poslovni proces za eraCun

                ''Prikazi pod forme poslovnih proces za eRacun
                Dim selData As DataTable = mod_datatables_get_ERACUN_POSLOVNI_PROCESI()
                ' Using disposes the selection form after the dialog closes, whatever the user
                ' chose.
                Using frm As New frm_Pub_LIST_SELECT_MEDIUM

                    'Podesi formu
                    frm.enum_FormSelectMedData = Enum_SelectListMedium.POSLOVNI_PROCESI
                    'Postavi data
                    frm.SetData(selData.DefaultView)

                    frm.ShowDialog()

                    ' Cancelling the list leaves the cell, the global configuration and the flag
                    ' unchanged.
                    If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                        'Popunjavam postavke ID
                        Me.UltraGrid_Main.ActiveRow.Cells("Settings_Value").Value = mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells("Oznaka").Value)

                        ' The global configuration gets the new code at once, before the form
                        ' closes; the save on closing then overwrites it again with the value read
                        ' from the grid.
                        mod_CONFIGURATION.varConfig_EXT_SUSTAVI_ERACUN_POSTAVKE.var_CONFIG_ERacun_POSLOVNI_PROCES_DEFAULT = mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells("Oznaka").Value)

                        Flag_Is_Changed = True

                        ' UpdateData commits the changed cell into the bound table so
                        ' GetNewConfigParams sees it.
                        Me.UltraGrid_Main.UpdateData()

                    End If
                End Using

            Else

                ' Only a True result counts as a change; on False the flag keeps its previous
                ' value.
                If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(Me.UltraGrid_Main.ActiveRow) Then

                    Flag_Is_Changed = True

                    'Updejt grida za promjene
                    Me.UltraGrid_Main.UpdateData()
                End If

            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2434234014" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Format Layout of GUI "

    ''' <summary>
    ''' The layout depends on the program type: a PC build hides all buttons, shows the key-hint
    ''' label and lets the grid fill the form, while any other type shows the buttons and hides the
    ''' label.
    ''' </summary>
    Private Sub Display_GUI()

        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Izmjena)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                'Refresh + snimi - nevidljiv
                Me.UltraButton_Izmjena.Visible = False
                'Otkazi - nevidljiv
                Me.UltraButton_Cancel.Visible = False
                'Status i datum
                Me.lbl_F_options.Visible = True

                'Btn Navigacije nevidljiv 
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                ' With every button hidden the grid takes the whole client area of the form.
                Me.UltraGrid_Main.Dock = DockStyle.Fill

            Else

                'Refresh + snimi - vidljiv
                Me.UltraButton_Izmjena.Visible = True
                'Otkazi - vidljiv
                Me.UltraButton_Cancel.Visible = True
                'Btn Navigacije vidljiv 
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True
                'Status i datum
                Me.lbl_F_options.Visible = False

            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("24309010" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region "UI button control events "

    ''' <summary>
    ''' One handler serves all four navigation buttons; the helper receives the button's Name, so
    ''' renaming a button changes what it is given.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_up.Click, UltraButton_down.Click

        Try
            ' The sender is converted implicitly from Object, which only works while this handler
            ' is attached to UltraButton controls.
            Dim ULTBTN As Infragistics.Win.Misc.UltraButton = sender
            mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, ULTBTN.Name)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("24309012" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub UltraButton_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Cancel.Click

        Try
            ' Like Escape, this closes the dialog but does not cancel a save of edits already
            ' confirmed.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("24309013" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub UltraButton_Izmjena_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Izmjena.Click
        Try

            ' Same edit path as the Enter key, for layouts where the buttons are visible.
            StartOption_IZMJENA_ODABRANE_STAVKE()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("24309014" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Ultra grid events  "

    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate

        Try
            ' Keeps the selection highlight on the active row, which is the row the edit actions
            ' work on.
            Me.UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("24309015" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' All columns are hidden and made non-editable first; only Name, Description and Value are
    ''' configured again afterwards, so Settings_ID and Settings_Type_ID get no further setup.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try
            ''Sva polja nevidljiva
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)
            ''Headers visible
            Me.UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True

            Me.UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
            'Wrap Cell Text
            Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            ' Rows grow with their text up to six lines, which long descriptions such as the one
            ' for the additional options need.
            Me.UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 6

            ' This row-wide size is the default; the per-column settings below override it with 11
            ' for the name, 8 for the description and 14 for the value.
            Me.UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 14.0

            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            'Settings_ID
            'Settings_Type_ID
            'Settings_Name
            'Settings_Description
            'Settings_Value

            'Column Settings_Name
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Settings_Name", str_GridHeader_NAZIV_POSTAVKE, "", 170, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)

            'Column Settings_Description
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Settings_Description", str_GridHeader_OPIS, "", 230, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)

            'Column Settings_Value
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Settings_Value", mod_LANGUAGE.str_GridHeader_VRIJEDNOST, "", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)


            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.SizeInPoints = 11
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.SizeInPoints = 8
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.SizeInPoints = 14
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            ' Vertical centring applies to every cell, so short values stay centred in rows
            ' heightened by wrapped descriptions.
            Me.UltraGrid_Main.DisplayLayout.Override.CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("24309016" & vbNewLine & ex.ToString)
        End Try

    End Sub


#End Region

End Class
