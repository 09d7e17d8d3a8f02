''' <summary>
''' Applies fixed color schemes to order-display controls for three states: PROGRESS, DONE and
''' DONE_ALL/ISPORUCENO. Each Sub takes one control and sets its BackColor, and often its ForeColor;
''' the UltraButton Subs also build the pressed look from the normal one. To move a control between
''' states, the caller runs the Sub for that role and state on each part of the order. Every Sub
''' wraps its work in a Try with an empty Catch, so a failure such as a Nothing control leaves the
''' control unchanged and reports nothing to the caller.
''' </summary>
Module mod_GUI_NARUDZBA


    ''' <summary>
    ''' ByRef is not needed for this change; the Sub only sets a property on the passed control and
    ''' never reassigns the parameter.
    ''' </summary>
    Sub SET_GUI_NARUDZBA_MAIN_PANEL_MASTER(ByRef in_Panel As Panel)
        Try

            in_Panel.BackColor = Color.SteelBlue

        Catch ex As Exception
        End Try
    End Sub

    Sub SET_GUI_NARUDZBA_MAIN_PANEL_PROGRESS(ByRef in_Panel As Panel)
        Try

            in_Panel.BackColor = Color.White

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' The triple 89, 237, 170 is also the background of the DONE_ALL item Subs below, so a
    ''' delivered panel and its finished items share one background and should be changed together.
    ''' </summary>
    Sub SET_GUI_NARUDZBA_MAIN_PANEL_ISPORUCENO(ByRef in_Panel As Panel)
        Try

            in_Panel.BackColor = Color.FromArgb(89, 237, 170)

        Catch ex As Exception
        End Try
    End Sub

