' Handles the article list form's buttons and the layout of its main grid. One click handler
' serves all thirteen buttons and routes each to its own routine by the button's Name. The grid
' handlers set up column captions, formats and selection colours. InitializeLayout configures
' twenty-two columns once data is bound; SETVIEW_1 and SETVIEW_2 then hide everything again and
' reveal their own subset with fixed widths, so they rely on those columns already existing. Each
' handler catches its own exceptions and writes them to the error log with a distinct numeric code
' instead of passing them on.
#Region "Imports"
Imports Microsoft.VisualBasic.FileIO
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Microsoft.Reporting.WinForms
Imports System.Drawing
#End Region

Partial Public Class frm_Osnovno_ARTIKLI_List
    Inherits System.Windows.Forms.Form

#Region "lista ARTIKALA BUTTONS"

    ''' <summary>
    ''' Routing goes by btn.Name rather than by object reference, so renaming a button in the
    ''' designer makes its Case unreachable and the click silently does nothing. Each of the
    ''' thirteen names in the Handles list has a matching Case.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Filter.Click, _
                                                                                              UltraButton_Prikaz.Click, _
                                                                                              UltraButton_AutoChange_PDV.Click, _
                                                                                              UltraButton_AutoChange_PNP.Click, _
                                                                                              UltraButton_Normativ.Click, _
                                                                                              UltraButton_Upis.Click, _
                                                                                              UltraButton_Izmjena.Click, _
                                                                                              UltraButton_Brisi.Click, _
                                                                                              UltraButton_Tisak.Click, _
                                                                                              UltraButton_Keyboard.Click, _
                                                                                              UltraButton_PregledPodataka.Click, _
                                                                                              UltraButton_Cancel.Click, _
                                                                                              UltraButton_Redoslijed.Click


        Try
            ' A sender that is not an UltraButton makes CType throw, and the Catch below logs it
            ' without showing anything to the user.
            Dim btn As UltraButton = CType(sender, UltraButton)

            Select Case btn.Name


                Case "UltraButton_Redoslijed"
                    StartOption_LISTA_ARTIKALA_REDOSLJED()

                Case "UltraButton_Prikaz"
                    StartOption_PRIKAZ()

                Case "UltraButton_Filter"
                    StartOption_FILTER()

                Case "UltraButton_Normativ"
                    StartOption_LISTA_ARTIKALA_NORMATIV()

                Case "UltraButton_Upis"
                    StartOption_LISTA_ARTIKALA_UPIS_ARTIKLA()

                Case "UltraButton_Izmjena"
                    StartOption_LISTA_ARTIKALA_IZMJENA_PODATAKA()

                Case "UltraButton_AutoChange_PDV"
                    StartOption_LISTA_ARTIKALA_AUTO_PDV()

                Case "UltraButton_AutoChange_PNP"
                    StartOption_LISTA_ARTIKALA_AUTO_PNP()

                Case "UltraButton_Brisi"
                    StartOption_LISTA_ARTIKALA_BRISI()

                Case "UltraButton_Tisak"
                    StartOption_LISTA_ARTIKALA_TISAK()

                ' Lets the user type a search term on the touch keyboard and then either filters
                ' the list or clears the current search.
                Case "UltraButton_Keyboard"

                    ' Primes the keyboard dialog before each modal showing, with an empty starting
                    ' text, a numeric argument and the prompt message, so text from an earlier
                    ' search is not carried over.
                    memFrm_Touch_Keyboard_FULL.SetData("", 20, str_frmARTIKLIlist_KeyboardMsg)

                    memFrm_Touch_Keyboard_FULL.ShowDialog()

                    ' Only an OK result acts on the input; closing the keyboard any other way
                    ' leaves the search label and the grid as they were.
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then

                        ' Non-empty text is used both as the label and as the search term. For
                        ' example, typing "kava" shows "kava" in lbl_search and calls
                        ' Grid_START_SEARCH_MAIN("kava"). Confirming an empty string counts as a
                        ' request to reset the search.
                        If Not memFrm_Touch_Keyboard_FULL.keyboard_string = "" Then
                            lbl_search.Text = memFrm_Touch_Keyboard_FULL.keyboard_string

                            Grid_START_SEARCH_MAIN(memFrm_Touch_Keyboard_FULL.keyboard_string)
                        Else

                            StartOption_PONISTI_PRETRAGU()
                            'reset
                        End If

                    End If

                Case "UltraButton_PregledPodataka"
                    StartOption_LISTA_ARTIKALA_PREGLED_PODATAKA()

                Case "UltraButton_Cancel"
                    ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                    ' Cancel to the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel


            End Select

        Catch ex As Exception
            ' The numeric prefix differs in each handler of this file, so a log entry can be
            ' traced back to the routine that failed.
            Call mod_log_ErrorFileWrite("4340210015" & vbCrLf & ex.ToString)

        End Try
    End Sub

#End Region

