''' <summary>
''' Holds table display settings and turns them into ready-to-use table images, sizes, padding and
''' font sizes. cls_settings_stolovi is a serializable set of plain integers: a color code, six
''' per-shape dimensions and a font size. cls_settings_stolovi_library is built from one such
''' object. Its constructor copies the dimensions and loads one image per shape and state from the
''' project resources. Every lookup method then maps a shape index from 1 to 6 to the matching image
''' or dimension, and any other index falls back to index 1. Each method catches its own exceptions,
''' logs them with a distinct numeric tag and returns a fallback value.
''' </summary>
<Serializable()> _
Public Class cls_settings_stolovi

    ''' <summary>
    ''' Color code read by the library constructor: 1, 2 and 3 pick the empty-table image set, and
    ''' any other value, including the default 0, gets the same set as 1.
    ''' </summary>
    Public var_CONFIG_Stolovi_BOJA As Integer
    ''' <summary>
    ''' The six dimensions below line up with the shape indexes the library lookups use: KOCKA 1,
    ''' KRUG 2, HOR 3, VER 4, HOR_ROUND 5, VER_ROUND 6.
    ''' </summary>
    Public var_CONFIG_Stolovi_Dimenzija_KOCKA As Integer
    Public var_CONFIG_Stolovi_Dimenzija_KRUG As Integer
    Public var_CONFIG_Stolovi_Dimenzija_HOR As Integer
    Public var_CONFIG_Stolovi_Dimenzija_VER As Integer
    Public var_CONFIG_Stolovi_Dimenzija_HOR_ROUND As Integer
    Public var_CONFIG_Stolovi_Dimenzija_VER_ROUND As Integer


    Public var_CONFIG_Terase_FONT_SIZE As Integer

End Class


''' <summary>
''' Holds the resolved images and dimensions for drawing tables, filled once by the constructor and
''' then only read by the lookup functions. It is not marked Serializable.
''' </summary>
Public Class cls_settings_stolovi_library

    ''' <summary>
    ''' Copy of the color code. It only affects which Empty images the constructor loads.
    ''' </summary>
    Public BojaStola As Integer
    ''' <summary>
    ''' Copies of the settings dimensions. GetStolDimenzija_Empty_ByIndex,
    ''' GetPaddingSize_ByStolIndex and GetFontSize_ByStolIndex read them by shape index.
    ''' </summary>
    Public DimenzijaStola_KOCKA As Integer
    Public DimenzijaStola_KRUG As Integer
    Public DimenzijaStola_HOR As Integer
    Public DimenzijaStola_VER As Integer
    Public DimenzijaStola_HOR_ROUND As Integer
    Public DimenzijaStola_VER_ROUND As Integer

    ''' <summary>
    ''' Each shape has six images: empty, empty pressed, full for another waiter without access,
    ''' full for another waiter with access, full for the current waiter, and full pressed. Only the
    ''' empty image depends on the color code.
    ''' </summary>
    Public image_Circ_Empty As Image
    Public image_Circ_Empty_PRESS As Image
    Public image_Circ_Full_DrugiKon_BezPristupa As Image
    Public image_Circ_Full_DrugiKon_SaPristupom As Image
    Public image_Circ_Full_TrenutniKonobar As Image
    Public image_Circ_Full_PRESS As Image

    Public image_Hor_Empty As Image
    Public image_Hor_Empty_PRESS As Image
    Public image_Hor_Full_DrugiKon_BezPristupa As Image
    Public image_Hor_Full_DrugiKon_SaPristupom As Image
    Public image_Hor_Full_TrenutniKonobar As Image
    Public image_Hor_Full_PRESS As Image

    Public image_HorRound_Empty As Image
    Public image_HorRound_Empty_PRESS As Image
    Public image_HorRound_Full_DrugiKon_BezPristupa As Image
    Public image_HorRound_Full_DrugiKon_SaPristupom As Image
    Public image_HorRound_Full_TrenutniKonobar As Image
    Public image_HorRound_Full_PRESS As Image

    Public image_Kocka_Empty As Image
    Public image_Kocka_Empty_PRESS As Image
    Public image_Kocka_Full_DrugiKon_BezPristupa As Image
    Public image_Kocka_Full_DrugiKon_SaPristupom As Image
    Public image_Kocka_Full_TrenutniKonobar As Image
    Public image_Kocka_Full_PRESS As Image

    Public image_Ver_Empty As Image
    Public image_Ver_Empty_PRESS As Image
    Public image_Ver_Full_DrugiKon_BezPristupa As Image
    Public image_Ver_Full_DrugiKon_SaPristupom As Image
    Public image_Ver_Full_TrenutniKonobar As Image
    Public image_Ver_Full_PRESS As Image

    Public image_VerRound_Empty As Image
    Public image_VerRound_Empty_PRESS As Image
    Public image_VerRound_Full_DrugiKon_BezPristupa As Image
    Public image_VerRound_Full_DrugiKon_SaPristupom As Image
    Public image_VerRound_Full_TrenutniKonobar As Image
    Public image_VerRound_Full_PRESS As Image


    ''' <summary>
    ''' Copies the seven values first and then loads the images. If StolSettingsObj is Nothing, the
    ''' first read throws and the catch logs it, leaving every dimension at 0 and every image at
    ''' Nothing. A failure partway through keeps the fields already assigned and leaves the rest at
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal StolSettingsObj As cls_settings_stolovi)
        Try

            BojaStola = StolSettingsObj.var_CONFIG_Stolovi_BOJA
            DimenzijaStola_KOCKA = StolSettingsObj.var_CONFIG_Stolovi_Dimenzija_KOCKA
            DimenzijaStola_KRUG = StolSettingsObj.var_CONFIG_Stolovi_Dimenzija_KRUG
            DimenzijaStola_HOR = StolSettingsObj.var_CONFIG_Stolovi_Dimenzija_HOR
            DimenzijaStola_VER = StolSettingsObj.var_CONFIG_Stolovi_Dimenzija_VER
            DimenzijaStola_HOR_ROUND = StolSettingsObj.var_CONFIG_Stolovi_Dimenzija_HOR_ROUND
            DimenzijaStola_VER_ROUND = StolSettingsObj.var_CONFIG_Stolovi_Dimenzija_VER_ROUND


            ' Picks the color variant for the six Empty images only. Each branch sets all six, so
            ' no Empty image stays Nothing whatever the code is.
            Select Case BojaStola
                Case 1
                    image_Circ_Empty = My.Resources.bcimg_St_Circ_Empty_Blue
                    image_Hor_Empty = My.Resources.bcimg_St_Hor_Empty_Blue
                    image_HorRound_Empty = My.Resources.bcimg_St_HorRound_Empty_Blue
                    image_Kocka_Empty = My.Resources.bcimg_St_Kocka_Empty_Blue
                    image_Ver_Empty = My.Resources.bcimg_St_Ver_Empty_Blue
                    image_VerRound_Empty = My.Resources.bcimg_St_VerRound_Empty_Blue
                Case 2
                    image_Circ_Empty = My.Resources.bcimg_St_Circ_Empty_Yellow
                    image_Hor_Empty = My.Resources.bcimg_St_Hor_Empty_Yellow
                    image_HorRound_Empty = My.Resources.bcimg_St_HorRound_Empty_Yellow
                    image_Kocka_Empty = My.Resources.bcimg_St_Kocka_Empty_Yellow
                    image_Ver_Empty = My.Resources.bcimg_St_Ver_Empty_Yellow
                    image_VerRound_Empty = My.Resources.bcimg_St_VerRound_Empty_Yellow
                Case 3
                    image_Circ_Empty = My.Resources.bcimg_St_Circ_Empty_Gray
                    image_Hor_Empty = My.Resources.bcimg_St_Hor_Empty_Gray
                    image_HorRound_Empty = My.Resources.bcimg_St_HorRound_Empty_Gray
                    image_Kocka_Empty = My.Resources.bcimg_St_Kocka_Empty_Gray
                    image_Ver_Empty = My.Resources.bcimg_St_Ver_Empty_Gray
                    image_VerRound_Empty = My.Resources.bcimg_St_VerRound_Empty_Gray
                ' Unknown codes reuse the case-1 images rather than leaving the Empty images
                ' unset.
                Case Else  'Blue
                    image_Circ_Empty = My.Resources.bcimg_St_Circ_Empty_Blue
                    image_Hor_Empty = My.Resources.bcimg_St_Hor_Empty_Blue
                    image_HorRound_Empty = My.Resources.bcimg_St_HorRound_Empty_Blue
                    image_Kocka_Empty = My.Resources.bcimg_St_Kocka_Empty_Blue
                    image_Ver_Empty = My.Resources.bcimg_St_Ver_Empty_Blue
                    image_VerRound_Empty = My.Resources.bcimg_St_VerRound_Empty_Blue
            End Select

            ' The pressed and full images below come from single resources per shape, so they look
            ' the same for every color code.
            image_Circ_Empty_PRESS = My.Resources.bcimg_St_Circ_Empty_PRESS
            image_Circ_Full_DrugiKon_BezPristupa = My.Resources.bcimg_St_Circ_Full_DrugiKon_BezPristupa
            image_Circ_Full_DrugiKon_SaPristupom = My.Resources.bcimg_St_Circ_Full_DrugiKon_SaPristupom
            image_Circ_Full_TrenutniKonobar = My.Resources.bcimg_St_Circ_Full_TrenutniKonobar
            image_Circ_Full_PRESS = My.Resources.bcimg_St_Circ_Full_PRESS

            image_Hor_Empty_PRESS = My.Resources.bcimg_St_Hor_Empty_PRESS
            image_Hor_Full_DrugiKon_BezPristupa = My.Resources.bcimg_St_Hor_Full_DrugiKon_BezPristupa
            image_Hor_Full_DrugiKon_SaPristupom = My.Resources.bcimg_St_Hor_Full_DrugiKon_SaPristupom
            image_Hor_Full_TrenutniKonobar = My.Resources.bcimg_St_Hor_Full_TrenutniKonobar
            image_Hor_Full_PRESS = My.Resources.bcimg_St_Hor_Full_PRESS


            image_HorRound_Empty_PRESS = My.Resources.bcimg_St_HorRound_Empty_PRESS
            image_HorRound_Full_DrugiKon_BezPristupa = My.Resources.bcimg_St_HorRound_Full_DrugiKon_BezPristupa
            image_HorRound_Full_DrugiKon_SaPristupom = My.Resources.bcimg_St_HorRound_Full_DrugiKon_SaPristupom
            image_HorRound_Full_TrenutniKonobar = My.Resources.bcimg_St_HorRound_Full_TrenutniKonobar
            image_HorRound_Full_PRESS = My.Resources.bcimg_St_HorRound_Full_PRESS


            image_Kocka_Empty_PRESS = My.Resources.bcimg_St_Kocka_Empty_PRESS
            image_Kocka_Full_DrugiKon_BezPristupa = My.Resources.bcimg_St_Kocka_Full_DrugiKon_BezPristupa
            image_Kocka_Full_DrugiKon_SaPristupom = My.Resources.bcimg_St_Kocka_Full_DrugiKon_SaPristupom
            image_Kocka_Full_TrenutniKonobar = My.Resources.bcimg_St_Kocka_Full_TrenutniKonobar
            image_Kocka_Full_PRESS = My.Resources.bcimg_St_Kocka_Full_PRESS


            image_Ver_Empty_PRESS = My.Resources.bcimg_St_Ver_Empty_PRESS
            image_Ver_Full_DrugiKon_BezPristupa = My.Resources.bcimg_St_Ver_Full_DrugiKon_BezPristupa
            image_Ver_Full_DrugiKon_SaPristupom = My.Resources.bcimg_St_Ver_Full_DrugiKon_SaPristupom
            image_Ver_Full_TrenutniKonobar = My.Resources.bcimg_St_Ver_Full_TrenutniKonobar
            image_Ver_Full_PRESS = My.Resources.bcimg_St_Ver_Full_PRESS


            image_VerRound_Empty_PRESS = My.Resources.bcimg_St_VerRound_Empty_PRESS
            image_VerRound_Full_DrugiKon_BezPristupa = My.Resources.bcimg_St_VerRound_Full_DrugiKon_BezPristupa
            image_VerRound_Full_DrugiKon_SaPristupom = My.Resources.bcimg_St_VerRound_Full_DrugiKon_SaPristupom
            image_VerRound_Full_TrenutniKonobar = My.Resources.bcimg_St_VerRound_Full_TrenutniKonobar
            image_VerRound_Full_PRESS = My.Resources.bcimg_St_VerRound_Full_PRESS


        Catch ex As Exception
            ' The numeric tag identifies this constructor in the error log and is followed by the
            ' full exception text.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("917601200" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the colored empty image for a shape index. For example, 3 gives the horizontal
    ''' image, and 0 or 7 fall to the Else branch and give the KOCKA image.
    ''' </summary>
    Public Function GetStolImage_Empty_ByIndex(ByVal inIndex As Integer) As Image
        Try
            Select Case inIndex
                Case 1
                    Return image_Kocka_Empty
                Case 2
                    Return image_Circ_Empty
                Case 3
                    Return image_Hor_Empty
                Case 4
                    Return image_Ver_Empty
                Case 5
                    Return image_HorRound_Empty
                Case 6
                    Return image_VerRound_Empty
                ' Out-of-range indexes get the index-1 image, so callers get a picture instead of
                ' Nothing unless the constructor failed before setting it.
                Case Else
                    Return image_Kocka_Empty
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("917601201" & vbNewLine & ex.ToString)
            ' Returning Nothing lets the caller go on drawing. A plain field read rarely throws,
            ' so this path is only a guard.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same index mapping as GetStolImage_Empty_ByIndex, returning the color-independent pressed
    ''' empty image.
    ''' </summary>
    Public Function GetStolImage_Empty_PRESS_ByIndex(ByVal inIndex As Integer) As Image
        Try
            Select Case inIndex
                Case 1
                    Return image_Kocka_Empty_PRESS
                Case 2
                    Return image_Circ_Empty_PRESS
                Case 3
                    Return image_Hor_Empty_PRESS
                Case 4
                    Return image_Ver_Empty_PRESS
                Case 5
                    Return image_HorRound_Empty_PRESS
                Case 6
                    Return image_VerRound_Empty_PRESS
                Case Else
                    Return image_Kocka_Empty_PRESS
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("917601202" & vbNewLine & ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same index mapping, returning the full image shown when the table belongs to the current
    ''' waiter.
    ''' </summary>
    Public Function GetStolImage_CurrentKonobar_ByIndex(ByVal inIndex As Integer) As Image
        Try
            Select Case inIndex
                Case 1
                    Return image_Kocka_Full_TrenutniKonobar
                Case 2
                    Return image_Circ_Full_TrenutniKonobar
                Case 3
                    Return image_Hor_Full_TrenutniKonobar
                Case 4
                    Return image_Ver_Full_TrenutniKonobar
                Case 5
                    Return image_HorRound_Full_TrenutniKonobar
                Case 6
                    Return image_VerRound_Full_TrenutniKonobar
                Case Else
                    Return image_Kocka_Full_TrenutniKonobar
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("917601203" & vbNewLine & ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same index mapping, returning the full image for a table held by another waiter without
    ''' access.
    ''' </summary>
    Public Function GetStolImage_DrugiKon_BezPristupa_ByIndex(ByVal inIndex As Integer) As Image
        Try
            Select Case inIndex
                Case 1
                    Return image_Kocka_Full_DrugiKon_BezPristupa
                Case 2
                    Return image_Circ_Full_DrugiKon_BezPristupa
                Case 3
                    Return image_Hor_Full_DrugiKon_BezPristupa
                Case 4
                    Return image_Ver_Full_DrugiKon_BezPristupa
                Case 5
                    Return image_HorRound_Full_DrugiKon_BezPristupa
                Case 6
                    Return image_VerRound_Full_DrugiKon_BezPristupa
                Case Else
                    Return image_Kocka_Full_DrugiKon_BezPristupa
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("917601204" & vbNewLine & ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same index mapping, returning the full image for a table held by another waiter with access.
    ''' </summary>
    Public Function GetStolImage_DrugiKon_SaPristupom_ByIndex(ByVal inIndex As Integer) As Image
        Try
            Select Case inIndex
                Case 1
                    Return image_Kocka_Full_DrugiKon_SaPristupom
                Case 2
                    Return image_Circ_Full_DrugiKon_SaPristupom
                Case 3
                    Return image_Hor_Full_DrugiKon_SaPristupom
                Case 4
                    Return image_Ver_Full_DrugiKon_SaPristupom
                Case 5
                    Return image_HorRound_Full_DrugiKon_SaPristupom
                Case 6
                    Return image_VerRound_Full_DrugiKon_SaPristupom
                Case Else
                    Return image_Kocka_Full_DrugiKon_SaPristupom
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("917601205" & vbNewLine & ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same index mapping, returning the pressed image for a full table.
    ''' </summary>
    Public Function GetStolImage_Full_PRESS_ByIndex(ByVal inIndex As Integer) As Image
        Try
            Select Case inIndex
                Case 1
                    Return image_Kocka_Full_PRESS
                Case 2
                    Return image_Circ_Full_PRESS
                Case 3
                    Return image_Hor_Full_PRESS
                Case 4
                    Return image_Ver_Full_PRESS
                Case 5
                    Return image_HorRound_Full_PRESS
                Case 6
                    Return image_VerRound_Full_PRESS
                Case Else
                    Return image_Kocka_Full_PRESS
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("917601206" & vbNewLine & ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns the configured size for a shape index, with unknown indexes giving the KOCKA size.
    ''' If the constructor failed early, this returns 0 rather than 100, because no exception
    ''' happens here.
    ''' </summary>
    Public Function GetStolDimenzija_Empty_ByIndex(ByVal inIndex As Integer) As Integer
        Try
            Select Case inIndex
                Case 1
                    Return DimenzijaStola_KOCKA
                Case 2
                    Return DimenzijaStola_KRUG
                Case 3
                    Return DimenzijaStola_HOR
                Case 4
                    Return DimenzijaStola_VER
                Case 5
                    Return DimenzijaStola_HOR_ROUND
                Case 6
                    Return DimenzijaStola_VER_ROUND
                Case Else
                    Return DimenzijaStola_KOCKA
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("917601207" & vbNewLine & ex.ToString)
            ' 100 is the fallback size used only when this method itself throws.
            Return 100
        End Try
    End Function

    ''' <summary>
    ''' Padding is one sixth of the shape's dimension, using the same index mapping as the other
    ''' lookups.
    ''' </summary>
    Public Function GetPaddingSize_ByStolIndex(ByVal inIndex As Integer) As Integer
        Try
            Select Case inIndex
                Case 1
                    ' The / operator gives a Double, and CInt rounds half to even. For example,
                    ' 100 / 6 = 16.67 gives 17, 99 / 6 = 16.5 gives 16, and 93 / 6 = 15.5 gives
                    ' 16.
                    Return CInt(DimenzijaStola_KOCKA / 6)
                Case 2
                    Return CInt(DimenzijaStola_KRUG / 6)
                Case 3
                    Return CInt(DimenzijaStola_HOR / 6)
                Case 4
                    Return CInt(DimenzijaStola_VER / 6)
                Case 5
                    Return CInt(DimenzijaStola_HOR_ROUND / 6)
                Case 6
                    Return CInt(DimenzijaStola_VER_ROUND / 6)
                Case Else
                    Return CInt(DimenzijaStola_KOCKA / 6)
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("917601208" & vbNewLine & ex.ToString)
            ' 20 is a fixed fallback returned only if this method throws.
            Return 20
        End Try
    End Function

    ''' <summary>
    ''' Picks a font size from the shape's dimension band and whether the text is shorter than 10
    ''' characters. The index mapping matches the other lookups.
    ''' </summary>
    Public Function GetFontSize_ByStolIndex(ByVal TextLength As Integer, ByVal inIndex As Integer) As Integer
        Dim SizeRes As Integer
        Try
            Dim STO_DIMENZIJA As Integer

            Select Case inIndex
                Case 1
                    STO_DIMENZIJA = DimenzijaStola_KOCKA
                Case 2
                    STO_DIMENZIJA = DimenzijaStola_KRUG
                Case 3
                    STO_DIMENZIJA = DimenzijaStola_HOR
                Case 4
                    STO_DIMENZIJA = DimenzijaStola_VER
                Case 5
                    STO_DIMENZIJA = DimenzijaStola_HOR_ROUND
                Case 6
                    STO_DIMENZIJA = DimenzijaStola_VER_ROUND
                Case Else
                    STO_DIMENZIJA = DimenzijaStola_KOCKA
            End Select


            ' The bands are below 80, 80 to 120, 121 to 150, 151 to 170, 171 to 200, and above
            ' 200. For example, a dimension of 130 with 12 characters falls in the third band and
            ' gets 8, while 5 characters give 14.
            If STO_DIMENZIJA < 80 Then
                ' Short text of up to 9 characters gets the larger size in each band, and 10 or
                ' more gets the smaller one. A dimension of 0 from a failed constructor lands in
                ' the first band, giving 9 or 7.
                If TextLength < 10 Then
                    SizeRes = 9
                Else
                    SizeRes = 7
                End If
            ElseIf STO_DIMENZIJA < 121 Then
                If TextLength < 10 Then
                    SizeRes = 11
                Else
                    SizeRes = 7
                End If
            ElseIf STO_DIMENZIJA < 151 Then
                If TextLength < 10 Then
                    SizeRes = 14
                Else
                    SizeRes = 8
                End If
            ElseIf STO_DIMENZIJA < 171 Then
                If TextLength < 10 Then
                    SizeRes = 16
                Else
                    SizeRes = 9
                End If
            ElseIf STO_DIMENZIJA < 201 Then
                If TextLength < 10 Then
                    SizeRes = 18
                Else
                    SizeRes = 10
                End If
            Else
                If TextLength < 10 Then
                    SizeRes = 20
                Else
                    SizeRes = 11
                End If
            End If

            ' SizeRes is set on every branch above, so it always holds a band size here.
            Return SizeRes
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("917601209" & vbNewLine & ex.ToString)
            ' 10 is the fallback font size used only when this method throws.
            Return 10
        End Try
    End Function

End Class
