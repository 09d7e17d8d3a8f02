' Styles the KARTICA_SIROVINE report form and lays out its controls. Display_GUI applies the skin
' colours and label, grid and button styles, and picks one of two layouts from the licensed
' program type. It also fills the RowColor_* fields, which RedisplayRowColors_BasedOnTypeValues
' later reads to colour each grid row by its RowTypeID, so Display_GUI must run first.
' DisplayGraphAndList moves the main splitter according to enum_FrmListView. The two Resize
' handlers space the up/down and bottom buttons evenly, using the shared gap
' var_RazmakIzmedjuBotuna. Every method catches its own exceptions and writes them to the error
' log with a fixed numeric code instead of rethrowing.
Imports BluePOS.mod_CONSTANTS

Partial Public Class frm_Skladiste_Report_KARTICA_SIROVINE
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks every grid row and sets its text colour from the row's RowTypeID cell. Call it after
    ''' the grid is filled and after Display_GUI has set the RowColor_* fields, otherwise rows get
    ''' whatever those fields held before.
    ''' </summary>
    Sub RedisplayRowColors_BasedOnTypeValues()
        Try

            Dim I As Integer
            For I = 0 To UltraGrid_Main.Rows.Count - 1

                ' The value is read as Object, so each comparison below is late-bound. A row whose
                ' value matches none of the five enum members keeps its current ForeColor.
                Dim RowTypeID As Object = UltraGrid_Main.Rows(I).Cells("RowTypeID").Value


                If RowTypeID = Enum_KarticaSirovineRowType.INVENTURA Then

                    UltraGrid_Main.Rows(I).Appearance.ForeColor = RowColor_INVENTURA

                ElseIf RowTypeID = Enum_KarticaSirovineRowType.PRIMKA Then

                    UltraGrid_Main.Rows(I).Appearance.ForeColor = RowColor_PRIMKA

                ElseIf RowTypeID = Enum_KarticaSirovineRowType.OTPIS Then

                    UltraGrid_Main.Rows(I).Appearance.ForeColor = RowColor_OTPIS

                ElseIf RowTypeID = Enum_KarticaSirovineRowType.IZDATNICA Then

                    UltraGrid_Main.Rows(I).Appearance.ForeColor = RowColor_IZDATNICA

                ElseIf RowTypeID = Enum_KarticaSirovineRowType.DNEVNI_PROMET Then

                    ' DNEVNI_PROMET rows share the colour named RowColor_RACUNI, which Display_GUI
                    ' takes from Form_ForeColor_Main.
                    UltraGrid_Main.Rows(I).Appearance.ForeColor = RowColor_RACUNI

                End If

            Next

        Catch ex As Exception
            ' An exception ends the loop at the failing row. Rows before it are already coloured;
            ' rows after it keep their previous colour.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("192034004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets how the split container divides its height, chosen by the form-level enum_FrmListView
    ''' value. Call it again after that value changes or the container is resized, because nothing
    ''' in this part re-runs it on its own.
    ''' </summary>
    Sub DisplayGraphAndList()
        Try

            Select Case enum_FrmListView

                Case Enum_FormListView.LIST_FULL_SCREEN

                    ' A distance of 0 shrinks the first panel to its minimum, so the second panel
                    ' takes the whole height.
                    SplitContainerMain.SplitterDistance = 0

                Case Enum_FormListView.LIST_AND_GRAPH

                    ' Height / 3 is floating-point division, converted to Integer on assignment
                    ' with banker's rounding. For example, a height of 600 gives 200, and 500
                    ' gives 166.67, stored as 167.
                    SplitContainerMain.SplitterDistance = SplitContainerMain.Height / 3

                Case Enum_FormListView.GRAPH_FULL_SCREEN

                    ' The full height is requested here so the first panel fills the container.
                    ' Any exception raised by the assignment goes to the catch and is logged.
                    SplitContainerMain.SplitterDistance = SplitContainerMain.Height

            End Select


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("255236723" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the current skin from mod_STARTUP.ObjSkin_FORMS to the form, labels, grid and
    ''' buttons. It then shows either the touch-button layout or the keyboard-hint labels, depending
    ''' on the licensed program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor

            ' The five row colours are copied from skin foreground colours: RACUNI from Main,
            ' IZDATNICA from Description, OTPIS from Error, PRIMKA from OK, INVENTURA from Static.
            ' RedisplayRowColors_BasedOnTypeValues reads these fields, so a change here changes
            ' the grid row colours.
            RowColor_RACUNI = mod_STARTUP.ObjSkin_FORMS.Form_ForeColor_Main
            RowColor_IZDATNICA = mod_STARTUP.ObjSkin_FORMS.Form_ForeColor_Description
            RowColor_OTPIS = mod_STARTUP.ObjSkin_FORMS.Form_ForeColor_Error
            RowColor_PRIMKA = mod_STARTUP.ObjSkin_FORMS.Form_ForeColor_OK
            RowColor_INVENTURA = mod_STARTUP.ObjSkin_FORMS.Form_ForeColor_Static

            '------------------------------------------------------------------------
            '---------- LABELS
            '------------------------------------------------------------------------
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            ' lbl_sirovina uses the description style, while the section titles below use the
            ' headline style.
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_sirovina)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_stat_pocetno_i_zavrsno_stanje)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_stat_utrosak_po_placanjima)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_stat_ukupna_nabava)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_stat_ukupan_utrosak)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_stat_ukupno_po_dokumentima)

            ' In the statistics blocks, caption labels get STATIC2. Quantity values (_kol) get the
            ' MAIN style, and average-price and financial values get STATIC, so a new value label
            ' should follow the same split.
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_start_stanje_kol)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_start_srednja_cijena)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_start_stanje_fin)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_end_stanje_kol)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_end_srednja_cijena)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_end_stanje_fin)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_start_stanje_kol)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_start_srednja_cijena)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_start_stanje_fin)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_end_stanje_kol)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_end_srednja_cijena)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_end_stanje_fin)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_utrosak_po_placanjima_header)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_utrosak_po_placanjima)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_kol_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_fin_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_kol_2)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_fin_2)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_ukupna_nabava_kol)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_ukupna_nabava_fin)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_ukupan_utrosak_kol)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_ukupan_utrosak_fin)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_primke_kol)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_primke_fin)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_izdatnice_kol)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_izdatnice_fin)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_otpisi_kol)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_otpisi_fin)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_inventure_kol)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_inventure_fin)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_racuni_kol)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_racuni_fin)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_primke_kol)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_primke_fin)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_izdatnice_kol)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_izdatnice_fin)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_otpisi_kol)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_otpisi_fin)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_inventure_kol)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_inventure_fin)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_racuni_kol)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_racuni_fin)

            ' These two labels are styled here but shown only in the PC layout below.
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            '------------------------------------------------------------------------
            '---------- GRID
            '------------------------------------------------------------------------
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            '------------------------------------------------------------------------
            '---------- BUTTONS
            '------------------------------------------------------------------------
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Text)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_All)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Plus)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Minus)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Left)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_LeftAll)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Right)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_RightAll)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_DetaljiDokumenta)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_UrediDokument)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' In the PC layout both button panels and every on-screen button are hidden, and the
            ' F-options labels are shown instead. In every other program type the reverse happens.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False
                ' Docking the grid to Fill lets it take the space left by the hidden button
                ' panels.
                UltraGrid_Main.Dock = DockStyle.Fill


                UltraButton_Graf.Visible = False
                UltraButton_Graf_Text.Visible = False
                UltraButton_Graf_All.Visible = False
                UltraButton_Graf_Plus.Visible = False
                UltraButton_Graf_Minus.Visible = False
                UltraButton_Graf_Left.Visible = False
                UltraButton_Graf_LeftAll.Visible = False
                UltraButton_Graf_Right.Visible = False
                UltraButton_Graf_RightAll.Visible = False

                UltraButton_DetaljiDokumenta.Visible = False
                UltraButton_UrediDokument.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True

            Else
                ' This branch does not reset UltraGrid_Main.Dock, so the grid keeps the Dock value
                ' it already had.
                Panel_Buttons_UpDown.Visible = True
                Panel_Bottom_Buttons.Visible = True

                UltraButton_Graf.Visible = True
                UltraButton_Graf_Text.Visible = True
                UltraButton_Graf_All.Visible = True
                UltraButton_Graf_Plus.Visible = True
                UltraButton_Graf_Minus.Visible = True
                UltraButton_Graf_Left.Visible = True
                UltraButton_Graf_LeftAll.Visible = True
                UltraButton_Graf_Right.Visible = True
                UltraButton_Graf_RightAll.Visible = True


                UltraButton_DetaljiDokumenta.Visible = True
                UltraButton_UrediDokument.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("192034006" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Stacks the four scroll buttons vertically with equal heights, separated by
    ''' var_RazmakIzmedjuBotuna, filling the panel from top to bottom.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim NumButtons As Integer = 4
            Dim ButtonHeight As Integer
            Dim AvailHeight As Integer

            AvailHeight = Panel_Buttons_UpDown.Height
            ' The division is floating-point, and the result is rounded to Integer on assignment.
            ' For example, height 400 with a gap of 4 gives (400 - 12) / 4 = 97. Rounding up can
            ' push the last button past the bottom by a pixel or two (403 gives 97.75, stored as
            ' 98, ending at 404). Rounding down can leave a small strip unused.
            ButtonHeight = (AvailHeight - (NumButtons - 1) * var_RazmakIzmedjuBotuna) / NumButtons


            UltraButton_page_up.Height = ButtonHeight
            UltraButton_up.Height = ButtonHeight
            UltraButton_down.Height = ButtonHeight
            UltraButton_page_down.Height = ButtonHeight

            ' Only Y is recomputed; each button keeps its X. Button n (counting from 0) starts at
            ' n * (ButtonHeight + gap), so with the example above the tops are 0, 101, 202 and
            ' 303.
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, ButtonHeight + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * ButtonHeight + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * ButtonHeight + 3 * var_RazmakIzmedjuBotuna)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("192034013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lays out the bottom row of buttons side by side with equal widths, separated by
    ''' var_RazmakIzmedjuBotuna, keeping each button's Y.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            ' The width is computed for 14 slots, but 13 buttons are placed in slots 0 to 12. The
            ' Cancel button is then stretched to the right edge, so it spans roughly the last two
            ' slots.
            Dim NumButtons As Integer = 14
            Dim ButtonWidth As Integer
            Dim AvailWidth As Integer
            Dim AvailHeight As Integer

            AvailWidth = Panel_Bottom_Buttons.Width
            AvailHeight = Panel_Bottom_Buttons.Height
            ' Same rounding as the vertical panel. For example, width 1000 with a gap of 4 gives
            ' (1000 - 52) / 14 = 67.71, stored as 68.
            ButtonWidth = (AvailWidth - (NumButtons - 1) * var_RazmakIzmedjuBotuna) / NumButtons

            UltraButton_Graf.Width = ButtonWidth
            UltraButton_Graf_Text.Width = ButtonWidth
            UltraButton_Graf_All.Width = ButtonWidth
            UltraButton_Graf_Plus.Width = ButtonWidth
            UltraButton_Graf_Minus.Width = ButtonWidth
            UltraButton_Graf_LeftAll.Width = ButtonWidth
            UltraButton_Graf_Left.Width = ButtonWidth
            UltraButton_Graf_Right.Width = ButtonWidth
            UltraButton_Graf_RightAll.Width = ButtonWidth
            UltraButton_DetaljiDokumenta.Width = ButtonWidth
            UltraButton_UrediDokument.Width = ButtonWidth
            UltraButton_Tisak.Width = ButtonWidth
            UltraButton_Cancel.Width = ButtonWidth

            UltraButton_Graf.Location = New Point(0, UltraButton_Graf.Location.Y)
            UltraButton_Graf_Text.Location = New Point(ButtonWidth + var_RazmakIzmedjuBotuna, UltraButton_Graf_Text.Location.Y)
            UltraButton_Graf_All.Location = New Point(2 * ButtonWidth + 2 * var_RazmakIzmedjuBotuna, UltraButton_Graf_All.Location.Y)
            UltraButton_Graf_Plus.Location = New Point(3 * ButtonWidth + 3 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Plus.Location.Y)
            UltraButton_Graf_Minus.Location = New Point(4 * ButtonWidth + 4 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Minus.Location.Y)
            UltraButton_Graf_LeftAll.Location = New Point(5 * ButtonWidth + 5 * var_RazmakIzmedjuBotuna, UltraButton_Graf_LeftAll.Location.Y)
            UltraButton_Graf_Left.Location = New Point(6 * ButtonWidth + 6 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Left.Location.Y)
            UltraButton_Graf_Right.Location = New Point(7 * ButtonWidth + 7 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Right.Location.Y)
            UltraButton_Graf_RightAll.Location = New Point(8 * ButtonWidth + 8 * var_RazmakIzmedjuBotuna, UltraButton_Graf_RightAll.Location.Y)

            ' The positional order differs from the order in which widths are set: LeftAll sits
            ' before Left, and UrediDokument (slot 9) sits before DetaljiDokumenta (slot 10).
            ' Changing the multipliers reorders the buttons on screen.
            UltraButton_UrediDokument.Location = New Point(9 * ButtonWidth + 9 * var_RazmakIzmedjuBotuna, UltraButton_UrediDokument.Location.Y)
            UltraButton_DetaljiDokumenta.Location = New Point(10 * ButtonWidth + 10 * var_RazmakIzmedjuBotuna, UltraButton_DetaljiDokumenta.Location.Y)
            UltraButton_Tisak.Location = New Point(11 * ButtonWidth + 11 * var_RazmakIzmedjuBotuna, UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point(12 * ButtonWidth + 12 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
            ' Stretching Cancel makes the row end exactly at the panel's right edge whatever the
            ' rounding gave. In the example, Cancel starts at 12 * 68 + 48 = 864 and becomes 1000
            ' - 864 = 136 wide.
            UltraButton_Cancel.Width = AvailWidth - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("192034014" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
