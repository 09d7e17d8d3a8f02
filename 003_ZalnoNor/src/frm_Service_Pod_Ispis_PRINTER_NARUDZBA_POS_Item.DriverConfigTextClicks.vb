' Builds a Windows-driver printer configuration from this form's text boxes, turns a
' control-sequence notation into a raw printer string, and handles keyboard and click input for
' the form's fields. GetNewInsertedConfig_DRIVER copies the driver-specific fields (printer name,
' fonts, sizes, margin, width) and sets all raw-port, control-string and character-count fields to
' -1, 0 or empty. The KeyDown handler moves focus and opens pickers on F4. The Click handler opens
' the same pickers, or a shared numeric touch keyboard whose result it clamps per field before
' writing it back to the box. Exceptions are logged with a numeric marker and never rethrown.
Partial Public Class frm_Service_Pod_Ispis_PRINTER_NARUDZBA_POS_Item
    Inherits System.Windows.Forms.Form

#Region "Glavne Funckije Init I slicno"

    Public Function GetNewInsertedConfig_DRIVER() As cls_settings_printer_pos_racun
        ' The object is created before the Try so that both the normal path and the Catch return
        ' it; after a failure the caller gets whatever fields were set up to that point.
        Dim retConfig As New cls_settings_printer_pos_racun
        Try
            retConfig.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER

            ' Serial-port settings do not apply to the driver interface, so ID, port, speed and
            ' code page get -1, the name and description stay empty, and the delay is 0.
            retConfig.CurrentPRINTER_ID = -1
            retConfig.CurrentPRINTER_NAME = ""
            retConfig.CurrentPRINTER_OPIS = ""
            retConfig.CurrentPRINTER_PORT = -1
            retConfig.CurrentPRINTER_PORT_SPEED = -1
            retConfig.CurrentPRINTER_PrintDelay_ms = 0
            retConfig.CurrentPRINTER_KODNA_STRANICA = -1
            ' Correction is on only when the upper-cased box text equals str_D exactly; empty or
            ' any other text turns it off.
            If txt_SpecCharCorrection.Text.ToUpper = str_D Then
                retConfig.CurrentPRINTER_CORRECT_CHARS = True
            Else
                retConfig.CurrentPRINTER_CORRECT_CHARS = False
            End If
            Try
                ' An empty box means 0 blank lines. Otherwise the text is converted implicitly to
                ' a number, and text such as "abc" throws into the inner Catch, which also yields
                ' 0, so the rest of the config is still built.
                If txt_BrojPraznihLinija.Text = "" Then
                    retConfig.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0
                Else
                    retConfig.CurrentPRINTER_BR_PRAZNIH_LINIJA = txt_BrojPraznihLinija.Text
                End If
            Catch ex As Exception
                retConfig.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0
            End Try

            ' Driver values are trimmed box texts. The size boxes are converted implicitly, so a
            ' non-numeric size throws to the outer Catch and the returned object keeps defaults
            ' for every later field.
            retConfig.WinCurrentPRINTER_Name = txt_naziv_printera.Text.Trim
            retConfig.WinCurrentPRINTER_FontNormal_NAME = txt_font_normal.Text.Trim
            retConfig.WinCurrentPRINTER_FontNormal_Size = txt_size_font_normal.Text.Trim
            retConfig.WinCurrentPRINTER_FontBold1_NAME = txt_font_bold_1.Text.Trim
            retConfig.WinCurrentPRINTER_FontBold1_Size = txt_size_font_bold_1.Text.Trim
            retConfig.WinCurrentPRINTER_FontBold2_NAME = txt_font_bold_2.Text.Trim
            retConfig.WinCurrentPRINTER_FontBold2_Size = txt_size_font_bold_2.Text.Trim

            ' Custom dimensions are used only when both margin and width are filled; for example,
            ' margin "5" with width "" gives Use_Custom False with both values 0. Both sides are
            ' always evaluated because `And` does not short-circuit.
            If txt_lijeva_margina.Text.Trim <> "" And txt_sirina_trake.Text.Trim <> "" Then
                retConfig.WinCurrentPRINTER_Dimensions_Use_Custom = True
                retConfig.WinCurrentPRINTER_Dimensions_LEFT_MARGIN = txt_lijeva_margina.Text.Trim
                retConfig.WinCurrentPRINTER_Dimensions_WIDTH = txt_sirina_trake.Text.Trim

            Else

                retConfig.WinCurrentPRINTER_Dimensions_Use_Custom = False
                retConfig.WinCurrentPRINTER_Dimensions_LEFT_MARGIN = 0
                retConfig.WinCurrentPRINTER_Dimensions_WIDTH = 0

            End If
            'DEFINIRANJE CONTROL-a
            retConfig.PrintSettingsObj.CONTROL_TextNormal = ""
            ' Control sequences and their source texts are all cleared for the driver interface,
            ' so no raw escape strings are stored with this config.
            retConfig.PrintSettingsObj.CONTROL_TextBold_1 = ""
            retConfig.PrintSettingsObj.CONTROL_TextBold_2 = ""
            retConfig.PrintSettingsObj.CONTROL_Ladica = ""
            retConfig.PrintSettingsObj.CONTROL_Rezac = ""

            retConfig.PrintSettingsObj.CONTROL_SOURCE_TextNormal = ""
            retConfig.PrintSettingsObj.CONTROL_SOURCE_TextBold_1 = ""
            retConfig.PrintSettingsObj.CONTROL_SOURCE_TextBold_2 = ""
            retConfig.PrintSettingsObj.CONTROL_SOURCE_Ladica = ""
            retConfig.PrintSettingsObj.CONTROL_SOURCE_Rezac = ""


            ' Every character-count field, for the normal, four-column and both bold layouts, gets
            ' the -1 sentinel.
            retConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER = -1
            retConfig.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING = -1
            retConfig.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING = -1

            retConfig.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING = -1
            retConfig.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING = -1
            retConfig.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING = -1


            retConfig.PrintSettingsObj.var_ChNr4_NORMAL_COL1_STRING = -1
            retConfig.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING = -1
            retConfig.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING = -1
            retConfig.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING = -1

            retConfig.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL1_STRING = -1
            retConfig.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING = -1
            retConfig.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING = -1
            retConfig.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING = -1

            retConfig.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER = -1
            retConfig.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING = -1
            retConfig.PrintSettingsObj.var_ChNr_BOLD_1_RIGHT_STRING = -1

            retConfig.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER = -1
            retConfig.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING = -1
            retConfig.PrintSettingsObj.var_ChNr_BOLD_2_RIGHT_STRING = -1

            Return retConfig

        Catch ex As Exception
            ' The marker number and the exception text go to the error file, and the partly filled
            ' config is still returned rather than Nothing.
            mod_log_ErrorFileWrite("81342342" & vbNewLine & ex.ToString)
            Return retConfig
        End Try

    End Function


    ''' <summary>
    ''' Converts text like "chr(27)+@" into raw characters. The input is split on "+", and each part
    ''' is lower-cased and trimmed. A part starting with "chr(" becomes the character of its number;
    ''' any other part is appended as literal text.
    ''' </summary>
    Public Function GetControlStringForPrinter(ByVal inString As String) As String
        Try
            Dim retString As String = ""
            ' An empty input returns "" at once, without splitting.
            If inString = "" Then Return ""
            Dim IshPartsArray() As String
            Dim br_zareza As Integer

            IshPartsArray = inString.Split("+"c)
            br_zareza = IshPartsArray.Length
            For i As Integer = 0 To br_zareza - 1
                ' Literal parts are lower-cased here as well, so "A" in the input is emitted as
                ' "a".
                IshPartsArray(i) = IshPartsArray(i).ToLower.Trim
            Next
            For i As Integer = 0 To br_zareza - 1
                If IshPartsArray(i).StartsWith("chr(") = True Then
                    ' The four characters "chr(" are removed first and then the last character.
                    ' For "chr(27)" this leaves "27", which becomes Chr(27). A non-numeric inside
                    ' such as "chr(x)" throws.
                    IshPartsArray(i) = IshPartsArray(i).Remove(0, 4)
                    IshPartsArray(i) = IshPartsArray(i).Remove(IshPartsArray(i).Length - 1, 1)
                    retString = retString & Chr(CInt(IshPartsArray(i)))
                Else
                    retString = retString & IshPartsArray(i)
                End If
            Next

            Return retString

        Catch ex As Exception
            ' Any conversion failure discards the whole result and returns "", not a partial
            ' string.
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Handles keys for every listed box, including txt_SpecCharCorrection, which the Click handler
    ''' does not list. Enter and Down move forward in tab order and Up moves backward, wrapping at
    ''' the ends. F4 opens the picker for boxes that have one; other boxes ignore F4.
    ''' </summary>
    Private Sub txt_All_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_kodna_stranica.KeyDown, txt_kasnjenje_tiska.KeyDown, txt_sucelje.KeyDown, txt_tip.KeyDown, txt_port_speed.KeyDown, txt_naziv_printera.KeyDown, txt_mjesto_izdavanja_name.KeyDown, txt_port_nr.KeyDown, txt_SpecCharCorrection.KeyDown, txt_BrojPraznihLinija.KeyDown, txt_lijeva_margina.KeyDown, txt_sirina_trake.KeyDown, txt_font_normal.KeyDown, txt_size_font_normal.KeyDown, txt_font_bold_1.KeyDown, txt_size_font_bold_1.KeyDown, txt_font_bold_2.KeyDown, txt_size_font_bold_2.KeyDown
        Try

            Dim my_Box As TextBox = sender
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            ElseIf e.KeyCode = Keys.F4 Then
                Select Case my_Box.Name
                    Case "txt_sucelje"
                        StartOption_INTERFACE_TYPE()
                    Case "txt_port_speed"
                        StartOption_COM_SPEED()

                    Case "txt_tip"
                        StartOption_PRINTER_TYPE()
                    Case "txt_mjesto_izdavanja_name"
                        StartOption_MJESTO_IZDAVANJA()

                    Case "txt_naziv_printera"
                        StartOption_WINDOWS_PRINTERS()
                    Case "txt_font_normal"
                        StartOption_SELECT_FONT(txt_font_normal)
                    Case "txt_font_bold_1"
                        StartOption_SELECT_FONT(txt_font_bold_1)
                    Case "txt_font_bold_2"
                        StartOption_SELECT_FONT(txt_font_bold_2)
                End Select
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("8190917" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Click opens a picker or the numeric touch keyboard. Each numeric case reads the current text
    ''' as the starting value and clamps the confirmed result to a field-specific range.
    ''' </summary>
    Private Sub txt_ALL_Click(sender As Object, e As EventArgs) Handles txt_kodna_stranica.Click, txt_kasnjenje_tiska.Click, txt_sucelje.Click, txt_tip.Click, txt_port_speed.Click, txt_naziv_printera.Click, txt_mjesto_izdavanja_name.Click, txt_port_nr.Click, txt_BrojPraznihLinija.Click, txt_lijeva_margina.Click, txt_sirina_trake.Click, txt_font_normal.Click, txt_size_font_normal.Click, txt_font_bold_1.Click, txt_size_font_bold_1.Click, txt_font_bold_2.Click, txt_size_font_bold_2.Click
        Try
            ' When the program type is PC, clicks do nothing, and values are typed directly, with
            ' F4 for pickers.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Exit Sub

            Dim my_Box As TextBox = sender
            Select Case my_Box.Name
                Case "txt_sucelje"
                    StartOption_INTERFACE_TYPE()

                Case "txt_port_nr"
                    ' The starting value defaults to -1. It stays -1 when the box is empty or its
                    ' text does not convert, because the inner Catch is empty.
                    Dim temp_Broj As Integer = -1
                    Try
                        If my_Box.Text <> "" Then
                            temp_Broj = my_Box.Text
                        End If
                    Catch ex As Exception

                    End Try
                    memFrm_Touch_Keyboard_NUMBER.SetData(temp_Broj, str_Podes_Tiskaci_Keyboard_COM_NR, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    ' The box changes only when the dialog closes with OK; cancelling leaves the
                    ' old text.
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim temp_BR As Integer = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        ' A returned -1 clears the box. Port numbers outside 1..20 are reset to 1
                        ' rather than clamped, so 25 becomes 1.
                        If temp_BR = -1 Then
                            my_Box.Text = ""
                        Else
                            If temp_BR < 1 Or temp_BR > 20 Then
                                temp_BR = 1
                            End If
                            my_Box.Text = temp_BR
                        End If
                    End If

                Case "txt_port_speed"
                    StartOption_COM_SPEED()


                Case "txt_tip"
                    StartOption_PRINTER_TYPE()

                Case "txt_kasnjenje_tiska"

                    Dim temp_Broj As Integer = -1
                    Try
                        If my_Box.Text <> "" Then
                            temp_Broj = my_Box.Text
                        End If
                    Catch ex As Exception

                    End Try
                    memFrm_Touch_Keyboard_NUMBER.SetData(temp_Broj, str_Podes_Tiskaci_Nar_Keyboard_TISAK_KASNJENJE, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim temp_BR As Integer = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If temp_BR = -1 Then
                            my_Box.Text = ""
                        Else
                            ' A print delay outside 0..1000 is reset to 0, so 1500 becomes 0.
                            If temp_BR < 0 Or temp_BR > 1000 Then
                                temp_BR = 0

                            End If
                            my_Box.Text = temp_BR
                        End If
                    End If
                Case "txt_kodna_stranica"

                    Dim temp_Broj As Integer = -1
                    Try
                        If my_Box.Text <> "" Then
                            temp_Broj = my_Box.Text
                        End If
                    Catch ex As Exception

                    End Try
                    memFrm_Touch_Keyboard_NUMBER.SetData(temp_Broj, str_Podes_Tiskaci_Nar_Keyboard_KODNA_STRANICA, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        ' The code page is written back as returned, with no range check; only -1
                        ' clears the box.
                        Dim temp_BR As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If temp_BR = -1 Then
                            my_Box.Text = ""
                        Else
                            my_Box.Text = temp_BR
                        End If

                    End If

                Case "txt_mjesto_izdavanja_name"
                    StartOption_MJESTO_IZDAVANJA()

                Case "txt_BrojPraznihLinija"


                    Dim temp_Broj As Integer = -1
                    Try
                        If my_Box.Text <> "" Then
                            temp_Broj = my_Box.Text
                        End If
                    Catch ex As Exception

                    End Try
                    memFrm_Touch_Keyboard_NUMBER.SetData(temp_Broj, str_Podes_Tiskaci_Keyboard_BR_PRAZNIH_LINIJA, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim temp_BR As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If temp_BR = -1 Then
                            my_Box.Text = ""
                        Else
                            ' Blank lines are clamped to the nearest bound of 0..15, so 20 becomes
                            ' 15 and -3 becomes 0. This matches the range
                            ' GetNewInsertedConfig_DRIVER later reads.
                            If temp_BR < 0 Then
                                my_Box.Text = 0
                            ElseIf temp_BR > 15 Then
                                my_Box.Text = 15
                            Else
                                my_Box.Text = temp_BR
                            End If
                        End If

                    End If


                Case "txt_naziv_printera"
                    StartOption_WINDOWS_PRINTERS()
                Case "txt_font_normal"
                    StartOption_SELECT_FONT(txt_font_normal)
                Case "txt_size_font_normal"


                    Dim temp_Broj As Integer = -1
                    Try
                        If my_Box.Text <> "" Then
                            temp_Broj = my_Box.Text
                        End If
                    Catch ex As Exception

                    End Try
                    memFrm_Touch_Keyboard_NUMBER.SetData(temp_Broj, str_Podes_Tiskaci_Keyboard_FONT_NORMAL, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim temp_BR As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If temp_BR = -1 Then
                            ' For the normal font size, -1 gives the default "6" instead of an
                            ' empty box. Other values are clamped to 6..14, so 3 becomes 6 and 18
                            ' becomes 14.
                            my_Box.Text = "6"
                        Else
                            If temp_BR < 6 Then
                                my_Box.Text = 6
                            ElseIf temp_BR > 14 Then
                                my_Box.Text = 14
                            Else
                                my_Box.Text = temp_BR
                            End If
                        End If

                    End If
                Case "txt_font_bold_1"
                    StartOption_SELECT_FONT(txt_font_bold_1)
                Case "txt_size_font_bold_1"


                    Dim temp_Broj As Integer = -1
                    Try
                        If my_Box.Text <> "" Then
                            temp_Broj = my_Box.Text
                        End If
                    Catch ex As Exception

                    End Try
                    memFrm_Touch_Keyboard_NUMBER.SetData(temp_Broj, str_Podes_Tiskaci_Keyboard_FONT_BOLD_1, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim temp_BR As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If temp_BR = -1 Then
                            ' For bold 1, -1 gives "10". Values below 6 are replaced by 10, not 6,
                            ' and values above 20 become 20, so 4 becomes 10.
                            my_Box.Text = "10"
                        Else
                            If temp_BR < 6 Then
                                my_Box.Text = 10
                            ElseIf temp_BR > 20 Then
                                my_Box.Text = 20
                            Else
                                my_Box.Text = temp_BR
                            End If
                        End If

                    End If
                Case "txt_font_bold_2"
                    StartOption_SELECT_FONT(txt_font_bold_2)
                Case "txt_size_font_bold_2"


                    Dim temp_Broj As Integer = -1
                    Try
                        If my_Box.Text <> "" Then
                            temp_Broj = my_Box.Text
                        End If
                    Catch ex As Exception

                    End Try
                    memFrm_Touch_Keyboard_NUMBER.SetData(temp_Broj, str_Podes_Tiskaci_Keyboard_FONT_BOLD_2, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim temp_BR As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If temp_BR = -1 Then
                            ' Bold 2 uses the same rules as bold 1: -1 or anything below 6 gives
                            ' 10, and the cap is 20.
                            my_Box.Text = "10"
                        Else
                            If temp_BR < 6 Then
                                my_Box.Text = 10
                            ElseIf temp_BR > 20 Then
                                my_Box.Text = 20
                            Else
                                my_Box.Text = temp_BR
                            End If
                        End If

                    End If
                Case "txt_lijeva_margina"
                    Dim temp_Broj As Integer = -1
                    Try
                        If my_Box.Text <> "" Then
                            temp_Broj = my_Box.Text
                        End If
                    Catch ex As Exception

                    End Try
                    ' The left margin is the only field opened with True as the third SetData
                    ' argument. Emptiness is judged from the dialog's text_keyboard text rather
                    ' than a -1 result, and the value is written with no clamping.
                    memFrm_Touch_Keyboard_NUMBER.SetData(temp_Broj, str_Podes_Tiskaci_Keyboard_LIJEVA_MARGINA, True)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        ' A blank keyboard text clears the box, and then
                        ' GetNewInsertedConfig_DRIVER turns custom dimensions off.
                        If memFrm_Touch_Keyboard_NUMBER.text_keyboard.Text.Trim = "" Then
                            my_Box.Text = ""
                        Else

                            my_Box.Text = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        End If
                    End If

                Case "txt_sirina_trake"
                    Dim temp_Broj As Integer = -1
                    Try
                        If my_Box.Text <> "" Then
                            temp_Broj = my_Box.Text
                        End If
                    Catch ex As Exception

                    End Try
                    memFrm_Touch_Keyboard_NUMBER.SetData(temp_Broj, str_Podes_Tiskaci_Keyboard_SIRINA_TRAKE, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then

                        Dim temp_BR As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        ' The strip width is clamped to 0..10000; -1 clears the box, which also
                        ' disables custom dimensions when the config is built.
                        If temp_BR = -1 Then
                            my_Box.Text = ""
                        Else
                            If temp_BR < 0 Then
                                my_Box.Text = 0
                            ElseIf temp_BR > 10000 Then
                                my_Box.Text = 10000
                            Else
                                my_Box.Text = temp_BR
                            End If
                        End If

                    End If

            End Select

        Catch ex As Exception
            ' Failures in any case, such as a sender that is not a TextBox, are logged with this
            ' marker and do not reach the user.
            mod_log_ErrorFileWrite("8190918" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

End Class
