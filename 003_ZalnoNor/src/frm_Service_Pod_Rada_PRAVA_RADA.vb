' Shows one group of staff permission settings (the waiters' side or the manager's side) as rows
' in an Infragistics grid, lets the user edit them, and writes them back when the form closes.
' DisplayCurrentConfig picks the global config object that matches var_current_Status, and
' FillSettingsValues turns each of its fields into a row keyed by a fixed numeric ID. Edits go
' through mod_settings_E_D_I_T___R_O_W and set Flag_Is_Changed. On close, a set flag makes
' GetNewConfigParams read every value back by the same IDs into a fresh object, which
' SaveNewConfigParams serializes to disk and then installs as the global config.
Imports Infragistics.Win.UltraWinGrid
''' <summary>
''' Every status check except the picture choice in the constructor compares against KONOBAR only,
''' so any other status value is treated as the manager's side.
''' </summary>
Public Class frm_Service_Pod_Rada_PRAVA_RADA

    ''' <summary>
    ''' Set only after a successful save, to the same object that was just stored in the matching
    ''' global config variable.
    ''' </summary>
    Private CurrentObj As cls_settings_konobar

    ''' <summary>
    ''' Created empty by the constructor and filled by FillSettingsValues. Each row holds an ID, a
    ''' type code, a name, a description and a value, and the grid shows it through Settings_DView.
    ''' </summary>
    Private Settings_DTable As DataTable
    ''' <summary>
    ''' The table's DefaultView. No sort is applied, so the grid lists rows in insertion order, not
    ''' ID order; for example, 2200 appears right after 2001.
    ''' </summary>
    Private Settings_DView As DataView

    ''' <summary>
    ''' Dirty flag. It is set only when an edit helper returns True, and the FormClosing handler
    ''' reads it to decide whether anything is written to disk.
    ''' </summary>
    Private Flag_Is_Changed As Boolean = False

    ''' <summary>
    ''' Decides which side is edited: texts, source config, target file and the global variable that
    ''' gets replaced. It is public, but the constructor has already used it to set texts and
    ''' pictures.
    ''' </summary>
    Public var_current_Status As String

    ''' <summary>
    ''' InitializeComponent must run first because Display_GUI and the PictureBox lines use the
    ''' designer controls. The table has to exist before DisplayCurrentConfig or FillSettingsValues
    ''' runs, because they add rows to it without creating it.
    ''' </summary>
    Sub New(CurStatus As String)
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            var_current_Status = CurStatus

            ' Styling and layout depend only on the licence program type, so they are applied
            ' before the status-specific parts.
            Display_GUI()

            ' This returns an empty table with the columns the grid expects. Rows are added later,
            ' and none come from here.
            Settings_DTable = mod_SETTINGS.mod_settings_Get_Settings_DTable_Empty()
            ' This is the only check that compares against VODITELJ. A status that is neither
            ' value shows the waiters' picture but gets the manager's texts and config everywhere
            ' else.
            If var_current_Status = str_frmKonobar_Status_VODITELJ Then
                PictureBox_VODITELJ.Visible = True
                PictureBox_KONOBARI.Visible = False
            Else
                PictureBox_VODITELJ.Visible = False
                PictureBox_KONOBARI.Visible = True
            End If

            ' Runs last, so any exception earlier in the constructor also skips the captions. The
            ' one catch logs the error and the form still opens.
            SetAllStaticStrings()
        Catch ex_cls As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1312000" & vbNewLine & ex_cls.ToString)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' This is the single point where edits are saved. It runs however the form closes (Escape, the
    ''' Cancel button, or the window's close box), so changes already marked by Flag_Is_Changed are
    ''' written even on Cancel.
    ''' </summary>
    Private Sub frm_Service_Podesavanje_KonobarskiDio_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If (Flag_Is_Changed = True) Then
                SaveNewConfigParams()
            End If
        Catch ex_cls As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1312001" & vbNewLine & ex_cls.ToString)
        Finally
        End Try
    End Sub

    Private Sub frm_Service_Podesavanje_KonobarskiDio_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Setting DialogResult on a form shown modally closes it, and that closing passes
            ' through the FormClosing save logic above.
            If e.KeyCode = Windows.Forms.Keys.Escape Then
                Me.DialogResult = DialogResult.Cancel
            ElseIf e.KeyCode = Windows.Forms.Keys.Enter Then
                ' Enter does the same thing as the Izmjena button: it edits the active row through
                ' the shared helper. UpdateData commits the changed cell to the bound DataView so
                ' GetNewConfigParams can read it later. With no active row, nothing happens.
                If UltraGrid_Main.ActiveRow IsNot Nothing Then
                    If (mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) = True) Then
                        Flag_Is_Changed = True
                        UltraGrid_Main.UpdateData()
                    End If
                End If
            End If
        Catch ex_cls As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1312003" & vbNewLine & ex_cls.ToString)
        Finally
        End Try
    End Sub

    '---DISPLAY DATA
    Sub SetAllStaticStrings()
        Try
            ' Only KONOBAR gets the waiter captions; every other status falls to the manager
            ' texts. The F-options label and the edit button text are the same for both sides.
            If var_current_Status = str_frmKonobar_Status_KONOBAR Then
                Me.Text = str_Podes_KonDio_Caption_KONOBAR
                lbl_main.Text = str_Podes_KonDio_LblMain_KONOBAR
                lbl_description.Text = str_Podes_KonDio_Description_KONOBAR
            Else
                Me.Text = str_Podes_KonDio_Caption_VODITELJ
                lbl_main.Text = str_Podes_KonDio_LblMain_VODITELJ
                lbl_description.Text = str_Podes_KonDio_Description_VODITELJ
            End If

            lbl_F_options.Text = str_Podes_KonDio_Foptions
            UltraButton_Izmjena.Text = str_Btn_IZMJENA
        Catch ex_cls As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1312004" & vbNewLine & ex_cls.ToString)
        Finally
        End Try
    End Sub

    '---DISPLAY DATA
    Sub DisplayCurrentConfig()
        Try
            ' The side is chosen here from the global objects, not from CurrentObj. The grid
            ' therefore shows whatever config is currently live for that side.
            If var_current_Status = str_frmKonobar_Status_KONOBAR Then
                FillSettingsValues(varConfig_KONOBARSKI_DIO)
            Else
                FillSettingsValues(varConfig_VODITELJSKI_DIO)
            End If

            ' The grid is bound after the rows are added, so InitializeLayout sees the full column
            ' set when it runs.
            Settings_DView = Settings_DTable.DefaultView
            UltraGrid_Main.DataSource = Settings_DView
        Catch ex_cls As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1312005" & vbNewLine & ex_cls.ToString)
        Finally
        End Try
    End Sub


    '---DISPLAY DATA
    '---INPUT PARAM
    Sub FillSettingsValues(ByVal inObj As cls_settings_konobar)
        ' Rows are appended, never cleared. A second call would give 96 rows instead of 48, with
        ' each ID twice, which makes lookups by ID ambiguous.
        Try
            ' Argument order is ID, type code, name, description, value. Rows with type code 4
            ' pass their value through the BOOLEAN grid converter and are read back by the BOOLEAN
            ' getter. Rows with type code 2 store the raw field and are read back by the INTEGER
            ' getter. Each ID must match the one GetNewConfigParams uses for the same field, or
            ' the value is saved into the wrong setting.
            Settings_DTable.Rows.Add(2000, 4, str_Podes_KonDio_LblStat_LOGIN_SIFRA_main, str_Podes_KonDio_LblStat_LOGIN_SIFRA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_LOGIN_SIFRA))
            Settings_DTable.Rows.Add(2001, 4, str_Podes_KonDio_LblStat_LOGIN_KARTICA_main, str_Podes_KonDio_LblStat_LOGIN_KARTICA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_LOGIN_KARTICE))

            ' This is one of 6 integer rows (2200, 2244, 2201, 2241, 2242, 2243). The other 42
            ' rows are booleans. Integer IDs sit in the 22xx range and boolean IDs run from 2000
            ' to 2046.
            Settings_DTable.Rows.Add(2200, 2, str_Podes_KonDio_LblStat_RACUN_LISTA_main, str_Podes_KonDio_LblStat_RACUN_LISTA_desc, inObj.var_CONFIG_Konobar_RACUN_LISTA)

            Settings_DTable.Rows.Add(2003, 4, str_Podes_KonDio_LblStat_STORNIRANJE_RACUNA_main, str_Podes_KonDio_LblStat_STORNIRANJE_RACUNA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_RACUN_STORNIRANJE))
            Settings_DTable.Rows.Add(2004, 4, str_Podes_KonDio_LblStat_IZMJENA_VRSTE_PLACANJA_main, str_Podes_KonDio_LblStat_IZMJENA_VRSTE_PLACANJA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_RACUN_IZMJENA_VRSTE_PLACANJA))
            Settings_DTable.Rows.Add(2005, 4, str_Podes_KonDio_LblStat_POPUST_NA_RACUN_POSTOTAK_main, str_Podes_KonDio_LblStat_POPUST_NA_RACUN_POSTOTAK_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_RACUN_POPUST_POSTOTAK))
            Settings_DTable.Rows.Add(2006, 4, str_Podes_KonDio_LblStat_POPUST_NA_RACUN_POPUSTNE_CIJENE_main, str_Podes_KonDio_LblStat_POPUST_NA_RACUN_POPUSTNE_CIJENE_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_RACUN_POPUST_POPUSTNE_CIJENE))
            Settings_DTable.Rows.Add(2007, 4, str_Podes_KonDio_LblStat_IZMJENA_CIJENE_ARTIKLA_main, str_Podes_KonDio_LblStat_IZMJENA_CIJENE_ARTIKLA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_RACUN_ARTIKAL_CIJENA))
            Settings_DTable.Rows.Add(2008, 4, str_Podes_KonDio_LblStat_RACUN_UKUPAN_IZNOS_main, str_Podes_KonDio_LblStat_RACUN_UKUPAN_IZNOS_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_RACUN_UKUPAN_IZNOS))
            Settings_DTable.Rows.Add(2009, 4, str_Podes_KonDio_LblStat_NAKNADNI_ISPIS_RACUNA_main, str_Podes_KonDio_LblStat_NAKNADNI_ISPIS_RACUNA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_RACUN_NAKNADNI_ISPIS))

            Settings_DTable.Rows.Add(2010, 4, str_Podes_KonDio_LblStat_DODJELA_OTVORENIH_RACUNA_main, str_Podes_KonDio_LblStat_DODJELA_OTVORENIH_RACUNA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_OTVORENI_RACUN_DODJELA))
            ' An integer row placed among the boolean open-bill rows. Its position in the grid
            ' comes from this line's order, not from its ID.
            Settings_DTable.Rows.Add(2244, 2, str_Podes_KonDio_LblStat_PRISTUP_SVIM_OTVORENIM_RACUNA_main, str_Podes_KonDio_LblStat_PRISTUP_SVIM_OTVORENIM_RACUNA_desc, inObj.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA)
            Settings_DTable.Rows.Add(2040, 4, str_Podes_KonDio_LblStat_OTVORENI_RACUN_IZMJENA_STAVKI_main, str_Podes_KonDio_LblStat_OTVORENI_RACUN_IZMJENA_STAVKI_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_OTVORENI_RACUN_IZMJENA_STAVKI))
            Settings_DTable.Rows.Add(2045, 4, str_Podes_KonDio_LblStat_OTVORENI_RACUN_PREBACIVANJE_STAVKI_NA_STOL_main, str_Podes_KonDio_LblStat_OTVORENI_RACUN_PREBACIVANJE_STAVKI_NA_STOL_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_OTVORENI_RACUN_PREBACIVANJE_STAVKI_NA_STOL))

            Settings_DTable.Rows.Add(2012, 4, str_Podes_KonDio_LblStat_IZDAVANJE_NARUDZBE_main, str_Podes_KonDio_LblStat_IZDAVANJE_NARUDZBE_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_NARUDZBE_IZDAVANJE))
            Settings_DTable.Rows.Add(2013, 4, str_Podes_KonDio_LblStat_PONISTAVANJE_NARUDZBE_main, str_Podes_KonDio_LblStat_PONISTAVANJE_NARUDZBE_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_NARUDZBE_PONISTAVANJE))
            Settings_DTable.Rows.Add(2014, 4, str_Podes_KonDio_LblStat_BRISANJE_NARUCENIH_STAVKI_main, str_Podes_KonDio_LblStat_BRISANJE_NARUCENIH_STAVKI_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_NARUDZBE_BRISANJE_NARUCENIH_STAVKI))
            Settings_DTable.Rows.Add(2015, 4, str_Podes_KonDio_LblStat_NARUDZBE_KOLICINA_NARUCENIH_STAVKI_main, str_Podes_KonDio_LblStat_NARUDZBE_KOLICINA_NARUCENIH_STAVKI_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_NARUDZBE_KOLICINA_NARUCENIH_STAVKI))
            Settings_DTable.Rows.Add(2037, 4, str_Podes_KonDio_LblStat_NARUDZBE_CIJENA_NARUCENIH_STAVKI_main, str_Podes_KonDio_LblStat_NARUDZBE_CIJENA_NARUCENIH_STAVKI_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_NARUDZBE_CIJENA_NARUCENIH_STAVKI))
            Settings_DTable.Rows.Add(2038, 4, str_Podes_KonDio_LblStat_NARUDZBE_POPUST_NA_RACUN_SA_POPUSTOM_NARUCENIH_STAVKI_main, str_Podes_KonDio_LblStat_NARUDZBE_POPUST_NA_RACUN_SA_POPUSTOM_NARUCENIH_STAVKI_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_NARUDZBE_POPUST_NA_RACUN_SA_POPUSTOM_NARUCENIH_STAVKI))
            Settings_DTable.Rows.Add(2017, 4, str_Podes_KonDio_LblStat_ISPIS_KOPIJE_NARUDZBE_main, str_Podes_KonDio_LblStat_ISPIS_KOPIJE_NARUDZBE_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_NARUDZBE_ISPIS_KOPIJE_NARUDZBE))
            Settings_DTable.Rows.Add(2018, 4, str_Podes_KonDio_LblStat_PORUKA_NARUDZBE_main, str_Podes_KonDio_LblStat_PORUKA_NARUDZBE_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_NARUDZBE_PORUKA))
            Settings_DTable.Rows.Add(2033, 4, str_Podes_KonDio_LblStat_ISPIS_UKUPNE_NARUDZBE_main, str_Podes_KonDio_LblStat_ISPIS_UKUPNE_NARUDZBE_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_NARUDZBE_ISPIS_UKUPNE_NARUDZBE))

            Settings_DTable.Rows.Add(2019, 4, str_Podes_KonDio_LblStat_KONZUMACIJA_BRISANJE_main, str_Podes_KonDio_LblStat_KONZUMACIJA_BRISANJE_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_KONZUMACIJA_BRISANJE))
            Settings_DTable.Rows.Add(2020, 4, str_Podes_KonDio_LblStat_KONZUMACIJA_POPUST_NA_RACUN_main, str_Podes_KonDio_LblStat_KONZUMACIJA_POPUST_NA_RACUN_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_KONZUMACIJA_POPUST_NA_RACUN))

            Settings_DTable.Rows.Add(2021, 4, str_Podes_KonDio_LblStat_DNEVNI_PROMET_KONOBARA_main, str_Podes_KonDio_LblStat_DNEVNI_PROMET_KONOBARA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_IZVJ_DNEVNI_PROMET_KONOBARA))
            Settings_DTable.Rows.Add(2022, 4, str_Podes_KonDio_LblStat_DNEVNI_PROMET_UKUPNO_main, str_Podes_KonDio_LblStat_DNEVNI_PROMET_UKUPNO_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_IZVJ_DNEVNI_PROMET_UKUPNO))
            Settings_DTable.Rows.Add(2023, 4, str_Podes_KonDio_LblStat_KNJIGA_DNEVNIH_PROMETA_main, str_Podes_KonDio_LblStat_KNJIGA_DNEVNIH_PROMETA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_IZVJ_DNEVNI_PROMET_PO_DANIMA))
            Settings_DTable.Rows.Add(2024, 4, str_Podes_KonDio_LblStat_DNEVNA_PRODAJA_ARTIKALA_main, str_Podes_KonDio_LblStat_DNEVNA_PRODAJA_ARTIKALA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_IZVJ_DNEVNA_PRODAJA_ARTIKALA))

            Settings_DTable.Rows.Add(2034, 4, str_Podes_KonDio_LblStat_DNEVNA_PRODAJA_ARTIKALA_ZA_KONOBARA_main, str_Podes_KonDio_LblStat_DNEVNA_PRODAJA_ARTIKALA_ZA_KONOBARA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_IZVJ_DNEVNA_PRODAJA_ARTIKALA_ZA_KONOBARA))
            Settings_DTable.Rows.Add(2035, 4, str_Podes_KonDio_LblStat_IZVJ_DNEVNA_NARUDZBE_ZA_KONOBARA_main, str_Podes_KonDio_LblStat_IZVJ_DNEVNA_NARUDZBE_ZA_KONOBARA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_IZVJ_DNEVNA_NARUDZBE_ZA_KONOBARA))
            Settings_DTable.Rows.Add(2036, 4, str_Podes_KonDio_LblStat_IZVJ_DNEVNA_NARUDZBE_main, str_Podes_KonDio_LblStat_IZVJ_DNEVNA_NARUDZBE_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_IZVJ_DNEVNA_NARUDZBE))
            Settings_DTable.Rows.Add(2041, 4, str_Podes_KonDio_LblStat_IZVJ_DNEVNA_NAPOJNICE_ZA_KONOBARA_main, str_Podes_KonDio_LblStat_IZVJ_DNEVNA_NAPOJNICE_ZA_KONOBARA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_IZVJ_DNEVNA_NAPOJNICE_ZA_KONOBARA))
            Settings_DTable.Rows.Add(2042, 4, str_Podes_KonDio_LblStat_IZVJ_DNEVNA_NAPOJNICE_main, str_Podes_KonDio_LblStat_IZVJ_DNEVNA_NAPOJNICE_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_IZVJ_DNEVNA_NAPOJNICE))
            Settings_DTable.Rows.Add(2043, 4, str_Podes_KonDio_LblStat_IZVJ_DNEVNA_PROMET_I_NAPOJNICE_ZA_KONOBARA_main, str_Podes_KonDio_LblStat_IZVJ_DNEVNA_PROMET_I_NAPOJNICE_ZA_KONOBARA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_IZVJ_DNEVNA_PROMET_I_NAPOJNICE_ZA_KONOBARA))
            Settings_DTable.Rows.Add(2044, 4, str_Podes_KonDio_LblStat_IZVJ_DNEVNA_PROMET_I_NAPOJNICE_main, str_Podes_KonDio_LblStat_IZVJ_DNEVNA_PROMET_I_NAPOJNICE_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_IZVJ_DNEVNA_PROMET_I_NAPOJNICE))

            ' The four stock document rows (2201, 2241, 2242, 2243) hold integers and are restored
            ' with the INTEGER getter.
            Settings_DTable.Rows.Add(2201, 2, str_Podes_KonDio_LblStat_SKLADISTE_PRIMKE_main, str_Podes_KonDio_LblStat_SKLADISTE_PRIMKE_desc, inObj.var_CONFIG_Konobar_SKLADISTE_PRIMKE)

            Settings_DTable.Rows.Add(2241, 2, str_Podes_KonDio_LblStat_SKLADISTE_IZDATNICE_main, str_Podes_KonDio_LblStat_SKLADISTE_IZDATNICE_desc, inObj.var_CONFIG_Konobar_SKLADISTE_IZDATNICE)
            Settings_DTable.Rows.Add(2242, 2, str_Podes_KonDio_LblStat_SKLADISTE_OTPISI_main, str_Podes_KonDio_LblStat_SKLADISTE_OTPISI_desc, inObj.var_CONFIG_Konobar_SKLADISTE_OTPISI)
            Settings_DTable.Rows.Add(2243, 2, str_Podes_KonDio_LblStat_SKLADISTE_INVENTURE_main, str_Podes_KonDio_LblStat_SKLADISTE_INVENTURE_desc, inObj.var_CONFIG_Konobar_SKLADISTE_INVENTURE)

            Settings_DTable.Rows.Add(2027, 4, str_Podes_KonDio_LblStat_SKLADISTE_PREGLED_main, str_Podes_KonDio_LblStat_SKLADISTE_PREGLED_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_SKLADISTE_PREGLED))

            ' The last seven rows are boolean options. Their IDs are not in order (2039 and 2046
            ' come before 2032), which again shows that grid order follows these lines.
            Settings_DTable.Rows.Add(2028, 4, str_Podes_KonDio_LblStat_FISKALIZACIJA_STATUS_main, str_Podes_KonDio_LblStat_FISKALIZACIJA_STATUS_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_OPTION_FISKALIZACIJA_STATUS))
            Settings_DTable.Rows.Add(2029, 4, str_Podes_KonDio_LblStat_PONUDE_main, str_Podes_KonDio_LblStat_PONUDE_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_OPTION_PONUDE))
            Settings_DTable.Rows.Add(2030, 4, str_Podes_KonDio_LblStat_SISTEMSKI_POPUST_main, str_Podes_KonDio_LblStat_SISTEMSKI_POPUST_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_OPTION_SISTEMSKI_POPUST))
            Settings_DTable.Rows.Add(2031, 4, str_Podes_KonDio_LblStat_TVRKTE_main, str_Podes_KonDio_LblStat_TVRKTE_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_OPTION_TVRKTE))
            Settings_DTable.Rows.Add(2039, 4, str_Podes_KonDio_LblStat_OSOBE_main, str_Podes_KonDio_LblStat_OSOBE_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_OPTION_OSOBE))
            Settings_DTable.Rows.Add(2046, 4, str_Podes_KonDio_LblStat_ARTIKLI_main, str_Podes_KonDio_LblStat_ARTIKLI_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_OPTION_ARTIKLI))
            Settings_DTable.Rows.Add(2032, 4, str_Podes_KonDio_LblStat_DNEVNI_POLOG_main, str_Podes_KonDio_LblStat_DNEVNI_POLOG_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Konobar_OPTION_DNEVNI_POLOG))
        Catch ex_cls As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1312006" & vbNewLine & ex_cls.ToString)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new object instead of changing the live global one. That way the global is replaced
    ''' only once SaveNewConfigParams has written the file. Every value is looked up in the grid by
    ''' the same ID FillSettingsValues gave it, so the two methods must list the same IDs with
    ''' matching types.
    ''' </summary>
    Function GetNewConfigParams() As cls_settings_konobar
        ' Created before the Try, so the catch can still return it. After an exception it holds
        ' the fields read so far, and the rest keep whatever cls_settings_konobar sets by default.
        Dim new_config_konobar_obj As New cls_settings_konobar
        Try
            ' The BOOLEAN getter is used only for type-4 rows. Using it on a 22xx row, or the
            ' INTEGER getter on a 20xx row, would read a value written by a different converter.
            new_config_konobar_obj.var_CONFIG_Konobar_LOGIN_SIFRA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2000)
            new_config_konobar_obj.var_CONFIG_Konobar_LOGIN_KARTICE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2001)

            '----RACUN LISTA
            new_config_konobar_obj.var_CONFIG_Konobar_RACUN_LISTA = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 2200)

            new_config_konobar_obj.var_CONFIG_Konobar_RACUN_STORNIRANJE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2003)
            new_config_konobar_obj.var_CONFIG_Konobar_RACUN_IZMJENA_VRSTE_PLACANJA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2004)
            new_config_konobar_obj.var_CONFIG_Konobar_RACUN_POPUST_POSTOTAK = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2005)
            new_config_konobar_obj.var_CONFIG_Konobar_RACUN_POPUST_POPUSTNE_CIJENE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2006)
            new_config_konobar_obj.var_CONFIG_Konobar_RACUN_ARTIKAL_CIJENA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2007)
            new_config_konobar_obj.var_CONFIG_Konobar_RACUN_UKUPAN_IZNOS = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2008)
            new_config_konobar_obj.var_CONFIG_Konobar_RACUN_NAKNADNI_ISPIS = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2009)

            '---OTVORENI RACUNI
            new_config_konobar_obj.var_CONFIG_Konobar_OTVORENI_RACUN_DODJELA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2010)
            ' ID 2244 is an integer even though the other open-bill IDs next to it are boolean.
            new_config_konobar_obj.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 2244)
            new_config_konobar_obj.var_CONFIG_Konobar_OTVORENI_RACUN_IZMJENA_STAVKI = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2040)
            new_config_konobar_obj.var_CONFIG_Konobar_OTVORENI_RACUN_PREBACIVANJE_STAVKI_NA_STOL = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2045)

            '---NARUDZBE
            new_config_konobar_obj.var_CONFIG_Konobar_NARUDZBE_IZDAVANJE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2012)
            new_config_konobar_obj.var_CONFIG_Konobar_NARUDZBE_PONISTAVANJE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2013)
            new_config_konobar_obj.var_CONFIG_Konobar_NARUDZBE_BRISANJE_NARUCENIH_STAVKI = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2014)
            new_config_konobar_obj.var_CONFIG_Konobar_NARUDZBE_KOLICINA_NARUCENIH_STAVKI = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2015)
            new_config_konobar_obj.var_CONFIG_Konobar_NARUDZBE_CIJENA_NARUCENIH_STAVKI = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2037)
            new_config_konobar_obj.var_CONFIG_Konobar_NARUDZBE_POPUST_NA_RACUN_SA_POPUSTOM_NARUCENIH_STAVKI = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2038)
            new_config_konobar_obj.var_CONFIG_Konobar_NARUDZBE_ISPIS_KOPIJE_NARUDZBE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2017)
            new_config_konobar_obj.var_CONFIG_Konobar_NARUDZBE_PORUKA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2018)
            new_config_konobar_obj.var_CONFIG_Konobar_NARUDZBE_ISPIS_UKUPNE_NARUDZBE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2033)

            '---KONZUMACIJA
            new_config_konobar_obj.var_CONFIG_Konobar_KONZUMACIJA_BRISANJE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2019)
            new_config_konobar_obj.var_CONFIG_Konobar_KONZUMACIJA_POPUST_NA_RACUN = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2020)

            '---IZVJ DNEVNI PROMET
            new_config_konobar_obj.var_CONFIG_Konobar_IZVJ_DNEVNI_PROMET_KONOBARA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2021)
            new_config_konobar_obj.var_CONFIG_Konobar_IZVJ_DNEVNI_PROMET_UKUPNO = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2022)
            new_config_konobar_obj.var_CONFIG_Konobar_IZVJ_DNEVNI_PROMET_PO_DANIMA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2023)

            '---IZVJ PRODAJA/NARUDZBE/NAPONICE
            new_config_konobar_obj.var_CONFIG_Konobar_IZVJ_DNEVNA_PRODAJA_ARTIKALA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2024)
            new_config_konobar_obj.var_CONFIG_Konobar_IZVJ_DNEVNA_PRODAJA_ARTIKALA_ZA_KONOBARA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2034)
            new_config_konobar_obj.var_CONFIG_Konobar_IZVJ_DNEVNA_NARUDZBE_ZA_KONOBARA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2035)
            new_config_konobar_obj.var_CONFIG_Konobar_IZVJ_DNEVNA_NARUDZBE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2036)
            new_config_konobar_obj.var_CONFIG_Konobar_IZVJ_DNEVNA_NAPOJNICE_ZA_KONOBARA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2041)
            new_config_konobar_obj.var_CONFIG_Konobar_IZVJ_DNEVNA_NAPOJNICE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2042)
            new_config_konobar_obj.var_CONFIG_Konobar_IZVJ_DNEVNA_PROMET_I_NAPOJNICE_ZA_KONOBARA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2043)
            new_config_konobar_obj.var_CONFIG_Konobar_IZVJ_DNEVNA_PROMET_I_NAPOJNICE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2044)

            '---SKLADISTE -- VELEPRODAJA
            new_config_konobar_obj.var_CONFIG_Konobar_SKLADISTE_PRIMKE = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 2201)
            new_config_konobar_obj.var_CONFIG_Konobar_SKLADISTE_IZDATNICE = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 2241)
            new_config_konobar_obj.var_CONFIG_Konobar_SKLADISTE_OTPISI = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 2242)
            new_config_konobar_obj.var_CONFIG_Konobar_SKLADISTE_INVENTURE = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 2243)

            '---SKLADISTE--POPISI ZALIHE
            new_config_konobar_obj.var_CONFIG_Konobar_SKLADISTE_PREGLED = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2027)

            '---FISKALIZACIJA
            new_config_konobar_obj.var_CONFIG_Konobar_OPTION_FISKALIZACIJA_STATUS = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2028)

            '---PONUDE
            new_config_konobar_obj.var_CONFIG_Konobar_OPTION_PONUDE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2029)
            new_config_konobar_obj.var_CONFIG_Konobar_OPTION_SISTEMSKI_POPUST = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2030)
            new_config_konobar_obj.var_CONFIG_Konobar_OPTION_TVRKTE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2031)

            '---OSOBE/ARTIKLE I TVRTKE
            new_config_konobar_obj.var_CONFIG_Konobar_OPTION_OSOBE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2039)
            new_config_konobar_obj.var_CONFIG_Konobar_OPTION_ARTIKLI = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2046)

            '---DNEVNI POLOG
            new_config_konobar_obj.var_CONFIG_Konobar_OPTION_DNEVNI_POLOG = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2032)

            Return new_config_konobar_obj
        Catch ex_cls As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1312007" & vbNewLine & ex_cls.ToString)
            ' The catch still returns the object, so the caller saves it as if the read had fully
            ' succeeded. Only the log entry records that something failed.
            Return new_config_konobar_obj
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Called only from FormClosing when Flag_Is_Changed is set. The grid must still hold the bound
    ''' rows at that point, because every value is read from it.
    ''' </summary>
    Sub SaveNewConfigParams()
        Try

            ' A new object taken from the grid. The live globals stay untouched until the file
            ' write succeeds.
            Dim current_config_obj As cls_settings_konobar = GetNewConfigParams()

            ' The same test as SetAllStaticStrings and DisplayCurrentConfig, so edits load from
            ' and save to the same side's object.
            If (var_current_Status = str_frmKonobar_Status_KONOBAR) Then
                ' The global configuration is replaced only after the file is written. If the
                ' write throws, the running program and the file both keep the old values.
                ' The file is written to app_directory plus a backslash plus the configured file
                ' name for waiters. The manager branch writes its own file in the same way.
                modFile_SaveObject_Serialized(current_config_obj, app_directory & "\" & str_CONFIG_FILE_NAME_KonobarskiDio)
                varConfig_KONOBARSKI_DIO = current_config_obj
                CurrentObj = varConfig_KONOBARSKI_DIO
            Else
                ' Manager branch: the same write-then-replace order, into the manager file and
                ' varConfig_VODITELJSKI_DIO.
                modFile_SaveObject_Serialized(current_config_obj, app_directory & "\" & str_CONFIG_FILE_NAME_VoditeljskiDio)
                varConfig_VODITELJSKI_DIO = current_config_obj
                CurrentObj = varConfig_VODITELJSKI_DIO
            End If

        Catch ex_cls As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1312008" & vbNewLine & ex_cls.ToString)
            ' The user is told that the edits were not saved; the form still closes.
            Dim FormTempMSG As New frm_Pub_MESSAGEBOX(ex_cls.Message, Enum_MessageBox.MSG_ERROR)
            FormTempMSG.ShowDialog()
            FormTempMSG.Dispose()
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Applies skin colours and control styles, then switches between two layouts based on the
    ''' licence program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_main)
            SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options)
            SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Izmjena)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            ' The PC layout hides the edit, cancel and scroll buttons, shows the keyboard hint
            ' label, and fills the form with the grid. In that layout edits come only through
            ' Enter and closing through Escape or the window. The other layout shows the on-screen
            ' buttons and hides the hint label.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_Izmjena.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.lbl_F_options.Visible = True
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False
                Me.UltraGrid_Main.Dock = DockStyle.Fill
            Else
                Me.UltraButton_Izmjena.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True
                Me.lbl_F_options.Visible = False
            End If
        Catch ex_cls As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1312010" & vbNewLine & ex_cls.ToString)
        Finally
        End Try
    End Sub


    '---UPDATE GUI
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selecting the activated row applies the bold SelectedRowAppearance set in
            ' InitializeLayout, so the active row stands out. If no row is active, the exception
            ' is caught and only logged.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex_cls As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1312015" & vbNewLine & ex_cls.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Runs when the grid binds its data source. It sets up the three visible text columns by the
    ''' column names from the empty settings table.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Every column is hidden and made non-editable first. Only the three columns set up
            ' below get further settings here, so the ID and type code columns get none. Values
            ' change only through the edit helper, not by typing in a cell.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True
            UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
            ' AutoFree sizing with up to 6 lines lets rows grow to fit wrapped, multiline names
            ' and descriptions.
            UltraGrid_Main.DisplayLayout.Override.RowSizing = RowSizing.AutoFree
            UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 6
            ' An 18-point row font is the default. The per-column cell fonts below (11, 9 and 14
            ' points) override it for the three shown columns.
            UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 18
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            ' Name, description and value columns in that order, with header texts from the string
            ' constants. The value column is right-aligned.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Name", str_GridHeader_NAZIV_POSTAVKE, "", 250, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Description", str_GridHeader_OPIS, "", 200, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Value", str_GridHeader_VRIJEDNOST, "", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.SizeInPoints = 9
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.SizeInPoints = 14
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Catch ex_cls As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("24309016" & vbNewLine & ex_cls.ToString)
        Finally
            'nothing at this point
        End Try
    End Sub

    '---------------------------
    '---BTN MOVE
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click, UltraButton_page_down.Click, UltraButton_page_up.Click, UltraButton_up.Click
        Try
            Dim current_button As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The helper gets the button's Name, not the button itself. Renaming any of the four
            ' buttons in the designer changes which movement, if any, is done.
            mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, current_button.Name)
        Catch ex_cls As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1312013" & vbNewLine & ex_cls.ToString)
        Finally
        End Try
    End Sub

    '---BTN MODES
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click, UltraButton_Izmjena.Click
        Try
            Dim current_button As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' Dispatch is by control Name string, so these cases must match the designer names
            ' exactly. An unmatched name does nothing.
            Select Case current_button.Name
                Case "UltraButton_Izmjena"
                    ' Same path as the Enter key: the edit is committed with UpdateData and the
                    ' dirty flag is set only when the helper reports a change.
                    If UltraGrid_Main.ActiveRow IsNot Nothing Then
                        If (mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) = True) Then
                            Flag_Is_Changed = True
                            UltraGrid_Main.UpdateData()
                        End If
                    End If

                ' Closes the form but does not undo edits already made. FormClosing still saves
                ' them when Flag_Is_Changed is set.
                Case "UltraButton_Cancel"
                    Me.DialogResult = DialogResult.Cancel

            End Select
        Catch ex_cls As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1312014" & vbNewLine & ex_cls.ToString)
        Finally
        End Try
    End Sub

End Class
