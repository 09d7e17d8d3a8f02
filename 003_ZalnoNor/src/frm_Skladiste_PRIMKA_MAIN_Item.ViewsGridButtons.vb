' Lays out and drives the bottom button bar and the item grid of a goods-receipt item form.
' Panel_Bottom_Buttons_Resize_EDIT spreads ten buttons evenly across the panel. SetView_READ_ONLY
' and SetView_EDIT choose which buttons show and which function-key hints the two labels display.
' The grid handlers set up the visible columns, keep the active row selected and jump to rows by
' typed letter. Every button click goes through one name-based dispatcher to a StartOption_
' routine. The two StartOption_ routines here open a modal dialog and apply its result to
' Current_Obj only when it returns OK.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frm_Skladiste_PRIMKA_MAIN_Item
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets every button to the same width, spaces them by var_RazmakIzmedjuBotuna and keeps each
    ''' button's own Y. UltraButton_Tisak is not sized or placed here. Button i (0 to 9) goes to X =
    ''' i * (width + gap), in this order: Redoslijed, UpisStavke, IzmjenaStavke, BrisanjeStavke,
    ''' DetaljiStavke, IzmjenaZaglavlja, CopyTotal, KnjizenjePrimke, PonistiPrimku, Cancel.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize_EDIT()
        Try
            ' Must match the number of buttons handled below, or the row will not fill the panel
            ' exactly.
            Dim btn_count As Integer = 10
            Dim btn_Width As Integer = Panel_Bottom_Buttons.Width

            ' The "/" operator divides as floating point, and assigning the result to an Integer
            ' rounds it. For example, a 1000 px panel with a 5 px gap gives (1000 - 45) / 10 =
            ' 95.5, which rounds to 96.
            Dim btn_Wdth As Integer = (btn_Width - (btn_count - 1) * var_RazmakIzmedjuBotuna) / btn_count
            UltraButton_Redoslijed.Width = btn_Wdth
            UltraButton_PonistiPrimku.Width = btn_Wdth
            UltraButton_KnjizenjePrimke.Width = btn_Wdth
            UltraButton_UpisStavke.Width = btn_Wdth
            UltraButton_IzmjenaStavke.Width = btn_Wdth
            UltraButton_BrisanjeStavke.Width = btn_Wdth
            UltraButton_DetaljiStavke.Width = btn_Wdth
            UltraButton_IzmjenaZaglavlja.Width = btn_Wdth
            UltraButton_CopyTotal.Width = btn_Wdth
            UltraButton_Cancel.Width = btn_Wdth


            UltraButton_Redoslijed.Location = New System.Drawing.Point(0, UltraButton_Redoslijed.Location.Y)
            UltraButton_UpisStavke.Location = New System.Drawing.Point(btn_Wdth + var_RazmakIzmedjuBotuna, UltraButton_UpisStavke.Location.Y)
            UltraButton_IzmjenaStavke.Location = New System.Drawing.Point(2 * btn_Wdth + 2 * var_RazmakIzmedjuBotuna, UltraButton_IzmjenaStavke.Location.Y)
            UltraButton_BrisanjeStavke.Location = New System.Drawing.Point(3 * btn_Wdth + 3 * var_RazmakIzmedjuBotuna, UltraButton_BrisanjeStavke.Location.Y)

            UltraButton_DetaljiStavke.Location = New System.Drawing.Point(4 * btn_Wdth + 4 * var_RazmakIzmedjuBotuna, UltraButton_DetaljiStavke.Location.Y)
            UltraButton_IzmjenaZaglavlja.Location = New System.Drawing.Point(5 * btn_Wdth + 5 * var_RazmakIzmedjuBotuna, UltraButton_IzmjenaZaglavlja.Location.Y)
            UltraButton_CopyTotal.Location = New System.Drawing.Point(6 * btn_Wdth + 6 * var_RazmakIzmedjuBotuna, UltraButton_CopyTotal.Location.Y)

            UltraButton_KnjizenjePrimke.Location = New System.Drawing.Point(7 * btn_Wdth + 7 * var_RazmakIzmedjuBotuna, UltraButton_KnjizenjePrimke.Location.Y)
            UltraButton_PonistiPrimku.Location = New System.Drawing.Point(8 * btn_Wdth + 8 * var_RazmakIzmedjuBotuna, UltraButton_PonistiPrimku.Location.Y)

            UltraButton_Cancel.Location = New System.Drawing.Point(9 * btn_Wdth + 9 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
            ' Cancel takes whatever width is left so the row ends at the panel's right edge
            ' despite rounding. In the example above, Cancel sits at 9 * 96 + 9 * 5 = 909 and gets
            ' 1000 - 909 = 91 px.
            UltraButton_Cancel.Width = btn_Width - UltraButton_Cancel.Location.X



        Catch ex As Exception
            ' Errors are not rethrown; they are only written to the error log with a fixed code
            ' that identifies this routine.
            mod_log_ErrorFileWrite("25346789" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the form to a view-only mode that keeps sorting, printing and closing and hides the
    ''' buttons that change the receipt.
    ''' </summary>
    Public Sub SetView_READ_ONLY()
        Try
            ' Button visibility changes only when the licence program type is not PC. On PC the
            ' buttons keep their current visibility, but the labels below are still updated.
            If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Redoslijed.Visible = True
                UltraButton_PonistiPrimku.Visible = False
                UltraButton_KnjizenjePrimke.Visible = False
                UltraButton_UpisStavke.Visible = False
                UltraButton_IzmjenaStavke.Visible = False
                UltraButton_DetaljiStavke.Visible = False
                UltraButton_BrisanjeStavke.Visible = False
                UltraButton_IzmjenaZaglavlja.Visible = False
                UltraButton_CopyTotal.Visible = False
                ' Tisak is visible only in this mode; SetView_EDIT hides it.
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True
            End If

            lbl_F_opt_1.Text = frm_Primka_F_Option_ReadOnly1
            lbl_F_opt_2.Text = frm_Primka_F_Option_ReadOnly2
        Catch ex As Exception
            mod_log_ErrorFileWrite("85201014" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Counterpart of SetView_READ_ONLY. It shows every editing button and hides Tisak, under the
    ''' same PC licence condition, and sets the edit-mode hints on the labels.
    ''' </summary>
    Public Sub SetView_EDIT()
        Try
            If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Redoslijed.Visible = True
                UltraButton_PonistiPrimku.Visible = True
                UltraButton_KnjizenjePrimke.Visible = True
                UltraButton_UpisStavke.Visible = True
                UltraButton_IzmjenaStavke.Visible = True
                UltraButton_DetaljiStavke.Visible = True
                UltraButton_BrisanjeStavke.Visible = True
                UltraButton_IzmjenaZaglavlja.Visible = True
                UltraButton_CopyTotal.Visible = True
                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = True
            End If

            lbl_F_opt_1.Text = frm_Primka_F_Option_Edit1
            lbl_F_opt_2.Text = frm_Primka_F_Option_Edit2
        Catch ex As Exception
            mod_log_ErrorFileWrite("85201015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps selection in step with activation, so the highlighted row is always the active one. An
    ''' exception here, such as no active row, is only logged.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("85201012" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Types ahead in the grid by the item name column "si_ime".
    ''' </summary>
    Private Sub UltraGrid_Main_KeyPress(sender As Object, e As KeyPressEventArgs) Handles UltraGrid_Main.KeyPress
        Try
            ' Keys that are not letters or digits, such as control keys and punctuation, are
            ' ignored.
            If Not (Char.IsLetter(e.KeyChar) Or Char.IsNumber(e.KeyChar)) Then Exit Sub
            mod_ultra_grid_SelectRow_ByFirstLetter(UltraGrid_Main, "si_ime", e.KeyChar)
        Catch ex As Exception
            mod_log_ErrorFileWrite("852053412" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Starts by hiding every column and making it read-only. Only the ten columns named below
    ''' become visible, each with a header text, a number format, a width, alignments and a final
    ''' index running 0 to 9 in call order.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' Two header lines leave room for the headers that are built as two strings joined
            ' with vbNewLine.
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2
            ' The grid font size comes from configuration rather than the designer.
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_SKLADISTE_DOKUMENTI

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_ime", str_GridHeader_NAZIV_SIROVINE, "", 170, HAlign.Left, HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_jmj", str_GridHeader_JMJ, "", 70, HAlign.Center, HAlign.Center, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sysk_name", str_GridHeader_KATEGORIJA, "", 90, HAlign.Center, HAlign.Center, 2)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gpdv_name", str_GridHeader_PDV_GRUPA_1 & vbNewLine & str_GridHeader_PDV_GRUPA_2, "", 100, HAlign.Center, HAlign.Center, 3)

            ' Unit price and quantity use four decimals (N4), while the fee, base, tax and total
            ' columns below use two (N2).
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ps_added_jed_nab_cijena_neto", str_GridHeader_NABAVNA_CIJENA_1 & vbNewLine & str_GridHeader_NABAVNA_CIJENA_2, "N4", 80, HAlign.Center, HAlign.Center, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ps_si_nabavljena_kolicina", str_GridHeader_KOLICINA_U_JMJ_1 & vbNewLine & str_GridHeader_KOLICINA_U_JMJ_2, "N4", 90, HAlign.Center, HAlign.Center, 5)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ps_tot_povratna_naknada", str_GridHeader_POV_NAK, "N2", 80, HAlign.Center, HAlign.Center, 6)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ps_tot_osnovica", str_GridHeader_OSNOVICA, "N2", 110, HAlign.Center, HAlign.Center, 7)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ps_tot_pdv", str_GridHeader_PDV, "N2", 90, HAlign.Center, HAlign.Center, 8)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ps_tot_ukupno", str_GridHeader_UKUPNO, "N2", 120, HAlign.Center, HAlign.Center, 9)

        Catch ex As Exception
            mod_log_ErrorFileWrite("85201013" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Handles all four navigation buttons. The helper receives only the button's Name, so the
    ''' control names carry the direction.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click, _
                                                                                                               UltraButton_up.Click, _
                                                                                                               UltraButton_page_up.Click, _
                                                                                                               UltraButton_page_down.Click
        Try
            Dim CtrlBTN As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, CtrlBTN.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("943673355" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' One handler for every command button. It dispatches on the control's Name string, so a
    ''' button renamed in the designer without a matching Case does nothing when clicked.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Redoslijed.Click, _
                                                                                                           UltraButton_PonistiPrimku.Click, _
                                                                                                           UltraButton_KnjizenjePrimke.Click, _
                                                                                                           UltraButton_UpisStavke.Click, _
                                                                                                           UltraButton_IzmjenaStavke.Click, _
                                                                                                           UltraButton_DetaljiStavke.Click, _
                                                                                                           UltraButton_BrisanjeStavke.Click, _
                                                                                                           UltraButton_IzmjenaZaglavlja.Click, _
                                                                                                           UltraButton_CopyTotal.Click, _
                                                                                                           UltraButton_Tisak.Click, _
                                                                                                           UltraButton_Cancel.Click
        Try
            Dim CtrlBTN As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case CtrlBTN.Name
                Case "UltraButton_Redoslijed" : StartOption_REDOSLIJED()
                Case "UltraButton_PonistiPrimku" : StartOption_PONISTI_PRIMKU()
                Case "UltraButton_KnjizenjePrimke" : StartOption_KNJIZENJE()
                Case "UltraButton_UpisStavke" : StartOption_ADD_SIROVINA()
                Case "UltraButton_IzmjenaStavke" : StartOption_IZMJENA_SIROVINA()
                Case "UltraButton_DetaljiStavke" : StartOption_DETALJI_STAVKE()
                Case "UltraButton_BrisanjeStavke" : StartOption_BRISI_SIROVINU()
                Case "UltraButton_IzmjenaZaglavlja" : StartOption_IZMJENA_ZAGLAVLJA()
                Case "UltraButton_CopyTotal" : StartOption_COPY_TOTAL_VALUES()
                Case "UltraButton_Tisak" : StartOption_PRINT()
                ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                ' Cancel to the caller.
                Case "UltraButton_Cancel" : Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("85201028" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick a sort order from a list built by CreateSortByList. Nothing changes if
    ''' that dialog is not confirmed with OK.
    ''' </summary>
    Public Sub StartOption_REDOSLIJED()
        Try
            Dim tmp_form As New frm_Pub_LIST_SELECT_SORTBY()
            tmp_form.SetData(CreateSortByList())
            tmp_form.ShowDialog()

            If tmp_form.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Stores the chosen "SortIndex" on Current_Obj first; the grid is then resorted
                ' and the header refreshed.
                Current_Obj.SortBy_Index = CType(tmp_form.sel_SortByRow.Cells("SortIndex").Value, Integer)
                Apply_GridListSort()
                Redisplay_GridHeader()
            End If
            ' ShowDialog does not dispose the dialog, so it is disposed explicitly once its result
            ' has been read.
            tmp_form.Dispose()
        Catch ex As Exception
            mod_log_ErrorFileWrite("85271019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Edits the receipt header in a separate modal form that is given Current_Obj.
    ''' </summary>
    Public Sub StartOption_IZMJENA_ZAGLAVLJA()
        Try
            Dim tmp_primka_Item_Form As New frm_Skladiste_PRIMKA_MAIN_Zaglavlje()
            tmp_primka_Item_Form.SetData(Current_Obj)

            tmp_primka_Item_Form.ShowDialog()

            If tmp_primka_Item_Form.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Only on OK does this form take the edited object back, redisplay the header,
                ' recalculate the totals and mark itself dirty. On any other result Current_Obj is
                ' not reassigned and IsFormDirty is left as it was.
                Current_Obj = tmp_primka_Item_Form.CurPrimkaObj
                Redisplay_PrimkaHeader()
                RecalculateAndRedisplay_Count_Data()
                IsFormDirty = True
            End If
            tmp_primka_Item_Form.Dispose()
        Catch ex As Exception
            mod_log_ErrorFileWrite("85201019" & vbNewLine & ex.ToString)
        End Try
    End Sub


End Class
