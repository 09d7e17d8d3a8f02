' Lays out a form's vertical grid-navigation buttons and bottom command bar in equal-width or
' equal-height slots whenever those panels resize, switches which commands are shown between
' read-only and edit modes, sets up the main item grid's columns, and routes button clicks to the
' form's actions. The bottom bar's layout is picked from enum_FormMode at resize time, while the
' SetView methods set button visibility separately, so both must describe the same mode for the
' shown buttons to fill the slots. Every slot calculation shares the gap var_RazmakIzmedjuBotuna,
' and the sort and header actions read and replace Current_Obj before redrawing parts of the form.
Imports System.Windows.Forms
' MODULES => ENUM
Imports ZalnoNor.mod_CONSTANTS
' MODULES => OTHER
Imports ZalnoNor.mod_CONFIGURATION
Imports ZalnoNor.mod_CONFIGURATION_VARIABLES
Imports ZalnoNor.mod_PUBLIC_VARIABLES
' LANGUAGE
Imports ZalnoNor.mod_LANGUAGE

Partial Public Class frm_Skladiste_IZDATNICA_Item
    Inherits System.Windows.Forms.Form

    ' KORISTI SE ZA SORT LISTE
    ' VIEW MODE

    ' KORISTI SE KAKO BI ZATVOTILI FORMU SA POTVRNOM 

