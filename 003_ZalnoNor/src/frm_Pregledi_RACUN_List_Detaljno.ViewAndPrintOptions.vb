' Handles the main-menu actions of the detailed invoice list form. The view actions cycle through
' five grid layouts, expand or collapse rows, toggle column headers, and toggle the active row
' with Enter. StartOption_PRINT drives the output flow. It first asks for a print option and
' stores it on var_CurrentObj, then asks for an output target and dispatches to POS, A4, PDF,
' Excel or email. PDF, Excel and email build the same file name from the fiscal configuration, the
' report title and the period. Every action catches its own exceptions and writes them to the
' error log with a fixed code.
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frm_Pregledi_RACUN_List_Detaljno
    Inherits System.Windows.Forms.Form

#Region "MAIN MENU"

    ''' <summary>
    ''' Each call applies the layout for the stored view and then stores the next one, cycling
    ''' VIEW_1 to VIEW_5 and back to VIEW_1. The stored value therefore always names the layout that
    ''' the next press will show.
    ''' </summary>
    Sub StartOption_PRIKAZ()
        Try

            Select Case enum_RacuniListView
                Case Enum_Racuni_View_Index.VIEW_1
                    'restart grid
                    SetAppereance_MAIN_1()
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_2
                Case Enum_Racuni_View_Index.VIEW_2
                    'restart grid
                    SetAppereance_MAIN_2()
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_3
                Case Enum_Racuni_View_Index.VIEW_3
                    'restart grid
                    SetAppereance_MAIN_3()
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_4

                Case Enum_Racuni_View_Index.VIEW_4

                    'restart grid
                    SetAppereance_MAIN_4()
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_5

                Case Enum_Racuni_View_Index.VIEW_5

                    'restart grid
                    SetAppereance_MAIN_5()
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_1

            End Select

        Catch ex As Exception
            ' The exception is logged and swallowed, so the menu stays usable and the view index
            ' is left as it was.
            mod_log_ErrorFileWrite("810034319" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_EXPAND_ALL()
        Try
            mod_ultra_grid_ExpandAll(UltraGrid_Main)
        Catch ex As Exception
            mod_log_ErrorFileWrite("45810008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_COLLAPSE_ALL()
        Try
            mod_ultra_grid_CollapseAll(UltraGrid_Main)
        Catch ex As Exception
            mod_log_ErrorFileWrite("45810009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The visibility of band 0 decides the new state for both bands, so band 1 ends up matching
    ''' band 0 even if the two were out of step. A grid with fewer than two bands throws here, and
    ''' the catch logs it.
    ''' </summary>
    Sub StartOption_SHOW_HEADERS()
        Try

            If UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible Then
                UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = False
                UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = False
            Else
                UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True
                UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = True
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("45810010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_ENTER()
        Try

            ' With no active row this does nothing. Otherwise it flips the row between expanded
            ' and collapsed.
            If UltraGrid_Main.ActiveRow Is Nothing = False Then
                If UltraGrid_Main.ActiveRow.IsExpanded Then
                    UltraGrid_Main.ActiveRow.Expanded = False
                Else
                    UltraGrid_Main.ActiveRow.Expanded = True
                End If

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("4581346" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_PRINT()
        Try
            ' Printing is silently skipped when there are no detail rows to print.
            If var_CurrentObj.ListaRacuna_StavkeDetails_Dview Is Nothing Then Exit Sub
            If var_CurrentObj.ListaRacuna_StavkeDetails_Dview.Count = 0 Then Exit Sub

            Dim Index As Integer

            Dim frm As New frm_Pub_LIST_SELECT_SMALL
            frm.enum_CurFormSelectListSmall = Enum_SelectListSmall.PRINT_RACUN_LISTA_STAVKE_BEZ_STAVKI
            frm.SetData(GetDatatable_PRINT_OPTIONS)
            frm.ShowDialog()

            ' Refresh and DoEvents repaint the form after the dialog closes, before the next
            ' dialog or a long print job starts.
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            If frm.DialogResult = DialogResult.OK Then

                Index = frm.sel_SortByRow.Cells("PrintOptionID").Value
                Dim OptionName As String = frm.sel_SortByRow.Cells("PrintOptionName").Value

                ' The chosen option is stored on the shared object, so later steps can read it;
                ' StartOption_PRINT_POS branches on it.
                var_CurrentObj.PrintOption = Index

                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()

                Dim frmPrintSelect As New frm_Pub_PRINT_SELECT
                frmPrintSelect.ShowDialog()

                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()

                ' Target indexes 1 to 5 map to POS, A4, PDF, Excel and email. Any other value,
                ' such as from a closed dialog, does nothing.
                Select Case frmPrintSelect.v_Selected_Index
                    Case 1
                        StartOption_PRINT_POS()
                    Case 2
                        StartOption_PRINT_A4()
                    Case 3
                        StartOption_CREATE_PDF()
                    Case 4
                        StartOption_CREATE_EXCEL()
                    Case 5
                        StartOption_EMAIL_SEND()

                End Select

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("430076700" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_PRINT_POS()
        Try
            ' Option 1 prints straight to the configured POS printer with the invoice total. Every
            ' other option opens the multiprint form with the same object.
            If (var_CurrentObj.PrintOption = 1) Then
                Dim frm As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, var_CurrentObj.TOT_Total)
                frm.SetPrintObjectAndIndex(var_CurrentObj, Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_DETALJNO_BEZ_STAVKI)
                frm.ShowDialog()
            Else
                Dim frm As New frm_Pregledi_RACUN_List_MultiPrint
                frm.SetData(var_CurrentObj)
                frm.ShowDialog()
            End If 'var_CurrentObj.PrintOption

        Catch ex As Exception
            mod_log_ErrorFileWrite("430076701" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_PRINT_A4()
        Try

            Dim frm As New frm_Pub_PRINT_A4
            ' A4 always uses the detailed print index, whatever print option was chosen.
            frm.StartPrint_A4_SetData(var_CurrentObj, Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_DETALJNO)
            frm.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite("430076702" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_CREATE_PDF()
        Try

            Dim v_FileName As String = ""
            ' The name is premises, an underscore, device, then the title and the period. For
            ' example, premises "PP1" and device "1" give "PP1_1 <title> " followed by the period
            ' text.
            v_FileName = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_RACUNI_DETALJNO & " "
            ' A period type not listed here leaves the name ending in the trailing space after the
            ' title.
            Select Case var_CurrentObj.enum_PeriodType

                Case Enum_Period_Type.DNEVNO
                    v_FileName = v_FileName & var_CurrentObj.Selected_Day.ToString("dd.MM.yyyy")

                Case Enum_Period_Type.PERIOD
                    v_FileName = v_FileName & var_CurrentObj.Selected_Day_START.ToString("dd.MM.yyyy") & " " & var_CurrentObj.Selected_Day_END.ToString("dd.MM.yyyy")

                Case Enum_Period_Type.VRIJEME
                    v_FileName = v_FileName & var_CurrentObj.Selected_Day_START.ToString("dd.MM.yyyy HH:mm") & " " & var_CurrentObj.Selected_Day_END.ToString("dd.MM.yyyy HH:mm")

                Case Enum_Period_Type.BROJEVI
                    ' For a number range of 10 to 25 this appends the BROJEVI text and then "10 -
                    ' 25".
                    v_FileName = v_FileName & str_BROJEVI & " " & var_CurrentObj.BrRacuna_START.ToString & " - " & var_CurrentObj.BrRacuna_END.ToString


            End Select

            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_DETALJNO, v_FileName, var_CurrentObj)


        Catch ex As Exception
            ' Export failures are shown to the user as well as logged, unlike the view actions,
            ' which only log.
            Dim frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            mod_log_ErrorFileWrite("430076703" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_CREATE_EXCEL()
        Try

            Dim v_FileName As String = ""
            v_FileName = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_RACUNI_DETALJNO & " "
            Select Case var_CurrentObj.enum_PeriodType

                Case Enum_Period_Type.DNEVNO
                    v_FileName = v_FileName & var_CurrentObj.Selected_Day.ToString("dd.MM.yyyy")

                Case Enum_Period_Type.PERIOD
                    v_FileName = v_FileName & var_CurrentObj.Selected_Day_START.ToString("dd.MM.yyyy") & " " & var_CurrentObj.Selected_Day_END.ToString("dd.MM.yyyy")

                Case Enum_Period_Type.VRIJEME
                    v_FileName = v_FileName & var_CurrentObj.Selected_Day_START.ToString("dd.MM.yyyy HH:mm") & " " & var_CurrentObj.Selected_Day_END.ToString("dd.MM.yyyy HH:mm")

                Case Enum_Period_Type.BROJEVI
                    v_FileName = v_FileName & str_BROJEVI & " " & var_CurrentObj.BrRacuna_START.ToString & " - " & var_CurrentObj.BrRacuna_END.ToString

            End Select

            ' The grid is passed along too, so the Excel export has the grid as well as the data
            ' object.
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_DETALJNO, v_FileName, var_CurrentObj, UltraGrid_Main)


        Catch ex As Exception
            Dim frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            mod_log_ErrorFileWrite("430076704" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_EMAIL_SEND()
        Try

            Dim v_FileName As String = ""
            ' The name is built exactly as for the PDF, so one period gives the same base name for
            ' all three outputs.
            v_FileName = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_RACUNI_DETALJNO & " "
            Select Case var_CurrentObj.enum_PeriodType

                Case Enum_Period_Type.DNEVNO
                    v_FileName = v_FileName & var_CurrentObj.Selected_Day.ToString("dd.MM.yyyy")

                Case Enum_Period_Type.PERIOD
                    v_FileName = v_FileName & var_CurrentObj.Selected_Day_START.ToString("dd.MM.yyyy") & " " & var_CurrentObj.Selected_Day_END.ToString("dd.MM.yyyy")

                Case Enum_Period_Type.VRIJEME
                    v_FileName = v_FileName & var_CurrentObj.Selected_Day_START.ToString("dd.MM.yyyy HH:mm") & " " & var_CurrentObj.Selected_Day_END.ToString("dd.MM.yyyy HH:mm")

                Case Enum_Period_Type.BROJEVI
                    v_FileName = v_FileName & str_BROJEVI & " " & var_CurrentObj.BrRacuna_START.ToString & " - " & var_CurrentObj.BrRacuna_END.ToString


            End Select

            ' The email uses the detailed print index with the built name and the shared object.
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_DETALJNO, v_FileName, var_CurrentObj)


        Catch ex As Exception
            Dim frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            mod_log_ErrorFileWrite("430076705" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
