' Styles the article list form, chooses one of four grid layouts, reloads the article list from
' the database, and lays out the on-screen buttons whenever their panels resize. Display_GUI
' applies skin helpers and then shows either the touch button panels or the F-option labels,
' depending on the licensed program type. Reload_All_Data_From_Database relies on
' Var_CurrentList_Obj holding the sort and filter in use; it pushes the fresh list through
' SetData, picks a row and then runs the row-activate handler itself. Each method catches every
' exception, writes it to the error log with its own code and returns normally, so callers never
' see a failure.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics

Partial Public Class frm_Osnovno_ARTIKLI_List
    Inherits System.Windows.Forms.Form

#Region "VARIABLES"
#End Region 'FORM VARIABLES

#Region "CONTROLS"
#End Region 'CONTROLS

#Region "FORM FUNCTIONS"
    ''' <summary>
    ''' Applies skin colours and fonts to the form and its controls, then sets visibility by program
    ''' type. Call it after the controls exist, because it reads their properties and changes them
    ''' directly.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_SORTBY(lbl_sortBy)
            ' The filter label gets the same sort-by style as lbl_sortBy, so the two labels on
            ' either side of the search panel look alike.
            SET_GUI_FORMS_LABEL_SORTBY(lbl_filter)
            SET_GUI_FORMS_GROUPBOX(GroupBox_DetaljiArtikla)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat5)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat6)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat7)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat8)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat9)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat10)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat11)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat14)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat15)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat16)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat18)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat19)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat20)
            SET_GUI_FORMS_LABEL_MAIN(lbl_sifra)
            SET_GUI_FORMS_LABEL_MAIN(lbl_jmj)
            SET_GUI_FORMS_LABEL_MAIN(lbl_name)
            SET_GUI_FORMS_LABEL_MAIN(lbl_price)
            SET_GUI_FORMS_LABEL_MAIN(lbl_priceWithDiscount)

            SET_GUI_FORMS_LABEL_MAIN(lbl_color_index)
            SET_GUI_FORMS_LABEL_MAIN(lbl_size_index)

            SET_GUI_FORMS_LABEL_MAIN(lbl_drinkGroup)
            SET_GUI_FORMS_LABEL_MAIN(lbl_articleGroup)
            SET_GUI_FORMS_LABEL_MAIN(lbl_articleType)
            SET_GUI_FORMS_LABEL_MAIN(lbl_PNP)
            SET_GUI_FORMS_LABEL_MAIN(lbl_PDV)
            SET_GUI_FORMS_LABEL_MAIN(lbl_MjestoIzdavanja)
            SET_GUI_FORMS_LABEL_MAIN(lbl_barcode)
            SET_GUI_FORMS_LABEL_MAIN(lbl_type)
            SET_GUI_FORMS_LABEL_MAIN(lbl_opis)
            SET_GUI_FORMS_LABEL_MAIN(lbl_artikal_aktivan)
            SET_GUI_FORMS_LABEL_MAIN(lbl_search)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_3)

            SET_GUI_FORMS_BARCODE(Barcode_Artikal)
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Filter)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Normativ)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Prikaz)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Upis)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Brisi)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_AutoChange_PDV)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_AutoChange_PNP)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PregledPodataka)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' In PC mode the grid is docked to fill the form, both button panels and all the touch
            ' buttons are hidden, and the three F-option labels are shown instead. The other
            ' branch only toggles button and label visibility; it leaves the grid Dock and the
            ' panel visibility as they were.
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                UltraGrid_Main.Dock = DockStyle.Fill
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False
                UltraButton_Redoslijed.Visible = False
                UltraButton_Filter.Visible = False
                UltraButton_Prikaz.Visible = False
                UltraButton_Normativ.Visible = False
                UltraButton_Upis.Visible = False
                UltraButton_Izmjena.Visible = False
                UltraButton_Brisi.Visible = False
                UltraButton_AutoChange_PDV.Visible = False
                UltraButton_AutoChange_PNP.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_PregledPodataka.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False
                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
                lab_F_options_3.Visible = True
            Else
                UltraButton_Redoslijed.Visible = True
                UltraButton_Filter.Visible = True
                UltraButton_Prikaz.Visible = True
                UltraButton_Normativ.Visible = True
                UltraButton_Upis.Visible = True
                UltraButton_Izmjena.Visible = True
                UltraButton_Brisi.Visible = True
                UltraButton_AutoChange_PDV.Visible = True
                UltraButton_AutoChange_PNP.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_PregledPodataka.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
                lab_F_options_3.Visible = False
            End If

        Catch ex As Exception

            ' The exception is swallowed after logging, so a failing skin helper leaves the
            ' remaining controls unstyled without stopping the form.
            Call mod_log_ErrorFileWrite("4340210007" & vbNewLine &
                                        ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Maps var_ListView_Index to a grid layout: 1 to 4 select the matching SETVIEW routine, and
    ''' any other value, such as 0, -1 or 5, falls back to layout 1.
    ''' </summary>
    Private Sub Apply_Prikaz()
        Try

            Select Case var_ListView_Index
                Case 1
                    UltraGrid_Main_SETVIEW_1()
                    Exit Select
                Case 2
                    UltraGrid_Main_SETVIEW_2()
                    Exit Select
                Case 3
                    UltraGrid_Main_SETVIEW_3()
                    Exit Select
                Case 4
                    UltraGrid_Main_SETVIEW_4()
                    Exit Select
                Case Else
                    UltraGrid_Main_SETVIEW_1()
                    Exit Select
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4340787734" & vbNewLine &
                                        ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Re-reads the article list using the current list object as the query input and shows it in
    ''' the grid. The sort and filter index and description are copied over from
    ''' Var_CurrentList_Obj, so the reloaded list keeps what the user chose. Artikal_ID and
    ''' sel_row_idex use -1 to mean "not given" and decide which row is selected afterwards.
    ''' </summary>
    Private Sub Reload_All_Data_From_Database(ByVal Artikal_ID As Integer, ByVal sel_row_idex As Integer)
        Try
            Dim List_CurrentList_Obj As cls_osn_ARTIKAL_List = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(Var_CurrentList_Obj)
            'an povrati trenutnu proceduru
            List_CurrentList_Obj.SortBy_Index = Var_CurrentList_Obj.SortBy_Index
            List_CurrentList_Obj.SortBy_Description = Var_CurrentList_Obj.SortBy_Description

            List_CurrentList_Obj.Filter_Main_Index = Var_CurrentList_Obj.Filter_Main_Index
            List_CurrentList_Obj.Filter_Main_Description = Var_CurrentList_Obj.Filter_Main_Description
            ' The search text is cleared, so any search the user typed is dropped after a reload,
            ' while sort and filter stay.
            List_CurrentList_Obj.Filter_Search_Text = ""

            ' SetData fills the grid, so every row-count check and row selection below must come
            ' after this call.
            SetData(List_CurrentList_Obj)

            ' On an empty grid nothing is selected and the row-activate handler is not called, so
            ' the detail area keeps whatever it showed before.
            If UltraGrid_Main.Rows.Count = 0 Then
            Else

                ' Selection rules: both -1 selects the first row; a real ID is looked up in column
                ' ar_id_pk and, if no row matches, sel_row_idex is used instead; an ID of -1 with
                ' a given index selects by that index. For example, ID 42 after that article was
                ' deleted finds no match, so row sel_row_idex is selected.
                If Artikal_ID = -1 And sel_row_idex = -1 Then
                    mod_ultra_grid_SelectRow_First(UltraGrid_Main)
                Else
                    If Artikal_ID <> -1 Then
                        ' The ID is compared as text against the ar_id_pk column values.
                        If Not (mod_ultra_grid_SelectRow_ByValue(UltraGrid_Main, "ar_id_pk", CStr(Artikal_ID))) Then
                            mod_ultra_grid_SelectRow_ByIndex(UltraGrid_Main, sel_row_idex)
                        End If
                    Else
                        mod_ultra_grid_SelectRow_ByIndex(UltraGrid_Main, sel_row_idex)
                    End If
                End If

                ' The handler is called directly with Nothing for sender and args, so the detail
                ' labels refresh from the row just selected. That handler must not depend on
                ' either argument.
                UltraGrid_Main_AfterRowActivate(Nothing, Nothing)
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4340787735" & vbNewLine &
                                        ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stacks five buttons vertically in the side panel with a gap of var_RazmakIzmedjuBotuna
    ''' between neighbours. Only Y and Height change; each button keeps its X.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try

            ' Example: panel height 500 and gap 5 give (500 - 20) / 5 = 96, so the tops are 0,
            ' 101, 202, 303 and 404. A height of 503 gives 96.6, which CInt rounds to 97; the tops
            ' are then 0, 102, 204, 306 and 408, and the keyboard button shrinks to 95.
            Dim number_of_buttons As Integer = 5
            Dim panel_height As Integer = Me.Panel_Buttons_UpDown.Height
            'preicz kolku prosir imaju
            Dim button_height As Integer = CInt((panel_height - (number_of_buttons - 1) * var_RazmakIzmedjuBotuna) / number_of_buttons)

            UltraButton_page_up.Height = button_height
            UltraButton_up.Height = button_height
            UltraButton_down.Height = button_height
            UltraButton_page_down.Height = button_height
            UltraButton_Keyboard.Height = button_height

            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, 1 * button_height + 1 * var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * button_height + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * button_height + 3 * var_RazmakIzmedjuBotuna)
            UltraButton_Keyboard.Location = New Point(UltraButton_Keyboard.Location.X, 4 * button_height + 4 * var_RazmakIzmedjuBotuna)
            ' The last button's height is recomputed from its top so the column ends exactly at
            ' the panel's bottom edge. It may grow or shrink by the rounding remainder of the
            ' shared height.
            UltraButton_Keyboard.Height = panel_height - UltraButton_Keyboard.Location.Y

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4340210012" & vbNewLine &
                                        ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lays out twelve buttons left to right across the bottom panel, using the same
    ''' equal-share-plus-gap scheme. Only X and Width change; each button keeps its Y. The
    ''' left-to-right order is fixed by the multipliers below, not by the order buttons are declared
    ''' elsewhere.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try

            Dim number_of_buttons As Integer = 12
            ' Example: width 1200 and gap 4 give (1200 - 44) / 12 = 96.33, which rounds to 96. The
            ' step is then 100, so Cancel starts at 1100 and gets the final 100 pixels.
            Dim panel_width As Integer = Me.Panel_Bottom_Buttons.Width
            Dim panel_height As Integer = Me.Panel_Bottom_Buttons.Height
            'preicz kolku prosir imaju
            Dim button_width As Integer = CInt((panel_width - (number_of_buttons - 1) * var_RazmakIzmedjuBotuna) / number_of_buttons)

            UltraButton_Redoslijed.Width = button_width
            UltraButton_Prikaz.Width = button_width
            UltraButton_Filter.Width = button_width
            UltraButton_Upis.Width = button_width
            UltraButton_Izmjena.Width = button_width
            UltraButton_Brisi.Width = button_width
            UltraButton_PregledPodataka.Width = button_width
            UltraButton_AutoChange_PDV.Width = button_width
            UltraButton_AutoChange_PNP.Width = button_width
            UltraButton_Normativ.Width = button_width
            UltraButton_Tisak.Width = button_width
            UltraButton_Cancel.Width = button_width

            UltraButton_Redoslijed.Location = New Point(0, UltraButton_Redoslijed.Location.Y)
            UltraButton_Prikaz.Location = New Point(1 * button_width + 1 * var_RazmakIzmedjuBotuna, UltraButton_Prikaz.Location.Y)
            UltraButton_Filter.Location = New Point(2 * button_width + 2 * var_RazmakIzmedjuBotuna, UltraButton_Filter.Location.Y)
            UltraButton_Upis.Location = New Point(3 * button_width + 3 * var_RazmakIzmedjuBotuna, UltraButton_Upis.Location.Y)
            UltraButton_Izmjena.Location = New Point(4 * button_width + 4 * var_RazmakIzmedjuBotuna, UltraButton_Izmjena.Location.Y)
            UltraButton_Brisi.Location = New Point(5 * button_width + 5 * var_RazmakIzmedjuBotuna, UltraButton_Brisi.Location.Y)
            UltraButton_PregledPodataka.Location = New Point(6 * button_width + 6 * var_RazmakIzmedjuBotuna, UltraButton_PregledPodataka.Location.Y)
            UltraButton_AutoChange_PDV.Location = New Point(7 * button_width + 7 * var_RazmakIzmedjuBotuna, UltraButton_AutoChange_PDV.Location.Y)
            UltraButton_AutoChange_PNP.Location = New Point(8 * button_width + 8 * var_RazmakIzmedjuBotuna, UltraButton_AutoChange_PNP.Location.Y)
            UltraButton_Normativ.Location = New Point(9 * button_width + 9 * var_RazmakIzmedjuBotuna, UltraButton_Normativ.Location.Y)
            UltraButton_Tisak.Location = New Point(10 * button_width + 10 * var_RazmakIzmedjuBotuna, UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point(11 * button_width + 11 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
            ' The last button's width is recomputed from its left edge, so the row fills the panel
            ' exactly despite rounding in the shared width.
            UltraButton_Cancel.Width = panel_width - UltraButton_Cancel.Location.X

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4340210013" & vbNewLine &
                                        ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Centres the search panel horizontally at the top of the header panel, puts the sort label 50
    ''' pixels to its left and the filter label 50 pixels to its right. Label widths are read only
    ''' when this runs, so a later change in label text does not move the labels until the next
    ''' resize.
    ''' </summary>
    Private Sub panel_uppertext_Resize(sender As Object, e As EventArgs) Handles panel_uppertext.Resize
        Try

            'lokacije prvog razmaka
            Dim search_pnl_lok As Integer = CInt(panel_uppertext.Width / 2 - panel_search.Width / 2)
            ' Example: header width 1000, search width 300 and sort label width 120 put the search
            ' panel at 350 and the sort label at 500 - 50 - 150 - 120 = 180. The sort label then
            ' ends at 300, 50 pixels before the search panel, and the filter label starts at 700,
            ' 50 pixels past the search panel's right edge at 650.
            Dim sortby_lbl_lok As Integer = CInt(panel_uppertext.Width / 2 - 50 - panel_search.Width / 2 - lbl_sortBy.Width)
            Dim filter_lbl_lok As Integer = CInt(panel_uppertext.Width / 2 + panel_search.Width / 2 + 50)

            panel_search.Location = New Point(search_pnl_lok, 0)
            lbl_sortBy.Location = New Point(sortby_lbl_lok, 0)
            lbl_filter.Location = New Point(filter_lbl_lok, 0)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4340217813" & vbNewLine &
                                        ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all four scroll buttons. The helper is given the clicked button's Name
    ''' and decides the grid movement from that text, so renaming these controls changes what it
    ''' receives.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        Try

            Dim sender_btn As UltraButton = CType(sender, UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, sender_btn.Name)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4340210014" & vbNewLine &
                                        ex.ToString)
        End Try
    End Sub
#End Region 'FORM FUNCTIONS 

End Class
