''' <summary>
''' Shows the basic work settings as rows of a grid, lets the user change one row at a time, and on
''' closing writes the edited values back to the global settings object and to a serialized file.
''' The constructor styles the controls, sets the texts and creates an empty settings table. The
''' caller must then call DisplayCurrentConfig, which fills that table from varConfig_RAD_OSNOVNO
''' and binds it to UltraGrid_Main. The Enter key or the Izmjena button edits the active row and
''' raises Flag_Is_Changed. FormClosing then calls SaveNewConfigParams, which rebuilds the settings
''' object by reading each grid row by the same numeric ID that FillSettingsValues gave it.
''' </summary>
Public Class frm_Service_Pod_Rada_OSNOVNO

    ''' <summary>
    ''' Set in SaveNewConfigParams to the settings object that was just saved; no other shown code
    ''' reads it.
    ''' </summary>
    Private CurrentObj As cls_settings_rad_osnovno
    ''' <summary>
    ''' Settings table behind the grid. The constructor creates it with no rows, and
    ''' FillSettingsValues appends one row per setting. Its value column is what the edit helper
    ''' changes and what the GridValue readers later read by ID.
    ''' </summary>
    Private Settings_DTable As DataTable
    ''' <summary>
    ''' Default view of Settings_DTable, used as the grid's data source so that grid edits flow into
    ''' the table rows.
    ''' </summary>
    Private Settings_DView As DataView

    ''' <summary>
    ''' Raised only when the edit helper reports a change for a row, and checked once in
    ''' FormClosing. It is never cleared, so one confirmed edit leads to a save even if the value
    ''' was later set back to what it was.
    ''' </summary>
    Private Flag_Is_Changed As Boolean = False


#Region "MAIN OPTIONS"

#Region "FORM RELATED"

    ''' <summary>
    ''' InitializeComponent must run first because Display_GUI and SetAllStaticStrings touch
    ''' designer controls. The table is only created here; the grid stays unbound and empty until
    ''' DisplayCurrentConfig is called. If any step throws, the error is logged and the later steps
    ''' in this block are skipped, so Settings_DTable can stay Nothing.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Call Display_GUI()
            Call SetAllStaticStrings()

            ' The returned table must have the columns that FillSettingsValues fills in order (ID,
            ' type code, name, description, value) and the three named columns that
            ' InitializeLayout formats.
            Settings_DTable = mod_settings_Get_Settings_DTable_Empty()

        Catch ex As Exception
            ' Each handler logs with its own numeric prefix in front of the exception text, so a
            ' log entry can be traced back to the method that wrote it.
            mod_log_ErrorFileWrite("24309000" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Saving depends only on Flag_Is_Changed and not on DialogResult. If a row was edited, closing
    ''' with Escape or Cancel still saves. Exceptions are only logged, so a failed save never stops
    ''' the form from closing.
    ''' </summary>
    Private Sub frm_Service_Podesavanje_OsnovnePostavke_FormClosing(ByVal sender As Object, _
                                                                    ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            'spremi postavke samo ako je bilo promjena
            If Flag_Is_Changed Then
                ' Reads every value back from the grid and persists it; see SaveNewConfigParams.
                Call SaveNewConfigParams()
            Else
                'nije bilo promjena, ne radim nista
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("24309001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_Service_Podesavanje_OsnovnePostavke_KeyDown(ByVal sender As Object, _
                                                                ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' On a form shown with ShowDialog, setting DialogResult closes the form, which runs
            ' FormClosing and so still saves any edits already confirmed.
            If e.KeyCode = Keys.Escape Then                     'izadji van
                Me.DialogResult = Windows.Forms.DialogResult.Cancel

            ElseIf e.KeyCode = Keys.Enter Then                  'OK pressed Enter

                ' Enter works the same way as the Izmjena button, so keyboard and touch users
                ' reach the same row editor.
                Call StartOption_IZMJENA_ODABRANE_STAVKE()

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("24309003" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "MAIN LOGIC"


    ''' <summary>
    ''' Applies the captions. The form title and the headline label share one string.
    ''' </summary>
    Sub SetAllStaticStrings()
        Try

            Me.Text = frm_PostRada_Osnovno_Lbl_Main
            Me.lbl_main.Text = frm_PostRada_Osnovno_Lbl_Main
            Me.lbl_F_options.Text = frm_PostRada_Osnovno_Foptions


            'TEKSTOVI BUTONA
            UltraButton_Izmjena.Text = str_Btn_IZMJENA_POSTAVKE


        Catch ex As Exception
            mod_log_ErrorFileWrite("24309004" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reads from the global varConfig_RAD_OSNOVNO, not from CurrentObj. The rows are appended to
    ''' whatever Settings_DTable already holds, so calling this twice on one form adds a second copy
    ''' of every ID.
    ''' </summary>
    Public Sub DisplayCurrentConfig()
        Try

            Call FillSettingsValues(varConfig_RAD_OSNOVNO)

            ' Binding happens after the rows are added, so the grid's InitializeLayout runs
            ' against a table that already has all its columns and data.
            Settings_DView = Settings_DTable.DefaultView
            UltraGrid_Main.DataSource = Settings_DView

        Catch ex As Exception
            mod_log_ErrorFileWrite("24309005" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each Rows.Add passes, in column order: a numeric ID, a type code, a name text, a description
    ''' text and the display value. The ID is the key GetNewConfigParams uses to find the row again,
    ''' so both lists must use the same numbers. The type code follows the value kind here: 4 goes
    ''' with the boolean conversion, 3 with the double conversion, 2 with integers read back, and 1
    ''' with text read back. Rows appear in the order added, not by ID.
    ''' </summary>
    Sub FillSettingsValues(ByVal inObj As cls_settings_rad_osnovno)
        Try

            ' Boolean settings pass through mod_settings_Get_Value_ForGrid_BOOLEAN so the grid
            ' shows the converted display form rather than the raw Boolean. The matching
            ' BOOLEAN_By_ID reader turns it back into a Boolean.
            Call Settings_DTable.Rows.Add( _
                                           1, 4,
                                           frm_PostRada_Osnovno_lbl_stat_BLUEPOS_TOOLBAR_ON_FORMS_main,
                                           frm_PostRada_Osnovno_lbl_stat_BLUEPOS_TOOLBAR_ON_FORMS_desc,
                                           mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_BLUEPOS_TOOLBAR_ON_FORMS)
                                         )

            Call Settings_DTable.Rows.Add( _
                                           11, 4,
                                           frm_PostRada_Osnovno_lbl_stat_BLUEPOS_MULTI_START_main,
                                           frm_PostRada_Osnovno_lbl_stat_BLUEPOS_MULTI_START_desc,
                                           mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_BLUEPOS_MULTI_START)
                                         )

            Call Settings_DTable.Rows.Add( _
                                           14, 4,
                                           frm_PostRada_Osnovno_lbl_stat_BLUEPOS_POZADINSKA_SLIKA_main,
                                           frm_PostRada_Osnovno_lbl_stat_BLUEPOS_POZADINSKA_SLIKA_desc,
                                           mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_BLUEPOS_POZADINSKA_SLIKA)
                                         )

            ' Type code 2 rows pass the value unconverted. For example, ID 204 holds the barcode
            ' type and is read back by mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main,
            ' 204).
            Call Settings_DTable.Rows.Add( _
                                           204, 2,
                                           frm_PostRada_Osnovno_lbl_stat_BLUEPOS_BARCODE_TYPE_main,
                                           frm_PostRada_Osnovno_lbl_stat_BLUEPOS_BARCODE_TYPE_desc,
                                           inObj.varConfig_BLUEPOS_BARCODE_TYPE
                                         )

            Call Settings_DTable.Rows.Add( _
                                           203, 2,
                                           frm_PostRada_Osnovno_lbl_stat_BLUEPOS_DODATNI_SATI_NADNEVKA_main,
                                           frm_PostRada_Osnovno_lbl_stat_BLUEPOS_DODATNI_SATI_NADNEVKA_desc,
                                           inObj.varConfig_BLUEPOS_DODATNI_SATI_NADNEVKA
                                         )

            ' Type code 1 is used only by IDs 600 and 601, which are read back as text.
            Call Settings_DTable.Rows.Add( _
                                           600, 1,
                                           frm_PostRada_Osnovno_lbl_stat_BLUEPOS_NAREDBA_IZLAZ_main,
                                           frm_PostRada_Osnovno_lbl_stat_BLUEPOS_NAREDBA_IZLAZ_desc,
                                           inObj.varConfig_BLUEPOS_NAREDBA_IZLAZ
                                         )

            Call Settings_DTable.Rows.Add( _
                                           601, 1,
                                           frm_PostRada_Osnovno_lbl_stat_BLUEPOS_JMJ_AUTO_main,
                                           frm_PostRada_Osnovno_lbl_stat_BLUEPOS_JMJ_AUTO_desc,
                                           inObj.varConfig_BLUEPOS_JMJ_AUTO
                                         )

            ' The IDs are not contiguous or sorted (1, 11, 14, 204, 203, 600, 601, 10, ...), so a
            ' new setting needs an ID that is unused in both this list and GetNewConfigParams.
            Call Settings_DTable.Rows.Add( _
                                           10, 4,
                                           frm_PostRada_Osnovno_lbl_stat_FISKALIZACIJA_ON_START_EXIT_main,
                                           frm_PostRada_Osnovno_lbl_stat_FISKALIZACIJA_ON_START_EXIT_desc,
                                           mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_FISKALIZACIJA_ON_START_EXIT)
                                         )

            Call Settings_DTable.Rows.Add( _
                                           19, 4,
                                           frm_PostRada_Osnovno_lbl_stat_FISKALIZACIJA_PROVJERA_PDV_GRUPA_main,
                                           frm_PostRada_Osnovno_lbl_stat_FISKALIZACIJA_PROVJERA_PDV_GRUPA_desc,
                                           mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_FISKALIZACIJA_PROVJERA_PDV_GRUPA)
                                         )

            Call Settings_DTable.Rows.Add( _
                                           207, 2,
                                           frm_PostRada_Osnovno_lbl_stat_KONOBAR_AUTOLOGIN_main,
                                           frm_PostRada_Osnovno_lbl_stat_KONOBAR_AUTOLOGIN_desc,
                                           inObj.varConfig_KONOBAR_AUTOLOGIN
                                         )

            Call Settings_DTable.Rows.Add( _
                                           17, 4,
                                           frm_PostRada_Osnovno_lbl_stat_KONOBAR_ODABIR_OSOBE_BEZ_RF_ID_main,
                                           frm_PostRada_Osnovno_lbl_stat_KONOBAR_ODABIR_OSOBE_BEZ_RF_ID_desc,
                                           mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_KONOBAR_ODABIR_OSOBE_BEZ_RF_ID)
                                         )

            Call Settings_DTable.Rows.Add( _
                                           18, 4,
                                           frm_PostRada_Osnovno_lbl_stat_KONOBAR_STOLOVI_PRIKAZ_NAPOMENE_main,
                                           frm_PostRada_Osnovno_lbl_stat_KONOBAR_STOLOVI_PRIKAZ_NAPOMENE_desc,
                                           mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_KONOBAR_STOLOVI_PRIKAZ_NAPOMENE)
                                         )

            Call Settings_DTable.Rows.Add( _
                                           24, 4,
                                           frm_PostRada_Osnovno_lbl_stat_KONOBAR_AUTO_PONISTAVANJE_KORISTENJA_OTVORENOG_RACUNA_main,
                                           frm_PostRada_Osnovno_lbl_stat_KONOBAR_AUTO_PONISTAVANJE_KORISTENJA_OTVORENOG_RACUNA_desc,
                                           mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_KONOBAR_AUTO_PONISTAVANJE_KORISTENJA_OTVORENOG_RACUNA)
                                         )

            Call Settings_DTable.Rows.Add( _
                                           26, 4,
                                           frm_PostRada_Osnovno_lbl_stat_KONOBAR_IZVJESTAJ_GOTO_LOGIN_main,
                                           frm_PostRada_Osnovno_lbl_stat_KONOBAR_IZVJESTAJ_GOTO_LOGIN_desc,
                                           mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_KONOBAR_IZVJESTAJ_GOTO_LOGIN)
                                         )

            Call Settings_DTable.Rows.Add( _
                                           22, 4,
                                           frm_PostRada_Osnovno_lbl_stat_TVRTKE_PROVJERA_OIB_main,
                                           frm_PostRada_Osnovno_lbl_stat_TVRTKE_PROVJERA_OIB_desc,
                                           mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_TVRTKE_PROVJERA_OIB)
                                         )

            Call Settings_DTable.Rows.Add( _
                                                  12, 4,
                                                  frm_PostRada_Osnovno_lbl_stat_POLOG_INFO_NA_POKRETANJU_main,
                                                  frm_PostRada_Osnovno_lbl_stat_POLOG_INFO_NA_POKRETANJU_desc,
                                                  mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_POLOG_INFO_NA_POKRETANJU)
                                                )

            ' The only type code 3 row. It goes through the DOUBLE display conversion and is read
            ' back with the DOUBLE reader for ID 400.
            Call Settings_DTable.Rows.Add( _
                                  400, 3,
                                  frm_PostRada_Osnovno_lbl_stat_POLOG_AUTOMATSKI_main,
                                  frm_PostRada_Osnovno_lbl_stat_POLOG_AUTOMATSKI_desc,
                                  mod_settings_Get_Value_ForGrid_DOUBLE(inObj.varConfig_POLOG_AUTOMATSKI)
                                )

            Call Settings_DTable.Rows.Add( _
                                                 210, 2,
                                                 frm_PostRada_Osnovno_lbl_stat_FONT_SIZE_LIST_OSNOVNO_main,
                                                 frm_PostRada_Osnovno_lbl_stat_FONT_SIZE_LIST_OSNOVNO_desc,
                                                 inObj.varConfig_FONT_SIZE_LIST_OSNOVNO
                                              )

            Call Settings_DTable.Rows.Add( _
                                               211, 2,
                                               frm_PostRada_Osnovno_lbl_stat_FONT_SIZE_LIST_RACUNI_PONUDE_main,
                                               frm_PostRada_Osnovno_lbl_stat_FONT_SIZE_LIST_RACUNI_PONUDE_desc,
                                               inObj.varConfig_FONT_SIZE_LIST_RACUNI_PONUDE
                                            )

            Call Settings_DTable.Rows.Add( _
                                               212, 2,
                                               frm_PostRada_Osnovno_lbl_stat_FONT_SIZE_LIST_SKLADISTE_DOKUMENTI_main,
                                               frm_PostRada_Osnovno_lbl_stat_FONT_SIZE_LIST_SKLADISTE_DOKUMENTI_desc,
                                               inObj.varConfig_FONT_SIZE_LIST_SKLADISTE_DOKUMENTI
                                            )

            Call Settings_DTable.Rows.Add( _
                                               213, 2,
                                               frm_PostRada_Osnovno_lbl_stat_SKLADISTE_PROVJERA_PRI_IZDAVANJU_RACUNA_main,
                                               frm_PostRada_Osnovno_lbl_stat_SKLADISTE_PROVJERA_PRI_IZDAVANJU_RACUNA_desc,
                                               inObj.varConfig_SKLADISTE_PROVJERA_PRI_IZDAVANJU_RACUNA
                                            )

            Call Settings_DTable.Rows.Add( _
                                               214, 2,
                                               frm_PostRada_Osnovno_lbl_stat_SKLADISTE_PREBACIVANJE_STANJA_PDV_POSTOTAK_main,
                                               frm_PostRada_Osnovno_lbl_stat_SKLADISTE_PREBACIVANJE_STANJA_PDV_POSTOTAK_desc,
                                               inObj.varConfig_SKLADISTE_PREBACIVANJE_STANJA_PDV_POSTOTAK
                                            )


            ' All rows share one Try block. If one Add throws, every row after it is missing, and
            ' the matching reads in GetNewConfigParams then find no row for those IDs.
            Call Settings_DTable.Rows.Add( _
                                           13, 4,
                                           frm_PostRada_Osnovno_lbl_stat_SKLADISTE_PRIMKA_NEGATIVNA_KOLICINA_main,
                                           frm_PostRada_Osnovno_lbl_stat_SKLADISTE_PRIMKA_NEGATIVNA_KOLICINA_desc,
                                           mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_SKLADISTE_PRIMKA_NEGATIVNA_KOLICINA)
                                         )

            Call Settings_DTable.Rows.Add( _
                                           23, 4,
                                           frm_PostRada_Osnovno_lbl_stat_SKLADISTE_PRIMKA_SISTEMSKI_BROJ_IZMJENA_main,
                                           frm_PostRada_Osnovno_lbl_stat_SKLADISTE_PRIMKA_SISTEMSKI_BROJ_IZMJENA_desc,
                                           mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_SKLADISTE_PRIMKA_SISTEMSKI_BROJ_IZMJENA)
                                         )

            Call Settings_DTable.Rows.Add( _
                                          25, 4,
                                          frm_PostRada_Osnovno_lbl_stat_SKLADISTE_PRIMKA_UCITAVANJE_ZADNJIH_VRIJEDNOSTI_STAVKE_main,
                                          frm_PostRada_Osnovno_lbl_stat_SKLADISTE_PRIMKA_UCITAVANJE_ZADNJIH_VRIJEDNOSTI_STAVKE_desc,
                                          mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_SKLADISTE_PRIMKA_UCITAVANJE_ZADNJIH_VRIJEDNOSTI_STAVKE)
                                        )

            Call Settings_DTable.Rows.Add( _
                                         27, 4,
                                         frm_PostRada_Osnovno_lbl_stat_SKLADISTE_PRIMKA_UNOS_SIROVINA_TROSAK_main,
                                         frm_PostRada_Osnovno_lbl_stat_SKLADISTE_PRIMKA_UNOS_SIROVINA_TROSAK_desc,
                                         mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_SKLADISTE_PRIMKA_UNOS_SIROVINA_TROSAK)
                                       )


        Catch ex As Exception
            mod_log_ErrorFileWrite("24309006" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a fresh settings object and fills each listed field by looking up the grid row with
    ''' that field's ID. Any field of cls_settings_rad_osnovno that is not assigned here keeps
    ''' whatever value a new instance starts with; it does not keep the current global value.
    ''' </summary>
    Public Function GetNewConfigParams() As cls_settings_rad_osnovno
        Dim ObjConfigRadOsnovno As New cls_settings_rad_osnovno
        Try

            'BLUEPOS_TOOLBAR_ON_FORMS
            ObjConfigRadOsnovno.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = _
                            mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 1)

            'BLUEPOS_MULTI_START
            ObjConfigRadOsnovno.varConfig_BLUEPOS_MULTI_START = _
                            mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 11)

            'BLUEPOS_POZADINSKA_SLIKA
            ObjConfigRadOsnovno.varConfig_BLUEPOS_POZADINSKA_SLIKA = _
                            mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 14)

            'BLUEPOS_BARCODE_TYPE
            ObjConfigRadOsnovno.varConfig_BLUEPOS_BARCODE_TYPE = _
                            mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 204)


            'BLUEPOS_DODATNI_SATI_NADNEVKA
            ObjConfigRadOsnovno.varConfig_BLUEPOS_DODATNI_SATI_NADNEVKA = _
                            mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 203)


            'BLUEPOS_NAREDBA_IZLAZ
            ObjConfigRadOsnovno.varConfig_BLUEPOS_NAREDBA_IZLAZ = _
                            mod_settings_Get_GridValue_TEXT_By_ID(UltraGrid_Main, 600)


            'BLUEPOS_JMJ_AUTO
            ObjConfigRadOsnovno.varConfig_BLUEPOS_JMJ_AUTO = _
                            mod_settings_Get_GridValue_TEXT_By_ID(UltraGrid_Main, 601)


            'FISKALIZACIJA
            'FISKALIZACIJA_ON_START_EXIT
            ObjConfigRadOsnovno.varConfig_FISKALIZACIJA_ON_START_EXIT = _
                            mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 10)


            'FISKALIZACIJA_PROVJERA_PDV_GRUPA
            ObjConfigRadOsnovno.varConfig_FISKALIZACIJA_PROVJERA_PDV_GRUPA = _
                            mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 19)

            'KONOBAR
            'KONOBAR_AUTOLOGIN
            ObjConfigRadOsnovno.varConfig_KONOBAR_AUTOLOGIN = _
                            mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 207)


            'KONOBAR_ODABIR_OSOBE_BEZ_RF_ID
            ObjConfigRadOsnovno.varConfig_KONOBAR_ODABIR_OSOBE_BEZ_RF_ID = _
                            mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 17)

            'KONOBAR_STOLOVI_PRIKAZ_NAPOMENE
            ObjConfigRadOsnovno.varConfig_KONOBAR_STOLOVI_PRIKAZ_NAPOMENE = _
                            mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 18)

            'KONOBAR_AUTO_PONISTAVANJE_KORISTENJA_OTVORENOG_RACUNA
            ObjConfigRadOsnovno.varConfig_KONOBAR_AUTO_PONISTAVANJE_KORISTENJA_OTVORENOG_RACUNA = _
                            mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 24)

            'KONOBAR_IZVJESTAJ_GOTO_LOGIN
            ObjConfigRadOsnovno.varConfig_KONOBAR_IZVJESTAJ_GOTO_LOGIN = _
                            mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 26)

            'PROVJERA_OIB
            'TVRTKE_PROVJERA_OIB
            ObjConfigRadOsnovno.varConfig_TVRTKE_PROVJERA_OIB = _
                            mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 22)

            'POLOG
            'POLOG_INFO_NA_POKRETANJU
            ObjConfigRadOsnovno.varConfig_POLOG_INFO_NA_POKRETANJU = _
                  mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 12)

            'POLOG_INFO_AUTOMATSKI
            ObjConfigRadOsnovno.varConfig_POLOG_AUTOMATSKI = _
                  mod_settings_Get_GridValue_DOUBLE_By_ID(UltraGrid_Main, 400)

            'OSTALO
            'FONT_SIZE_LIST_OSNOVNO
            ObjConfigRadOsnovno.varConfig_FONT_SIZE_LIST_OSNOVNO = _
                 mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 210)

            'FONT_SIZE_LIST_RACUNI_PONUDE
            ObjConfigRadOsnovno.varConfig_FONT_SIZE_LIST_RACUNI_PONUDE = _
                mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 211)

            'FONT_SIZE_LIST_SKLADISTE_DOKUMENTI
            ObjConfigRadOsnovno.varConfig_FONT_SIZE_LIST_SKLADISTE_DOKUMENTI = _
                  mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 212)


            'SKLADISTE_PROVJERA_PRI_IZDAVANJU_RACUNA
            ObjConfigRadOsnovno.varConfig_SKLADISTE_PROVJERA_PRI_IZDAVANJU_RACUNA = _
                  mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 213)

            'SKLADISTE_PREBACIVANJE_STANJA_PDV_POSTOTAK
            ObjConfigRadOsnovno.varConfig_SKLADISTE_PREBACIVANJE_STANJA_PDV_POSTOTAK = _
                  mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 214)


            'SKLADISTE_PRIMKA_NEGATIVNA_KOLICINA
            ObjConfigRadOsnovno.varConfig_SKLADISTE_PRIMKA_NEGATIVNA_KOLICINA = _
                                mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 13)

            'SKLADISTE_PRIMKA_SISTEMSKI_BROJ_IZMJENA
            ObjConfigRadOsnovno.varConfig_SKLADISTE_PRIMKA_SISTEMSKI_BROJ_IZMJENA = _
                                mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 23)

            'SKLADISTE_PRIMKA_UCITAVANJE_ZADNJIH_VRIJEDNOSTI_STAVKE
            ObjConfigRadOsnovno.varConfig_SKLADISTE_PRIMKA_UCITAVANJE_ZADNJIH_VRIJEDNOSTI_STAVKE = _
                                mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 25)

            'SKLADISTE_PRIMKA_UNOS_SIROVINA_TROSAK
            ObjConfigRadOsnovno.varConfig_SKLADISTE_PRIMKA_UNOS_SIROVINA_TROSAK = _
                                mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 27)


            'Return
            Return ObjConfigRadOsnovno

        Catch ex As Exception
            mod_log_ErrorFileWrite("24309007" & vbCrLf & ex.ToString)
            ' On an exception the object is returned with only the fields set before the failure.
            ' SaveNewConfigParams still stores and serializes it.
            Return ObjConfigRadOsnovno
        End Try
    End Function

    ''' <summary>
    ''' Does nothing when no row is active. mod_settings_E_D_I_T___R_O_W receives the active row,
    ''' and a True result is taken to mean that the value changed.
    ''' </summary>
    Public Sub StartOption_IZMJENA_ODABRANE_STAVKE()

        Try

            If UltraGrid_Main.ActiveRow IsNot Nothing Then

                If mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) Then
                    ' Raised before UpdateData, so the change is recorded even if committing the
                    ' cell to the table fails and gets logged.
                    Flag_Is_Changed = True
                    'ON ROW = 0 CHANGE SHOWS YES NO SO WE MUST IMIDETLY SAVE NEW VALUES
                    UltraGrid_Main.UpdateData()
                End If

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("243823014" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The global varConfig_RAD_OSNOVNO is replaced before the file is written, so the rest of the
    ''' program sees the new values even if serialization then fails. In that case only the log
    ''' shows that the file was not updated.
    ''' </summary>
    Public Sub SaveNewConfigParams()
        Try

            Dim Temp_ObjConfigRadOsnovno As cls_settings_rad_osnovno

            'pokupi vrijednosti svih elemanata i stavi ih u objkt
            Temp_ObjConfigRadOsnovno = GetNewConfigParams()

            ' The new object replaces the global reference, and CurrentObj is pointed at the same
            ' global.
            varConfig_RAD_OSNOVNO = Temp_ObjConfigRadOsnovno
            CurrentObj = varConfig_RAD_OSNOVNO

            ' The file path is app_directory joined with the settings file name by a backslash.
            Call modFile_SaveObject_Serialized(varConfig_RAD_OSNOVNO, _
                                               (app_directory & "\" & str_CONFIG_FILE_NAME_Rad_Osnovno))


        Catch ex As Exception
            mod_log_ErrorFileWrite("24309008" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

#Region "GUI RELATED"

    ''' <summary>
    ''' Styles the form, labels, buttons and grid from the shared skin. It then switches the layout
    ''' by program type. The PC type hides all six buttons, shows the function-key hint label and
    ''' lets the grid fill the form. Every other type shows the buttons and hides the label.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            'CONTROL GENERAL
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'LABEL HEADLINE
            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)

            'LABEL F OPTIONS
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options)

            'ULTRA BUTTON 
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Izmjena)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            'POSTAVI BUTONE U ODNOSU NA VRSTU PROGRAMA
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                ' In PC mode the Izmjena and Cancel buttons are hidden, so editing and leaving
                ' rely on Enter and Escape in KeyDown.
                UltraButton_Izmjena.Visible = False
                UltraButton_Cancel.Visible = False
                Me.lbl_F_options.Visible = True

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                ' Only the PC branch changes Dock. The other branch keeps the grid placement set
                ' in the designer, next to the navigation buttons.
                Me.UltraGrid_Main.Dock = DockStyle.Fill

            Else

                UltraButton_Izmjena.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                Me.lbl_F_options.Visible = False

            End If

            'ULTRA GRID MAIN
            Call SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

        Catch ex As Exception
            mod_log_ErrorFileWrite("24309010" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Selects the row when it becomes active, so the highlighted row is always the one that
    ''' Izmjena or Enter will edit.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try

            UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            mod_log_ErrorFileWrite("24309015" & vbCrLf & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Formats the grid each time its layout is initialized. After the column helper call, only the
    ''' name, description and value columns are configured here. The ID and type-code columns get no
    ''' further setup in this method.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True

            ' Header text wraps because the headers come from localized strings of varying length.
            UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True

            ' AutoFree sizing lets each row grow to fit its multi-line cells, capped at six lines,
            ' so long descriptions stay readable without a fixed row height.
            UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 6
            ' This base row font is replaced per column further down (11, 9 and 14 points), so it
            ' only affects cells without their own size.
            UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 18


            ' Multi-line is enabled on all three visible columns, which is what lets AutoFree
            ' sizing grow a row past one line.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            'SET APPEREANCE FOR COLUMNS
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Name", str_GridHeader_NAZIV_POSTAVKE, "", 200, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Description", str_GridHeader_OPIS, "", 230, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Value", str_GridHeader_VRIJEDNOST, "", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)

            'SET FONT SIZE 
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.SizeInPoints = 9
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.SizeInPoints = 14
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True


        Catch ex As Exception
            mod_log_ErrorFileWrite("24309016" & vbCrLf & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves all four navigation buttons. The button's Name is passed on, and the grid
    ''' helper chooses the movement from it, so renaming a button in the designer changes what the
    ''' helper receives.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                 UltraButton_up.Click, _
                 UltraButton_page_up.Click, _
                 UltraButton_page_down.Click, _
                 UltraButton_down.Click

        Try

            Dim BtnClicked As Infragistics.Win.Misc.UltraButton
            ' The sender is cast implicitly to UltraButton, which holds because only UltraButton
            ' Click events are wired to this handler.
            BtnClicked = sender

            mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, BtnClicked.Name)

        Catch ex As Exception
            mod_log_ErrorFileWrite("24309013" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shared Click handler for Izmjena and Cancel, dispatched by control name.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
              UltraButton_Cancel.Click, _
              UltraButton_Izmjena.Click

        Try

            Dim ClickedBtn As Infragistics.Win.Misc.UltraButton
            ClickedBtn = sender

            ' There is no Case Else, so a button whose Name matches neither string does nothing.
            Select Case ClickedBtn.Name
                Case Is = "UltraButton_Izmjena"
                    Call StartOption_IZMJENA_ODABRANE_STAVKE()

                Case Is = "UltraButton_Cancel"
                    ' Closes a form shown with ShowDialog. Edits already confirmed are still saved
                    ' in FormClosing.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select


        Catch ex As Exception
            mod_log_ErrorFileWrite("24309014" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

#End Region

End Class
