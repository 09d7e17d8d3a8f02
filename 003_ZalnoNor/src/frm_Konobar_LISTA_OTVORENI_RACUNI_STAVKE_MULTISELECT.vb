''' <summary>
''' A dialog that splits the items of an open bill by moving quantities between two columns: each
''' row's remaining quantity (wkss_kolicina) and its selected quantity (NewKolicina, a column added
''' here). The caller constructs it with a skin and a mode, then calls SetData, which takes the
''' object returned by Get_COPY on the bill, adds the column and binds the grid. The plus, minus,
''' move-all, clear-all and keyboard actions only shift amounts between the two cells of a row, so
''' their sum per row stays fixed; each action then refreshes the totals of the selected part. On
''' confirm, Start_Foption_NASTAVAK builds a "selected" table and a "rest" table and replaces
''' Current_BILL's items with the selected one. It then returns OK, leaving
''' Res_StavkeDTable_SELECTED, Res_StavkeDTable_REST and Current_BILL for the caller to read.
''' </summary>
Public Class frm_Konobar_LISTA_OTVORENI_RACUNI_STAVKE_MULTISELECT

    ''' <summary>
    ''' Set in the constructor before SetAllStaticStrings runs, because that method reads it to
    ''' choose the caption and description; nothing else in this form depends on it.
    ''' </summary>
    Public enum_RacuniStavkeMultiSelect As enum_FormRacuniStavkeMultiselect

    ''' <summary>
    ''' Holds the object returned by inObj.Get_COPY in SetData. After a confirmed dialog, its item
    ''' table is the selected items and its totals have been recalculated.
    ''' </summary>
    Public Current_BILL As cls_main_OTVORENI_RACUN
    ''' <summary>
    ''' Filled only by Start_Foption_NASTAVAK: rows whose selected quantity is nonzero. It stays
    ''' Nothing until then, or if building the table fails.
    ''' </summary>
    Public Res_StavkeDTable_SELECTED As DataTable
    ''' <summary>
    ''' Filled with the rows whose remaining quantity is nonzero, i.e. what stays behind when the
    ''' selection is taken away.
    ''' </summary>
    Public Res_StavkeDTable_REST As DataTable

#Region " CREATE / SET DATA "

    ''' <summary>
    ''' The mode is stored first because SetAllStaticStrings reads it. Styling runs before the texts
    ''' are set. Any exception is logged and swallowed, so the form can still open partly
    ''' initialised.
    ''' </summary>
    Public Sub New(ByVal GUIobj As cls_skins_FORMS, ByVal in_RacuniStavkeMultiSelect As enum_FormRacuniStavkeMultiselect)
        Try
            InitializeComponent()

            enum_RacuniStavkeMultiSelect = in_RacuniStavkeMultiSelect

            Call Display_GUI(GUIobj)
            Call SetAllStaticStrings()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("812821000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts that mirror the touch buttons: +/- move one unit on the active row, F1/F3
    ''' move or clear everything, Enter opens number entry, F9 confirms, and Escape cancels.
    ''' </summary>
    Private Sub frm_Konobar_Multiselect_RacunStavkeZamjenaStola_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Oemplus
                    Call Start_Foption_PLUS()

                Case Keys.OemMinus
                    Call Start_Foption_MINUS()

                Case Keys.F9
                    Call Start_Foption_NASTAVAK()

                Case Keys.F1
                    Call Start_Foption_PREBACI_SVE()

                Case Keys.F3
                    Call Start_Foption_PONISTI_SVE()

                Case Keys.Enter
                    Call Start_Foption_KEYBOARD()

                Case Keys.F10
                    ' F10 and F11 open shared calculator and calendar dialogs; they do not touch
                    ' the grid.
                    memFrm_Calculator.ShowDialog()

                Case Keys.F11
                    memFrm_Calendar.ShowDialog()

                Case Keys.Escape
                    ' Setting DialogResult on a modal form closes it, with no result tables built.
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("779343000" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " LANGUAGE "

    ''' <summary>
    ''' Caption and description depend on the mode. A mode value outside the three cases leaves both
    ''' unchanged, while all the remaining labels are set regardless of mode.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            Select Case enum_RacuniStavkeMultiSelect

                Case enum_FormRacuniStavkeMultiselect.PREBACIVANJE_STAVKI_NA_DRUGI_STOL
                    Me.Text = str_MultiSelStavkeRacuna_PREB_STAVKI_NA_STOL_Caption

                    lbl_description.Text = str_MultiSelStavkeRacuna_PREB_STAVKI_NA_STOL_Lbl_Description

                Case enum_FormRacuniStavkeMultiselect.VISE_RACUNA_ZA_STOL
                    Me.Text = str_MultiSelStavkeRacuna_VISE_RACUNA_ZA_STOL_Caption

                    lbl_description.Text = str_MultiSelStavkeRacuna_VISE_RACUNA_ZA_STOL_Lbl_Description

                Case enum_FormRacuniStavkeMultiselect.PONISTAVANJE_STAVKI_NARUDZBE
                    Me.Text = str_MultiSelStavkeRacuna_PONISTAVANJE_STAVKI_NARUDZBE_Caption

                    lbl_description.Text = str_MultiSelStavkeRacuna_PONISTAVANJE_STAVKI_NARUDZBE_Lbl_Description

            End Select

            UltraButton_Kol_Plus.Text = str_Btn_KOL_PLUS
            UltraButton_Kol_Minus.Text = str_Btn_KOL_MINUS

            UltraButton_Prebaci_Sve.Text = str_Btn_ODABERI_SVE
            UltraButton_Ponisti_Sve.Text = str_Btn_PONISTI_SVE

            lbl_stat2.Text = str_PT_KONOBAR

            lbl_stat6.Text = str_PT_IZNOS_BEZ_POPUSTA

            lbl_stat7.Text = str_PT_PNP
            lbl_stat8.Text = str_PT_PDV
            lbl_stat9.Text = str_PT_IZNOS

            lbl_stat13.Text = str_PT_STOL
            lbl_stat15.Text = str_PT_NAPOMENA

            lab_F_options_1.Text = str_MultiSelStavkeRacuna_Foptions_1
            lab_F_options_2.Text = str_MultiSelStavkeRacuna_Foptions_2

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("779343001" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " DRAW GUI "

    ''' <summary>
    ''' Must be called after construction and before the dialog is shown. The grid is empty until
    ''' this binds it, and every later action reads the grid rows.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_main_OTVORENI_RACUN)
        Try
            Current_BILL = inObj.Get_COPY

            ' The extra column starts as DBNull for every row, meaning nothing selected. If the
            ' table already has a column of this name, Add throws, and the catch skips all the
            ' label and binding steps below.
            Current_BILL.Stavke_DTable.Columns.Add("NewKolicina", Type.GetType("System.Double"))
            ' The view is reassigned after the column is added so the grid bound below shows the
            ' NewKolicina column too.
            Current_BILL.Stavke_DView = Current_BILL.Stavke_DTable.DefaultView

            lbl_konobar.Text = Current_BILL.Konobar_Name

            ' The table label is shown only when the program uses tables and the bill has a table;
            ' Stol_ID = -1 marks a bill without one.
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_TABLES Then
                If Current_BILL.Stol_ID = -1 Then
                    lbl_stol.Text = ""
                    lbl_stat13.Visible = False
                Else
                    lbl_stol.Text = Current_BILL.Stol_Number
                End If
            Else
                lbl_stol.Text = ""
                lbl_stat13.Visible = False
            End If


            lbl_napomena.Text = Current_BILL.Napomena
            ' An empty note hides both the value and its caption label instead of showing a blank
            ' field.
            If Current_BILL.Napomena = "" Then
                lbl_napomena.Visible = False
                lbl_stat15.Visible = False
            End If

            ' This runs before the grid is bound. On the first call the grid has no rows, so all
            ' four totals show 0.00, which matches every NewKolicina being empty at this point.
            Call RedisplayTotalValues()

            UltraGrid_Main.DataSource = Current_BILL.Stavke_DView

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("779343002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a fresh item table from the grid's current rows using the empty schema returned by
    ''' the helper. SELECTED takes each row's NewKolicina; any other value takes its remaining
    ''' wkss_kolicina. Amounts and taxes are recomputed for that quantity, and rows where it is zero
    ''' are left out. Returns Nothing if anything throws.
    ''' </summary>
    Public Function Get_STAVKE_DataTable(ByVal in_Enum_MULTISELECT_TYPE As enum_MULTISELECT_TYPE) As DataTable
        Try
            Dim Function_RESULT As New DataTable
            Function_RESULT = mod_datatables_empty_Get_RACUN_OTVORENI_STAVKE()

            Dim wkss_kolicina As Double
            Dim Kolicina_Multiselect As Double
            Dim Kolicina As Double

            Dim wkss_cijena_bez_popusta, wkss_cijena As Double
            Dim wkss_iznos_bez_popusta As Double
            Dim wkss_iznos As Double

            Dim wkss_pdv_postotak As Double
            Dim wkss_pnp_postotak As Double

            Dim wkss_pdv As Double
            Dim wkss_pnp As Double

            Dim iiRow As Integer

            For iiRow = 0 To UltraGrid_Main.Rows.Count - 1
                wkss_kolicina = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(iiRow).Cells("wkss_kolicina").Value)
                Kolicina_Multiselect = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(iiRow).Cells("NewKolicina").Value)
                ' Both quantities are rounded to 3 decimals so tiny floating-point leftovers from
                ' repeated moves compare equal to zero in the Kolicina <> 0 test below.
                wkss_kolicina = mod_public_ROUND_DOUBLE(wkss_kolicina, 3)
                Kolicina_Multiselect = mod_public_ROUND_DOUBLE(Kolicina_Multiselect, 3)

                If in_Enum_MULTISELECT_TYPE = enum_MULTISELECT_TYPE.SELECTED Then
                    Kolicina = Kolicina_Multiselect
                Else
                    Kolicina = wkss_kolicina
                End If

                wkss_cijena_bez_popusta = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(iiRow).Cells("wkss_cijena_bez_popusta").Value)
                wkss_cijena = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(iiRow).Cells("wkss_cijena").Value)

                wkss_pdv_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(iiRow).Cells("gpdv_postotak").Value)
                wkss_pnp_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(iiRow).Cells("gpnp_postotak").Value)

                ' Line amounts are rounded to 2 decimals per row. Example: price 12.50 and
                ' quantity 2 give 25.00; quantity 0.5 at 3.33 gives 1.665, which rounds to 2
                ' decimals according to mod_public_ROUND_DOUBLE's rule.
                wkss_iznos_bez_popusta = mod_public_ROUND_DOUBLE(wkss_cijena_bez_popusta * Kolicina, 2)
                wkss_iznos = mod_public_ROUND_DOUBLE(wkss_cijena * Kolicina, 2)

                ' Taxes are extracted from the gross amount, since prices include both taxes.
                ' Example: amount 25.00 with PDV 25 and PNP 3 gives 25×25/128 = 4.8828 → 4.88 PDV
                ' and 25×3/128 = 0.5859 → 0.59 PNP.
                wkss_pdv = mod_public_ROUND_DOUBLE((wkss_iznos * wkss_pdv_postotak) / (100 + wkss_pdv_postotak + wkss_pnp_postotak), 2)
                wkss_pnp = mod_public_ROUND_DOUBLE((wkss_iznos * wkss_pnp_postotak) / (100 + wkss_pdv_postotak + wkss_pnp_postotak), 2)

                ' A zero quantity drops the row. A line moved entirely therefore vanishes from the
                ' rest table, and an untouched line is absent from the selected table.
                If Kolicina <> 0 Then
                    Dim rowNew As DataRow
                    rowNew = Function_RESULT.NewRow()

                    ' The row keeps the source row's key and foreign keys. A line split across
                    ' both tables appears in each with the same wkss_id_pk, differing only in
                    ' quantity and the recomputed amounts.
                    rowNew("wkss_id_pk") = UltraGrid_Main.Rows(iiRow).Cells("wkss_id_pk").Value

                    rowNew("wkss_wks_id_fk") = UltraGrid_Main.Rows(iiRow).Cells("wkss_wks_id_fk").Value

                    rowNew("wkss_artikal_id_fk") = UltraGrid_Main.Rows(iiRow).Cells("wkss_artikal_id_fk").Value
                    rowNew("wkss_pdv_id_fk") = UltraGrid_Main.Rows(iiRow).Cells("wkss_pdv_id_fk").Value
                    rowNew("wkss_pnp_id_fk") = UltraGrid_Main.Rows(iiRow).Cells("wkss_pnp_id_fk").Value

                    ' Only the quantity, taxes and amounts are new. Every other column is copied
                    ' unchanged from the grid row, including discount, unit prices, order-tracking
                    ' fields and tax group data.
                    rowNew("wkss_kolicina") = Kolicina

                    rowNew("wkss_popust") = UltraGrid_Main.Rows(iiRow).Cells("wkss_popust").Value

                    rowNew("wkss_cijena_bez_popusta") = UltraGrid_Main.Rows(iiRow).Cells("wkss_cijena_bez_popusta").Value
                    rowNew("wkss_cijena") = UltraGrid_Main.Rows(iiRow).Cells("wkss_cijena").Value

                    rowNew("wkss_pdv") = wkss_pdv
                    rowNew("wkss_pnp") = wkss_pnp
                    rowNew("wkss_iznos_bez_popusta") = wkss_iznos_bez_popusta
                    rowNew("wkss_iznos") = wkss_iznos

                    rowNew("wkss_nar_ns_id_pk") = UltraGrid_Main.Rows(iiRow).Cells("wkss_nar_ns_id_pk").Value
                    rowNew("wkss_nar_naruceno") = UltraGrid_Main.Rows(iiRow).Cells("wkss_nar_naruceno").Value
                    rowNew("wkss_nar_status") = UltraGrid_Main.Rows(iiRow).Cells("wkss_nar_status").Value
                    rowNew("wkss_nar_napomena") = UltraGrid_Main.Rows(iiRow).Cells("wkss_nar_napomena").Value
                    rowNew("wkss_nar_vrijeme_izdavanja") = UltraGrid_Main.Rows(iiRow).Cells("wkss_nar_vrijeme_izdavanja").Value
                    rowNew("wkss_nar_vrijeme_prihvacanja") = UltraGrid_Main.Rows(iiRow).Cells("wkss_nar_vrijeme_prihvacanja").Value
                    rowNew("wkss_nar_vrijeme_spremnosti") = UltraGrid_Main.Rows(iiRow).Cells("wkss_nar_vrijeme_spremnosti").Value
                    rowNew("wkss_nar_vrijeme_dostave") = UltraGrid_Main.Rows(iiRow).Cells("wkss_nar_vrijeme_dostave").Value
                    rowNew("wkss_nar_slijed_priority") = UltraGrid_Main.Rows(iiRow).Cells("wkss_nar_slijed_priority").Value
                    rowNew("wkss_nar_slijed_name") = UltraGrid_Main.Rows(iiRow).Cells("wkss_nar_slijed_name").Value
                    rowNew("wkss_nar_slijed_oznaka") = UltraGrid_Main.Rows(iiRow).Cells("wkss_nar_slijed_oznaka").Value

                    rowNew("ar_sifra") = UltraGrid_Main.Rows(iiRow).Cells("ar_sifra").Value
                    rowNew("ar_barcode") = UltraGrid_Main.Rows(iiRow).Cells("ar_barcode").Value
                    rowNew("ar_naziv") = UltraGrid_Main.Rows(iiRow).Cells("ar_naziv").Value
                    rowNew("ar_jmj") = UltraGrid_Main.Rows(iiRow).Cells("ar_jmj").Value

                    rowNew("ar_cijena") = UltraGrid_Main.Rows(iiRow).Cells("ar_cijena").Value
                    rowNew("ar_cijena_popust") = UltraGrid_Main.Rows(iiRow).Cells("ar_cijena_popust").Value
                    rowNew("ar_cijena_popust_2") = UltraGrid_Main.Rows(iiRow).Cells("ar_cijena_popust_2").Value
                    rowNew("ar_cijena_popust_3") = UltraGrid_Main.Rows(iiRow).Cells("ar_cijena_popust_3").Value

                    rowNew("ar_mjesto_izdavanja_fk") = UltraGrid_Main.Rows(iiRow).Cells("ar_mjesto_izdavanja_fk").Value

                    rowNew("gpdv_postotak") = UltraGrid_Main.Rows(iiRow).Cells("gpdv_postotak").Value
                    rowNew("gpdv_name") = UltraGrid_Main.Rows(iiRow).Cells("gpdv_name").Value
                    rowNew("gpnp_postotak") = UltraGrid_Main.Rows(iiRow).Cells("gpnp_postotak").Value
                    rowNew("gpnp_name") = UltraGrid_Main.Rows(iiRow).Cells("gpnp_name").Value
                    rowNew("mi_oznaka") = UltraGrid_Main.Rows(iiRow).Cells("mi_oznaka").Value
                    rowNew("ar_kpd_sifra") = UltraGrid_Main.Rows(iiRow).Cells("ar_kpd_sifra").Value

                    rowNew("gpdv_type") = UltraGrid_Main.Rows(iiRow).Cells("gpdv_type").Value
                    rowNew("gpdv_text_porezne_obveze") = UltraGrid_Main.Rows(iiRow).Cells("gpdv_text_porezne_obveze").Value

                    Function_RESULT.Rows.Add(rowNew)
                End If
            Next

            Get_STAVKE_DataTable = Function_RESULT
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4234005" & vbNewLine & ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sums only the selected quantities (NewKolicina), not the remaining ones, and writes the
    ''' totals of the part being split off into the four labels. Each row is rounded to 2 decimals
    ''' before summing, the same way Get_STAVKE_DataTable computes SELECTED rows, so these totals
    ''' equal the sums of that table's amount columns.
    ''' </summary>
    Public Sub RedisplayTotalValues()
        Try

            Dim Rowcount As Integer = UltraGrid_Main.Rows.Count
            Dim Row As Integer

            Dim Active_row As Integer = 0

            Dim Kolicina As Double
            Dim Kolicina_Multiselect As Double
            Dim wkss_cijena_bez_popusta, wkss_cijena As Double
            Dim wkss_pdv_postotak As Double
            Dim wkss_pnp_postotak As Double

            Dim Iznos_bez_Popusta As Double
            Dim Iznos As Double
            Dim Iznos_Stavka As Double
            Dim PDV As Double
            Dim PNP As Double

            For Row = 0 To Rowcount - 1
                Kolicina = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(Row).Cells("wkss_kolicina").Value)
                Kolicina_Multiselect = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(Row).Cells("NewKolicina").Value)
                wkss_cijena_bez_popusta = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(Row).Cells("wkss_cijena_bez_popusta").Value)
                wkss_cijena = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(Row).Cells("wkss_cijena").Value)
                wkss_pdv_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(Row).Cells("gpdv_postotak").Value)
                wkss_pnp_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(Row).Cells("gpnp_postotak").Value)

                ' The amount without discount uses the base price; the amount and both taxes use
                ' the discounted price wkss_cijena.
                Iznos_bez_Popusta += mod_public_ROUND_DOUBLE(wkss_cijena_bez_popusta * Kolicina_Multiselect, 2)
                Iznos_Stavka = mod_public_ROUND_DOUBLE(wkss_cijena * Kolicina_Multiselect, 2)
                Iznos += Iznos_Stavka
                ' PDV and PNP are summed from each row's own rounded share, not computed once on
                ' the total, because rows can have different tax rates.
                PDV += mod_public_ROUND_DOUBLE((Iznos_Stavka * wkss_pdv_postotak) / (100 + wkss_pdv_postotak + wkss_pnp_postotak), 2)
                PNP += mod_public_ROUND_DOUBLE((Iznos_Stavka * wkss_pnp_postotak) / (100 + wkss_pdv_postotak + wkss_pnp_postotak), 2)
            Next

            ' The pattern always shows two decimals and groups thousands, e.g. 1234.5 becomes
            ' "1,234.50" with the current culture's separators.
            lbl_PNP.Text = PNP.ToString("####,##0.00")

            lbl_PDV.Text = PDV.ToString("####,##0.00")
            lbl_iznos.Text = Iznos.ToString("####,##0.00")

            lbl_iznos_bez_popusta.Text = Iznos_bez_Popusta.ToString("####,##0.00")

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4234006" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " FORMS GUI "

    ''' <summary>
    ''' Applies the shared skin to labels, grid and buttons, then picks the layout. In PC mode the
    ''' grid fills the form, all touch buttons are hidden, and the F-key legend labels are shown.
    ''' Otherwise the buttons are shown and the legends hidden, so every action must stay reachable
    ''' both by key and by button.
    ''' </summary>
    Private Sub Display_GUI(ByVal InObj As cls_skins_FORMS)
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor


            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_konobar)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_stol)


            Call SET_GUI_FORMS_LABEL_MAIN(lbl_iznos_bez_popusta)

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_PNP)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_PDV)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_iznos)

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_napomena)

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat6)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat7)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat8)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat9)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat13)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat15)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Kol_Plus)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Kol_Minus)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Prebaci_Sve)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Ponisti_Sve)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)


            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = enum_PROGRAM_TYPE.PC Then
                UltraGrid_Main.Dock = DockStyle.Fill

                UltraButton_Kol_Plus.Visible = False
                UltraButton_Kol_Minus.Visible = False
                UltraButton_Prebaci_Sve.Visible = False
                UltraButton_Ponisti_Sve.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
            Else
                UltraButton_Kol_Plus.Visible = True
                UltraButton_Kol_Minus.Visible = True
                UltraButton_Prebaci_Sve.Visible = True
                UltraButton_Ponisti_Sve.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("779343005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the active row as selected so the highlighted row is always the one that plus, minus
    ''' and keyboard entry act on, since those methods use ActiveRow.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4234016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Every column is first passed through the helper, then four are set up with a header, number
    ''' format, width, alignments and position 0 to 3: item name, unit, remaining quantity and
    ''' selected quantity.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_naziv", str_GridHeader_NAZIV_ARTIKLA, "", 160, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_jmj", str_GridHeader_JMJ, "", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "wkss_kolicina", str_GridHeader_KOL, "N2", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "NewKolicina", str_GridHeader_KOLICINA_PREBACI, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4234017" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region " BTN ACTIONS "

    ''' <summary>
    ''' The pressed button's Name is handed to the navigation helper, which moves the grid's active
    ''' row accordingly; the names of these four buttons are part of that contract.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_down.Click, UltraButton_up.Click, UltraButton_page_up.Click, UltraButton_down.Click
        Try
            Dim tmp_Btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, tmp_Btn.Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("779343010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatch is by control Name string, so renaming a button in the designer makes its case stop
    ''' matching without any error. Each case calls the same method as its keyboard shortcut.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Kol_Plus.Click, UltraButton_Kol_Minus.Click, UltraButton_OK.Click, UltraButton_Ponisti_Sve.Click, UltraButton_Prebaci_Sve.Click, UltraButton_Keyboard.Click, UltraButton_Cancel.Click
        Try
            Dim tmp_Btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case tmp_Btn.Name
                Case "UltraButton_Kol_Plus"
                    Call Start_Foption_PLUS()
                Case "UltraButton_Kol_Minus"
                    Call Start_Foption_MINUS()
                Case "UltraButton_Prebaci_Sve"
                    Call Start_Foption_PREBACI_SVE()
                Case "UltraButton_Ponisti_Sve"
                    Call Start_Foption_PONISTI_SVE()
                Case "UltraButton_Keyboard"
                    Call Start_Foption_KEYBOARD()
                Case "UltraButton_OK"
                    Call Start_Foption_NASTAVAK()
                Case "UltraButton_Cancel"
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("7743343010" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#End Region

#Region " FUNCTIONS "

    ''' <summary>
    ''' Moves one unit from remaining to selected on the active row. If less than one unit remains,
    ''' the whole fraction moves. Example: remaining 2.5 goes 1.5/1, then 0.5/2, then 0/2.5 on three
    ''' presses. With nothing remaining it does nothing.
    ''' </summary>
    Public Sub Start_Foption_PLUS()
        Try

            If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub

            Dim Kolicina As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("wkss_kolicina").Value)
            Dim Kolicina_Multiselect As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("NewKolicina").Value)

            If Kolicina = 0 Then
                Exit Sub
            End If

            If Kolicina < 1 Then
                Kolicina_Multiselect = Kolicina_Multiselect + Kolicina
                Kolicina = 0
            Else
                Kolicina_Multiselect += 1
                Kolicina -= 1
            End If

            ' A zero remaining quantity is stored as DBNull so the cell shows blank instead of
            ' 0.00.
            If Kolicina = 0 Then
                UltraGrid_Main.ActiveRow.Cells("wkss_kolicina").Value = DBNull.Value
            Else
                UltraGrid_Main.ActiveRow.Cells("wkss_kolicina").Value = Kolicina
            End If

            UltraGrid_Main.ActiveRow.Cells("NewKolicina").Value = Kolicina_Multiselect

            Call RedisplayTotalValues()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3005400616" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the plus action: moves one unit, or a final fraction, from selected back to
    ''' remaining. Example: selected 1.5 becomes 0.5, then 0 with the cell cleared to DBNull. With
    ''' nothing selected it does nothing.
    ''' </summary>
    Public Sub Start_Foption_MINUS()
        Try
            If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub

            Dim Kolicina As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("wkss_kolicina").Value)
            Dim Kolicina_Multiselect As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("NewKolicina").Value)

            If Kolicina_Multiselect = 0 Then
                Exit Sub
            End If

            If Kolicina_Multiselect < 1 Then
                Kolicina += Kolicina_Multiselect
                Kolicina_Multiselect = 0
            Else
                Kolicina += 1
                Kolicina_Multiselect -= 1
            End If

            UltraGrid_Main.ActiveRow.Cells("wkss_kolicina").Value = Kolicina

            If Kolicina_Multiselect = 0 Then
                UltraGrid_Main.ActiveRow.Cells("NewKolicina").Value = DBNull.Value
            Else
                UltraGrid_Main.ActiveRow.Cells("NewKolicina").Value = Kolicina_Multiselect
            End If

            Call RedisplayTotalValues()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3005400617" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds both tables from the current grid state. An empty selection shows an error and leaves
    ''' the dialog open. Otherwise the copy's items become the selected table, its view is
    ''' re-pointed at that table, its totals are recomputed, and OK closes the dialog.
    ''' </summary>
    Public Sub Start_Foption_NASTAVAK()
        Try

            Res_StavkeDTable_SELECTED = Get_STAVKE_DataTable(enum_MULTISELECT_TYPE.SELECTED)
            Res_StavkeDTable_REST = Get_STAVKE_DataTable(enum_MULTISELECT_TYPE.UNSELECTED)

            ' This checks the selected table only. Selecting every line is accepted, and the rest
            ' table then has zero rows.
            If Res_StavkeDTable_SELECTED.Rows.Count = 0 Then
                Dim tmpMSG As New frm_Pub_MESSAGEBOX(str_MultiSelStavkeRacuna_NoSelectedItem, enum_MessageBox.MSG_ERROR)
                tmpMSG.ShowDialog()
                tmpMSG.Dispose()
                Exit Sub
            End If

            ' The view is reassigned after replacing the table so it no longer points at the old
            ' one, and totals are recalculated after that.
            Current_BILL.Stavke_DTable = Res_StavkeDTable_SELECTED
            Current_BILL.Stavke_DView = Current_BILL.Stavke_DTable.DefaultView
            Current_BILL.Recalculate_TOTALS()
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("779343018" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Adds every row's remaining quantity to its selected quantity and clears the remaining cell.
    ''' Unlike the single-row methods, a resulting selected total of 0 is written as 0 rather than
    ''' DBNull.
    ''' </summary>
    Public Sub Start_Foption_PREBACI_SVE()
        Try
            Dim Ix As Integer
            Dim Rowcount As Integer = UltraGrid_Main.Rows.Count

            Dim Kolicina As Double
            Dim Kolicina_Multiselect As Double
            For Ix = 0 To Rowcount - 1
                Kolicina = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(Ix).Cells("wkss_kolicina").Value)
                Kolicina_Multiselect = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(Ix).Cells("NewKolicina").Value)

                Kolicina_Multiselect += Kolicina

                UltraGrid_Main.Rows(Ix).Cells("wkss_kolicina").Value = DBNull.Value
                UltraGrid_Main.Rows(Ix).Cells("NewKolicina").Value = Kolicina_Multiselect
            Next

            Call RedisplayTotalValues()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("779343019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reverse of the move-all action: returns every row's selected quantity to its remaining
    ''' quantity and clears the selected cell. A resulting remaining total of 0 is written as 0.
    ''' </summary>
    Public Sub Start_Foption_PONISTI_SVE()
        Try
            Dim Ix As Integer
            Dim Rowcount As Integer = UltraGrid_Main.Rows.Count

            Dim Kolicina As Double
            Dim Kolicina_Multiselect As Double
            For Ix = 0 To Rowcount - 1
                Kolicina = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(Ix).Cells("wkss_kolicina").Value)
                Kolicina_Multiselect = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(Ix).Cells("NewKolicina").Value)

                Kolicina += Kolicina_Multiselect

                UltraGrid_Main.Rows(Ix).Cells("wkss_kolicina").Value = Kolicina
                UltraGrid_Main.Rows(Ix).Cells("NewKolicina").Value = DBNull.Value
            Next

            Call RedisplayTotalValues()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("779343020" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user type the selected quantity for the active row directly. The row's total,
    ''' remaining plus selected, is held fixed, and the entered value is clamped to the range 0 to
    ''' that total. Cancelling either input dialog leaves the row unchanged.
    ''' </summary>
    Public Sub Start_Foption_KEYBOARD()
        Try
            If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub


            Dim Kolicina As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("wkss_kolicina").Value)
            Dim Kolicina_Multiselect As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("NewKolicina").Value)
            Dim SUM_Kolicina As Double = Kolicina + Kolicina_Multiselect
            Dim KeyBoard_Kolicina_Multiselect As Double
            Dim New_Kolicina_Multiselect As Double
            Dim New_Kolicina As Double

            ' PC mode uses a new numeric input dialog, disposed on both the OK and cancel paths;
            ' touch mode reuses a shared keyboard form, which is loaded with the current value
            ' before being shown.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = enum_PROGRAM_TYPE.PC Then

                Dim localFrm_Keyboard As New frm_Input_NUMBER(str_MultiSelStavkeRacuna_Keyboard, Kolicina_Multiselect, enum_InsertNumber.NR_DOUBLE)

                localFrm_Keyboard.ShowDialog()
                ' Repaints this form and processes pending messages so the area behind the closed
                ' input dialog is redrawn before the grid is updated.
                Me.Refresh()
                Application.DoEvents()

                If localFrm_Keyboard.DialogResult = Windows.Forms.DialogResult.OK Then
                    KeyBoard_Kolicina_Multiselect = localFrm_Keyboard.newValue
                    localFrm_Keyboard.Dispose()
                    If KeyBoard_Kolicina_Multiselect < 0 Then KeyBoard_Kolicina_Multiselect = 0
                Else
                    localFrm_Keyboard.Dispose()
                    Exit Sub
                End If
            Else

                memFrm_Touch_Keyboard_NUMBER.SetData(Kolicina_Multiselect, str_MultiSelStavkeRacuna_Keyboard, False)

                memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                    KeyBoard_Kolicina_Multiselect = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                    If KeyBoard_Kolicina_Multiselect < 0 Then KeyBoard_Kolicina_Multiselect = 0
                Else
                    Exit Sub
                End If
            End If


            ' Clamping example: remaining 3 and selected 1 give a total of 4. Typing 6 becomes 4,
            ' leaving remaining blank and selected 4; typing 1.5 leaves remaining 2.5 and selected
            ' 1.5.
            If KeyBoard_Kolicina_Multiselect > SUM_Kolicina Then KeyBoard_Kolicina_Multiselect = SUM_Kolicina

            New_Kolicina_Multiselect = KeyBoard_Kolicina_Multiselect
            New_Kolicina = SUM_Kolicina - KeyBoard_Kolicina_Multiselect

            ' Both cells store DBNull for zero, the same as the plus and minus actions, so an
            ' emptied side shows blank.
            If New_Kolicina = 0 Then
                UltraGrid_Main.ActiveRow.Cells("wkss_kolicina").Value = DBNull.Value
            Else
                UltraGrid_Main.ActiveRow.Cells("wkss_kolicina").Value = New_Kolicina
            End If

            If New_Kolicina_Multiselect = 0 Then
                UltraGrid_Main.ActiveRow.Cells("NewKolicina").Value = DBNull.Value
            Else
                UltraGrid_Main.ActiveRow.Cells("NewKolicina").Value = New_Kolicina_Multiselect
            End If

            Call RedisplayTotalValues()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("779343021" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