#Region "HEAD"
    ''' <summary>
    ''' All four ISPORUCENO header label Subs use the same background triple 5, 47, 28 as this
    ''' picture box, so the header strip is one color; only the label ForeColor alternates between
    ''' LimeGreen and PaleGreen.
    ''' </summary>
    Sub SET_GUI_NARUDZBA_HEAD_PICBOX_NARUDZBA_ISPORUCENO(ByRef in_PicBox As PictureBox)
        Try
            in_PicBox.BackColor = Color.FromArgb(5, 47, 28)

        Catch ex As Exception
        End Try
    End Sub

    Sub SET_GUI_NARUDZBA_HEAD_LABEL_NARUDZBA_ISPORUCENO(ByRef in_LABEL As Label)
        Try
            in_LABEL.BackColor = Color.FromArgb(5, 47, 28)
            in_LABEL.ForeColor = Color.LimeGreen

        Catch ex As Exception
        End Try
    End Sub

    Sub SET_GUI_NARUDZBA_HEAD_LABEL_STOL_ISPORUCENO(ByRef in_LABEL As Label)
        Try
            in_LABEL.BackColor = Color.FromArgb(5, 47, 28)
            in_LABEL.ForeColor = Color.PaleGreen

        Catch ex As Exception
        End Try
    End Sub

    Sub SET_GUI_NARUDZBA_HEAD_LABEL_VRIJEME_ISPORUCENO(ByRef in_LABEL As Label)
        Try
            in_LABEL.BackColor = Color.FromArgb(5, 47, 28)
            in_LABEL.ForeColor = Color.LimeGreen

        Catch ex As Exception
        End Try
    End Sub

    Sub SET_GUI_NARUDZBA_HEAD_LABEL_KONOBAR_ISPORUCENO(ByRef in_LABEL As Label)
        Try
            in_LABEL.BackColor = Color.FromArgb(5, 47, 28)
            in_LABEL.ForeColor = Color.PaleGreen

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' PROGRESS headers use a Black background; the NARUDZBA and VRIJEME labels get Gold text,
    ''' while STOL and KONOBAR get LemonChiffon, the same two-tone split as the ISPORUCENO headers.
    ''' </summary>
    Sub SET_GUI_NARUDZBA_HEAD_PICBOX_NARUDZBA_PROGRESS(ByRef in_PicBox As PictureBox)
        Try
            in_PicBox.BackColor = Color.Black

        Catch ex As Exception
        End Try
    End Sub

    Sub SET_GUI_NARUDZBA_HEAD_LABEL_NARUDZBA_PROGRESS(ByRef in_LABEL As Label)
        Try
            in_LABEL.BackColor = Color.Black
            in_LABEL.ForeColor = Color.Gold

        Catch ex As Exception
        End Try
    End Sub


    Sub SET_GUI_NARUDZBA_HEAD_LABEL_STOL_PROGRESS(ByRef in_LABEL As Label)
        Try
            in_LABEL.BackColor = Color.Black
            in_LABEL.ForeColor = Color.LemonChiffon

        Catch ex As Exception
        End Try
    End Sub

    Sub SET_GUI_NARUDZBA_HEAD_LABEL_VRIJEME_PROGRESS(ByRef in_LABEL As Label)
        Try
            in_LABEL.BackColor = Color.Black
            in_LABEL.ForeColor = Color.Gold

        Catch ex As Exception
        End Try
    End Sub


    Sub SET_GUI_NARUDZBA_HEAD_LABEL_KONOBAR_PROGRESS(ByRef in_LABEL As Label)
        Try
            in_LABEL.BackColor = Color.Black
            in_LABEL.ForeColor = Color.LemonChiffon

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "NARUDZBA > ITEM"
    ''' <summary>
    ''' The item background matches SET_GUI_NARUDZBA_MAIN_PANEL_PROGRESS, which also paints White.
    ''' </summary>
    Sub SET_GUI_NARUDZBA_ITEM_PICTUREBOX_ITEM_PROGRESS(ByRef in_PicBox As PictureBox)
        Try

            in_PicBox.BackColor = Color.White

        Catch ex As Exception
        End Try
    End Sub


    Sub SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_NAZIV_PROGRESS(ByRef in_LABEL As Label)
        Try

            in_LABEL.BackColor = Color.White
            in_LABEL.ForeColor = Color.Black

        Catch ex As Exception
        End Try
    End Sub

    Sub SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_KOLICINA_PROGRESS(ByRef in_LABEL As Label)
        Try

            in_LABEL.BackColor = Color.White
            in_LABEL.ForeColor = Color.Black

        Catch ex As Exception
        End Try
    End Sub

    Sub SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_VRIJEME_ISPORUKE_PROGRESS(ByRef in_LABEL As Label)
        Try


            in_LABEL.BackColor = Color.White
            ' The delivery time and note labels use the triple 26, 26, 26, while name and quantity
            ' use Black.
            in_LABEL.ForeColor = Color.FromArgb(26, 26, 26)

        Catch ex As Exception
        End Try
    End Sub

    Sub SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_NAPOMENA_PROGRESS(ByRef in_LABEL As Label)
        Try

            in_LABEL.BackColor = Color.White
            in_LABEL.ForeColor = Color.FromArgb(26, 26, 26)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The line label is used only for its background, as a separator, so no ForeColor is set.
    ''' </summary>
    Sub SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_LINE_PROGRESS(ByRef in_LABEL As Label)
        Try
            in_LABEL.BackColor = Color.Silver

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "NARUDZBA > ITEM > STAVKA_HRANE"

    ''' <summary>
    ''' In DONE, the NAZIV and KOLICINA labels use the text triple 2, 50, 2 and the two secondary
    ''' labels use 4, 94, 4, keeping the same primary/secondary split as PROGRESS.
    ''' </summary>
    Sub SET_GUI_NARUDZBA_ITEM_PICTUREBOX_ITEM_DONE(ByRef in_PicBox As PictureBox)
        Try

            in_PicBox.BackColor = Color.PaleGreen

        Catch ex As Exception
        End Try
    End Sub


    Sub SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_NAZIV_DONE(ByRef in_LABEL As Label)
        Try

            in_LABEL.BackColor = Color.PaleGreen
            in_LABEL.ForeColor = Color.FromArgb(2, 50, 2)

        Catch ex As Exception
        End Try
    End Sub

    Sub SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_KOLICINA_DONE(ByRef in_LABEL As Label)
        Try

            in_LABEL.BackColor = Color.PaleGreen
            in_LABEL.ForeColor = Color.FromArgb(2, 50, 2)

        Catch ex As Exception
        End Try
    End Sub

    Sub SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_VRIJEME_ISPORUKE_DONE(ByRef in_LABEL As Label)
        Try


            in_LABEL.BackColor = Color.PaleGreen
            in_LABEL.ForeColor = Color.FromArgb(4, 94, 4)

        Catch ex As Exception
        End Try
    End Sub

    Sub SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_NAPOMENA_DONE(ByRef in_LABEL As Label)
        Try

            in_LABEL.BackColor = Color.PaleGreen
            in_LABEL.ForeColor = Color.FromArgb(4, 94, 4)

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "NARUDZBA > ITEM > STAVKA_HRANE_ALL_DONE"

    Sub SET_GUI_NARUDZBA_ITEM_PICTUREBOX_ITEM_DONE_ALL(ByRef in_PicBox As PictureBox)
        Try

            in_PicBox.BackColor = Color.FromArgb(89, 237, 170)

        Catch ex As Exception
        End Try
    End Sub


    Sub SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_NAZIV_DONE_ALL(ByRef in_LABEL As Label)
        Try

            in_LABEL.BackColor = Color.FromArgb(89, 237, 170)
            in_LABEL.ForeColor = Color.FromArgb(6, 56, 34)

        Catch ex As Exception
        End Try
    End Sub

    Sub SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_KOLICINA_DONE_ALL(ByRef in_LABEL As Label)
        Try

            in_LABEL.BackColor = Color.FromArgb(89, 237, 170)
            in_LABEL.ForeColor = Color.FromArgb(6, 56, 34)


        Catch ex As Exception
        End Try
    End Sub

    Sub SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_VRIJEME_ISPORUKE_DONE_ALL(ByRef in_LABEL As Label)
        Try


            in_LABEL.BackColor = Color.FromArgb(89, 237, 170)
            in_LABEL.ForeColor = Color.FromArgb(12, 108, 65)

        Catch ex As Exception
        End Try
    End Sub

    Sub SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_NAPOMENA_DONE_ALL(ByRef in_LABEL As Label)
        Try

            in_LABEL.BackColor = Color.FromArgb(89, 237, 170)
            in_LABEL.ForeColor = Color.FromArgb(12, 108, 65)

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' The separator triple 17, 159, 95 has lower values on every channel than the item background
    ''' 89, 237, 170, so the line stays distinct from it.
    ''' </summary>
    Sub SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_LINE_DONE_ALL(ByRef in_LABEL As Label)
        Try

            in_LABEL.BackColor = Color.FromArgb(17, 159, 95)

        Catch ex As Exception
        End Try
    End Sub


#End Region

#Region "NARUDZBA > ITEM > BUTTON DETALJI"

    ''' <summary>
    ''' Taken ByVal, but the changes still show on the caller's button because Appearance belongs to
    ''' the passed object. The normal gradient is set first because the pressed look is built by
    ''' reading it back. For example, a normal Gainsboro-to-Gray gradient becomes a pressed
    ''' Gray-to-Gainsboro gradient, and ForeColor is copied unchanged.
    ''' </summary>
    Sub SET_GUI_NARUDZBA_ITEM_ULTRA_BUTTON_DETALJI_PROGRESS_DETALJI(ByVal in_Button As Infragistics.Win.Misc.UltraButton)
        Try

            in_Button.Appearance.BorderColor = Color.Silver

            in_Button.Appearance.BackColor = Color.Gainsboro
            in_Button.Appearance.BackColor2 = Color.Gray
            in_Button.Appearance.ForeColor = Color.Black

            ' Placing these three lines above the Appearance assignments would copy the button's
            ' previous colors instead of the new ones.
            in_Button.PressedAppearance.BackColor = in_Button.Appearance.BackColor2
            in_Button.PressedAppearance.BackColor2 = in_Button.Appearance.BackColor
            in_Button.PressedAppearance.ForeColor = in_Button.Appearance.ForeColor


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Differs from the DETALJI variant only in its Khaki start color, so the same swap gives a
    ''' pressed gradient from Gray to Khaki.
    ''' </summary>
    Sub SET_GUI_NARUDZBA_ITEM_ULTRA_BUTTON_DETALJI_PROGRESS_PREOSTALI_ARTIKLI(ByVal in_Button As Infragistics.Win.Misc.UltraButton)
        Try

            in_Button.Appearance.BorderColor = Color.Silver

            in_Button.Appearance.BackColor = Color.Khaki
            in_Button.Appearance.BackColor2 = Color.Gray

            in_Button.Appearance.ForeColor = Color.Black


            in_Button.PressedAppearance.BackColor = in_Button.Appearance.BackColor2
            in_Button.PressedAppearance.BackColor2 = in_Button.Appearance.BackColor
            in_Button.PressedAppearance.ForeColor = in_Button.Appearance.ForeColor


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' PaleGreen serves as both border and start color, ending at 52, 160, 57, so the pressed
    ''' gradient runs from 52, 160, 57 to PaleGreen.
    ''' </summary>
    Sub SET_GUI_NARUDZBA_ITEM_ULTRA_BUTTON_DETALJI_ISPORUCENO_DETALJI(ByVal in_Button As Infragistics.Win.Misc.UltraButton)
        Try

            in_Button.Appearance.BorderColor = Color.PaleGreen

            in_Button.Appearance.BackColor = Color.PaleGreen
            in_Button.Appearance.BackColor2 = Color.FromArgb(52, 160, 57)


            in_Button.Appearance.ForeColor = Color.Black

            in_Button.PressedAppearance.BackColor = in_Button.Appearance.BackColor2
            in_Button.PressedAppearance.BackColor2 = in_Button.Appearance.BackColor
            in_Button.PressedAppearance.ForeColor = in_Button.Appearance.ForeColor

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same Khaki start as the PROGRESS variant, combined with the ISPORUCENO border and
    ''' end color.
    ''' </summary>
    Sub SET_GUI_NARUDZBA_ITEM_ULTRA_BUTTON_DETALJI_ISPORUCENO_PREOSTALI_ARTIKLI(ByVal in_Button As Infragistics.Win.Misc.UltraButton)
        Try

            in_Button.Appearance.BorderColor = Color.PaleGreen

            in_Button.Appearance.BackColor = Color.Khaki
            in_Button.Appearance.BackColor2 = Color.FromArgb(52, 160, 57)


            in_Button.Appearance.ForeColor = Color.Black


            in_Button.PressedAppearance.BackColor = in_Button.Appearance.BackColor2
            in_Button.PressedAppearance.BackColor2 = in_Button.Appearance.BackColor
            in_Button.PressedAppearance.ForeColor = in_Button.Appearance.ForeColor


        Catch ex As Exception
        End Try
    End Sub

#End Region


End Module
