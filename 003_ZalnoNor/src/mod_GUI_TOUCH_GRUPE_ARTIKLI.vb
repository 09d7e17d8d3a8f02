''' <summary>
''' Colors the touch-screen buttons for articles and groups, which are Infragistics UltraButtons,
''' using either the skin defaults in ObjSkin_UC or a palette color read from the button's Tag. The
''' public entry routines read switches from varConfig_TOUCH_GRUPE_ARTIKLI and the Color_Index
''' stored in the Tag object. When coloring is off, or the index is -1 or 0, they call the temp_
''' skin routines. Otherwise a private routine maps the index to a System.Drawing color and derives
''' the shades with mod_color_get_Color_LIGHTER and mod_color_get_Color_DARKER. Articles have two
''' colorized styles picked by a configuration index, and groups have inactive and active styles.
''' Any exception is caught, so the button keeps whatever colors were assigned before the failure.
''' </summary>
Module mod_GUI_TOUCH_GRUPE_ARTIKLI

#Region "TOUCH Artikal"
    ''' <summary>
    ''' Chooses the article button style from two inputs: the configuration index and the tag's
    ''' Color_Index. For example, with the configuration index at 1 and the tag set to
    ''' Color_STEELBLUE, the light routine runs. It gives black text on a gradient from
    ''' LIGHTER(SteelBlue,4) to SteelBlue, and a pressed state from SteelBlue to DARKER(SteelBlue,4)
    ''' with text at LIGHTER(SteelBlue,3).
    ''' </summary>
    Public Sub mod_tsg_color_SET_GUI_ULTRA_BUTTON_TOUCH_ARTIKAL_MAIN(ByRef inButton As Infragistics.Win.Misc.UltraButton)
        Try
            ' At 0 the Tag is never read, so buttons without a tag object still get the skin
            ' colors here.
            If varConfig_TOUCH_GRUPE_ARTIKLI.varConfig_Touch_ARTIKLI_USE_COLORS_INDEX = 0 Then

                temp_SET_GUI_UC_ULTRA_BUTTON_TOUCH_ARTIKAL(inButton)

            Else

                ' The Tag must hold a cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Artikal. Another type
                ' makes the conversion throw, and Nothing makes the Color_Index access throw. In
                ' both cases the empty Catch leaves the colors unchanged.
                Dim mConfigTag As cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Artikal = inButton.Tag

                ' Both -1 and 0 mean no palette color has been chosen, so both fall back to the
                ' same skin routine.
                If mConfigTag.Color_Index = -1 Then

                    temp_SET_GUI_UC_ULTRA_BUTTON_TOUCH_ARTIKAL(inButton)

                Else

                    If mConfigTag.Color_Index = 0 Then

                        temp_SET_GUI_UC_ULTRA_BUTTON_TOUCH_ARTIKAL(inButton)

                    Else

                        ' Only the value 1 selects the light style. Any other nonzero
                        ' configuration value, such as 2, selects the dark style.
                        If varConfig_TOUCH_GRUPE_ARTIKLI.varConfig_Touch_ARTIKLI_USE_COLORS_INDEX = 1 Then
                            mod_tsg_color_SET_GUI_ULTRA_BUTTON_TOUCH_ARTIKAL_COLORIZED_LIGHT(inButton, mConfigTag.Color_Index)
                        Else
                            mod_tsg_color_SET_GUI_ULTRA_BUTTON_TOUCH_ARTIKAL_COLORIZED_DARK(inButton, mConfigTag.Color_Index)
                        End If

                    End If

                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

#Region "SET_GUI_ULTRA_BUTTON_TOUCH_ARTIKAL"

#Region "SET_GUI MAIN"

#Region "INTENZIVNI PRIKAZ"
    ''' <summary>
    ''' Light article style. The normal state is a gradient from a lightened shade down to the pure
    ''' palette color with fixed black text. The pressed state runs from the palette color to a
    ''' darkened shade.
    ''' </summary>
    Private Sub mod_tsg_color_SET_GUI_ULTRA_BUTTON_TOUCH_ARTIKAL_COLORIZED_LIGHT(ByRef inButton As Infragistics.Win.Misc.UltraButton, ByVal IN_COLOR_INDEX As Enum_COLOR_INDEX)

        Try
            Dim mColor As Color

            ' The Select names 24 enum members, and the same list is repeated in all four
            ' colorized routines. A color added to Enum_COLOR_INDEX needs a Case in each of the
            ' four, or it falls to Case Else and renders as black.
            Select Case IN_COLOR_INDEX

                Case Enum_COLOR_INDEX.Color_DIMGRAY
                    mColor = Color.DimGray

                Case Enum_COLOR_INDEX.Color_SILVER
                    mColor = Color.Silver

                Case Enum_COLOR_INDEX.Color_RED
                    mColor = Color.Red

                Case Enum_COLOR_INDEX.Color_INDIANRED
                    mColor = Color.IndianRed

                Case Enum_COLOR_INDEX.Color_ORANGERED
                    mColor = Color.OrangeRed

                Case Enum_COLOR_INDEX.Color_LIGHTSALMON
                    mColor = Color.LightSalmon

                Case Enum_COLOR_INDEX.Color_CHOCOLATE
                    mColor = Color.Chocolate

                Case Enum_COLOR_INDEX.Color_TAN
                    mColor = Color.Tan

                Case Enum_COLOR_INDEX.Color_DARKGOLDENROD
                    mColor = Color.DarkGoldenrod

                Case Enum_COLOR_INDEX.Color_DARKKHAKI
                    mColor = Color.DarkKhaki

                Case Enum_COLOR_INDEX.Color_GOLD
                    mColor = Color.Gold

                Case Enum_COLOR_INDEX.Color_KHAKI
                    mColor = Color.Khaki

                Case Enum_COLOR_INDEX.Color_PALEGREEN
                    mColor = Color.PaleGreen

                Case Enum_COLOR_INDEX.Color_SPRINGGREEN
                    mColor = Color.SpringGreen

                Case Enum_COLOR_INDEX.Color_SEAGREEN
                    mColor = Color.SeaGreen

                Case Enum_COLOR_INDEX.Color_FORESTGREEN
                    mColor = Color.ForestGreen

                Case Enum_COLOR_INDEX.Color_LIGHTSTEELBLUE
                    mColor = Color.LightSteelBlue

                Case Enum_COLOR_INDEX.Color_STEELBLUE
                    mColor = Color.SteelBlue

                Case Enum_COLOR_INDEX.Color_DEEPSKYBLUE
                    mColor = Color.DeepSkyBlue

                Case Enum_COLOR_INDEX.Color_DODGERBLUE
                    mColor = Color.DodgerBlue

                Case Enum_COLOR_INDEX.Color_SLATEBLUE
                    mColor = Color.SlateBlue

                Case Enum_COLOR_INDEX.Color_CRIMSON
                    mColor = Color.Crimson

                Case Enum_COLOR_INDEX.Color_MEDIUMORCHID
                    mColor = Color.MediumOrchid

                Case Enum_COLOR_INDEX.Color_MAGENTA
                    mColor = Color.Magenta

                ' Any value not listed above, including one outside the enum, ends up as black
                ' rather than raising an error.
                Case Else
                    mColor = Color.Black

            End Select

            ' The text stays black because the background in this style is lightened, which keeps
            ' the text readable across the whole palette.
            inButton.Appearance.ForeColor = Color.Black

            ' BackColor and BackColor2 are the two ends Infragistics uses when the appearance has
            ' a gradient style. Here step 4 lightens the first end, and the second end is the
            ' palette color itself.
            inButton.Appearance.BackColor = mod_color_get_Color_LIGHTER(mColor, 4)
            inButton.Appearance.BackColor2 = mColor

            ' The pressed state reverses the contrast: the background moves toward a darker shade,
            ' so the text switches to a lightened shade of the same color.
            inButton.PressedAppearance.ForeColor = mod_color_get_Color_LIGHTER(mColor, 3)
            inButton.PressedAppearance.BackColor = mColor
            inButton.PressedAppearance.BackColor2 = mod_color_get_Color_DARKER(mColor, 4)
        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "NORMALNI PRIKAZ"
    ''' <summary>
    ''' Dark article style, the mirror of the light style. The normal state goes from the palette
    ''' color to a darkened shade with lightened text. The pressed state goes from the palette color
    ''' to a lightened shade with black text.
    ''' </summary>
    Private Sub mod_tsg_color_SET_GUI_ULTRA_BUTTON_TOUCH_ARTIKAL_COLORIZED_DARK(ByRef inButton As Infragistics.Win.Misc.UltraButton, ByVal IN_COLOR_INDEX As Enum_COLOR_INDEX)

        Try
            Dim mColor As Color

            Select Case IN_COLOR_INDEX

                Case Enum_COLOR_INDEX.Color_DIMGRAY
                    mColor = Color.DimGray

                Case Enum_COLOR_INDEX.Color_SILVER
                    mColor = Color.Silver

                Case Enum_COLOR_INDEX.Color_RED
                    mColor = Color.Red

                Case Enum_COLOR_INDEX.Color_INDIANRED
                    mColor = Color.IndianRed

                Case Enum_COLOR_INDEX.Color_ORANGERED
                    mColor = Color.OrangeRed

                Case Enum_COLOR_INDEX.Color_LIGHTSALMON
                    mColor = Color.LightSalmon

                Case Enum_COLOR_INDEX.Color_CHOCOLATE
                    mColor = Color.Chocolate

                Case Enum_COLOR_INDEX.Color_TAN
                    mColor = Color.Tan

                Case Enum_COLOR_INDEX.Color_DARKGOLDENROD
                    mColor = Color.DarkGoldenrod

                Case Enum_COLOR_INDEX.Color_DARKKHAKI
                    mColor = Color.DarkKhaki

                Case Enum_COLOR_INDEX.Color_GOLD
                    mColor = Color.Gold

                Case Enum_COLOR_INDEX.Color_KHAKI
                    mColor = Color.Khaki

                Case Enum_COLOR_INDEX.Color_PALEGREEN
                    mColor = Color.PaleGreen

                Case Enum_COLOR_INDEX.Color_SPRINGGREEN
                    mColor = Color.SpringGreen

                Case Enum_COLOR_INDEX.Color_SEAGREEN
                    mColor = Color.SeaGreen

                Case Enum_COLOR_INDEX.Color_FORESTGREEN
                    mColor = Color.ForestGreen

                Case Enum_COLOR_INDEX.Color_LIGHTSTEELBLUE
                    mColor = Color.LightSteelBlue

                Case Enum_COLOR_INDEX.Color_STEELBLUE
                    mColor = Color.SteelBlue

                Case Enum_COLOR_INDEX.Color_DEEPSKYBLUE
                    mColor = Color.DeepSkyBlue

                Case Enum_COLOR_INDEX.Color_DODGERBLUE
                    mColor = Color.DodgerBlue

                Case Enum_COLOR_INDEX.Color_SLATEBLUE
                    mColor = Color.SlateBlue

                Case Enum_COLOR_INDEX.Color_CRIMSON
                    mColor = Color.Crimson

                Case Enum_COLOR_INDEX.Color_MEDIUMORCHID
                    mColor = Color.MediumOrchid

                Case Enum_COLOR_INDEX.Color_MAGENTA
                    mColor = Color.Magenta

                Case Else
                    mColor = Color.Black

            End Select

            ' The text is lightened by step 3 so it stands out against the darker gradient used in
            ' this style.
            inButton.Appearance.ForeColor = mod_color_get_Color_LIGHTER(mColor, 3)
            inButton.Appearance.BackColor = mColor
            inButton.Appearance.BackColor2 = mod_color_get_Color_DARKER(mColor, 4)


            ' When pressed, the gradient turns toward a lighter shade, so the text switches back
            ' to black.
            inButton.PressedAppearance.ForeColor = Color.Black
            inButton.PressedAppearance.BackColor = mColor
            inButton.PressedAppearance.BackColor2 = mod_color_get_Color_LIGHTER(mColor, 4)
        Catch ex As Exception

        End Try

    End Sub
#End Region

#End Region

#Region "SET_GUI TEMP"
    ''' <summary>
    ''' Sets a touch article panel's background from the skin. This is the only routine in the
    ''' module that writes caught errors to the log.
    ''' </summary>
    Public Sub temp_SET_GUI_UC_PANEL_TOUCH_ARTIKLI(ByRef inObj As System.Windows.Forms.Panel)
        Try

            inObj.BackColor = ObjSkin_UC.TouchArtikli_Panel_BackColor

        Catch ex As Exception
            ' The log entry is a fixed code string, then a line break, then the full exception
            ' text.
            mod_log_ErrorFileWrite("5032011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Skin colors for a group button shown as not selected. Only Appearance is written, so
    ''' PressedAppearance keeps whatever a colorized group routine last assigned to it.
    ''' </summary>
    Public Sub temp_SET_GUI_UC_ULTRA_BUTTON_TOUCH_GRUPE_LOST_FOCUS(ByRef inButton As Infragistics.Win.Misc.UltraButton)
        Try
            inButton.Appearance.BackColor = ObjSkin_UC.TouchGrupa_Btn_BackColor_1
            inButton.Appearance.BackColor2 = ObjSkin_UC.TouchGrupa_Btn_BackColor_2
            inButton.Appearance.ForeColor = ObjSkin_UC.TouchGrupa_Btn_ForeColor
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Selected counterpart of the routine above, using the Active skin colors. Like that routine,
    ''' it leaves PressedAppearance untouched.
    ''' </summary>
    Public Sub temp_SET_GUI_UC_ULTRA_BUTTON_TOUCH_GRUPE_GOT_FOCUS(ByRef inButton As Infragistics.Win.Misc.UltraButton)
        Try
            inButton.Appearance.ForeColor = ObjSkin_UC.TouchGrupa_Btn_ForeColorActive
            inButton.Appearance.BackColor = ObjSkin_UC.TouchGrupa_Btn_BackColorActive_1
            inButton.Appearance.BackColor2 = ObjSkin_UC.TouchGrupa_Btn_BackColorActive_2

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Unlike the group skin routines, this sets both the normal and the pressed appearance.
    ''' Switching an article button back to skin colors therefore overwrites every color a colorized
    ''' style had set.
    ''' </summary>
    Public Sub temp_SET_GUI_UC_ULTRA_BUTTON_TOUCH_ARTIKAL(ByRef inButton As Infragistics.Win.Misc.UltraButton)
        Try
            'DEFINISANA BOJA PRILIKOM LOSE FOCUS
            inButton.Appearance.ForeColor = ObjSkin_UC.Btn_Artikli_ForeColor
            inButton.Appearance.BackColor = ObjSkin_UC.Btn_Artikli_BackColor_1
            inButton.Appearance.BackColor2 = ObjSkin_UC.Btn_Artikli_BackColor_2

            'DEFINISANA BOJA NAKON PRITISKA DUGMETA
            inButton.PressedAppearance.ForeColor = ObjSkin_UC.Btn_Artikli_ForeColorPressed
            inButton.PressedAppearance.BackColor = ObjSkin_UC.Btn_Artikli_BackColorPressed_1
            inButton.PressedAppearance.BackColor2 = ObjSkin_UC.Btn_Artikli_BackColorPressed_2
        Catch ex As Exception

        End Try
    End Sub

