' Lets the user view and change the settings that control how order printouts look, shown as rows
' of a grid. The constructor styles the controls and creates an empty settings table.
' DisplayCurrentConfig then copies the shared varConfig_IZGLED_NARUDZBE object into that table,
' one row per setting keyed by a numeric ID, and binds the table to UltraGrid_Main. The Enter key
' or the edit button opens a shared row-editing helper, and an accepted change raises
' Flag_Is_Changed. When the form closes with that flag set, GetNewConfigParams reads every value
' back from the grid by the same IDs, and SaveNewConfigParams replaces the shared object and
' serializes it to a file in the application directory.
Imports Infragistics.Win.UltraWinToolTip
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml.Serialization
Imports Infragistics.Win
Public Class frm_Service_Pod_Izgled_NARUDZBA

    ''' <summary>
    ''' Holds one row per setting: ID, value type, name text, description text and value. It is
    ''' created empty in the constructor and filled by FillSettingsValues.
    ''' </summary>
    Dim Settings_DTable As DataTable
    ''' <summary>
    ''' The table's DefaultView is what the grid is bound to, so edits committed in the grid land in
    ''' Settings_DTable's rows.
    ''' </summary>
    Dim Settings_DView As DataView
    ''' <summary>
    ''' Set only when the edit helper reports a changed row, and never reset to False, so a single
    ''' accepted edit is enough for FormClosing to write the settings file.
    ''' </summary>
    Dim Flag_Is_Changed As Boolean = False

    ''' <summary>
    ''' Display_GUI works only on controls, so it can run before the table exists. The grid is not
    ''' filled here; a caller has to invoke DisplayCurrentConfig after construction. Any exception
    ''' is logged and construction still completes, so Settings_DTable can be left Nothing if the
    ''' failure comes before its assignment.
    ''' </summary>
    Public Sub New()
        Try

            ' This call is required by the designer.
            InitializeComponent()

            Display_GUI()

            ' The table's columns are defined by the settings module; each Rows.Add in
            ' FillSettingsValues passes values in that column order.
            Settings_DTable = mod_SETTINGS.mod_settings_Get_Settings_DTable_Empty()

            SetAllStaticStrings()

        Catch ex As Exception
            ' Every handler in this form logs the full exception text after a numeric tag of its
            ' own, and no tag is repeated, so a log entry points back to one method.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The save depends only on the flag, not on the DialogResult the form closes with. Pressing
    ''' Escape or Cancel after an accepted edit therefore still writes the new settings. Exceptions
    ''' are logged and do not stop the form from closing.
    ''' </summary>
    Private Sub frm_Service_Podesavanje_OsnovnePostavke_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Flag_Is_Changed = True Then

                SaveNewConfigParams()

            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The Enter branch does exactly what the edit button does in UltraButton_All_Click, so a
    ''' change to one should be mirrored in the other. Escape sets DialogResult to Cancel, which
    ''' closes a form shown with ShowDialog, and FormClosing then still saves any earlier accepted
    ''' edits.
    ''' </summary>
    Private Sub frm_Service_Podesavanje_IzgledRacuna_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                'Izlaz iz Modula
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.Enter Then
                'Edit
                If UltraGrid_Main.ActiveRow IsNot Nothing Then
                    ' The helper edits the active row and returns True only when it reports a
                    ' change. Only then is the flag raised and the grid committed, so cancelled
                    ' edits leave the flag untouched.
                    If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) = True Then
                        Flag_Is_Changed = True
                        ' UpdateData pushes any pending cell edit from the grid into the bound
                        ' DataView, so GetNewConfigParams later reads the new value and not the
                        ' old one.
                        UltraGrid_Main.UpdateData()
                    End If

                End If
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Captions are copied from global string variables, so the form shows whatever those globals
    ''' hold at that moment; calling this again after they change refreshes the texts.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_Podes_IzgNarudzbe_Caption
            Me.lbl_description.Text = str_Podes_IzgNarudzbe_MainDescription
            lbl_F_options.Text = str_Podes_IzgNarudzbe_Foptions
            Me.UltraButton_Izmjena.Text = str_Btn_IZMJENA
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Must run after the constructor, or the grid has no rows. Each call appends another full set
    ''' of rows, because the table is not cleared here. Assigning the DataSource makes the grid
    ''' raise InitializeLayout, which hides and styles the columns.
    ''' </summary>
    Public Sub DisplayCurrentConfig()
        Try

            FillSettingsValues(varConfig_IZGLED_NARUDZBE)

            Settings_DView = Settings_DTable.DefaultView
            UltraGrid_Main.DataSource = Settings_DView

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Adds 29 rows, one per setting of the given object, in the order the grid will show them,
    ''' which is not ID order (4054 sits between 4204 and 4205). Each call passes ID, value type,
    ''' name text, description text and value. Yes/No settings are converted to their grid form by
    ''' mod_settings_Get_Value_ForGrid_BOOLEAN; Integer and Text settings are stored as they are.
    ''' The ID and type of every row must match the ID and getter used in GetNewConfigParams, or
    ''' that setting will not survive a save.
    ''' </summary>
    Public Sub FillSettingsValues(inObj As cls_settings_print_izgled_narudzbe)
        Try

            ' In these rows every ID from 4001 to 4058 is BooleanYN, every ID from 4200 to 4209 is
            ' Integer, and 4601 is the only Text row; a new setting fits that pattern when its ID
            ' is in the range of its type.
            Settings_DTable.Rows.Add(4001, Enum_ValueTypeEnum.BooleanYN,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_HEADER_NORMAL_main,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_HEADER_NORMAL_desc,
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Print_NARUDZBA_HEADER_NORMAL))

            Settings_DTable.Rows.Add(4002, Enum_ValueTypeEnum.BooleanYN,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_NASLOV_BOLD_main,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_NASLOV_BOLD_desc,
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Print_NARUDZBA_NASLOV_BOLD))

            Settings_DTable.Rows.Add(4003, Enum_ValueTypeEnum.BooleanYN,
                                     str_Podes_IzgledNarudzbe_LblStat_SHOW_BROJ_DNEVNI_main,
                                     str_Podes_IzgledNarudzbe_LblStat_SHOW_BROJ_DNEVNI_desc,
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Print_NARUDZBA_SHOW_BROJ_DNEVNI))
            Settings_DTable.Rows.Add(4004, Enum_ValueTypeEnum.BooleanYN,
                                     str_Podes_IzgledNarudzbe_LblStat_SHOW_BROJ_UKUPNI_main,
                                     str_Podes_IzgledNarudzbe_LblStat_SHOW_BROJ_UKUPNI_desc,
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Print_NARUDZBA_SHOW_BROJ_UKUPNI))

            ' Integer rows pass the raw property value with no conversion, so the grid shows the
            ' stored number itself.
            Settings_DTable.Rows.Add(4203, Enum_ValueTypeEnum.Integer,
                                     str_Podes_IzgledNarudzbe_LblStat_SHOW_LOKACIJA_ISPORUKE_main,
                                     str_Podes_IzgledNarudzbe_LblStat_SHOW_LOKACIJA_ISPORUKE_desc,
                                     inObj.var_CONFIG_Print_NARUDZBA_SHOW_LOKACIJA_ISPORUKE)


            Settings_DTable.Rows.Add(4204, Enum_ValueTypeEnum.Integer,
                                     str_Podes_IzgledNarudzbe_LblStat_SHOW_STOL_main,
                                     str_Podes_IzgledNarudzbe_LblStat_SHOW_STOL_desc,
                                     inObj.var_CONFIG_Print_NARUDZBA_SHOW_STOL)

            ' A Yes/No row placed among the Integer rows; its position in this sequence, not its
            ' ID, decides where it appears in the grid.
            Settings_DTable.Rows.Add(4054, Enum_ValueTypeEnum.BooleanYN,
                                                         str_Podes_IzgledNarudzbe_LblStat_SHOW_CIJENA_main,
                                                         str_Podes_IzgledNarudzbe_LblStat_SHOW_CIJENA_desc,
                                                         mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA))

            Settings_DTable.Rows.Add(4205, Enum_ValueTypeEnum.Integer,
                                     str_Podes_IzgledNarudzbe_LblStat_SHOW_KONOBAR_OZNAKA_main,
                                     str_Podes_IzgledNarudzbe_LblStat_SHOW_KONOBAR_OZNAKA_desc,
                                     inObj.var_CONFIG_Print_NARUDZBA_SHOW_KONOBAR_OZNAKA)


            Settings_DTable.Rows.Add(4206, Enum_ValueTypeEnum.Integer,
                                     str_Podes_IzgledNarudzbe_LblStat_SHOW_KONOBAR_NAME_main,
                                     str_Podes_IzgledNarudzbe_LblStat_SHOW_KONOBAR_NAME_desc,
                                     inObj.var_CONFIG_Print_NARUDZBA_SHOW_KONOBAR_NAME)

            Settings_DTable.Rows.Add(4009, Enum_ValueTypeEnum.BooleanYN,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_EXTRA_SPACE_ON_BOTTOM_main,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_EXTRA_SPACE_ON_BOTTOM_desc,
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Print_NARUDZBA_EXTRA_SPACE_ON_BOTTOM))

            Settings_DTable.Rows.Add(4010, Enum_ValueTypeEnum.BooleanYN,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_NARUDZBA_STAVKE_VISE_LINIJA_main,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_NARUDZBA_STAVKE_VISE_LINIJA_desc,
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Print_NARUDZBA_STAVKE_VISE_LINIJA))

            Settings_DTable.Rows.Add(4011, Enum_ValueTypeEnum.BooleanYN,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_STAVKE_2_REDA_main,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_STAVKE_2_REDA_desc,
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA))

            ' Read back in GetNewConfigParams with the INTEGER getter under the same ID 4209, so
            ' the type in this call and that getter must stay in step.
            Settings_DTable.Rows.Add(4209, Enum_ValueTypeEnum.Integer,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_NARUDZBA_BROJ_KOPIJA_main,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_NARUDZBA_BROJ_KOPIJA_desc,
                                     inObj.var_CONFIG_Print_NARUDZBA_BROJ_KOPIJA)

            Settings_DTable.Rows.Add(4013, Enum_ValueTypeEnum.BooleanYN,
                                     str_Podes_IzgledNarudzbe_LblStat_ISPIS_PONISTAVANJA_PREKO_ANDROIDA_main,
                                     str_Podes_IzgledNarudzbe_LblStat_ISPIS_PONISTAVANJA_PREKO_ANDROIDA_desc,
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Print_NARUDZBA_ISPIS_PONISTAVANJA_PREKO_ANDROIDA))

            Settings_DTable.Rows.Add(4014, Enum_ValueTypeEnum.BooleanYN,
                                     str_Podes_IzgledNarudzbe_LblStat_ISPIS_PONISTAVANJA_main,
                                     str_Podes_IzgledNarudzbe_LblStat_ISPIS_PONISTAVANJA_desc,
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Print_NARUDZBA_ISPIS_PONISTAVANJA))

            Settings_DTable.Rows.Add(4200, Enum_ValueTypeEnum.Integer,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_FORMAT_ISPISA_main,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_FORMAT_ISPISA_desc,
                                     inObj.var_CONFIG_Print_NARUDZBA_FORMAT_ISPISA)

            Settings_DTable.Rows.Add(4201, Enum_ValueTypeEnum.Integer,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_FONT_STAVKI_main,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_FONT_STAVKI_desc,
                                     inObj.var_CONFIG_Print_NARUDZBA_FONT_STAVKI)

            Settings_DTable.Rows.Add(4202, Enum_ValueTypeEnum.Integer,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_FONT_STAVKI_VEZANE_main,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_FONT_STAVKI_VEZANE_desc,
                                     inObj.var_CONFIG_Print_NARUDZBA_FONT_STAVKI_VEZANE)

            Settings_DTable.Rows.Add(4050, Enum_ValueTypeEnum.BooleanYN,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_NARUDZBA_UKUPNA_GRUPIRANJE_STAVKI_main,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_NARUDZBA_UKUPNA_GRUPIRANJE_STAVKI_desc,
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Print_NARUDZBA_UKUPNA_GRUPIRANJE_STAVKI))

            Settings_DTable.Rows.Add(4052, Enum_ValueTypeEnum.BooleanYN,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_NARUDZBA_UKUPNA_PROSTOR_ZA_POTPIS_main,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_NARUDZBA_UKUPNA_PROSTOR_ZA_POTPIS_desc,
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Print_NARUDZBA_UKUPNA_PROSTOR_ZA_POTPIS))

            Settings_DTable.Rows.Add(4051, Enum_ValueTypeEnum.BooleanYN,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_NARUDZBA_UKUPNA_EXTRA_SPACE_ON_BOTTOM_main,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_NARUDZBA_UKUPNA_EXTRA_SPACE_ON_BOTTOM_desc,
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Print_NARUDZBA_UKUPNA_EXTRA_SPACE_ON_BOTTOM))

            Settings_DTable.Rows.Add(4056, Enum_ValueTypeEnum.BooleanYN,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_NARUDZBA_UKUPNA_STAVKA_NAPOMENA_main,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_NARUDZBA_UKUPNA_STAVKA_NAPOMENA_desc,
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Print_NARUDZBA_UKUPNA_STAVKA_NAPOMENA))

            Settings_DTable.Rows.Add(4053, Enum_ValueTypeEnum.BooleanYN,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_NARUDZBA_UKUPNA_NAPOMENA_main,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_NARUDZBA_UKUPNA_NAPOMENA_desc,
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Print_NARUDZBA_UKUPNA_NAPOMENA))

            Settings_DTable.Rows.Add(4055, Enum_ValueTypeEnum.BooleanYN,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_NARUDZBA_UKUPNA_SHOW_CIJENA_main,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_NARUDZBA_UKUPNA_SHOW_CIJENA_desc,
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Print_NARUDZBA_UKUPNA_SHOW_CIJENA))

            Settings_DTable.Rows.Add(4057, Enum_ValueTypeEnum.BooleanYN,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_NARUDZBA_UKUPNA_NASLOV_KONTROLNI_ISPIS_main,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_NARUDZBA_UKUPNA_NASLOV_KONTROLNI_ISPIS_desc,
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Print_NARUDZBA_UKUPNA_NASLOV_KONTROLNI_ISPIS))

            Settings_DTable.Rows.Add(4058, Enum_ValueTypeEnum.BooleanYN,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_NARUDZBA_UKUPNA_STAVKE_2_REDA_main,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_NARUDZBA_UKUPNA_STAVKE_2_REDA_desc,
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Print_NARUDZBA_UKUPNA_STAVKE_2_REDA))

            Settings_DTable.Rows.Add(4207, Enum_ValueTypeEnum.Integer,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_STOL_SPECIFICNI_BROJ_main,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_STOL_SPECIFICNI_BROJ_desc,
                                     inObj.var_CONFIG_Print_STOL_SPECIFICNI_BROJ)

            ' The only Text row; its value goes in unconverted and comes back through the TEXT
            ' getter under ID 4601.
            Settings_DTable.Rows.Add(4601, Enum_ValueTypeEnum.Text,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_STOL_SPECIFICNI_GORNJI_TEXT_main,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_STOL_SPECIFICNI_GORNJI_TEXT_desc,
                                     inObj.var_CONFIG_Print_STOL_SPECIFICNI_GORNJI_TEXT)

            Settings_DTable.Rows.Add(4208, Enum_ValueTypeEnum.Integer,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_STOL_SPECIFICNI_GORNJI_TEXT_FONT_main,
                                     str_Podes_IzgledNarudzbe_LblStat_Print_STOL_SPECIFICNI_GORNJI_TEXT_FONT_desc,
                                     inObj.var_CONFIG_Print_STOL_SPECIFICNI_GORNJI_TEXT_FONT)
        Catch ex As Exception
            ' If any Add throws, the rows added before it stay in the table and the later ones are
            ' missing; the exception is only logged, and the grid shows the partial list.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a fresh settings object from the grid. Each value is looked up by the row ID used in
    ''' FillSettingsValues rather than by row position, so the display order can change without
    ''' affecting this method. Each property uses the getter that matches its row type: BOOLEAN for
    ''' BooleanYN rows, INTEGER for Integer rows and TEXT for row 4601. Because SaveNewConfigParams
    ''' replaces the shared object with this one, any property of the class not assigned here would
    ''' lose its current value.
    ''' </summary>
    Public Function GetNewConfigParams() As cls_settings_print_izgled_narudzbe
        Dim pom As New cls_settings_print_izgled_narudzbe
        Try

            ' Example: row 4001 was added with the converted form of the Boolean, and this call
            ' turns the grid value under ID 4001 back into a Boolean property.
            pom.var_CONFIG_Print_NARUDZBA_HEADER_NORMAL = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 4001)
            pom.var_CONFIG_Print_NARUDZBA_NASLOV_BOLD = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 4002)
            pom.var_CONFIG_Print_NARUDZBA_SHOW_BROJ_DNEVNI = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 4003)
            pom.var_CONFIG_Print_NARUDZBA_SHOW_BROJ_UKUPNI = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 4004)
            pom.var_CONFIG_Print_NARUDZBA_SHOW_LOKACIJA_ISPORUKE = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 4203)
            pom.var_CONFIG_Print_NARUDZBA_SHOW_STOL = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 4204)
            pom.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 4054)
            pom.var_CONFIG_Print_NARUDZBA_SHOW_KONOBAR_OZNAKA = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 4205)
            pom.var_CONFIG_Print_NARUDZBA_SHOW_KONOBAR_NAME = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 4206)

            pom.var_CONFIG_Print_NARUDZBA_EXTRA_SPACE_ON_BOTTOM = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 4009)
            pom.var_CONFIG_Print_NARUDZBA_STAVKE_VISE_LINIJA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 4010)
            pom.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 4011)
            pom.var_CONFIG_Print_NARUDZBA_BROJ_KOPIJA = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 4209)
            pom.var_CONFIG_Print_NARUDZBA_ISPIS_PONISTAVANJA_PREKO_ANDROIDA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 4013)
            pom.var_CONFIG_Print_NARUDZBA_ISPIS_PONISTAVANJA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 4014)
            pom.var_CONFIG_Print_NARUDZBA_FORMAT_ISPISA = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 4200)
            pom.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 4201)
            pom.var_CONFIG_Print_NARUDZBA_FONT_STAVKI_VEZANE = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 4202)

            pom.var_CONFIG_Print_NARUDZBA_UKUPNA_GRUPIRANJE_STAVKI = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 4050)
            pom.var_CONFIG_Print_NARUDZBA_UKUPNA_PROSTOR_ZA_POTPIS = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 4052)
            pom.var_CONFIG_Print_NARUDZBA_UKUPNA_EXTRA_SPACE_ON_BOTTOM = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 4051)
            pom.var_CONFIG_Print_NARUDZBA_UKUPNA_NAPOMENA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 4053)
            pom.var_CONFIG_Print_NARUDZBA_UKUPNA_STAVKA_NAPOMENA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 4056)
            pom.var_CONFIG_Print_NARUDZBA_UKUPNA_SHOW_CIJENA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 4055)
            pom.var_CONFIG_Print_NARUDZBA_UKUPNA_NASLOV_KONTROLNI_ISPIS = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 4057)
            pom.var_CONFIG_Print_NARUDZBA_UKUPNA_STAVKE_2_REDA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 4058)

            pom.var_CONFIG_Print_STOL_SPECIFICNI_BROJ = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 4207)
            pom.var_CONFIG_Print_STOL_SPECIFICNI_GORNJI_TEXT = mod_SETTINGS.mod_settings_Get_GridValue_TEXT_By_ID(UltraGrid_Main, 4601)
            pom.var_CONFIG_Print_STOL_SPECIFICNI_GORNJI_TEXT_FONT = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 4208)

            ' All 29 IDs read here are the same 29 added in FillSettingsValues, each with the
            ' getter that matches its row type.
            Return pom
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752007" & vbNewLine & ex.ToString)
            ' On an exception the partly filled object is still returned. Properties assigned
            ' before the failing lookup hold grid values, later ones keep their initial values,
            ' and SaveNewConfigParams stores it as it is.
            Return pom
        End Try
    End Function

    ''' <summary>
    ''' The order matters. The global is replaced first, so the running program uses the new values
    ''' at once. The same object is then serialized to the path built from app_directory and
    ''' str_CONFIG_FILE_NAME_IzgledNarudzbe. If the write throws, the in-memory settings have
    ''' already changed, but the file keeps the previous values until a later save succeeds.
    ''' </summary>
    Public Sub SaveNewConfigParams()
        Try
            Dim Pom As cls_settings_print_izgled_narudzbe = GetNewConfigParams()
            varConfig_IZGLED_NARUDZBE = Pom
            mod_FILESYSTEM.modFile_SaveObject_Serialized(varConfig_IZGLED_NARUDZBE,
                                                     app_directory & "\" & str_CONFIG_FILE_NAME_IzgledNarudzbe)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752008" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "GUI"

    ''' <summary>
    ''' Picks the layout by program type. The PC type hides six on-screen buttons (edit, cancel and
    ''' the four navigation buttons), shows the F-options label, and docks the grid to fill the form
    ''' with a Tahoma 12 bold font. Every other type shows those six buttons and hides the label,
    ''' leaving the grid's dock and font as the designer set them. The shared grid styling is
    ''' applied last, after this choice.
    ''' </summary>
    Private Sub Display_GUI()

        Try

            ' Colours come from the shared skin object, so this form follows whatever skin the
            ' program has loaded.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'Labels
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)

            'BUTTONS
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' With the edit and cancel buttons hidden, the PC layout relies on the KeyDown
            ' handler: Enter edits the active row and Escape leaves the form.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Izmjena.Visible = False
                UltraButton_Cancel.Visible = False
                lbl_F_options.Visible = True

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                ' Docking to Fill lets the grid take the space the hidden buttons would otherwise
                ' use.
                UltraGrid_Main.Dock = DockStyle.Fill
                UltraGrid_Main.Font = New Drawing.Font("Tahoma", 12, Drawing.FontStyle.Bold)
            Else
                UltraButton_Izmjena.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                lbl_F_options.Visible = False
            End If

            'GRID
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752010" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "ULTRATOOL METHODS"
    ''' <summary>
    ''' Makes the newly active row selected as well, so the selection highlight follows keyboard and
    ''' button navigation.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when DisplayCurrentConfig binds the table. The column helper is called first, and the
    ''' settings below are then applied on top of what it sets. Only Settings_Name,
    ''' Settings_Description and Settings_Value get header text, widths of 240, 190 and 140, and
    ''' alignment here; the ID and value-type columns are left as the helper set them. Values are
    ''' changed through the edit helper, not by typing into cells.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True
            UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
            ' AutoFree sizing with a maximum of 6 lines lets each row grow to fit the multi-line
            ' name and description cells set below, but a long description cannot make one row
            ' taller than six lines.
            UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 6
            ' This 10-point default for rows is overridden for the three shown columns by the
            ' sizes set at the end: 11, 9 and 14 points.
            UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 10

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            'Formatiranje Prikaza Grida
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                                    "Settings_Name",
                                                                    str_GridHeader_NAZIV_POSTAVKE, "",
                                                                    240, HAlign.Left, HAlign.Left, 0)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                                    "Settings_Description",
                                                                    str_GridHeader_OPIS, "",
                                                                    190, HAlign.Left, HAlign.Left, 1)
            ' The value column is right-aligned and later gets the largest font (14-point bold),
            ' so the current setting stands out from its name and description.
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                                     "Settings_Value",
                                                                     str_GridHeader_VRIJEDNOST, "",
                                                                     140, HAlign.Right, HAlign.Right, 2)

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.SizeInPoints = 9
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.SizeInPoints = 14
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752016" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region
#Region " UltraButton Click Events "

    ''' <summary>
    ''' All four navigation buttons share this handler. It passes the clicked button's Name string
    ''' to the grid helper, so renaming one of these buttons in the designer changes what the helper
    ''' receives.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, _
                                                                                    UltraButton_page_down.Click, _
                                                                                    UltraButton_up.Click, _
                                                                                    UltraButton_down.Click
        Try
            ' CType throws if sender is not an UltraButton; only the four buttons listed in the
            ' Handles clause raise this event.
            Dim pomBTN As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, pomBTN.Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the designer Name of the clicked button, so a renamed button matches no Case
    ''' and does nothing. The edit branch matches the Enter key path in the KeyDown handler. Cancel
    ''' only sets DialogResult; earlier accepted edits are still saved in FormClosing.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click, _
                                                                                UltraButton_Izmjena.Click
        Try
            Dim pomBTN As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case pomBTN.Name
                Case "UltraButton_Izmjena"

                    'Edit
                    If UltraGrid_Main.ActiveRow IsNot Nothing Then
                        If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) = True Then
                            Flag_Is_Changed = True
                            UltraGrid_Main.UpdateData()
                        End If

                    End If

                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752014" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