#Region "Grid"

    ''' <summary>
    ''' Ties row activation to selection, so a row reached by keyboard or by code is highlighted the
    ''' same way as a clicked row. The current-article display is then refreshed.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As System.Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate

        Try
            ' If there is no active row, this throws; the exception is caught and logged, and the
            ' colours and the refresh below are skipped.
            UltraGrid_Main.ActiveRow.Selected = True

            ' Uses the active row's own foreground colour as the selection background. The
            ' highlight therefore follows per-row colouring set elsewhere. Because Override
            ' applies to all selected rows, the most recently activated row decides the colour.
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = UltraGrid_Main.ActiveRow.Appearance.ForeColor

            ' Selected text is forced to black so it stays readable whatever background the row's
            ' colour gives.
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.Black

            Call RedisplayCurrentSelectedArticles()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4340210024" & vbCrLf & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Runs when the grid lays out its bound data. It first hides and locks every column, then
    ''' captions and formats only the columns it knows about. Any extra column in the data source
    ''' stays hidden.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try

            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' The font size comes from the configuration, so every list using that setting shares
            ' the same text size.
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_OSNOVNO

            ' Arguments per column are the key, header text, format string, width, two alignments
            ' and a final number running 0 to 21 in this call order. Text columns are
            ' left-aligned; the rest are right-aligned. The widths of 100 set here are overridden
            ' by whichever SETVIEW routine runs later.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_sifra", str_GridHeader_SFR, "", 100, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_kpd_sifra", str_GridHeader_KPD, "", 50, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_barcode", str_GridHeader_BARKOD, "", 100, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_naziv", str_GridHeader_NAZIV_ARTIKLA, "", 100, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 3)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_jmj", str_GridHeader_JMJ, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            ' "N2" is the standard .NET numeric format with two decimals and group separators. For
            ' example, 1234.5 shows as "1,234.50" in an English culture; separators follow the
            ' current culture.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_cijena", str_GridHeader_CIJENA, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_cijena_popust", str_GridHeader_CIJ_POP, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_cijena_popust_2", str_GridHeader_CIJ_POP_2, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_cijena_popust_3", str_GridHeader_CIJ_POP_3, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "mi_oznaka", str_GridHeader_LOK_ISP, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 9)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sypk_name", str_GridHeader_KATEG_PICA, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 10)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_index_str", str_GridHeader_ART_MENI, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 11)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "syak_name", str_GridHeader_KATEG, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 12)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ga_name", str_GridHeader_GRUPA, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 13)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gpnp_name", str_GridHeader_PNP_GRUPA, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 14)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gpdv_name", str_GridHeader_PDV_GRUPA, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 15)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_type_string", str_GridHeader_TIP, "", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 16)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_color_index", str_GridHeader_B, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 17)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_size_index", str_GridHeader_V, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 18)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "NormativItems", str_GridHeader_N, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 19)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_is_active_str", str_GridHeader_AKT, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 20)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "TouchGroupNr", str_GridHeader_TG, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 21)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4340210025" & vbCrLf & ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' A general view that shows codes, name, unit, price, category, group, tax groups, the norm
    ''' count, colour and size indexes, the active flag and the touch group. The location column is
    ''' added only under a licence flag.
    ''' </summary>
    Public Sub UltraGrid_Main_SETVIEW_1()

        Try

            ' Resetting everything to hidden first means columns shown by the other view do not
            ' linger when switching views.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' Columns are looked up by key string. A missing key raises an exception that ends the
            ' method, leaving the grid partly configured, and the Catch only logs it.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_sifra").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_kpd_sifra").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_jmj").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_cijena").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("syak_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ga_name").Hidden = False

            ' The location column is visible only when the licence enables
            ' var_PROGRAM_USE_NARUDZBA. Both branches set Hidden explicitly, so the result does
            ' not depend on the reset above.
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA Then
                UltraGrid_Main.DisplayLayout.Bands(0).Columns("mi_oznaka").Hidden = False
            Else
                UltraGrid_Main.DisplayLayout.Bands(0).Columns("mi_oznaka").Hidden = True
            End If

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("gpnp_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("gpdv_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("NormativItems").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_color_index").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_size_index").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_is_active_str").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TouchGroupNr").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_sifra").Width = 54
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_kpd_sifra").Width = 60

            ' The flag also moves width between the name and location columns: 180 + 80 = 260 with
            ' the flag, 220 + 0 = 220 without. The name column gets the extra space when the
            ' location column is hidden.
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA Then
                UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").Width = 180
                UltraGrid_Main.DisplayLayout.Bands(0).Columns("mi_oznaka").Width = 80
            Else
                UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").Width = 220
                UltraGrid_Main.DisplayLayout.Bands(0).Columns("mi_oznaka").Width = 0
            End If


            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_jmj").Width = 50
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_cijena").Width = 74
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("syak_name").Width = 70
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ga_name").Width = 90
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("gpnp_name").Width = 100
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("gpdv_name").Width = 108
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_color_index").Width = 30
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_size_index").Width = 30
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("NormativItems").Width = 40
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_is_active_str").Width = 50
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TouchGroupNr").Width = 40

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4340216543" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' A price-oriented view with the regular price, three discount prices, the menu index string
    ''' and the article type. It has no licence check and shows none of the tax-group, location,
    ''' norm, colour, size or touch-group columns.
    ''' </summary>
    Public Sub UltraGrid_Main_SETVIEW_2()

        Try

            ' Like SETVIEW_1, it starts from all columns hidden and non-editable. The two views
            ' can therefore be switched in either order without leftover columns.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_sifra").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_kpd_sifra").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_index_str").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_jmj").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_cijena").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_cijena_popust").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_cijena_popust_2").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_cijena_popust_3").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("syak_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ga_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_type_string").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_is_active_str").Hidden = False

            ' The four price columns share a width of 86 so they line up evenly, and the name
            ' column is narrowed to 190 to make room for them.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_sifra").Width = 60
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_kpd_sifra").Width = 60
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").Width = 190
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_index_str").Width = 80
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_jmj").Width = 50
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_cijena").Width = 86
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_cijena_popust").Width = 86
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_cijena_popust_2").Width = 86
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_cijena_popust_3").Width = 86
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("syak_name").Width = 80
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ga_name").Width = 100
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_type_string").Width = 60
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_is_active_str").Width = 50

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("43402176435" & vbCrLf & ex.ToString)
        End Try

    End Sub

#End Region

End Class