#End Region

#End Region

#End Region

#Region "TOUCH GRUPA"
    ''' <summary>
    ''' Group buttons use a Boolean switch rather than the article style index, so groups have only
    ''' one colorized style per state. When the switch is off, or the index is -1 or 0, the skin's
    ''' not-selected colors apply.
    ''' </summary>
    Public Sub mod_tsg_color_SET_GUI_ULTRA_BUTTON_TOUCH_GRUPA_INACTIVE_MAIN(ByRef inButton As Infragistics.Win.Misc.UltraButton)
        Try
            If varConfig_TOUCH_GRUPE_ARTIKLI.varConfig_Touch_GRUPE_USE_COLORS Then

                ' The Tag has the same requirement as for articles, but it must be the group tag
                ' class. A wrong type or Nothing ends in the empty Catch.
                Dim mConfigTag As cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Grupa = inButton.Tag

                If mConfigTag.Color_Index = -1 Then

                    temp_SET_GUI_UC_ULTRA_BUTTON_TOUCH_GRUPE_LOST_FOCUS(inButton)

                Else

                    If mConfigTag.Color_Index = 0 Then

                        temp_SET_GUI_UC_ULTRA_BUTTON_TOUCH_GRUPE_LOST_FOCUS(inButton)

                    Else

                        mod_tsg_color_SET_GUI_ULTRA_BUTTON_TOUCH_GRUPA_INACTIVE_COLORIZED(inButton, mConfigTag.Color_Index)

                    End If

                End If

            Else

                temp_SET_GUI_UC_ULTRA_BUTTON_TOUCH_GRUPE_LOST_FOCUS(inButton)

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This has the same branching as the inactive routine but uses the selected skin colors and
    ''' the active colorized style, so changes to the fallback rules must be made in both.
    ''' </summary>
    Public Sub mod_tsg_color_SET_GUI_ULTRA_BUTTON_TOUCH_GRUPA_ACTIVE_MAIN(ByRef inButton As Infragistics.Win.Misc.UltraButton)
        Try
            If varConfig_TOUCH_GRUPE_ARTIKLI.varConfig_Touch_GRUPE_USE_COLORS Then

                Dim mConfigTag As cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Grupa = inButton.Tag

                If mConfigTag.Color_Index = -1 Then

                    temp_SET_GUI_UC_ULTRA_BUTTON_TOUCH_GRUPE_GOT_FOCUS(inButton)

                Else

                    If mConfigTag.Color_Index = 0 Then

                        temp_SET_GUI_UC_ULTRA_BUTTON_TOUCH_GRUPE_GOT_FOCUS(inButton)

                    Else

                        mod_tsg_color_SET_GUI_ULTRA_BUTTON_TOUCH_GRUPA_ACTIVE_COLORIZED(inButton, mConfigTag.Color_Index)

                    End If

                End If

            Else

                temp_SET_GUI_UC_ULTRA_BUTTON_TOUCH_GRUPE_GOT_FOCUS(inButton)

            End If
        Catch ex As Exception

        End Try
    End Sub

#Region "SET_GUI_ULTRA_BUTTON_TOUCH_GRUPA_INACTIVE"
    ''' <summary>
    ''' Inactive group style, which is dark. Text is lightened by step 1 over a gradient from a
    ''' darkened shade to pure black. The pressed state goes from the palette color to a lightened
    ''' shade with black text.
    ''' </summary>
    Private Sub mod_tsg_color_SET_GUI_ULTRA_BUTTON_TOUCH_GRUPA_INACTIVE_COLORIZED(ByRef inButton As Infragistics.Win.Misc.UltraButton, ByVal IN_COLOR_INDEX As Enum_COLOR_INDEX)

        Try
            Dim mColor As Color

            Select Case IN_COLOR_INDEX

                Case Enum_COLOR_INDEX.Color_DIMGRAY
                    mColor = Color.DimGray

                Case Enum_COLOR_INDEX.Color_SILVER
                    mColor = Color.Silver

                Case Enum_COLOR_INDEX.Color_RED
                    mColor = Color.Red

                Case Enum_COLOR_INDEX.Color_INDIANRED
                    mColor = Color.IndianRed

                Case Enum_COLOR_INDEX.Color_ORANGERED
                    mColor = Color.OrangeRed

                Case Enum_COLOR_INDEX.Color_LIGHTSALMON
                    mColor = Color.LightSalmon

                Case Enum_COLOR_INDEX.Color_CHOCOLATE
                    mColor = Color.Chocolate

                Case Enum_COLOR_INDEX.Color_TAN
                    mColor = Color.Tan

                Case Enum_COLOR_INDEX.Color_DARKGOLDENROD
                    mColor = Color.DarkGoldenrod

                Case Enum_COLOR_INDEX.Color_DARKKHAKI
                    mColor = Color.DarkKhaki

                Case Enum_COLOR_INDEX.Color_GOLD
                    mColor = Color.Gold

                Case Enum_COLOR_INDEX.Color_KHAKI
                    mColor = Color.Khaki

                Case Enum_COLOR_INDEX.Color_PALEGREEN
                    mColor = Color.PaleGreen

                Case Enum_COLOR_INDEX.Color_SPRINGGREEN
                    mColor = Color.SpringGreen

                Case Enum_COLOR_INDEX.Color_SEAGREEN
                    mColor = Color.SeaGreen

                Case Enum_COLOR_INDEX.Color_FORESTGREEN
                    mColor = Color.ForestGreen

                Case Enum_COLOR_INDEX.Color_LIGHTSTEELBLUE
                    mColor = Color.LightSteelBlue

                Case Enum_COLOR_INDEX.Color_STEELBLUE
                    mColor = Color.SteelBlue

                Case Enum_COLOR_INDEX.Color_DEEPSKYBLUE
                    mColor = Color.DeepSkyBlue

                Case Enum_COLOR_INDEX.Color_DODGERBLUE
                    mColor = Color.DodgerBlue

                Case Enum_COLOR_INDEX.Color_SLATEBLUE
                    mColor = Color.SlateBlue

                Case Enum_COLOR_INDEX.Color_CRIMSON
                    mColor = Color.Crimson

                Case Enum_COLOR_INDEX.Color_MEDIUMORCHID
                    mColor = Color.MediumOrchid

                Case Enum_COLOR_INDEX.Color_MAGENTA
                    mColor = Color.Magenta

                Case Else
                    ' Unlisted values become black. In that case the gradient set below starts
                    ' from a darkened black and ends in black.
                    mColor = Color.Black

            End Select

            inButton.Appearance.ForeColor = mod_color_get_Color_LIGHTER(mColor, 1)
            inButton.Appearance.BackColor = mod_color_get_Color_DARKER(mColor, 3)
            ' Every palette color ends this gradient in pure black, so all inactive groups share
            ' the same dark lower end whatever their color.
            inButton.Appearance.BackColor2 = Color.Black

            inButton.PressedAppearance.ForeColor = Color.Black
            inButton.PressedAppearance.BackColor = mColor
            inButton.PressedAppearance.BackColor2 = mod_color_get_Color_LIGHTER(mColor, 3)
        Catch ex As Exception

        End Try

    End Sub


