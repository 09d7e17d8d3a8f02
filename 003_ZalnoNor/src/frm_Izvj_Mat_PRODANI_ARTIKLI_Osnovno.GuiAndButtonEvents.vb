' Styles the report form's labels, grid and buttons, switches between function-key hints and
' on-screen buttons, and lays out the buttons when their panels resize. Display_GUI decides by
' program type whether the two button panels and their buttons are shown or the F-option labels
' are shown instead. The two Resize handlers split a panel into equal slots, using the shared
' spacing value var_RazmakIzmedjuBotuna as the gap between buttons. Click handlers pick an action
' by matching the clicked button's Name against literal strings, so the designer names and the
' Case strings must stay identical. Errors in every handler are written to the error log with a
' fixed numeric tag and are not rethrown.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win

Partial Public Class frm_Izvj_Mat_PRODANI_ARTIKLI_Osnovno
    Inherits System.Windows.Forms.Form

#Region "GUI"


    ''' <summary>
    ''' Applies skin styling to each control through helpers chosen by role (headline, count, static
    ''' caption, main value, F-option hint, grid, button), then sets visibility by program type.
    ''' Because one Try wraps the whole body, an exception in any helper skips every later styling
    ''' call and the whole visibility block.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            ' The form background comes from the shared form skin so it matches the other forms.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)

            SET_GUI_FORMS_LABEL_COUNT(lbl_period)
            SET_GUI_FORMS_LABEL_COUNT(lbl_SortBy)

            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_PICE)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_HRANA)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_OSTALO)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_TRGOVINA)

            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_pice_OSNOVICA)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_pice_PNP)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_pice_PDV)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_pice_UKUPNO)


            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_hrana_OSNOVICA)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_hrana_PNP)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_hrana_PDV)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_hrana_UKUPNO)

            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_ostalo_OSNOVICA)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_ostalo_PNP)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_ostalo_PDV)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_ostalo_UKUPNO)

            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_trgovina_OSNOVICA)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_trgovina_PNP)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_trgovina_PDV)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_trgovina_UKUPNO)

            'sve labele u suptotalu 
            SET_GUI_FORMS_LABEL_MAIN(lbl_OSNOVICA_PICE)
            SET_GUI_FORMS_LABEL_MAIN(lbl_PNP_PICE)
            SET_GUI_FORMS_LABEL_MAIN(lbl_PDV_PICE)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL_PICE)

            SET_GUI_FORMS_LABEL_MAIN(lbl_OSNOVICA_HRANA)
            SET_GUI_FORMS_LABEL_MAIN(lbl_PNP_HRANA)
            SET_GUI_FORMS_LABEL_MAIN(lbl_PDV_HRANA)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL_HRANA)

            SET_GUI_FORMS_LABEL_MAIN(lbl_OSNOVICA_OSTALO)
            SET_GUI_FORMS_LABEL_MAIN(lbl_PNP_OSTALO)
            SET_GUI_FORMS_LABEL_MAIN(lbl_PDV_OSTALO)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL_OSTALO)

            SET_GUI_FORMS_LABEL_MAIN(lbl_OSNOVICA_TRGOVINA)
            SET_GUI_FORMS_LABEL_MAIN(lbl_PNP_TRGOVINA)
            SET_GUI_FORMS_LABEL_MAIN(lbl_PDV_TRGOVINA)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL_TRGOVINA)

            ' sve labele u zbroj
            SET_GUI_FORMS_LABEL_MAIN(lbl_osnovica)
            SET_GUI_FORMS_LABEL_MAIN(lbl_PNP)
            SET_GUI_FORMS_LABEL_MAIN(lbl_PDV)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL)


            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            'A) GRID
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            'B) GRAF BUTTONS 
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Text)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_All)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Plus)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Minus)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Left)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_LeftAll)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Right)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_RightAll)

            ' C) BOTTOM BUTTONS 
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            'D) UP DOWN PAGE
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)


            ' PC mode relies on keyboard function keys, so every on-screen button and both button
            ' panels are hidden and the F-option labels take their place; any other program type
            ' shows the buttons and hides the labels.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' Dock is set to Fill only in this branch; the other branch never resets it, so
                ' there the grid keeps its designer docking.
                Me.UltraGrid_Main.Dock = System.Windows.Forms.DockStyle.Fill
                Me.UltraButton_Graf.Visible = False
                Me.UltraButton_Graf_Text.Visible = False
                Me.UltraButton_Graf_All.Visible = False
                Me.UltraButton_Graf_Plus.Visible = False
                Me.UltraButton_Graf_Minus.Visible = False
                Me.UltraButton_Graf_Left.Visible = False
                Me.UltraButton_Graf_LeftAll.Visible = False
                Me.UltraButton_Graf_Right.Visible = False
                Me.UltraButton_Graf_RightAll.Visible = False

                Me.UltraButton_Redoslijed.Visible = False
                Me.UltraButton_Tisak.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False


                ' Hiding the containing panels as well as the buttons frees the space they held
                ' for the filled grid.
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False


                Me.lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
            Else
                Me.UltraButton_Graf.Visible = True
                Me.UltraButton_Graf_Text.Visible = True
                Me.UltraButton_Graf_All.Visible = True
                Me.UltraButton_Graf_Plus.Visible = True
                Me.UltraButton_Graf_Minus.Visible = True
                Me.UltraButton_Graf_Left.Visible = True
                Me.UltraButton_Graf_LeftAll.Visible = True
                Me.UltraButton_Graf_Right.Visible = True
                Me.UltraButton_Graf_RightAll.Visible = True

                Me.UltraButton_Redoslijed.Visible = True
                Me.UltraButton_Tisak.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Panel_Buttons_UpDown.Visible = True
                Panel_Bottom_Buttons.Visible = True

                Me.lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If
        Catch ex As Exception
            ' The numeric prefix tags this catch site in the error log; the exception is swallowed
            ' and the form stays partly styled.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3348905" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stacks the four navigation buttons vertically in equal slots filling the panel's height;
    ''' varWidth is used as a button height. X positions are kept from the designer and only heights
    ''' and tops change.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try

            Dim varField_COUNT As Integer = 4

            Dim varTotalWidth As Integer = Panel_Buttons_UpDown.Height
            ' The / gives a Double that is rounded into the Integer. Example: height 430 and
            ' spacing 10 give (430 - 3*10) / 4 = 100, so the tops are 0, 110, 220 and 330. Height
            ' 431 gives 401 / 4 = 100.25, rounded to 100, leaving one pixel unused at the bottom.
            Dim varWidth As Integer = (varTotalWidth - CInt((varField_COUNT - 1) * var_RazmakIzmedjuBotuna)) / varField_COUNT

            '4 botuna + 3 razmaka = širini panela
            '   zak Širina ključa u tabeli + razmak = širina panela / broj kolona
            '   => Širina ključa u tabeli  = širina panela / broj ključeva - razmak


            UltraButton_page_up.Height = varWidth
            UltraButton_up.Height = varWidth
            UltraButton_down.Height = varWidth
            UltraButton_page_down.Height = varWidth

            ' Each top is slot index times (height plus spacing), so page up, up, down and page
            ' down appear in that order from top to bottom.
            UltraButton_page_up.Location = New Drawing.Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Drawing.Point(UltraButton_up.Location.X, varWidth + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Drawing.Point(UltraButton_down.Location.X, (2 * varWidth) + (2 * var_RazmakIzmedjuBotuna))
            UltraButton_page_down.Location = New Drawing.Point(UltraButton_page_down.Location.X, (3 * varWidth) + (3 * var_RazmakIzmedjuBotuna))

        Catch ex As Exception
            ' Logged and swallowed, so a failure leaves the buttons at their previous size and
            ' position.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3348929" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lays the twelve bottom buttons out left to right in equal slots across the panel width. Each
    ''' button keeps its own Y; only width and X are set.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try

            Dim varField_COUNT As Integer = 12

            Dim varTotalWidth As Integer = Panel_Bottom_Buttons.Width
            Dim varTotalHeight As Integer = Panel_Bottom_Buttons.Height
            ' Example: width 1210 and spacing 10 give (1210 - 11*10) / 12 = 91.67, rounded to 92.
            ' Each slot then starts at index*(92 + 10).
            Dim varWidth As Integer = (varTotalWidth - CInt((varField_COUNT - 1) * var_RazmakIzmedjuBotuna)) / varField_COUNT

            UltraButton_Graf.Width = varWidth
            UltraButton_Graf_Text.Width = varWidth
            UltraButton_Graf_All.Width = varWidth
            UltraButton_Graf_Plus.Width = varWidth
            UltraButton_Graf_Minus.Width = varWidth
            UltraButton_Graf_LeftAll.Width = varWidth
            UltraButton_Graf_Left.Width = varWidth
            UltraButton_Graf_Right.Width = varWidth
            UltraButton_Graf_RightAll.Width = varWidth

            UltraButton_Redoslijed.Width = varWidth
            UltraButton_Tisak.Width = varWidth
            UltraButton_Cancel.Width = varWidth

            ' Slot order is Redoslijed at 0, the nine graph buttons at 1 to 9, Tisak at 10 and
            ' Cancel at 11. LeftAll takes slot 6 before Left at 7, unlike the order in which
            ' widths are set above.
            UltraButton_Redoslijed.Location = New Drawing.Point(0, UltraButton_Redoslijed.Location.Y)
            UltraButton_Graf.Location = New Drawing.Point(varWidth + var_RazmakIzmedjuBotuna, UltraButton_Graf.Location.Y)
            UltraButton_Graf_Text.Location = New Drawing.Point((2 * varWidth) + (2 * var_RazmakIzmedjuBotuna), UltraButton_Graf_Text.Location.Y)
            UltraButton_Graf_All.Location = New Drawing.Point((3 * varWidth) + (3 * var_RazmakIzmedjuBotuna), UltraButton_Graf_All.Location.Y)
            UltraButton_Graf_Plus.Location = New Drawing.Point((4 * varWidth) + (4 * var_RazmakIzmedjuBotuna), UltraButton_Graf_Plus.Location.Y)
            UltraButton_Graf_Minus.Location = New Drawing.Point((5 * varWidth) + (5 * var_RazmakIzmedjuBotuna), UltraButton_Graf_Minus.Location.Y)
            UltraButton_Graf_LeftAll.Location = New Drawing.Point((6 * varWidth) + (6 * var_RazmakIzmedjuBotuna), UltraButton_Graf_LeftAll.Location.Y)
            UltraButton_Graf_Left.Location = New Drawing.Point((7 * varWidth) + (7 * var_RazmakIzmedjuBotuna), UltraButton_Graf_Left.Location.Y)
            UltraButton_Graf_Right.Location = New Drawing.Point((8 * varWidth) + (8 * var_RazmakIzmedjuBotuna), UltraButton_Graf_Right.Location.Y)
            UltraButton_Graf_RightAll.Location = New Drawing.Point((9 * varWidth) + (9 * var_RazmakIzmedjuBotuna), UltraButton_Graf_RightAll.Location.Y)

            UltraButton_Tisak.Location = New Drawing.Point((10 * varWidth) + (10 * var_RazmakIzmedjuBotuna), UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Drawing.Point((11 * varWidth) + (11 * var_RazmakIzmedjuBotuna), UltraButton_Cancel.Location.Y)
            ' Cancel is stretched to the panel's right edge to absorb rounding. In the 1210
            ' example it starts at 11*92 + 110 = 1122 and gets width 88, narrower than the others,
            ' because the slot width was rounded up.
            UltraButton_Cancel.Width = varTotalWidth - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3348930" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "UltraButton_Click"

    ''' <summary>
    ''' Handles all four navigation buttons. The grid and the button's Name go to the shared
    ''' navigation helper, and only that Name tells the four buttons apart, so renaming one changes
    ''' which move is requested.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            ' Do the magic - And ickeep in mind sender is object - you have to cast it before use
            Dim Result_MsgBox As MsgBoxResult = MsgBoxResult.Cancel
            Dim tempbutton As Infragistics.Win.Misc.UltraButton
            ' sender is implicitly converted to UltraButton; a sender of any other type would
            ' throw here and only be logged.
            tempbutton = sender

            Dim varIzlaz_ButtonName As String = tempbutton.Name

            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, varIzlaz_ButtonName)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3348910" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves the twelve bottom buttons and routes by the button's Name to the matching
    ''' StartOption routine.
    ''' </summary>
    Private Sub UltraButton_AllButtons_Click(sender As Object, e As EventArgs) Handles UltraButton_Redoslijed.Click, UltraButton_Cancel.Click, UltraButton_Tisak.Click,
        UltraButton_Graf_Text.Click, UltraButton_Graf_RightAll.Click, UltraButton_Graf_Minus.Click, UltraButton_Graf_LeftAll.Click, UltraButton_Graf_Left.Click, UltraButton_Graf_Right.Click,
        UltraButton_Graf_Plus.Click, UltraButton_Graf_All.Click, UltraButton_Graf.Click
        Try
            'http://www.vbforums.com/showthread.php?430482-Simple-way-to-identify-which-button-was-clicked
            Dim ResultMsgBox As MsgBoxResult
            ResultMsgBox = MsgBoxResult.Cancel
            Dim varOriginalCaller As String = String.Empty
            Dim tempbutton As Infragistics.Win.Misc.UltraButton
            tempbutton = sender

            Dim varIzlaz_ButtonName As String = tempbutton.Name

            ' Matching is on exact literal names; a button whose Name matches no Case, for example
            ' after a rename in the designer, does nothing and logs nothing.
            Select Case varIzlaz_ButtonName
                Case "UltraButton_Redoslijed" : StartOption_REDOSLIJED()
                Case "UltraButton_Tisak" : StartOption_TISAK()
                ' Cancel only sets DialogResult; on a form shown with ShowDialog this hides the
                ' form and returns Cancel to the caller.
                Case "UltraButton_Cancel" : Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Case "UltraButton_Graf" : StartOption_Graf()
                Case "UltraButton_Graf_Text" : StartOption_Graf_TEXT()
                Case "UltraButton_Graf_All" : StartOption_Graf_ALL()
                Case "UltraButton_Graf_Plus" : StartOption_Graf_PLUS()
                Case "UltraButton_Graf_Minus" : StartOption_Graf_MINUS()
                Case "UltraButton_Graf_Left" : StartOption_Graf_LEFT()
                Case "UltraButton_Graf_LeftAll" : StartOption_Graf_LEFT_ALL()
                Case "UltraButton_Graf_Right" : StartOption_Graf_RIGHT()
                Case "UltraButton_Graf_RightAll" : StartOption_Graf_RIGHT_ALL()

            End Select

        Catch ex As Exception
            ' Exceptions thrown inside any StartOption routine that reach this handler are caught
            ' here and logged under this tag.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3348914" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Keeps row selection in step with keyboard or mouse activation, so the activated row is also
    ''' marked as selected.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            ' Any exception raised while selecting the active row is logged with this tag and the
            ' activation still stands.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3348915" & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region


End Class
