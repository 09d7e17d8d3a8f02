' Lays out the main command buttons in a 4x4 grid, rebuilds the touch article and touch group
' panels, turns an article touch into a priced bill line, and routes every list and main button
' click to its option routine. Load_Touch_ARTIKLI fixes the group strip's height before it calls
' the touch panel resize, so the article area gets whatever height remains. Article clicks and
' button clicks are both ignored while varConfig_ZAKLJUCAK_RACUNA_AKTIVNO is set. The article
' handler writes the class-level price fields before it adds the grid row.
Imports Infragistics.Win.UltraWinGrid
Imports ZalnoNor.mod_CONSTANTS
Imports Infragistics.Win
Imports ZalnoNor.cls_main_OTVORENI_RACUN
Imports System.Drawing.Imaging
Imports ZalnoNor.cls_osn_GRUPA_TOUCH_SCREEN_Gui_List

Partial Public Class UserControl_KONOBAR_TOUCH
    Inherits System.Windows.Forms.UserControl


    '---------------------------------------------
    '---------------------------------------------
    Private Sub panel_SRC_BUTTONS_MAIN_Resize(sender As Object, e As EventArgs) Handles panel_SRC_BUTTONS_MAIN.Resize
        Try
            ' The grid is 4 columns by 4 rows, with var_RazmakIzmedjuBotuna pixels between
            ' neighbouring cells and no outer margin.
            Dim COL_COUNT = 4
            Dim ROW_COUNT = 4

            Dim PanelWidth = panel_SRC_BUTTONS_MAIN.Width
            Dim PanelHeight = panel_SRC_BUTTONS_MAIN.Height
            ' Each cell gets the panel size minus the three gaps, split four ways, e.g. width 400
            ' with gap 5 gives (400 - 15) / 4 = 96.25, which CInt rounds to 96.
            Dim ButtonWidth = CInt((PanelWidth - (COL_COUNT - 1) * var_RazmakIzmedjuBotuna) / COL_COUNT)
            Dim ButtonHeight = CInt((PanelHeight - (ROW_COUNT - 1) * var_RazmakIzmedjuBotuna) / ROW_COUNT)
            '----------------------------------
            btn_main_POVRATAK.Width = ButtonWidth
            btn_main_POVRATAK.Height = ButtonHeight

            btn_main_AKCIJE.Width = ButtonWidth
            btn_main_AKCIJE.Height = ButtonHeight

            btn_main_ZAKLJUCAK_OPCIJE.Width = ButtonWidth
            btn_main_ZAKLJUCAK_OPCIJE.Height = ButtonHeight

            btn_main_NARUDZBA.Width = ButtonWidth
            btn_main_NARUDZBA.Height = ButtonHeight

            btn_main_NARUDZBA_OPCIJE.Width = ButtonWidth
            btn_main_NARUDZBA_OPCIJE.Height = ButtonHeight

            btn_main_CUSTOM_3.Width = ButtonWidth
            btn_main_CUSTOM_3.Height = ButtonHeight

            btn_main_CUSTOM_4.Width = ButtonWidth
            btn_main_CUSTOM_4.Height = ButtonHeight

            btn_main_IZBORNIK.Width = ButtonWidth
            btn_main_IZBORNIK.Height = ButtonHeight

            btn_main_CUSTOM_2.Width = ButtonWidth
            btn_main_CUSTOM_2.Height = ButtonHeight

            btn_main_CUSTOM_1.Width = ButtonWidth
            btn_main_CUSTOM_1.Height = ButtonHeight

            ' This 2x2 size is only provisional; the stretch steps at the end replace it with
            ' sizes measured from the panel edges.
            btn_main_ZAKLJUCAK.Width = 2 * ButtonWidth + var_RazmakIzmedjuBotuna
            btn_main_ZAKLJUCAK.Height = 2 * ButtonHeight + var_RazmakIzmedjuBotuna
            '-------------------------------------
            btn_main_POVRATAK.Location = New Point(0, 0)
            btn_main_IZBORNIK.Location = New Point(ButtonWidth + var_RazmakIzmedjuBotuna, 0)
            btn_main_AKCIJE.Location = New Point(2 * ButtonWidth + 2 * var_RazmakIzmedjuBotuna, 0)
            btn_main_ZAKLJUCAK_OPCIJE.Location = New Point(3 * ButtonWidth + 3 * var_RazmakIzmedjuBotuna, 0)

            btn_main_CUSTOM_1.Location = New Point(0, ButtonHeight + var_RazmakIzmedjuBotuna)
            btn_main_CUSTOM_2.Location = New Point(ButtonWidth + var_RazmakIzmedjuBotuna, ButtonHeight + var_RazmakIzmedjuBotuna)
            btn_main_CUSTOM_3.Location = New Point(0, 2 * ButtonHeight + 2 * var_RazmakIzmedjuBotuna)
            btn_main_CUSTOM_4.Location = New Point(ButtonWidth + var_RazmakIzmedjuBotuna, 2 * ButtonHeight + 2 * var_RazmakIzmedjuBotuna)

            btn_main_NARUDZBA.Location = New Point(0, 3 * ButtonHeight + 3 * var_RazmakIzmedjuBotuna)
            btn_main_NARUDZBA_OPCIJE.Location = New Point(ButtonWidth + var_RazmakIzmedjuBotuna, 3 * ButtonHeight + 3 * var_RazmakIzmedjuBotuna)
            ' ZAKLJUCAK starts at column 2 of row 1, so it sits to the right of the CUSTOM and
            ' NARUDZBA buttons.
            btn_main_ZAKLJUCAK.Location = New Point(2 * ButtonWidth + 2 * var_RazmakIzmedjuBotuna, ButtonHeight + var_RazmakIzmedjuBotuna)

            ' Measuring from the panel edges absorbs rounding leftovers and makes ZAKLJUCAK cover
            ' rows 1 to 3 of columns 2 and 3. With a 400x300 panel and gap 5, cells are 96x71,
            ' ZAKLJUCAK sits at (202, 76) and grows to 198x224.
            btn_main_ZAKLJUCAK.Width = panel_SRC_BUTTONS_MAIN.Width - btn_main_ZAKLJUCAK.Location.X
            btn_main_ZAKLJUCAK.Height = panel_SRC_BUTTONS_MAIN.Height - btn_main_ZAKLJUCAK.Location.Y
            ' The right-hand and bottom buttons are stretched to the panel edge the same way, e.g.
            ' ZAKLJUCAK_OPCIJE at x 303 gets width 97 instead of 96.
            btn_main_ZAKLJUCAK_OPCIJE.Width = panel_SRC_BUTTONS_MAIN.Width - btn_main_ZAKLJUCAK_OPCIJE.Location.X
            btn_main_NARUDZBA.Height = panel_SRC_BUTTONS_MAIN.Height - btn_main_NARUDZBA.Location.Y
            btn_main_NARUDZBA_OPCIJE.Height = panel_SRC_BUTTONS_MAIN.Height - btn_main_NARUDZBA_OPCIJE.Location.Y

        Catch ex As Exception
            ' A layout failure is only logged with a fixed tag, so the buttons keep whatever sizes
            ' were already set before the error.
            Call mod_log_ErrorFileWrite("250119760209" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '------------------------------------------------
    '------------------------------------------------
    Public Sub Load_Touch_ARTIKLI()
        Try

            ' Disposing a child control also removes it from its parent's collection, so the loop
            ' runs from the last index down to avoid skipping controls.
            For i = panel_SUB_ARTIKLI.Controls.Count - 1 To 0 Step -1
                panel_SUB_ARTIKLI.Controls(i).Dispose()
            Next
            For i = panel_SUB_TOUCH_GRUPE.Controls.Count - 1 To 0 Step -1
                panel_SUB_TOUCH_GRUPE.Controls(i).Dispose()
            Next
            ' After the disposal loops both containers should already be empty; Clear makes sure
            ' nothing is left before the new panels are added.
            panel_SUB_ARTIKLI.Controls.Clear()
            panel_SUB_TOUCH_GRUPE.Controls.Clear()

            '-------------------
            '----------------------------
            Dim var_Touch_ARTIKUL_RESULT = New cls_osn_GRUPA_TOUCH_SCREEN_Gui_List(var_TouchArtikliObj)
            AddHandler var_Touch_ARTIKUL_RESULT.Event_Button_ARTIKAL_Clicked, AddressOf EventHandler_Button_ARTIKAL_Clicked


            ' Only the two panels the list object built are hosted here; the list object itself is
            ' kept in a local variable.
            panel_SUB_ARTIKLI.Controls.Add(var_Touch_ARTIKUL_RESULT.v_Panel_ARTIKLI)
            panel_SUB_TOUCH_GRUPE.Controls.Add(var_Touch_ARTIKUL_RESULT.v_Panel_TOUCH_GRUPE)

            '----------------------------------------------
            panel_SUB_TOUCH_GRUPE.Height = 40 * var_Touch_ARTIKUL_RESULT.var_Matrix_Touch_Groups_VERTICAL
            '----------------------------------------------
            var_Touch_ARTIKUL_RESULT.Select_TAB_Touch_Grupa_FIRST()
            '-------------------------
            panel_MAIN_TOUCH_ARTIKLI_Resize(Nothing, Nothing)
            '------------------------------------

        Catch ex As Exception
            ' Load errors are shown to the user and also logged, unlike layout errors in the
            ' button grid.
            Dim frm_Poruka = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_Poruka.ShowDialog()

            Call mod_log_ErrorFileWrite("250119760210" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '-----------------------------------------------
    Public Sub EventHandler_Button_ARTIKAL_Clicked(ByVal in_Artikal_TAG As cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Artikal)
        Try
            ' While a bill is being closed, article touches are ignored so no line is added to it.
            If varConfig_ZAKLJUCAK_RACUNA_AKTIVNO Then Exit Sub

            ' The article row is looked up by the code carried in the button tag; if no row comes
            ' back, the click does nothing.
            Dim in_Artikal = modKonobar_Get_ARTIKAL_BySifra_Row(CInt(in_Artikal_TAG.Sifra))
            '-----------------------
            If in_Artikal IsNot Nothing Then
                var_cijena_artikla_bez_popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Artikal.Item("ar_cijena"))
                var_cijena_artikla_sa_popustom = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Artikal.Item("ar_cijena_popust"))
                var_cijena_artikla_sa_popustom_2 = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Artikal.Item("ar_cijena_popust_2"))
                var_cijena_artikla_sa_popustom_3 = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Artikal.Item("ar_cijena_popust_3"))
                ' A discounted price of zero means none was set, so it falls back to the base
                ' price, e.g. ar_cijena 10 with ar_cijena_popust 0 gives 10 for POPUSTNE_CIJENE.
                If var_cijena_artikla_sa_popustom = 0 Then
                    var_cijena_artikla_sa_popustom = var_cijena_artikla_bez_popusta
                End If
                If var_cijena_artikla_sa_popustom_2 = 0 Then
                    var_cijena_artikla_sa_popustom_2 = var_cijena_artikla_bez_popusta
                End If
                If var_cijena_artikla_sa_popustom_3 = 0 Then
                    var_cijena_artikla_sa_popustom_3 = var_cijena_artikla_bez_popusta
                End If

                ' The active system discount type decides which price is used; any other type uses
                ' the base price.
                Select Case varConfig_DISCOUNT.EnumPopustType
                    Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE
                        var_cijena_artikla = var_cijena_artikla_sa_popustom
                    Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_2
                        var_cijena_artikla = var_cijena_artikla_sa_popustom_2
                    Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_3
                        var_cijena_artikla = var_cijena_artikla_sa_popustom_3
                    Case Enum_SISTEMSKI_POPUST_TYPE.POPUST_NA_CIJELI_RACUN
                        ' A whole-bill discount is applied as a percentage of the base price, e.g.
                        ' 10 with PopustPostotak 15 gives 10 * 85 / 100 = 8.5.
                        var_cijena_artikla = var_cijena_artikla_bez_popusta * (100 - varConfig_DISCOUNT.PopustPostotak) / 100
                    Case Else
                        var_cijena_artikla = var_cijena_artikla_bez_popusta
                End Select


                ' With automatic quantity on, an existing grid row for the article is incremented,
                ' and a new row is added only when that call reports no match; with it off, each
                ' touch adds a new line with quantity 1.
                Dim Ima_Jalediceg = False
                '----------------------------
                If varConfig_TOUCH_GRUPE_ARTIKLI.varConfig_Touch_ARTIKLI_USE_AUTO_KOLICINA Then
                    Ima_Jalediceg = UltraGrid_Main_INCREASE_ARTIKAL_IF_EXISTS(in_Artikal)
                End If
                If Ima_Jalediceg = False Then
                    UltraGrid_Main_ADD_ARTIKAL_DATAROW_WITH_KOLICINA_CIJENA(in_Artikal, 1, var_cijena_artikla)
                End If
                '-----------------------
            End If
        Catch ex As Exception
            ' Errors here are only logged, so a failed touch gives the user no message.
            Call mod_log_ErrorFileWrite("250119760211" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The article panel fills the top and the group strip is placed below it at its fixed height,
    ''' e.g. main height 500 with a 120 strip gives articles 380 high and the strip at y 380.
    ''' </summary>
    Private Sub panel_MAIN_TOUCH_ARTIKLI_Resize(sender As Object, e As EventArgs) Handles panel_MAIN_TOUCH_ARTIKLI.Resize
        Try
            '------------------------
            panel_SUB_ARTIKLI.Width = panel_MAIN_TOUCH_ARTIKLI.Width
            panel_SUB_ARTIKLI.Height = panel_MAIN_TOUCH_ARTIKLI.Height - panel_SUB_TOUCH_GRUPE.Height
            panel_SUB_ARTIKLI.Location = New Point(0, 0)
            '----------------------
            panel_SUB_TOUCH_GRUPE.Width = panel_MAIN_TOUCH_ARTIKLI.Width
            panel_SUB_TOUCH_GRUPE.Location = New Point(0, panel_SUB_ARTIKLI.Height)
        Catch ex As Exception
            Dim frm_Poruka = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_Poruka.ShowDialog()

            Call mod_log_ErrorFileWrite("250119760212" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves every list and main button and chooses the action by the control's Name,
    ''' so renaming a button in the designer stops its action without any error, because there is no
    ''' Case Else.
    ''' </summary>
    Private Sub btn_ALL_Click(sender As Object, e As EventArgs) Handles btn_list_UNOS_SIFRE.Click, btn_list_UNOS_ARTIKLA.Click, btn_list_BRISI_SVE_STAVKE.Click, btn_list_BRISI_STAVKU.Click, btn_main_POVRATAK.Click, btn_main_IZBORNIK.Click, btn_main_ZAKLJUCAK.Click, btn_main_CUSTOM_2.Click, btn_main_AKCIJE.Click, btn_main_ZAKLJUCAK_OPCIJE.Click, btn_main_NARUDZBA.Click, btn_list_NAPOMENA_NARUDZBA.Click, btn_main_NARUDZBA_OPCIJE.Click, btn_main_CUSTOM_1.Click, btn_list_POPUST_NA_STAVKU.Click, btn_list_CIJENA_STAVKE.Click, btn_list_KOL_PLUS.Click, btn_list_KOL_MINUS.Click, btn_list_KOL.Click, btn_list_DOWN.Click, btn_list_UP.Click, btn_list_CIJENA_STAVKE_2.Click, btn_list_UNOS_SIFRE_2.Click, btn_list_UNOS_ARTIKLA_2.Click, btn_list_POPUST_NA_STAVKU_2.Click, btn_list_BRISI_SVE_STAVKE_2.Click, btn_list_BRISI_STAVKU_2.Click, btn_list_NAPOMENA_NARUDZBA_2.Click, btn_list_KOL_PLUS_2.Click, btn_list_KOL_MINUS_2.Click, btn_list_KOL_2.Click, btn_list_DOWN_2.Click, btn_list_UP_2.Click, btn_main_CUSTOM_4.Click, btn_main_CUSTOM_3.Click
        Try
            If varConfig_ZAKLJUCAK_RACUNA_AKTIVNO Then Exit Sub


            Dim objButton As Infragistics.Win.Misc.UltraButton
            ' CType throws if the sender is not an UltraButton; the Catch below then shows and
            ' logs the error.
            objButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            '-----------------
            '-----------------------------------
            Select Case objButton.Name
                Case "btn_list_KOL_PLUS" : Call StartOption_GRID_KOLICINA_PLUS()
                Case "btn_list_KOL_MINUS" : Call StartOption_GRID_KOLICINA_MINUS()
                Case "btn_list_UP" : Call UltraGrid_Main_Navigate_UP()
                Case "btn_list_DOWN" : Call UltraGrid_Main_Navigate_DOWN()
                Case "btn_list_KOL" : Call StartOption_GRID_KOLICINA()

                Case "btn_list_UNOS_SIFRE" : Call StartOption_UNOS_SIFRE()
                Case "btn_list_UNOS_ARTIKLA" : Call StartOption_UNOS_ARTIKLA()
                Case "btn_list_BRISI_STAVKU" : Call StartOption_BRISI_STAVKU()
                Case "btn_list_BRISI_SVE_STAVKE" : Call StartOption_BRISI_SVE_STAVKE()

                Case "btn_list_NAPOMENA_NARUDZBA" : Call StartOption_NAPOMENA_STAVKA()


                Case "btn_list_POPUST_NA_STAVKU" : Call StartOption_POPUST_NA_STAVKU()
                Case "btn_list_CIJENA_STAVKE" : Call StartOption_IZMJENA_CIJENE_STAVKE()
                    '-----------------------------------------------------------
                Case "btn_list_KOL_PLUS_2" : Call StartOption_GRID_KOLICINA_PLUS()
                Case "btn_list_KOL_MINUS_2" : Call StartOption_GRID_KOLICINA_MINUS()
                Case "btn_list_UP_2" : Call UltraGrid_Main_Navigate_UP()
                Case "btn_list_DOWN_2" : Call UltraGrid_Main_Navigate_DOWN()
                Case "btn_list_KOL_2" : Call StartOption_GRID_KOLICINA()

                Case "btn_list_UNOS_SIFRE_2" : Call StartOption_UNOS_SIFRE()
                Case "btn_list_UNOS_ARTIKLA_2" : Call StartOption_UNOS_ARTIKLA()
                Case "btn_list_BRISI_STAVKU_2" : Call StartOption_BRISI_STAVKU()
                Case "btn_list_BRISI_SVE_STAVKE_2" : Call StartOption_BRISI_SVE_STAVKE()

                Case "btn_list_NAPOMENA_NARUDZBA_2" : Call StartOption_NAPOMENA_STAVKA()


                Case "btn_list_POPUST_NA_STAVKU_2" : Call StartOption_POPUST_NA_STAVKU()
                Case "btn_list_CIJENA_STAVKE_2" : Call StartOption_IZMJENA_CIJENE_STAVKE()
                    '-----------------------------------------------------------------
                Case "btn_main_CUSTOM_1" : Call StartSelectedOption_CUSTOM_1()
                Case "btn_main_CUSTOM_2" : Call StartSelectedOption_CUSTOM_2()
                Case "btn_main_CUSTOM_3" : Call StartSelectedOption_CUSTOM_3()
                Case "btn_main_CUSTOM_4" : Call StartSelectedOption_CUSTOM_4()
                Case "btn_main_IZBORNIK" : Call StartSelectedOption_IZBORNIK()
                Case "btn_main_AKCIJE" : Call StartSelectedOption_AKCIJE()
                Case "btn_main_POVRATAK" : Call StartOptionMain_POVRATAK()
                Case "btn_main_NARUDZBA_OPCIJE" : Call StartSelectedOption_NARUDZBA_OPCIJE()
                Case "btn_main_NARUDZBA" : Call StartSelectedOption_NARUDZBA_CREATE()
                Case "btn_main_ZAKLJUCAK_OPCIJE" : Call StartSelectedOption_ZAKLJUCAK_RACUNA_OPCIJE()

                ' The main closing button either runs consumption closing for the current bill or,
                ' by default, runs normal bill closing.
                Case "btn_main_ZAKLJUCAK"
                    If varConfig_RAD_KONZUMACIJE.varConfig_ZAKLJUCAK_GLAVNI_BOTUN = True Then
                        Call StartSelectedOption_KONZUMACIJE_ZAKLJUCAK(Me.v_Current_RACUN)
                    Else
                        ' The shared closing info object is reset before the config flags are
                        ' applied, so settings from an earlier closing do not carry over.
                        Pub_ZakljucakInfoObj.ResetAll()
                        ' Making payment type selection mandatory and asking for discounted prices
                        ' are each switched on only by their config flag.
                        If varConfig_RAD_RACUNI.varConfig_OBAVEZAN_ODABIR_PLACANJA = True Then
                            Pub_ZakljucakInfoObj.Is_Vrsta_placanja = True
                        End If
                        If varConfig_RAD_RACUNI.varConfig_ODABIR_POPUSTNIH_CIJENA = True Then
                            Pub_ZakljucakInfoObj.Is_Ask_Popustne_Cijene = True
                        End If

                        Call StartSelectedOption_ZAKLJUCAK_RACUNA(Me.v_Current_RACUN, Pub_ZakljucakInfoObj)
                    End If
                    '------------------
            End Select
            '-----------------------
        Catch ex As Exception
            ' Any failure in a chosen action is shown to the user and logged with this handler's
            ' own tag.
            Dim frm_Poruka = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_Poruka.ShowDialog()
            Call mod_log_ErrorFileWrite("250119760055" & vbNewLine & ex.ToString)
        End Try
        '-------------------------
    End Sub

End Class