#Region "PANEL RESIZE"
    Private Sub Panel_Buttons_UpDown_Resize(sender As System.Object, e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize

        Try
            ' The four navigation buttons are stacked top to bottom inside the panel.
            Dim int_Buttons_COUNT As Integer = 4
            ' Stacking is vertical, so the panel's height is the length being divided even though
            ' the variable is called a width.
            Dim Panel_Width As Integer = Panel_Buttons_UpDown.Height

            ' Three gaps are removed and the rest is split four ways; the Double result is
            ' converted to Integer with round-half-to-even, e.g. height 200 and gap 5 give (200 -
            ' 15) / 4 = 46.25, so 46.
            Dim Single_Button_Hight As Integer = (Panel_Width - (int_Buttons_COUNT - 1) * var_RazmakIzmedjuBotuna) / int_Buttons_COUNT

            UltraButton_page_up.Height = Single_Button_Hight
            UltraButton_up.Height = Single_Button_Hight
            UltraButton_down.Height = Single_Button_Hight
            UltraButton_page_down.Height = Single_Button_Hight


            ' Slot n starts at n * (button height + gap), so with the 46/5 example the tops are 0,
            ' 51, 102 and 153.
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, Single_Button_Hight + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * Single_Button_Hight + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * Single_Button_Hight + 3 * var_RazmakIzmedjuBotuna)
            ' The last button stretches to the panel's bottom edge to absorb rounding, e.g. 200 -
            ' 153 = 47 instead of 46.
            UltraButton_page_down.Height = Panel_Width - UltraButton_page_down.Location.Y

        Catch ex As Exception
            ' Each handler logs its own numeric prefix with the exception text, so a log line can
            ' be traced back to the handler that failed; errors are swallowed and the layout stays
            ' as it was.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("563404334" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize

        Try
            ' Read-only mode gets the short bar; every other mode value falls through to the
            ' ten-slot edit layout.
            Select Case Me.enum_FormMode
                Case mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY : Panel_Bottom_Buttons_Resize_READ_ONLY()
                Case Else : Panel_Bottom_Buttons_Resize_EDIT()
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("563404335" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub Panel_Bottom_Buttons_Resize_READ_ONLY()
        Try
            ' The width is divided into five slots although only four buttons are sized and placed
            ' here.
            Dim int_BottonPressCount As Integer = 5
            Dim Panel_Width As Integer = Panel_Bottom_Buttons.Width
            ' With a width of 500 and a gap of 5 this gives (500 - 20) / 5 = 96.
            Dim Single_Button_Width As Integer = (Panel_Width - (int_BottonPressCount - 1) * var_RazmakIzmedjuBotuna) / int_BottonPressCount


            UltraButton_Redoslijed.Width = Single_Button_Width
            UltraButton_IzvozPrimka.Width = Single_Button_Width
            UltraButton_Tisak.Width = Single_Button_Width
            UltraButton_Cancel.Width = Single_Button_Width


            ' Placement starts at slot 1, so slot 0 (x = 0 to 96 in the example) is left
            ' unoccupied by these four buttons and they sit at x = 101, 202, 303 and 404.
            UltraButton_Redoslijed.Location = New Point(Single_Button_Width + var_RazmakIzmedjuBotuna, UltraButton_Redoslijed.Location.Y)
            UltraButton_IzvozPrimka.Location = New Point(2 * Single_Button_Width + 2 * var_RazmakIzmedjuBotuna, UltraButton_IzvozPrimka.Location.Y)
            UltraButton_Tisak.Location = New Point(3 * Single_Button_Width + 3 * var_RazmakIzmedjuBotuna, UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point(4 * Single_Button_Width + 4 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
            ' Cancel runs to the right edge to take up any rounding remainder, e.g. 500 - 404 =
            ' 96.
            UltraButton_Cancel.Width = Panel_Width - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300500" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub Panel_Bottom_Buttons_Resize_EDIT()
        Try
            ' Ten slots match the ten buttons that SetView_EDIT makes visible (the export and
            ' print buttons are neither sized nor moved here).
            Dim int_BottonPressCount As Integer = 10
            Dim Panel_Width As Integer = Panel_Bottom_Buttons.Width
            ' Round-half-to-even can round up, e.g. width 1000 and gap 5 give (1000 - 45) / 10 =
            ' 95.5, stored as 96.
            Dim Single_Button_Width As Integer = (Panel_Width - (int_BottonPressCount - 1) * var_RazmakIzmedjuBotuna) / int_BottonPressCount

            UltraButton_Redoslijed.Width = Single_Button_Width
            UltraButton_PonistiIzdatnicu.Width = Single_Button_Width
            UltraButton_KnjizenjeIzdatnice.Width = Single_Button_Width
            UltraButton_UnosIzArtikla.Width = Single_Button_Width
            UltraButton_UpisStavke.Width = Single_Button_Width
            UltraButton_IzmjenaStavke.Width = Single_Button_Width
            UltraButton_BrisanjeStavke.Width = Single_Button_Width
            UltraButton_DetaljiStavke.Width = Single_Button_Width
            UltraButton_IzmjenaZaglavlja.Width = Single_Button_Width
            UltraButton_Cancel.Width = Single_Button_Width


            ' Left-to-right order is set here, not by the width assignments above: ordering first,
            ' then item entry and editing, header change, posting, cancelling the document, and
            ' close last.
            UltraButton_Redoslijed.Location = New Point(0, UltraButton_Redoslijed.Location.Y)
            UltraButton_UnosIzArtikla.Location = New Point(1 * Single_Button_Width + 1 * var_RazmakIzmedjuBotuna, UltraButton_UnosIzArtikla.Location.Y)
            UltraButton_UpisStavke.Location = New Point(2 * Single_Button_Width + 2 * var_RazmakIzmedjuBotuna, UltraButton_UpisStavke.Location.Y)
            UltraButton_IzmjenaStavke.Location = New Point(3 * Single_Button_Width + 3 * var_RazmakIzmedjuBotuna, UltraButton_IzmjenaStavke.Location.Y)
            UltraButton_BrisanjeStavke.Location = New Point(4 * Single_Button_Width + 4 * var_RazmakIzmedjuBotuna, UltraButton_BrisanjeStavke.Location.Y)
            UltraButton_DetaljiStavke.Location = New Point(5 * Single_Button_Width + 5 * var_RazmakIzmedjuBotuna, UltraButton_DetaljiStavke.Location.Y)
            UltraButton_IzmjenaZaglavlja.Location = New Point(6 * Single_Button_Width + 6 * var_RazmakIzmedjuBotuna, UltraButton_IzmjenaZaglavlja.Location.Y)
            UltraButton_KnjizenjeIzdatnice.Location = New Point(7 * Single_Button_Width + 7 * var_RazmakIzmedjuBotuna, UltraButton_KnjizenjeIzdatnice.Location.Y)
            UltraButton_PonistiIzdatnicu.Location = New Point(8 * Single_Button_Width + 8 * var_RazmakIzmedjuBotuna, UltraButton_PonistiIzdatnicu.Location.Y)
            UltraButton_Cancel.Location = New Point(9 * Single_Button_Width + 9 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
            ' With the 1000/5 example Cancel starts at 9 * 96 + 45 = 909 and gets 91 pixels, so
            ' the last button shrinks when the slot width was rounded up.
            UltraButton_Cancel.Width = Panel_Width - UltraButton_Cancel.Location.X


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300501" & vbCrLf & ex.ToString)
        End Try
    End Sub
#End Region


    ' SETING FORM MODE
    Sub SetView_READ_ONLY()
        Try

            ' Visibility is only switched when the program type is not PC; for the PC type the
            ' buttons keep their current visibility, but the function-key labels below are still
            ' updated.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                UltraButton_Redoslijed.Visible = True
                UltraButton_PonistiIzdatnicu.Visible = False
                UltraButton_KnjizenjeIzdatnice.Visible = False
                UltraButton_UnosIzArtikla.Visible = False
                UltraButton_UpisStavke.Visible = False
                UltraButton_IzmjenaStavke.Visible = False
                UltraButton_DetaljiStavke.Visible = False
                UltraButton_BrisanjeStavke.Visible = False
                UltraButton_IzmjenaZaglavlja.Visible = False
                ' Ordering, export, print and close are the four buttons the read-only layout
                ' positions.
                UltraButton_IzvozPrimka.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True
            End If

            ' The labels take their text from the language module's read-only strings.
            lbl_F_opt_1.Text = frm_Izdatnica_F_Option_ReadOnly1
            lbl_F_opt_2.Text = frm_Izdatnica_F_Option_ReadOnly2

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340822" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Sub SetView_EDIT()

        Try
            ' Same PC-type guard as the read-only view; the label texts below are set in either
            ' case.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                UltraButton_Redoslijed.Visible = True
                UltraButton_PonistiIzdatnicu.Visible = True
                UltraButton_KnjizenjeIzdatnice.Visible = True
                UltraButton_UnosIzArtikla.Visible = True
                UltraButton_UpisStavke.Visible = True
                UltraButton_IzmjenaStavke.Visible = True
                UltraButton_DetaljiStavke.Visible = True
                UltraButton_BrisanjeStavke.Visible = True
                UltraButton_IzmjenaZaglavlja.Visible = True
                ' Export and print are hidden because the edit layout neither sizes nor places
                ' them.
                UltraButton_IzvozPrimka.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = True
            End If

            lbl_F_opt_1.Text = frm_Izdatnica_F_Option_Edit1
            lbl_F_opt_2.Text = frm_Izdatnica_F_Option_Edit2

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340823" & vbCrLf & ex.ToString)
        End Try

    End Sub

#Region "ULTRA GRID"

    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate

        Try
            ' Highlights the newly activated row as selected as well; if there is no active row
            ' the exception is logged.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340811" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub UltraGrid_Main_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles UltraGrid_Main.KeyPress

        Try

            ' Keys that are neither letters nor digits are ignored, so only typed alphanumeric
            ' characters trigger a jump.
            If Char.IsLetter(e.KeyChar) = False And Char.IsNumber(e.KeyChar) = False Then

            Else
                ' Jumps to a row by matching the typed character against the si_ime column, the
                ' same column shown first under the material name header.
                mod_ultra_grid_SelectRow_ByFirstLetter(UltraGrid_Main, "si_ime", e.KeyChar)
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56346421" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try
            ' All columns start hidden and read-only, so only the ten columns configured below are
            ' shown; a new data column stays invisible until it is added here.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            ' Two header lines leave room for the price and quantity headers, which are built from
            ' two strings joined by a line break.
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2
            ' Grid font size comes from configuration rather than the designer.
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_SKLADISTE_DOKUMENTI

            ' Arguments are column key, header text, format, width, two alignments and a final
            ' number that runs 0 to 9 in the order the columns are listed.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_ime", str_GridHeader_NAZIV_SIROVINE, "", 200, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_jmj", str_GridHeader_JMJ, "", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sysk_name", str_GridHeader_KATEGORIJA, "", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gpdv_name", str_GridHeader_PDV_GRUPA, "", 110, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)

            ' The price and total columns use the N2 format string and the quantity column N4, so
            ' quantities can show more decimals than amounts.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "is_cijena", str_GridHeader_CIJENA_SIROVINE_1 & vbCrLf & str_GridHeader_CIJENA_SIROVINE_2, "N2", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "is_kolicina", str_GridHeader_KOLICINA_U_JMJ_1 & vbCrLf & str_GridHeader_KOLICINA_U_JMJ_2, "N4", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "is_tot_pov_nak", str_GridHeader_POV_NAK, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "is_tot_osnovica", str_GridHeader_OSNOVICA, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "is_tot_pdv", str_GridHeader_PDV, "N2", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "is_tot_ukupno", str_GridHeader_UKUPNO, "N2", 110, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 9)


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340812" & vbCrLf & ex.ToString)
        End Try

    End Sub
#End Region

#Region "ALL BUTTON CLICK"

    Private Sub UltraButton_NAVIGATION_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_page_down.Click, UltraButton_down.Click, UltraButton_up.Click, UltraButton_page_up.Click

        Try
            ' The cast assumes every sender is an UltraButton, which holds for the four buttons
            ' wired to this handler.
            Dim Btn_Sender As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The helper receives the button's name rather than a direction, so renaming one of
            ' these buttons changes what the grid navigation receives.
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, Btn_Sender.Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("33456655" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub UltraButton_ALL_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_UpisStavke.Click, UltraButton_IzmjenaZaglavlja.Click, UltraButton_IzmjenaStavke.Click, UltraButton_Tisak.Click, UltraButton_Cancel.Click, UltraButton_PonistiIzdatnicu.Click, UltraButton_KnjizenjeIzdatnice.Click, UltraButton_BrisanjeStavke.Click, UltraButton_DetaljiStavke.Click, UltraButton_IzvozPrimka.Click, UltraButton_Redoslijed.Click, UltraButton_UnosIzArtikla.Click
        Try

            Dim Btn_Sender As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' Dispatch compares control names as string literals, and there is no Case Else, so a
            ' renamed button would do nothing without any error.
            Select Case Btn_Sender.Name

                Case "UltraButton_Redoslijed" : StartOption_REDOSLIJED()
                Case "UltraButton_PonistiIzdatnicu" : StartOption_PONISTI_IZDATNICU()
                Case "UltraButton_KnjizenjeIzdatnice" : StartOption_KNJIZENJE()
                Case "UltraButton_UnosIzArtikla" : StartOption_ADD_FROM_ARTIKAL()
                Case "UltraButton_UpisStavke" :    StartOption_ADD_SIROVINA()
                Case "UltraButton_IzmjenaStavke" :   StartOption_IZMJENA_SIROVINA()
                Case "UltraButton_DetaljiStavke" :   StartOption_DETALJI_STAVKE()
                Case "UltraButton_BrisanjeStavke" :   StartOption_BRISI_SIROVINU()
                Case "UltraButton_IzmjenaZaglavlja" : StartOption_IZMJENA_ZAGLAVLJA()
                Case "UltraButton_IzvozPrimka" : StartOption_IZVOZ_PRIMKA()
                Case "UltraButton_Tisak" : StartOption_PRINT()
                ' Setting DialogResult on a form shown with ShowDialog closes it, and closing
                ' through this button reports OK to the caller.
                Case "UltraButton_Cancel" : Me.DialogResult = Windows.Forms.DialogResult.OK
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340827" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

#Region "PODA SEGMENTI"
    Sub StartOption_REDOSLIJED()

        Try
            Dim FrmSort As New frm_Pub_LIST_SELECT_SORTBY
            ' The sort picker is filled with the choices from CreateSortByList before being shown
            ' modally.
            FrmSort.SetData(CreateSortByList())

            FrmSort.ShowDialog()

            ' Only a confirmed choice changes the sort; closing the picker any other way leaves
            ' the current order untouched.
            If FrmSort.DialogResult = Windows.Forms.DialogResult.OK Then

                ' The chosen row's SortIndex cell is stored on Current_Obj first, because the sort
                ' and header redraw that follow read the order from there.
                Current_Obj.SortBy_Index = CInt(FrmSort.sel_SortByRow.Cells("SortIndex").Value)

                Apply_GridListSort()
                Redisplay_GridHeader()
            End If
            ' The picker is disposed after its result and selected row have been read, since both
            ' are read from the form object.
            FrmSort.Dispose()


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56342813" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Sub StartOption_IZMJENA_ZAGLAVLJA()
        Try
            Dim frm_Izdatnica_Zaglavlje As New frm_Skladiste_IZDATNICA_Zaglavlje
            ' The header form receives the current document object to edit.
            frm_Izdatnica_Zaglavlje.SetData(Me.Current_Obj)

            frm_Izdatnica_Zaglavlje.ShowDialog()

            ' Repaints this form and processes pending messages so the area the closed dialog
            ' covered is redrawn before the header is updated.
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            If frm_Izdatnica_Zaglavlje.DialogResult = Windows.Forms.DialogResult.OK Then

                ' On OK the document object is replaced with the one returned by the header form,
                ' not merged field by field.
                Current_Obj = frm_Izdatnica_Zaglavlje.CurIzdatnicaObj
                Redisplay_IzdatnicaHeader()

                ' Marks the form as having unsaved changes after the header was changed.
                Me.IsFormDirty = True

            End If
            ' Disposed only after its DialogResult and CurIzdatnicaObj have been read.
            frm_Izdatnica_Zaglavlje.Dispose()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340813" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

End Class
