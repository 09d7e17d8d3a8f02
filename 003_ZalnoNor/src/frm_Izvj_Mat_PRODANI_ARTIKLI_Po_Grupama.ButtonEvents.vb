' Sizes the form's two rows of bottom buttons so that each row fills the panel's width, and routes
' every button click to the form's action methods. The navigation buttons hand their own control
' name to a shared grid helper. The main and chart buttons are dispatched by Name through one
' Select Case, so each button's Name must match its case string exactly. Each handler catches
' every exception and writes it, with its own fixed code, to the error log instead of letting it
' escape. Activating a grid row also selects it.
Option Explicit On

Partial Public Class frm_Izvj_Mat_PRODANI_ARTIKLI_Po_Grupama
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both rows split the same panel width and the same var_RazmakIzmedjuBotuna gap. The top row
    ''' has nine buttons and the bottom row has seven, and the Y position of each button is kept as
    ''' it is.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            ' 1. HOVER CONTEXTUAL
            Dim count_btn_hover As Integer = 9
            Dim width_pnl_hover As Integer = Panel_Bottom_Buttons.Width
            Dim height_pnl_hover As Integer = Panel_Bottom_Buttons.Height
            ' Width is the panel minus the eight gaps, divided by nine. Because "/" gives a Double
            ' and the result is stored in an Integer, it is rounded. For example, a panel width of
            ' 1000 with a gap of 5 gives 960/9 = 106.67, which is stored as 107.
            Dim width_btn_hover As Integer = (width_pnl_hover - (count_btn_hover - 1) * var_RazmakIzmedjuBotuna) / count_btn_hover

            UltraButton_Graf.Width = width_btn_hover
            UltraButton_Graf_Text.Width = width_btn_hover
            UltraButton_Graf_All.Width = width_btn_hover
            UltraButton_Graf_Plus.Width = width_btn_hover
            UltraButton_Graf_Minus.Width = width_btn_hover
            UltraButton_Graf_LeftAll.Width = width_btn_hover
            UltraButton_Graf_Left.Width = width_btn_hover
            UltraButton_Graf_Right.Width = width_btn_hover
            UltraButton_Graf_RightAll.Width = width_btn_hover

            ' Button i is placed at X = i*(width+gap), so with the numbers above the steps are 0,
            ' 112, 224 and so on.
            UltraButton_Graf.Location = New Point(0 * (width_btn_hover + var_RazmakIzmedjuBotuna), UltraButton_Graf.Location.Y)
            UltraButton_Graf_Text.Location = New Point(1 * (width_btn_hover + var_RazmakIzmedjuBotuna), UltraButton_Graf_Text.Location.Y)
            UltraButton_Graf_All.Location = New Point(2 * (width_btn_hover + var_RazmakIzmedjuBotuna), UltraButton_Graf_All.Location.Y)
            UltraButton_Graf_Plus.Location = New Point(3 * (width_btn_hover + var_RazmakIzmedjuBotuna), UltraButton_Graf_Plus.Location.Y)
            UltraButton_Graf_Minus.Location = New Point(4 * (width_btn_hover + var_RazmakIzmedjuBotuna), UltraButton_Graf_Minus.Location.Y)
            UltraButton_Graf_LeftAll.Location = New Point(5 * (width_btn_hover + var_RazmakIzmedjuBotuna), UltraButton_Graf_LeftAll.Location.Y)
            UltraButton_Graf_Left.Location = New Point(6 * (width_btn_hover + var_RazmakIzmedjuBotuna), UltraButton_Graf_Left.Location.Y)
            UltraButton_Graf_Right.Location = New Point(7 * (width_btn_hover + var_RazmakIzmedjuBotuna), UltraButton_Graf_Right.Location.Y)
            ' The last button is pinned to the right edge instead of being placed at
            ' 8*(width+gap). With width 107 it would sit at 896 and end at 1003, past the panel
            ' edge, so it goes at 1000-107 = 893.
            UltraButton_Graf_RightAll.Location = New Point(width_pnl_hover - width_btn_hover, UltraButton_Graf_RightAll.Location.Y)

            ' 2. MAIN BUTTONS BOTTOM
            Dim count_btn_main As Integer = 7
            ' The same formula is used with six gaps over seven buttons. With the numbers above,
            ' (1000-30)/7 = 138.57, which is rounded to 139.
            Dim width_btn_main As Integer = (width_pnl_hover - (count_btn_main - 1) * var_RazmakIzmedjuBotuna) / count_btn_main


            UltraButton_Redoslijed.Width = width_btn_main
            UltraButton_PrikazZaglavlja.Width = width_btn_main
            UltraButton_ArtikliGrupe.Width = width_btn_main
            UltraButton_Minus.Width = width_btn_main
            UltraButton_Plus.Width = width_btn_main
            UltraButton_Tisak.Width = width_btn_main
            UltraButton_Cancel.Width = width_btn_main


            UltraButton_Redoslijed.Location = New Point(0 * (width_btn_main + var_RazmakIzmedjuBotuna), UltraButton_Redoslijed.Location.Y)
            UltraButton_PrikazZaglavlja.Location = New Point(1 * (width_btn_main + var_RazmakIzmedjuBotuna), UltraButton_PrikazZaglavlja.Location.Y)
            UltraButton_ArtikliGrupe.Location = New Point(2 * (width_btn_main + var_RazmakIzmedjuBotuna), UltraButton_ArtikliGrupe.Location.Y)
            UltraButton_Minus.Location = New Point(3 * (width_btn_main + var_RazmakIzmedjuBotuna), UltraButton_Minus.Location.Y)
            UltraButton_Plus.Location = New Point(4 * (width_btn_main + var_RazmakIzmedjuBotuna), UltraButton_Plus.Location.Y)
            UltraButton_Tisak.Location = New Point(5 * (width_btn_main + var_RazmakIzmedjuBotuna), UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point(6 * (width_btn_main + var_RazmakIzmedjuBotuna), UltraButton_Cancel.Location.Y)
            ' Cancel is stretched or shrunk so the row ends exactly at the panel edge. Here Cancel
            ' sits at 6*(139+5) = 864, so its width becomes 1000-864 = 136.
            UltraButton_Cancel.Width = width_pnl_hover - UltraButton_Cancel.Location.X
        Catch ex As Exception
            ' If layout fails partway, the buttons already sized keep their new values and the
            ' rest keep their old ones.
            mod_log_ErrorFileWrite("7870900736" & vbCrLf & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The helper receives the pressed button's Name, so renaming one of these four buttons changes
    ''' what the helper is given.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_down.Click, UltraButton_up.Click, UltraButton_page_down.Click
        Try
            ' If sender is not an UltraButton, DirectCast throws InvalidCastException, which the
            ' Catch block logs.
            Dim ULTRA_BUTTON As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, ULTRA_BUTTON.Name)
        Catch ex As Exception

            mod_log_ErrorFileWrite("7870900708" & vbCrLf & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' A single handler serves sixteen buttons, told apart only by Name.
    ''' </summary>
    Private Sub UltraButton_AllButtons_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles UltraButton_Minus.Click, UltraButton_Plus.Click, UltraButton_ArtikliGrupe.Click, UltraButton_Cancel.Click, UltraButton_Tisak.Click, UltraButton_Redoslijed.Click, UltraButton_PrikazZaglavlja.Click, UltraButton_Graf.Click, UltraButton_Graf_Text.Click, UltraButton_Graf_All.Click, UltraButton_Graf_Plus.Click, UltraButton_Graf_Minus.Click, UltraButton_Graf_Left.Click, UltraButton_Graf_LeftAll.Click, UltraButton_Graf_Right.Click, UltraButton_Graf_RightAll.Click

        Try

            Dim sender_btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            ' There is no Case Else, so a renamed button whose Name matches no case does nothing
            ' and logs nothing.
            Select Case sender_btn.Name

                Case "UltraButton_Redoslijed"
                    StartOption_REDOSLIJED()

                Case "UltraButton_Cancel"
                    ' When the form was opened with ShowDialog, setting DialogResult closes it and
                    ' returns Cancel to the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                Case "UltraButton_Tisak"
                    StartOption_TISAK()

                Case "UltraButton_PrikazZaglavlja"
                    StartOption_SHOW_HEADERS()

                Case "UltraButton_ArtikliGrupe"
                    ' No method is called here; the action is left to the keyboard-simulation
                    ' helper, which is given the key name "Enter".
                    mod_WIN_API.Keyboard_SimulateClick("Enter")

                Case "UltraButton_Graf"
                    StartOption_Graf()

                Case "UltraButton_Graf_Text"
                    StartOption_Graf_TEXT()

                Case "UltraButton_Graf_All"
                    StartOption_Graf_ALL()

                Case "UltraButton_Graf_Plus"
                    StartOption_Graf_PLUS()

                Case "UltraButton_Graf_Minus"
                    StartOption_Graf_MINUS()

                Case "UltraButton_Graf_Left"
                    StartOption_Graf_LEFT()


                Case "UltraButton_Graf_LeftAll"
                    StartOption_Graf_LEFT_ALL()

                Case "UltraButton_Graf_Right"
                    StartOption_Graf_RIGHT()

                Case "UltraButton_Graf_RightAll"
                    StartOption_Graf_RIGHT_ALL()

                Case "UltraButton_Minus"
                    StartOption_COLLAPSE_ALL()

                Case "UltraButton_Plus"
                    StartOption_EXPAND_ALL()


            End Select

        Catch ex As Exception

            mod_log_ErrorFileWrite("7870900716" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try

            ' Selection follows activation, so a row reached by the navigation buttons or the
            ' keyboard is also highlighted. If ActiveRow is Nothing, the resulting exception is
            ' logged.
            UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception

            mod_log_ErrorFileWrite("7870900717" & vbCrLf & ex.ToString)
        End Try
    End Sub

End Class