#End Region

#Region "SET_GUI_ULTRA_BUTTON_TOUCH_GRUPA_ACTIVE"

    ''' <summary>
    ''' Active group style, which is light. The normal state never uses the pure palette color. It
    ''' runs from a strongly lightened shade, step 4, to a slightly lightened one, step 1, with
    ''' strongly darkened text. A selected group therefore looks clearly brighter than its inactive
    ''' form.
    ''' </summary>
    Private Sub mod_tsg_color_SET_GUI_ULTRA_BUTTON_TOUCH_GRUPA_ACTIVE_COLORIZED(ByRef inButton As Infragistics.Win.Misc.UltraButton, ByVal IN_COLOR_INDEX As Enum_COLOR_INDEX)

        Try
            Dim mColor As Color

            Select Case IN_COLOR_INDEX

                Case Enum_COLOR_INDEX.Color_DIMGRAY
                    mColor = Color.DimGray

                Case Enum_COLOR_INDEX.Color_SILVER
                    mColor = Color.Silver

                Case Enum_COLOR_INDEX.Color_RED
                    mColor = Color.Red

                Case Enum_COLOR_INDEX.Color_INDIANRED
                    mColor = Color.IndianRed

                Case Enum_COLOR_INDEX.Color_ORANGERED
                    mColor = Color.OrangeRed

                Case Enum_COLOR_INDEX.Color_LIGHTSALMON
                    mColor = Color.LightSalmon

                Case Enum_COLOR_INDEX.Color_CHOCOLATE
                    mColor = Color.Chocolate

                Case Enum_COLOR_INDEX.Color_TAN
                    mColor = Color.Tan

                Case Enum_COLOR_INDEX.Color_DARKGOLDENROD
                    mColor = Color.DarkGoldenrod

                Case Enum_COLOR_INDEX.Color_DARKKHAKI
                    mColor = Color.DarkKhaki

                Case Enum_COLOR_INDEX.Color_GOLD
                    mColor = Color.Gold

                Case Enum_COLOR_INDEX.Color_KHAKI
                    mColor = Color.Khaki

                Case Enum_COLOR_INDEX.Color_PALEGREEN
                    mColor = Color.PaleGreen

                Case Enum_COLOR_INDEX.Color_SPRINGGREEN
                    mColor = Color.SpringGreen

                Case Enum_COLOR_INDEX.Color_SEAGREEN
                    mColor = Color.SeaGreen

                Case Enum_COLOR_INDEX.Color_FORESTGREEN
                    mColor = Color.ForestGreen

                Case Enum_COLOR_INDEX.Color_LIGHTSTEELBLUE
                    mColor = Color.LightSteelBlue

                Case Enum_COLOR_INDEX.Color_STEELBLUE
                    mColor = Color.SteelBlue

                Case Enum_COLOR_INDEX.Color_DEEPSKYBLUE
                    mColor = Color.DeepSkyBlue

                Case Enum_COLOR_INDEX.Color_DODGERBLUE
                    mColor = Color.DodgerBlue

                Case Enum_COLOR_INDEX.Color_SLATEBLUE
                    mColor = Color.SlateBlue

                Case Enum_COLOR_INDEX.Color_CRIMSON
                    mColor = Color.Crimson

                Case Enum_COLOR_INDEX.Color_MEDIUMORCHID
                    mColor = Color.MediumOrchid

                Case Enum_COLOR_INDEX.Color_MAGENTA
                    mColor = Color.Magenta

                Case Else
                    mColor = Color.Black

            End Select

            inButton.Appearance.ForeColor = mod_color_get_Color_DARKER(mColor, 4)
            inButton.Appearance.BackColor = mod_color_get_Color_LIGHTER(mColor, 4)
            inButton.Appearance.BackColor2 = mod_color_get_Color_LIGHTER(mColor, 1)

            inButton.PressedAppearance.ForeColor = Color.Black
            ' The pressed gradient uses the same two shades as the normal state in reverse order,
            ' so pressing flips the gradient direction instead of changing the hue.
            inButton.PressedAppearance.BackColor = mod_color_get_Color_LIGHTER(mColor, 1)
            inButton.PressedAppearance.BackColor2 = mod_color_get_Color_LIGHTER(mColor, 4)
        Catch ex As Exception

        End Try

    End Sub
#End Region


#End Region

End Module
