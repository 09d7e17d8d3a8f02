' Sets up the column layouts of UltraGrid_Main and handles the form's buttons for moving through
' rows, searching and choosing a sort order. Five SetAppereance_MAIN methods each pick a font
' size, hide every column of band 0 and then show and size a fixed set by key, so whichever one
' runs last decides what is visible. Button clicks are routed by the clicked button's Name: the
' navigation buttons pass it to mod_ultra_grid_NavigateBtnPresseed, and the rest go through a
' Select Case to the StartOption methods. StartOption_PRETRAGA finds a row by a typed number and
' hands it to StartOption_ENTER, while StartOption_REDOSLIJED stores a chosen sort index in
' var_CurrentObj before calling RedisplayAndSort_DataSource_OnGrid. Every method catches its own
' exceptions and writes them with a fixed code to mod_log_ErrorFileWrite instead of rethrowing.
Partial Public Class frm_Pregledi_RACUN_List_Detaljno
    Inherits System.Windows.Forms.Form

    '==========================================================================================
    Private Sub SetAppereance_MAIN_1()
        ' A column key below that is missing from band 0 throws out of this Try. Columns handled
        ' before it keep their new settings, and the rest stay as the hide loop left them: hidden,
        ' with their old widths. The error is only logged, so the caller sees no failure.
        Try
            UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Regular)
            Dim i As Integer
            ' Hiding every column first stops columns shown by a different SetAppereance_MAIN
            ' layout from carrying over, because only the keys unhidden below end up visible.
            For i = 0 To UltraGrid_Main.DisplayLayout.Bands(0).Columns.Count - 1
                UltraGrid_Main.DisplayLayout.Bands(0).Columns(i).Hidden = True
            Next

            ' This layout shows eleven columns, and st_description appears in no other layout.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_vrijeme").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("kn_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("st_description").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ks_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_popust").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("tv_ime").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pdv").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pnp").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Hidden = False

            ' The visible widths add up to 160+160+100+110+60+60+60+110+90+80+100 = 1090, which is
            ' worth rechecking if a column is added or resized.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Width = 160
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_vrijeme").Width = 160
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").Width = 100
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("kn_name").Width = 110
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("st_description").Width = 60
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ks_name").Width = 60
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_popust").Width = 60

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("tv_ime").Width = 110
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pdv").Width = 90
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pnp").Width = 80
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Width = 100

        Catch ex As Exception
            ' The log entry is a fixed per-method code followed by the full exception text from
            ' ex.ToString.
            mod_log_ErrorFileWrite("300023006" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Follows the same pattern as SetAppereance_MAIN_1 at Tahoma 9, but with a shorter set of
    ''' seven columns that leaves out st_description, tv_ime, rz_popust, rz_pdv and rz_pnp.
    ''' </summary>
    Private Sub SetAppereance_MAIN_2()
        Try
            UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Regular)
            Dim i As Integer
            For i = 0 To UltraGrid_Main.DisplayLayout.Bands(0).Columns.Count - 1
                UltraGrid_Main.DisplayLayout.Bands(0).Columns(i).Hidden = True
            Next

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_vrijeme").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("kn_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ks_name").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Hidden = False
            ' rz_napomena is shown only in this layout.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_napomena").Hidden = False

            ' The visible widths total 160+160+100+110+60+100+130 = 820, the narrowest of the five
            ' layouts.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Width = 160
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_vrijeme").Width = 160
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").Width = 100
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("kn_name").Width = 110
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ks_name").Width = 60

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Width = 100
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_napomena").Width = 130

        Catch ex As Exception
            mod_log_ErrorFileWrite("300023002" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Uses Tahoma 8, as SetAppereance_MAIN_4 does; these two are the only layouts that show the
    ''' rz_fis_* columns.
    ''' </summary>
    Private Sub SetAppereance_MAIN_3()
        Try
            UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 8, System.Drawing.FontStyle.Regular)
            Dim i As Integer
            For i = 0 To UltraGrid_Main.DisplayLayout.Bands(0).Columns.Count - 1
                UltraGrid_Main.DisplayLayout.Bands(0).Columns(i).Hidden = True
            Next

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_slanja").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_obrade").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_jir").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_paragon_broj").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_naknadna_dostava_str").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_np").Hidden = False

            ' The widths total 130+90+80+150+150+260+120+40+40 = 1060, and rz_fis_jir at 260 is
            ' the widest single column in any layout.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Width = 130
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").Width = 90
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Width = 80

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_slanja").Width = 150
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_obrade").Width = 150
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_jir").Width = 260
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_paragon_broj").Width = 120
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_naknadna_dostava_str").Width = 40
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_np").Width = 40

        Catch ex As Exception
            mod_log_ErrorFileWrite("300023001" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Shows ten columns and, unlike the other layouts, leaves np_name hidden. rz_fis_uuid,
    ''' rz_fis_zastitni_kod, rz_fis_storno_sign and rz_fis_racun_source_broj_full appear only here.
    ''' </summary>
    Private Sub SetAppereance_MAIN_4()
        Try
            UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 8, System.Drawing.FontStyle.Regular)
            Dim i As Integer
            For i = 0 To UltraGrid_Main.DisplayLayout.Bands(0).Columns.Count - 1
                UltraGrid_Main.DisplayLayout.Bands(0).Columns(i).Hidden = True
            Next

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_uuid").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_jir").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_paragon_broj").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_zastitni_kod").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_naknadna_dostava_str").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_storno_sign").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_racun_source_broj_full").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_np").Hidden = False

            ' The widths total 100+90+170+180+130+190+40+40+130+40 = 1110, the widest of the five
            ' layouts.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Width = 100
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Width = 90

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_uuid").Width = 170
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_jir").Width = 180
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_paragon_broj").Width = 130
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_zastitni_kod").Width = 190
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_naknadna_dostava_str").Width = 40
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_storno_sign").Width = 40
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_racun_source_broj_full").Width = 130
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_np").Width = 40

        Catch ex As Exception
            mod_log_ErrorFileWrite("300023000" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Matches SetAppereance_MAIN_1 except that st_description and ks_name stay hidden and na_ime
    ''' is shown at width 110, so the widths total 1090 - 60 - 60 + 110 = 1080.
    ''' </summary>
    Private Sub SetAppereance_MAIN_5()
        Try
            UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Regular)
            Dim i As Integer
            For i = 0 To UltraGrid_Main.DisplayLayout.Bands(0).Columns.Count - 1
                UltraGrid_Main.DisplayLayout.Bands(0).Columns(i).Hidden = True
            Next

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_vrijeme").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("kn_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_popust").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("tv_ime").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("na_ime").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pdv").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pnp").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Width = 160
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_vrijeme").Width = 160
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").Width = 100
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("kn_name").Width = 110
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_popust").Width = 60

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("tv_ime").Width = 110
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("na_ime").Width = 110
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pdv").Width = 90
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pnp").Width = 80
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Width = 100

        Catch ex As Exception
            mod_log_ErrorFileWrite("44513525233" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '============================================================================================
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click,
                                                                                       UltraButton_down.Click, UltraButton_page_down.Click
        Try
            ' mod_ultra_grid_NavigateBtnPresseed receives the button's control Name, not its
            ' caption, so renaming any of the four buttons changes the value passed.
            Dim btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, btn.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("45810014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves nine buttons, and the clicked button is told apart only by its Name.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Search.Click, UltraButton_redoslijed.Click,
                                                UltraButton_Prikaz.Click, UltraButton_DetaljiRacuna.Click, UltraButton_SviDetaljiListe.Click,
                                                UltraButton_BezDetaljaListe.Click, UltraButton_PrikazZaglavlja.Click, UltraButton_Tisak.Click,
                                                UltraButton_Cancel.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' Each Case must match a control name exactly. A button added to the Handles list
            ' without a matching Case falls into the empty Case Else and does nothing.
            Select Case btn.Name
                Case "UltraButton_Search"
                    StartOption_PRETRAGA()
                Case "UltraButton_redoslijed"
                    StartOption_REDOSLIJED()
                Case "UltraButton_Prikaz"
                    StartOption_PRIKAZ()
                Case "UltraButton_DetaljiRacuna"
                    StartOption_ENTER()
                Case "UltraButton_SviDetaljiListe"
                    StartOption_EXPAND_ALL()
                Case "UltraButton_BezDetaljaListe"
                    StartOption_COLLAPSE_ALL()
                Case "UltraButton_PrikazZaglavlja"
                    StartOption_SHOW_HEADERS()
                Case "UltraButton_Tisak"
                    StartOption_PRINT()
                Case "UltraButton_Cancel"
                    ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                    ' Cancel to the caller; nothing else is done here.
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                Case Else
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("45810015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '=================================================================================
    Public Sub StartOption_PRETRAGA()
        Try
            ' The Using block disposes the input dialog on every exit, including the Exit Sub
            ' taken after a match.
            Using frm As New frm_Input_RACUN_BROJ
            frm.ShowDialog()

            ' If the input dialog is cancelled or closed, everything is skipped and the grid is
            ' left as it was.
            If frm.DialogResult = System.Windows.Forms.DialogResult.OK Then
                ' Refresh and DoEvents let the form repaint where the dialog stood before the scan
                ' and any follow-up dialog run.
                Me.Refresh()
                Application.DoEvents()

                Dim wantedValue As String = frm.SelBillNumberText
                ' An empty entry skips the scan and shows str_frmSearchBill_Msg_EMPTY_BILL_NUMBER
                ' instead.
                If frm.SelBillNumberText <> "" Then
                    Dim rz_broj As String
                    Dim rz_broj_full As String
                    ' The loop scans the top-level Rows collection in order, and the first row
                    ' whose rz_broj or rz_broj_full text equals the input wins. If two rows match,
                    ' only the earlier one is opened. For example, input 15 matches a row whose
                    ' rz_broj is 15, whatever its rz_broj_full holds.
                    For i = 0 To Me.UltraGrid_Main.Rows.Count - 1
                        ' Both cells go through mod_convert_data_DB_To_APP_Get_TEXT, so the input
                        ' is compared against converted text rather than the raw cell values.
                        rz_broj = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.Rows(i).Cells("rz_broj").Value)
                        rz_broj_full = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.Rows(i).Cells("rz_broj_full").Value)

                        If wantedValue = rz_broj Or wantedValue = rz_broj_full Then
                            ' Selecting and activating the row first makes the match the grid's
                            ' active row when StartOption_ENTER runs. The Refresh and DoEvents in
                            ' between let the selection paint before that.
                            UltraGrid_Main.Rows(i).Selected = True
                            UltraGrid_Main.Rows(i).Activate()
                            Me.Refresh()
                            Application.DoEvents()
                            StartOption_ENTER()
                            Exit Sub
                        End If
                    Next
                    ' This line is reached only when no row matched, because a match leaves
                    ' through Exit Sub.
                    Dim frm1 As New frm_Pub_MESSAGEBOX_TIMER(str_frmSearchBill_Msg_NO_BILL_PRESENT, Enum_MessageBox.MSG_ERROR)
                    frm1.ShowDialog()
                Else
                    Dim frm1 As New frm_Pub_MESSAGEBOX_TIMER(str_frmSearchBill_Msg_EMPTY_BILL_NUMBER, Enum_MessageBox.MSG_ERROR)
                    frm1.ShowDialog()
                End If
            End If
            End Using

        Catch ex As Exception
            mod_log_ErrorFileWrite("45814306" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Public Sub StartOption_REDOSLIJED()
        Try
            ' The sort dialog is filled from GetDatatable_REDOSLIJED before it is shown, and Using
            ' disposes it on exit.
            Using frm As New frm_Pub_LIST_SELECT_SORTBY
            frm.SetData(GetDatatable_REDOSLIJED)
            frm.ShowDialog()
            ' Unlike in the search, the repaint here happens whatever the dialog result.
            Me.Refresh()
            Application.DoEvents()

            ' A result other than OK leaves var_CurrentObj.SortBy_Index unchanged and does not
            ' redisplay the grid.
            If frm.DialogResult = System.Windows.Forms.DialogResult.OK Then

                ' The SortIndex cell of the chosen row is stored first, so the new index is
                ' already set when RedisplayAndSort_DataSource_OnGrid runs.
                var_CurrentObj.SortBy_Index = frm.sel_SortByRow.Cells("SortIndex").Value
                RedisplayAndSort_DataSource_OnGrid()
            End If
            End Using
        Catch ex As Exception
            mod_log_ErrorFileWrite("45810006" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
