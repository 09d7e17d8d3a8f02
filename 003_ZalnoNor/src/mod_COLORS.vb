''' <summary>
''' Maps a fixed palette of 24 numbered colors to upper-case names and to System.Drawing colors, and
''' derives shades of any color by repeatedly averaging it with black or white. The darker and
''' lighter functions both call the between function, which averages each ARGB channel of two
''' colors, so n calls halve the remaining distance to the target n times. Both lookups switch on
''' the same enum, so a new entry needs a case in each of them or it falls into their Else branches.
''' </summary>
Public Module mod_COLORS

    ''' <summary>
    ''' Values run from 1 to 24 with no zero member, so the enum's default value 0, or any cast
    ''' integer outside that range, matches no case in either lookup.
    ''' </summary>
    Public Enum Enum_COLOR_INDEX
        Color_DIMGRAY = 1
        Color_SILVER = 2
        Color_RED = 3
        Color_INDIANRED = 4
        Color_ORANGERED = 5
        Color_LIGHTSALMON = 6
        Color_CHOCOLATE = 7
        Color_TAN = 8
        Color_DARKGOLDENROD = 9
        Color_DARKKHAKI = 10
        Color_GOLD = 11
        Color_KHAKI = 12
        Color_PALEGREEN = 13
        Color_SPRINGGREEN = 14
        Color_SEAGREEN = 15
        Color_FORESTGREEN = 16
        Color_LIGHTSTEELBLUE = 17
        Color_STEELBLUE = 18
        Color_DEEPSKYBLUE = 19
        Color_DODGERBLUE = 20
        Color_SLATEBLUE = 21
        Color_CRIMSON = 22
        Color_MEDIUMORCHID = 23
        Color_MAGENTA = 24
    End Enum

    ''' <summary>
    ''' Returns the upper-case name of a palette entry, with no "Color_" prefix.
    ''' </summary>
    Public Function mod_color_Get_COLOR_NAME_By_Index(in_Color_INDEX As Enum_COLOR_INDEX) As String
        Select Case in_Color_INDEX
            Case Enum_COLOR_INDEX.Color_DIMGRAY
                Return "DIMGRAY"
            Case Enum_COLOR_INDEX.Color_SILVER
                Return "SILVER"
            Case Enum_COLOR_INDEX.Color_RED
                Return "RED"
            Case Enum_COLOR_INDEX.Color_INDIANRED
                Return "INDIANRED"
            Case Enum_COLOR_INDEX.Color_ORANGERED
                Return "ORANGERED"
            Case Enum_COLOR_INDEX.Color_LIGHTSALMON
                Return "LIGHTSALMON"
            Case Enum_COLOR_INDEX.Color_CHOCOLATE
                Return "CHOCOLATE"
            Case Enum_COLOR_INDEX.Color_TAN
                Return "TAN"
            Case Enum_COLOR_INDEX.Color_DARKGOLDENROD
                Return "DARKGOLDENROD"
            Case Enum_COLOR_INDEX.Color_DARKKHAKI
                Return "DARKKHAKI"
            Case Enum_COLOR_INDEX.Color_GOLD
                Return "GOLD"
            Case Enum_COLOR_INDEX.Color_KHAKI
                Return "KHAKI"
            Case Enum_COLOR_INDEX.Color_PALEGREEN
                Return "PALEGREEN"
            Case Enum_COLOR_INDEX.Color_SPRINGGREEN
                Return "SPRINGGREEN"
            Case Enum_COLOR_INDEX.Color_SEAGREEN
                Return "SEAGREEN"
            Case Enum_COLOR_INDEX.Color_FORESTGREEN
                Return "FORESTGREEN"
            Case Enum_COLOR_INDEX.Color_LIGHTSTEELBLUE
                Return "LIGHTSTEELBLUE"
            Case Enum_COLOR_INDEX.Color_STEELBLUE
                Return "STEELBLUE"
            Case Enum_COLOR_INDEX.Color_DEEPSKYBLUE
                Return "DEEPSKYBLUE"
            Case Enum_COLOR_INDEX.Color_DODGERBLUE
                Return "DODGERBLUE"
            Case Enum_COLOR_INDEX.Color_SLATEBLUE
                Return "SLATEBLUE"
            Case Enum_COLOR_INDEX.Color_CRIMSON
                Return "CRIMSON"
            Case Enum_COLOR_INDEX.Color_MEDIUMORCHID
                Return "MEDIUMORCHID"
            Case Enum_COLOR_INDEX.Color_MAGENTA
                Return "MAGENTA"
            ' Unknown indexes, including 0, yield an empty string rather than throwing, so callers
            ' cannot tell a bad index from a real name except by checking for "".
            Case Else
                Return ""
        End Select

    End Function


    ''' <summary>
    ''' Returns the System.Drawing color for a palette entry; each case pairs the same enum member
    ''' as the name lookup above.
    ''' </summary>
    Public Function mod_color_Get_COLOR_By_Index(in_Color_INDEX As Enum_COLOR_INDEX) As Color
        Select Case in_Color_INDEX
            Case Enum_COLOR_INDEX.Color_DIMGRAY
                Return Color.DimGray
            Case Enum_COLOR_INDEX.Color_SILVER
                Return Color.Silver
            Case Enum_COLOR_INDEX.Color_RED
                Return Color.Red
            Case Enum_COLOR_INDEX.Color_INDIANRED
                Return Color.IndianRed
            Case Enum_COLOR_INDEX.Color_ORANGERED
                Return Color.OrangeRed
            Case Enum_COLOR_INDEX.Color_LIGHTSALMON
                Return Color.LightSalmon
            Case Enum_COLOR_INDEX.Color_CHOCOLATE
                Return Color.Chocolate
            Case Enum_COLOR_INDEX.Color_TAN
                Return Color.Tan
            Case Enum_COLOR_INDEX.Color_DARKGOLDENROD
                Return Color.DarkGoldenrod
            Case Enum_COLOR_INDEX.Color_DARKKHAKI
                Return Color.DarkKhaki
            Case Enum_COLOR_INDEX.Color_GOLD
                Return Color.Gold
            Case Enum_COLOR_INDEX.Color_KHAKI
                Return Color.Khaki
            Case Enum_COLOR_INDEX.Color_PALEGREEN
                Return Color.PaleGreen
            Case Enum_COLOR_INDEX.Color_SPRINGGREEN
                Return Color.SpringGreen
            Case Enum_COLOR_INDEX.Color_SEAGREEN
                Return Color.SeaGreen
            Case Enum_COLOR_INDEX.Color_FORESTGREEN
                Return Color.ForestGreen
            Case Enum_COLOR_INDEX.Color_LIGHTSTEELBLUE
                Return Color.LightSteelBlue
            Case Enum_COLOR_INDEX.Color_STEELBLUE
                Return Color.SteelBlue
            Case Enum_COLOR_INDEX.Color_DEEPSKYBLUE
                Return Color.DeepSkyBlue
            Case Enum_COLOR_INDEX.Color_DODGERBLUE
                Return Color.DodgerBlue
            Case Enum_COLOR_INDEX.Color_SLATEBLUE
                Return Color.SlateBlue
            Case Enum_COLOR_INDEX.Color_CRIMSON
                Return Color.Crimson
            Case Enum_COLOR_INDEX.Color_MEDIUMORCHID
                Return Color.MediumOrchid
            Case Enum_COLOR_INDEX.Color_MAGENTA
                Return Color.Magenta
            ' For a Color structure, Nothing is the default value with A, R, G and B all zero, so
            ' an unknown index gives a fully transparent black rather than an error.
            Case Else
                Return Nothing
        End Select
    End Function


    ''' <summary>
    ''' Produces up to four darkening steps, each averaging the current color with black, so every
    ''' RGB channel roughly halves per step while alpha stays unchanged for an opaque input.
    ''' </summary>
    Public Function mod_color_get_Color_DARKER(in_color As Color, in_index As Integer) As Color
        Dim color_result As Color
        color_result = in_color

        ' Example for Red (255,0,0): step 1 gives R = CInt(127.5) = 128, step 2 gives 64, step 3
        ' gives 32 and step 4 gives 16.
        If in_index = 1 Then
            color_result = mod_color_get_Color_BETWEEN(color_result, Color.Black)
            Return color_result
        ElseIf in_index = 2 Then
            color_result = mod_color_get_Color_BETWEEN(color_result, Color.Black)
            color_result = mod_color_get_Color_BETWEEN(color_result, Color.Black)
            Return color_result
        ElseIf in_index = 3 Then
            color_result = mod_color_get_Color_BETWEEN(color_result, Color.Black)
            color_result = mod_color_get_Color_BETWEEN(color_result, Color.Black)
            color_result = mod_color_get_Color_BETWEEN(color_result, Color.Black)
            Return color_result
        ElseIf in_index = 4 Then
            color_result = mod_color_get_Color_BETWEEN(color_result, Color.Black)
            color_result = mod_color_get_Color_BETWEEN(color_result, Color.Black)
            color_result = mod_color_get_Color_BETWEEN(color_result, Color.Black)
            color_result = mod_color_get_Color_BETWEEN(color_result, Color.Black)
            Return color_result
        Else
            Return Color.Black
        End If
    End Function

    ''' <summary>
    ''' Mirrors the darker function but averages toward white, so each step halves every channel's
    ''' distance to 255.
    ''' </summary>
    Public Function mod_color_get_Color_LIGHTER(in_color As Color, in_index As Integer) As Color
        Dim color_result As Color
        color_result = in_color

        ' Example for Red (255,0,0): R stays 255, while G and B go 128, 192, 224 and then 240 over
        ' steps 1 to 4.
        If in_index = 1 Then
            color_result = mod_color_get_Color_BETWEEN(color_result, Color.White)
            Return color_result
        ElseIf in_index = 2 Then
            color_result = mod_color_get_Color_BETWEEN(color_result, Color.White)
            color_result = mod_color_get_Color_BETWEEN(color_result, Color.White)
            Return color_result
        ElseIf in_index = 3 Then
            color_result = mod_color_get_Color_BETWEEN(color_result, Color.White)
            color_result = mod_color_get_Color_BETWEEN(color_result, Color.White)
            color_result = mod_color_get_Color_BETWEEN(color_result, Color.White)
            Return color_result
        ElseIf in_index = 4 Then
            color_result = mod_color_get_Color_BETWEEN(color_result, Color.White)
            color_result = mod_color_get_Color_BETWEEN(color_result, Color.White)
            color_result = mod_color_get_Color_BETWEEN(color_result, Color.White)
            color_result = mod_color_get_Color_BETWEEN(color_result, Color.White)
            Return color_result
        Else
            Return Color.White
        End If
    End Function

    ''' <summary>
    ''' Returns the channel-wise midpoint of two colors, alpha included; the results always stay
    ''' within 0 to 255, so Color.FromArgb receives valid arguments.
    ''' </summary>
    Public Function mod_color_get_Color_BETWEEN(color_start As Color, color_end As Color) As Color
        ' The first operand is widened to Integer before adding so a sum such as 255 + 255 = 510
        ' does not overflow Byte arithmetic. The / operator gives a Double, and CInt rounds halves
        ' to the nearest even number, so 1.5 becomes 2 but 0.5 becomes 0.
        Dim alpha As Integer = CInt((CInt(color_start.A) + color_end.A) / 2)
        Dim red As Integer = CInt((CInt(color_start.R) + color_end.R) / 2)
        Dim green As Integer = CInt((CInt(color_start.G) + color_end.G) / 2)
        Dim blue As Integer = CInt((CInt(color_start.B) + color_end.B) / 2)
        Dim color_result As Color
        ' Alpha is averaged as well, so mixing a translucent color with opaque black or white
        ' raises its opacity toward 255.
        color_result = Color.FromArgb(alpha, red, green, blue)

        Return color_result

    End Function

End Module
