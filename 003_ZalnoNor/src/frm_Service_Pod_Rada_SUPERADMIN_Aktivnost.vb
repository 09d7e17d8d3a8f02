' Edits the activity-history settings: three on/off switches, shown as DA/NE labels, plus a grid
' of per-action boolean settings keyed by fixed numeric IDs from 45000 to 45020. The constructor
' styles the controls, sets their texts and creates an empty settings table. DisplayCurrentConfig
' copies the global varConfig_POVIJEST_AKTIVNOSTI into the labels and table rows and binds the
' grid; the constructor does not call it. Function keys and buttons flip the switches, and Enter
' or the edit button changes the active grid row; each of these sets Flag_Is_Changed. On close, a
' set flag makes SaveNewConfigParams rebuild the settings from the labels and grid, replace the
' global object and serialize it to the config file.
Imports System.ComponentModel
Imports Infragistics.Excel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.OleDb

Public Class frm_Service_Pod_Rada_SUPERADMIN_Aktivnost

    ''' <summary>
    ''' Assigned only in SaveNewConfigParams, where it is set to the object that was just stored in
    ''' the global config.
    ''' </summary>
    Private CurrentObj As cls_settings_sys_povijest_aktivnosti
    ''' <summary>
    ''' Starts as the empty table returned by mod_settings_Get_Settings_DTable_Empty.
    ''' FillSettingsValues adds rows of five values: ID, the constant 4, display name, an empty
    ''' string and the grid form of the boolean. The grid shows this table's default view, and saved
    ''' values are read back from the grid by ID.
    ''' </summary>
    Private Settings_DTable As DataTable
    ''' <summary>
    ''' The table's DefaultView bound to UltraGrid_Main; no sort or filter is set here, so rows keep
    ''' the order FillSettingsValues added them in.
    ''' </summary>
    Private Settings_DView As DataView

    ''' <summary>
    ''' Set to True by every switch toggle and by every row edit that reports a change; nothing in
    ''' this class resets it. Toggling a switch twice brings the label back to its first value, but
    ''' the flag stays True, so the form still saves on close.
    ''' </summary>
    Private Flag_Is_Changed As Boolean = False

    ''' <summary>
    ''' Display_GUI runs before SetAllStaticStrings, so styling and the PC/POS visibility rules are
    ''' in place before the texts are set. Any exception is logged and the form is still created,
    ''' possibly with Settings_DTable still Nothing.
    ''' </summary>
    Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            SetAllStaticStrings()
            ' The table has no rows yet and the grid has no data source until DisplayCurrentConfig
            ' binds it.
            Settings_DTable = mod_settings_Get_Settings_DTable_Empty()

        Catch ex As Exception
            ' Each handler in this class writes its own numeric code, followed by the full
            ' exception text, to the error log.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("650081200" & ControlChars.NewLine _
                  & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the changed configuration when the window closes
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frm_Service_Pod_Rada_SuperAdmin_Aktivnost_Konobara_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        ' Saving happens here rather than on a confirm button. Escape and the Cancel button also
        ' close the form through DialogResult, and this handler still runs then, so pending
        ' changes are saved whichever way the form closes.
        Try

            ' Without this check, opening and closing the form would rewrite the config file even
            ' if nothing changed.
            If Flag_Is_Changed Then
                ' SaveNewConfigParams catches its own exceptions, so a failed save never cancels
                ' the close. e.Cancel is never set.
                SaveNewConfigParams()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("650081201" & ControlChars.NewLine _
                 & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Window global key preview
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frm_Service_Pod_Rada_SuperAdmin_Aktivnost_Konobara_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Keyboard equivalents of the on-screen buttons. F2, F6 and F8 each flip one switch,
        ' Escape cancels, and Enter edits the active row the same way as UltraButton_Izmjena.
        Try

            If e.KeyCode = Keys.F2 Then
                StartOption_PRACENJE_AKTIVNOSTI_KONOBARA()
            ElseIf e.KeyCode = Keys.F6 Then
                StartOption_PRISTUP_AKTIVNOSTI_KONOBARA()
            ElseIf e.KeyCode = Keys.F8 Then
                StartOption_BRISANJE_AKTIVNOSTI_KONOBARA()

            ElseIf e.KeyCode = Keys.Escape Then
                ' Setting DialogResult closes a form shown with ShowDialog. FormClosing then
                ' decides whether to save.
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

            ElseIf e.KeyCode = Keys.Enter Then

                ' With no active row, Enter does nothing.
                If UltraGrid_Main.ActiveRow IsNot Nothing Then

                    ' The flag is set and the grid committed only when
                    ' mod_settings_E_D_I_T___R_O_W returns True. A False return leaves the flag
                    ' unchanged.
                    If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) Then
                        Flag_Is_Changed = True
                        ' Commits the grid's pending cell change to the bound DataView. Otherwise
                        ' GetNewConfigParams could read the old value when saving on close.
                        UltraGrid_Main.UpdateData()
                    End If
                End If

            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("650081202" & ControlChars.NewLine _
               & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the shared localized strings into the title, labels and buttons. No control text is
    ''' built inside this class.
    ''' </summary>
    Sub SetAllStaticStrings()
        Try

            ' The window title and the headline label use the same string.
            Me.Text = str_Podes_AktivnostKonobara_Headline
            lbl_headline.Text = str_Podes_AktivnostKonobara_Headline

            lbl_stat_1.Text = str_PT_PRACENJE_AKTIVNOSTI_KONOBARA
            lbl_stat_2.Text = str_PT_PRISTUP_AKTIVNOSTI_KONOBARA
            lbl_stat_3.Text = str_PT_BRISANJE_AKTIVNOSTI_KONOBARA

            lbl_F_options_1.Text = str_Podes_AktivnostKonobara_Foptions_1
            lbl_F_options_2.Text = str_Podes_AktivnostKonobara_Foptions_2

            UltraButton_Izmjena.Text = str_Btn_IZMJENA_POSTAVKE

            UltraButton_Pracenje_DA_NE.Text = str_Btn_PRACENJE_AKTIVNOSTI_KONOBARA
            UltraButton_Pristup_DA_NE.Text = str_Btn_PRISTUP_AKTIVNOSTI_KONOBARA

            UltraButton_Brisanje_DA_NE.Text = str_Btn_BRISANJE_AKTIVNOSTI_KONOBARA

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("650081203" & ControlChars.NewLine _
               & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the stored configuration. Each label's text becomes str_DA or str_NE, with the OK or
    ''' Error colour from the skin. GetNewConfigParams later compares that text with str_DA, so for
    ''' the three switches the label text itself holds the state.
    ''' </summary>
    Sub DisplayCurrentConfig()
        Try

            If varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Settings_PRACENJE_DA_NE Then
                lbl_Pracenje_DA_NE.Text = str_DA
                lbl_Pracenje_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            Else
                lbl_Pracenje_DA_NE.Text = str_NE
                lbl_Pracenje_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If

            If varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Settings_PRISTUP_DA_NE Then
                lbl_Pristup_DA_NE.Text = str_DA
                lbl_Pristup_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            Else
                lbl_Pristup_DA_NE.Text = str_NE
                lbl_Pristup_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If

            If varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Settings_BRISANJE_DA_NE Then
                lbl_Brisanje_DA_NE.Text = str_DA
                lbl_Brisanje_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            Else
                lbl_Brisanje_DA_NE.Text = str_NE
                lbl_Brisanje_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If


            ' FillSettingsValues appends rows and never clears the table, so each call adds a full
            ' new set. The grid is bound only after the rows exist.
            FillSettingsValues(varConfig_POVIJEST_AKTIVNOSTI)
            Settings_DView = Settings_DTable.DefaultView
            UltraGrid_Main.DataSource = Settings_DView

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("650081204" & ControlChars.NewLine _
               & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one row per per-action setting, 21 in all, with IDs 45000 to 45020. ID 45020 is added
    ''' second and IDs 45018 and 45019 follow 45009, so the on-screen order differs from numeric
    ''' order. Each ID here must match the ID that GetNewConfigParams reads back into the same
    ''' field. Example: ID 45009 carries var_PovAkt_Use_ADMIN_OTVORENI_RACUN_BRISANJE_SVE1 both
    ''' ways.
    ''' </summary>
    Sub FillSettingsValues(ByVal inObj As cls_settings_sys_povijest_aktivnosti)
        ' Every row uses the same constant 4 and an empty fourth value. Only the ID, the name text
        ' and the converted boolean differ from row to row.
        Try

            ' KONOBAR LOGIN 
            Settings_DTable.Rows.Add(45000, 4, str_Podes_AktivnostKonobara_LblStat_KONOBAR_LOGIN, "",
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_PovAkt_Use_KONOBAR_LOGIN))

            ' PREGLED PROMETA
            Settings_DTable.Rows.Add(45020, 4, str_Podes_AktivnostKonobara_LblStat_KONOBAR_PREGLED_PROMETA, "",
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_PovAkt_Use_KONOBAR_PREGLED_PROMETA))


            ' OTVORENI RACUN -> BRISANJE POJEDINACNE STAVKE
            Settings_DTable.Rows.Add(45001, 4, str_Podes_AktivnostKonobara_LblStat_KONOBAR_OTV_RACUN_BRISANJE_STAVKE, "",
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_PovAkt_Use_KONOBAR_OTV_RACUN_BRISANJE_STAVKE))

            ' OTVORENI RACUN -> BRISANJE SVIH STAVKI
            Settings_DTable.Rows.Add(45002, 4, str_Podes_AktivnostKonobara_LblStat_KONOBAR_OTV_RACUN_BRISANJE_SVIH_STAVKI, "",
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_PovAkt_Use_KONOBAR_OTV_RACUN_BRISANJE_SVIH_STAVKI))

            ' OTVORENI RACUN -> PREBACIVANJE STAVKI NA STOL
            Settings_DTable.Rows.Add(45003, 4, str_Podes_AktivnostKonobara_LblStat_KONOBAR_OTV_RACUN_PREBACIVANJE_STAVKI_NA_STOL, "",
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_PovAkt_Use_KONOBAR_OTV_RACUN_PREBACIVANJE_STAVKI_NA_STOL))


            ' NARUDZBA -> PONOVNO IZDAVANJE
            Settings_DTable.Rows.Add(45004, 4, str_Podes_AktivnostKonobara_LblStat_KONOBAR_NARUDZBA_PONOVNO_IZDAVANJE, "",
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_PovAkt_Use_KONOBAR_NARUDZBA_PONOVNO_IZDAVANJE))

            ' NARUDZBA -> ISPIS UKUPNE NARUDZBE 
            Settings_DTable.Rows.Add(45005, 4, str_Podes_AktivnostKonobara_LblStat_KONOBAR_NARUDZBA_ISPIS_UKUPNE, "",
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_PovAkt_Use_KONOBAR_NARUDZBA_ISPIS_UKUPNE))

            ' ADMINISTRACIJA -> NARUDZBE -> BRISANJE
            Settings_DTable.Rows.Add(45006, 4, str_Podes_AktivnostKonobara_LblStat_ADMIN_NARUDZBA_BRISANJE, "",
                                      mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_PovAkt_Use_ADMIN_NARUDZBA_BRISANJE))

            ' ADMINISTRACIJA -> NARUDZBE -> BRISANJE SVE
            Settings_DTable.Rows.Add(45007, 4, str_Podes_AktivnostKonobara_LblStat_ADMIN_NARUDZBA_BRISANJE_SVE, "",
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_PovAkt_Use_ADMIN_NARUDZBA_BRISANJE_SVE))

            ' ADMIN -> OTVORENI RACUN -> BRISANJE STAVKE
            Settings_DTable.Rows.Add(45008, 4, str_Podes_AktivnostKonobara_LblStat_ADMIN_OTVORENI_RACUN_BRISANJE_STAVKA, "",
                                      mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_PovAkt_Use_ADMIN_OTVORENI_RACUN_BRISANJE_STAVKA))

            ' ADMIN -> OTVORENI RACUN -> BRISANJE SVE
            Settings_DTable.Rows.Add(45009, 4, str_Podes_AktivnostKonobara_LblStat_ADMIN_OTVORENI_RACUN_BRISANJE_SVE, "",
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_PovAkt_Use_ADMIN_OTVORENI_RACUN_BRISANJE_SVE1))

            ' ADMIN -> KONZUMACIJA MENADZERA -> BRISANJE STAVKE
            Settings_DTable.Rows.Add(45018, 4, str_Podes_AktivnostKonobara_LblStat_ADMIN_KONZUMACIJA_BRISANJE_STAVKA, "",
                                      mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_PovAkt_Use_ADMIN_KONZUMACIJA_BRISANJE_STAVKA))

            ' ADMIN -> KONZUMACIJA MENADZERA -> BRISANJE SVE
            Settings_DTable.Rows.Add(45019, 4, str_Podes_AktivnostKonobara_LblStat_ADMIN_KONZUMACIJA_BRISANJE_SVE, "",
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_PovAkt_Use_ADMIN_KONZUMACIJA_BRISANJE_SVE))

            ' ADMIN -> ARTIKAL -> UNOS-IZMJENA-BRISANJE 
            Settings_DTable.Rows.Add(45010, 4, str_Podes_AktivnostKonobara_LblStat_ARTIKAL_UNOS_IZMJENA_BRISANJE, "",
                               mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_PovAkt_Use_ARTIKAL_UNOS_IZMJENA_BRISANJE))

            ' ADMIN -> NORMATIV -> IZMJENA
            Settings_DTable.Rows.Add(45011, 4, str_Podes_AktivnostKonobara_LblStat_NORMATIV_IZMJENA, "",
                         mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_PovAkt_Use_NORMATIV_IZMJENA))

            ' KONOBAR UNOS
            Settings_DTable.Rows.Add(45012, 4, str_Podes_AktivnostKonobara_LblStat_KONOBAR_UNOS, "",
            mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_PovAkt_Use_KONOBAR_UNOS))

            ' RACUN -> ISPIS NAKNADNI
            Settings_DTable.Rows.Add(45013, 4, str_Podes_AktivnostKonobara_LblStat_RACUN_NAKNADNI_ISPIS, "",
            mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_PovAkt_Use_RACUN_NAKNADNI_ISPIS))


            ' PRIMKE 
            Settings_DTable.Rows.Add(45014, 4, str_Podes_AktivnostKonobara_LblStat_PRIMKE_RAD, "",
            mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_PovAkt_Use_PRIMKE_RAD))

            ' IZDATNICE
            Settings_DTable.Rows.Add(45015, 4, str_Podes_AktivnostKonobara_LblStat_IZDATNICE_RAD, "",
            mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_PovAkt_Use_IZDATNICE_RAD))

            ' OTPISI
            Settings_DTable.Rows.Add(45016, 4, str_Podes_AktivnostKonobara_LblStat_OTPIS_RAD, "",
            mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_PovAkt_Use_OTPIS_RAD))

            ' INVENTURA
            Settings_DTable.Rows.Add(45017, 4, str_Podes_AktivnostKonobara_LblStat_INVENTURE_RAD, "",
          mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_PovAkt_Use_INVENTURE_RAD))


        Catch ex As Exception
            ' If one Rows.Add fails, the rows added before it stay in the table and the later rows
            ' are skipped.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("650081205" & ControlChars.NewLine _
             & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a fresh settings object from what the form shows now, not from the global config. Any
    ''' field of cls_settings_sys_povijest_aktivnosti that is not assigned below keeps the value its
    ''' constructor gives it.
    ''' </summary>
    Function GetNewConfigParams() As cls_settings_sys_povijest_aktivnosti
        ' Declared outside the Try so the Catch branch can still return it.
        Dim returnObj As New cls_settings_sys_povijest_aktivnosti

        ' The three switches come from label text and the per-action flags from the grid, found by
        ' ID. Row order on screen does not matter.
        Try


            ' A plain string comparison with str_DA. Example: the label shows str_NE, so the field
            ' becomes False; any text other than str_DA also gives False.
            If lbl_Pracenje_DA_NE.Text = str_DA Then
                returnObj.var_PovAkt_Settings_PRACENJE_DA_NE = True
            Else
                returnObj.var_PovAkt_Settings_PRACENJE_DA_NE = False
            End If

            ' Same rule for the second switch, the one F6 and UltraButton_Pristup_DA_NE flip.
            If lbl_Pristup_DA_NE.Text = str_DA Then
                returnObj.var_PovAkt_Settings_PRISTUP_DA_NE = True
            Else
                returnObj.var_PovAkt_Settings_PRISTUP_DA_NE = False
            End If

            ' Same rule for the third switch, the one F8 and UltraButton_Brisanje_DA_NE flip.
            If lbl_Brisanje_DA_NE.Text = str_DA Then
                returnObj.var_PovAkt_Settings_BRISANJE_DA_NE = True
            Else
                returnObj.var_PovAkt_Settings_BRISANJE_DA_NE = False
            End If


            ' mod_settings_Get_GridValue_BOOLEAN_By_ID looks up the grid row with the given ID and
            ' converts its value back to Boolean. Each ID below pairs with the same field that
            ' FillSettingsValues used when it created that row.
            returnObj.var_PovAkt_Use_KONOBAR_LOGIN = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 45000)

            ' PREGLED PROMETA
            returnObj.var_PovAkt_Use_KONOBAR_PREGLED_PROMETA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 45020)

            ' OTVORENI RACUN -> BRISANJE POJEDINACNE STAVKE
            returnObj.var_PovAkt_Use_KONOBAR_OTV_RACUN_BRISANJE_STAVKE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 45001)

            ' OTVORENI RACUN -> BRISANJE SVIH STAVKI
            returnObj.var_PovAkt_Use_KONOBAR_OTV_RACUN_BRISANJE_SVIH_STAVKI = _
                    mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 45002)

            ' OTVORENI RACUN -> PREBACIVANJE STAVKI NA STOL
            returnObj.var_PovAkt_Use_KONOBAR_OTV_RACUN_PREBACIVANJE_STAVKI_NA_STOL = _
                    mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 45003)


            ' NARUDZBA -> PONOVNO IZDAVANJE
            returnObj.var_PovAkt_Use_KONOBAR_NARUDZBA_PONOVNO_IZDAVANJE = _
                    mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 45004)

            ' NARUDZBA -> ISPIS UKUPNE NARUDZBE
            returnObj.var_PovAkt_Use_KONOBAR_NARUDZBA_ISPIS_UKUPNE = _
                    mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 45005)

            ' ADMINISTRACIJA -> NARUDZBE -> BRISANJE 
            returnObj.var_PovAkt_Use_ADMIN_NARUDZBA_BRISANJE = _
                    mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 45006)

            ' ADMINISTRACIJA -> NARUDZBE -> BRISANJE SVE
            returnObj.var_PovAkt_Use_ADMIN_NARUDZBA_BRISANJE_SVE = _
                    mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 45007)

            ' ADMIN -> OTVORENI RACUN -> BRISANJE STAVKE
            returnObj.var_PovAkt_Use_ADMIN_OTVORENI_RACUN_BRISANJE_STAVKA = _
                    mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 45008)

            ' ADMIN -> OTVORENI RACUN -> BRISANJE SVE 
            returnObj.var_PovAkt_Use_ADMIN_OTVORENI_RACUN_BRISANJE_SVE1 = _
                    mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 45009)

            ' ADMIN -> KONZUMACIJA MENADZERA -> BRISANJE STAVKE
            returnObj.var_PovAkt_Use_ADMIN_KONZUMACIJA_BRISANJE_STAVKA = _
                    mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 45018)

            ' ADMIN -> KONZUMACIJA MENADZERA -> BRISANJE SVE
            returnObj.var_PovAkt_Use_ADMIN_KONZUMACIJA_BRISANJE_SVE = _
                    mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 45019)

            ' ADMIN -> ARTIKAL -> UNOS-IZMJENA-BRISANJE 
            returnObj.var_PovAkt_Use_ARTIKAL_UNOS_IZMJENA_BRISANJE = _
         mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 45010)

            ' ADMIN -> NORMATIV -> IZMJENA 
            returnObj.var_PovAkt_Use_NORMATIV_IZMJENA = _
        mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 45011)

            ' Konobar UNOS
            returnObj.var_PovAkt_Use_KONOBAR_UNOS = _
                 mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 45012)

            ' RACUN -> ISPIS NAKNADNI
            returnObj.var_PovAkt_Use_RACUN_NAKNADNI_ISPIS = _
                 mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 45013)


            ' PRIMKE 
            returnObj.var_PovAkt_Use_PRIMKE_RAD = _
                 mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 45014)

            ' IZDATNICE 
            returnObj.var_PovAkt_Use_IZDATNICE_RAD = _
                 mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 45015)

            ' OTPISI 
            returnObj.var_PovAkt_Use_OTPIS_RAD = _
                 mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 45016)

            ' INVENTURA
            returnObj.var_PovAkt_Use_INVENTURE_RAD = _
                 mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 45017)


            ' All switches and the 21 grid flags have been copied at this point.
            Return returnObj

        Catch ex As Exception
            ' A lookup that throws stops the copying part-way.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("650081206" & ControlChars.NewLine _
            & ex.ToString)
            ' Returns the partly filled object instead of Nothing. SaveNewConfigParams then stores
            ' and serializes it, so fields after the failing one keep their constructor defaults.
            Return returnObj
        End Try
    End Function

    ''' <summary>
    ''' Order matters: first build the object, then replace the global config so the rest of the
    ''' program sees the new values, then write it to disk.
    ''' </summary>
    Sub SaveNewConfigParams()
        Try

            ' Reads the labels and grid, so the form must still have its controls when this runs;
            ' FormClosing calls it before they are disposed.
            Dim tmpParams As cls_settings_sys_povijest_aktivnosti = GetNewConfigParams()
            ' The global is replaced before the file write. If serialization throws, memory holds
            ' the new settings while the file keeps the old ones.
            varConfig_POVIJEST_AKTIVNOSTI = tmpParams
            ' CurrentObj and the global now refer to the same object.
            CurrentObj = varConfig_POVIJEST_AKTIVNOSTI
            ' OBJECT 

            modFile_SaveObject_Serialized(varConfig_POVIJEST_AKTIVNOSTI, app_directory &
          "\" & str_CONFIG_FILE_NAME_PovijestAktivnosti)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("650081207" & ControlChars.NewLine _
            & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared skin helpers to the form's controls, then chooses the layout by program
    ''' type. PC mode hides the touch buttons and shows the F-key hint labels. Any other type shows
    ''' the buttons and hides the hints.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ' *** STATIC
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            ' Static caption labels and the three DA/NE value labels use different skin helpers.
            ' DisplayCurrentConfig and the toggles set the value labels' colours after this.
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            ' *** STATIC
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)

            ' *** MAIN
            SET_GUI_FORMS_LABEL_MAIN(lbl_Pracenje_DA_NE)
            ' *** MAIN
            SET_GUI_FORMS_LABEL_MAIN(lbl_Pristup_DA_NE)
            ' *** MAIN
            SET_GUI_FORMS_LABEL_MAIN(lbl_Brisanje_DA_NE)
            ' *** LABELE
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            ' The F-key hint labels, shown only in PC mode below.
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)


            ' *** ULTRA BUTTON 
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Pracenje_DA_NE)
            ' Every button is styled here, whichever mode later hides it.
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Pristup_DA_NE)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Brisanje_DA_NE)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' MODE STAND ALONE
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' PC mode: the switches are flipped with F2, F6 and F8 instead of these buttons.
                UltraButton_Pracenje_DA_NE.Visible = False
                UltraButton_Pristup_DA_NE.Visible = False
                UltraButton_Brisanje_DA_NE.Visible = False
                ' Editing a row in PC mode uses Enter, handled in the form KeyDown event.
                UltraButton_Izmjena.Visible = False
                UltraButton_Cancel.Visible = False

                ' The F-key hints replace the hidden buttons in PC mode.
                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True

                ' The paging buttons are also hidden; the grid is scrolled with the keyboard or
                ' mouse.
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                ' Only PC mode docks the grid to fill the form. POS mode keeps the designer
                ' layout, which leaves room for the buttons.
                UltraGrid_Main.Dock = DockStyle.Fill
                ' The grid font is 12 point here and 11 point in POS mode.
                UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 12, System.Drawing.FontStyle.Bold)


            Else ' MODE POS 
                ' POS mode: every on-screen button is shown.
                UltraButton_Pracenje_DA_NE.Visible = True
                UltraButton_Pristup_DA_NE.Visible = True
                UltraButton_Brisanje_DA_NE.Visible = True
                UltraButton_Izmjena.Visible = True
                UltraButton_Cancel.Visible = True

                ' The paging buttons drive the grid through UltraButton_NAVIGATION_Click.
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True


                ' No F-key hints in POS mode, because the buttons are the main input.
                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False

                ' POS mode uses a slightly smaller grid font than PC mode.
                UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 11, System.Drawing.FontStyle.Bold)

            End If

            ' Runs after the mode-specific font and dock settings.
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("650081208" & ControlChars.NewLine _
                   & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Selects the active row so it is highlighted. Enter and the edit button act on ActiveRow, so
    ''' the highlighted row is the one that will be edited.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try

            ' If ActiveRow were Nothing, the exception would be caught and logged.
            UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("650081209" & ControlChars.NewLine _
                  & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid is bound to Settings_DView. It first hides every column and makes it
    ''' read-only through the helper, then sets up only Settings_Name and Settings_Value. The ID
    ''' column that GetNewConfigParams searches by is not among these two.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Must come first; the later calls adjust only the two named columns.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' No band caption, but column headers stay, with wrapped header text.
            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True

            UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True

            ' Rows grow with their text up to 6 lines, so long setting names wrap instead of being
            ' cut off.
            UltraGrid_Main.DisplayLayout.Override.RowSizing = RowSizing.AutoFree
            UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 6
            ' Default row font size; the column-level lines below set 13 and 14 points for the two
            ' shown columns.
            UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 10

            ' Multi-line cells are needed for the row auto-sizing above to show wrapped names.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellMultiLine = Infragistics.Win.DefaultableBoolean.True


            ' SET WIDTHS

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Name", str_GridHeader_NAZIV_POSTAVKE, "", 250,
                                                 Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            ' The name column is 250 wide and the value column 50, right-aligned. The last helper
            ' argument is 0 for the name column and 2 for the value column.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Value", str_GridHeader_VRIJEDNOST, "", 50,
                                                                      Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)

            ' The setting name is regular weight, and the value is larger and bold so it stands
            ' out.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.SizeInPoints = 13
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            ' The value column is 14 point bold.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.SizeInPoints = 14
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("650081210" & ControlChars.NewLine _
                  & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shared handler for the four paging buttons. Only the button's Name is passed on, so
    ''' mod_ultra_grid_NavigateBtnPresseed picks the direction from the control name, and renaming
    ''' one of these buttons would change or break its movement.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As System.EventArgs) Handles UltraButton_up.Click, UltraButton_page_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        Try
            ' The CType cast assumes only UltraButton controls are wired to this handler.
            Dim TempBtn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, TempBtn.Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("650081211" & ControlChars.NewLine _
                 & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches by the button's Name string. A renamed control would compile but match no Case
    ''' and do nothing.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As System.EventArgs) Handles UltraButton_Pracenje_DA_NE.Click, UltraButton_Pristup_DA_NE.Click, UltraButton_Brisanje_DA_NE.Click, UltraButton_Izmjena.Click, UltraButton_Cancel.Click
        Try
            Dim TempBtn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case TempBtn.Name


                ' Same actions as F2, F6 and F8 in the KeyDown handler.
                Case "UltraButton_Pracenje_DA_NE"
                    StartOption_PRACENJE_AKTIVNOSTI_KONOBARA()
                Case "UltraButton_Pristup_DA_NE"
                    StartOption_PRISTUP_AKTIVNOSTI_KONOBARA()
                Case "UltraButton_Brisanje_DA_NE"
                    StartOption_BRISANJE_AKTIVNOSTI_KONOBARA()
                ' Same logic as the Enter key: edit the active row, and only on a reported change
                ' set the flag and commit the grid.
                Case "UltraButton_Izmjena"

                    ' Nothing happens when the grid has no active row.
                    If UltraGrid_Main.ActiveRow IsNot Nothing Then

                        ' The helper's True result is the only signal that the row changed.
                        If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) Then
                            Flag_Is_Changed = True
                            ' Commits the change to the bound view so the value is there when
                            ' saving on close.
                            UltraGrid_Main.UpdateData()
                        End If
                    End If

                ' Cancel closes through DialogResult; any earlier changes are still saved in
                ' FormClosing.
                Case "UltraButton_Cancel"
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel


            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("650081212" & ControlChars.NewLine _
                  & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Flips the first switch's label between str_DA and str_NE and colours it OK or Error.
    ''' Example: the label shows str_NE, so it becomes str_DA in the OK colour. Any text other than
    ''' str_DA also becomes str_DA.
    ''' </summary>
    Public Sub StartOption_PRACENJE_AKTIVNOSTI_KONOBARA()
        Try
            ' Set before the toggle, so the form saves on close even if the toggle then throws.
            Flag_Is_Changed = True
            If lbl_Pracenje_DA_NE.Text = str_DA Then
                lbl_Pracenje_DA_NE.Text = str_NE
                lbl_Pracenje_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            Else
                lbl_Pracenje_DA_NE.Text = str_DA
                lbl_Pracenje_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            End If

        Catch ex As Exception
            ' Unlike the private handlers, the three toggles show the error message to the user
            ' before logging it.
            Dim FormTempMSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            FormTempMSG.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("650081213" & ControlChars.NewLine _
                 & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same toggle pattern for the second switch; GetNewConfigParams reads it into
    ''' var_PovAkt_Settings_PRISTUP_DA_NE.
    ''' </summary>
    Public Sub StartOption_PRISTUP_AKTIVNOSTI_KONOBARA()
        Try
            Flag_Is_Changed = True
            If lbl_Pristup_DA_NE.Text = str_DA Then
                lbl_Pristup_DA_NE.Text = str_NE
                lbl_Pristup_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            Else
                lbl_Pristup_DA_NE.Text = str_DA
                lbl_Pristup_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            End If

        Catch ex As Exception
            ' The error is shown in a modal message box, then logged with this method's code.
            Dim FormTempMSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            FormTempMSG.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("650081214" & ControlChars.NewLine _
                  & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same toggle pattern for the third switch; GetNewConfigParams reads it into
    ''' var_PovAkt_Settings_BRISANJE_DA_NE.
    ''' </summary>
    Public Sub StartOption_BRISANJE_AKTIVNOSTI_KONOBARA()
        Try
            Flag_Is_Changed = True
            If lbl_Brisanje_DA_NE.Text = str_DA Then
                lbl_Brisanje_DA_NE.Text = str_NE
                lbl_Brisanje_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            Else
                lbl_Brisanje_DA_NE.Text = str_DA
                lbl_Brisanje_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            End If

        Catch ex As Exception
            ' Same error path as the other two toggles: message box first, then the log entry.
            Dim FormTempMSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            FormTempMSG.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("650081215" & ControlChars.NewLine _
                  & ex.ToString)
        End Try
    End Sub


End Class
