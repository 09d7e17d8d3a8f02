' Moves keyboard focus around a grid of administrator buttons and sends each button click to the
' option it starts. Each button carries its row number, "1" to "10", in AccessibleDescription, and
' the exit button carries "btn_exit". Main_KEY_DOWN uses that number to pick a target: Left and
' Right keep the row and move to the neighbouring group box in a fixed ring, while Up and Down
' stay in the same box and wrap between 1 and 10. GetObject_FromContainer finds the target button
' inside a group box by that number. UltraButton_Click checks the please-wait flag and the locked
' marker first, then picks the option by button Name. Errors are logged under numeric codes and
' never reach the caller.
Imports Infragistics.Win.Misc
Imports BluePOS.mod_CONSTANTS
Imports BluePOS.mod_PUBLIC_VARIABLES
Imports BluePOS.mod_PLEASE_WAIT

Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' ParentGroupBox must be the box holding inObj; if it is Nothing, reading its Name throws, and
    ''' the Catch below logs the error.
    ''' </summary>
    Private Sub Main_KEY_DOWN(ByVal inObj As Object, ByVal ParentGroupBox As UltraGroupBox, ByVal InKey As Keys)

        Try
            ' Holds the row number of the current button, or "btn_exit" for the exit button.
            Dim CurrentButton_AccessibleDescription As String

            If TypeOf inObj Is UltraButton Then
                Dim CurrentButton As UltraButton = DirectCast(inObj, UltraButton)
                CurrentButton_AccessibleDescription = CurrentButton.AccessibleDescription
            ElseIf TypeOf inObj Is UltraDropDownButton Then
                Dim CurrentButton As UltraDropDownButton = DirectCast(inObj, UltraDropDownButton)
                CurrentButton_AccessibleDescription = CurrentButton.AccessibleDescription
            Else
                ' Any other control counts as row "1", so Up goes to row 10, Down to row 2, and
                ' Left or Right to row 1 of the neighbouring box.
                CurrentButton_AccessibleDescription = "1"
            End If


            ' The exit button is outside the numbered grid: Up goes to btn_manag_otvoreni_racuni,
            ' Down goes to udd_ser_podesavanje, and Left and Right do nothing. The early exit
            ' matters, because the Up and Down branches below would call CInt on "btn_exit" and
            ' throw.
            If CurrentButton_AccessibleDescription = "btn_exit" Then
                Select Case InKey
                    Case Keys.Up
                        btn_manag_otvoreni_racuni.Select()
                        btn_manag_otvoreni_racuni.Focus()
                    Case Keys.Down
                        udd_ser_podesavanje.Select()
                        udd_ser_podesavanje.Focus()
                    Case Keys.Left
                    Case Keys.Right
                End Select
                Exit Sub
            End If

            ' In the service box, Up from row 1 and Down from row 10 go to the exit button instead
            ' of wrapping, so exit can be reached from both ends of that column. All other keys
            ' fall through to the normal moves.
            If ParentGroupBox.Name = "GroupBox_Servis" Then
                If CurrentButton_AccessibleDescription = "1" Then 'Prvi button u servisu
                    If InKey = Keys.Up Then
                        btn_exit.Select()
                        btn_exit.Focus()
                        Exit Sub
                    End If
                ElseIf CurrentButton_AccessibleDescription = "10" Then 'Zadnji button u servisu
                    If InKey = Keys.Down Then
                        btn_exit.Select()
                        btn_exit.Focus()
                        Exit Sub
                    End If
                End If
            End If


            ' Stays Nothing when the key is not an arrow or when no button matches, and then focus
            ' does not move.
            Dim ctrlRES As Object = Nothing

            ' Right goes round the ring OsnovniPodaci, Izvjestaji, Pregledi, Skladiste,
            ' Management, Servis and back to OsnovniPodaci, and Left goes the other way. The row
            ' is kept, so if the next box has no button with that number, focus stays where it is.
            Select Case InKey
                Case Keys.Right
                    Select Case ParentGroupBox.Name
                        Case "GroupBox_OsnovniPodaci"
                            ctrlRES = GetObject_FromContainer(GroupBox_Izvjestaji, CurrentButton_AccessibleDescription)
                        Case "GroupBox_Izvjestaji"
                            ctrlRES = GetObject_FromContainer(GroupBox_Pregledi, CurrentButton_AccessibleDescription)
                        Case "GroupBox_Pregledi"
                            ctrlRES = GetObject_FromContainer(GroupBox_Skladiste, CurrentButton_AccessibleDescription)
                        Case "GroupBox_Skladiste"
                            ctrlRES = GetObject_FromContainer(GroupBox_Management, CurrentButton_AccessibleDescription)
                        Case "GroupBox_Management"
                            ctrlRES = GetObject_FromContainer(GroupBox_Servis, CurrentButton_AccessibleDescription)
                        Case "GroupBox_Servis"
                            ctrlRES = GetObject_FromContainer(GroupBox_OsnovniPodaci, CurrentButton_AccessibleDescription)
                    End Select
                Case Keys.Left
                    Select Case ParentGroupBox.Name
                        Case "GroupBox_OsnovniPodaci"
                            ctrlRES = GetObject_FromContainer(GroupBox_Servis, CurrentButton_AccessibleDescription)
                        Case "GroupBox_Izvjestaji"
                            ctrlRES = GetObject_FromContainer(GroupBox_OsnovniPodaci, CurrentButton_AccessibleDescription)
                        Case "GroupBox_Pregledi"
                            ctrlRES = GetObject_FromContainer(GroupBox_Izvjestaji, CurrentButton_AccessibleDescription)
                        Case "GroupBox_Skladiste"
                            ctrlRES = GetObject_FromContainer(GroupBox_Pregledi, CurrentButton_AccessibleDescription)
                        Case "GroupBox_Management"
                            ctrlRES = GetObject_FromContainer(GroupBox_Skladiste, CurrentButton_AccessibleDescription)
                        Case "GroupBox_Servis"
                            ctrlRES = GetObject_FromContainer(GroupBox_Management, CurrentButton_AccessibleDescription)
                    End Select
                Case Keys.Up
                    ' CInt throws on a description that is not a number, and the Catch logs it.
                    ' Example: row 1 gives 0, which wraps to 10. The wrap happens even if the box
                    ' has fewer than ten buttons, and then the lookup returns Nothing.
                    Dim num As Integer = CInt(CurrentButton_AccessibleDescription)
                    Dim nextNum As Integer = num - 1
                    If nextNum < 1 Then
                        nextNum = 10
                    End If
                    ctrlRES = GetObject_FromContainer(ParentGroupBox, nextNum.ToString)
                Case Keys.Down
                    ' Example: row 10 gives 11, which wraps to 1.
                    Dim num As Integer = CInt(CurrentButton_AccessibleDescription)
                    Dim nextNum As Integer = num + 1
                    If nextNum > 10 Then
                        nextNum = 1
                    End If
                    ctrlRES = GetObject_FromContainer(ParentGroupBox, nextNum.ToString)
            End Select


            ' For either button type the code calls Select and then Focus.
            If ctrlRES IsNot Nothing Then
                If TypeOf ctrlRES Is UltraButton Then
                    Dim btn As UltraButton = DirectCast(ctrlRES, UltraButton)
                    btn.Select()
                    btn.Focus()
                ElseIf TypeOf ctrlRES Is UltraDropDownButton Then
                    Dim ddBtn As UltraDropDownButton = DirectCast(ctrlRES, UltraDropDownButton)
                    ddBtn.Select()
                    ddBtn.Focus()
                End If
            End If


        Catch ex As Exception
            ' Code 94111 marks errors raised during key navigation.
            mod_log_ErrorFileWrite("94111" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Goes through the box's Controls collection in order and returns the first UltraButton or
    ''' UltraDropDownButton whose AccessibleDescription matches. Controls placed inside nested
    ''' containers are not searched. Returns Nothing when nothing matches, and also on any error,
    ''' which is logged under 94112.
    ''' </summary>
    Private Function GetObject_FromContainer(ByVal in_GroupBox As UltraGroupBox, ByVal in_AccessibleDescription As String) As Object
        Try

            For Each B As Control In in_GroupBox.Controls
                If TypeOf B Is UltraButton Then
                    Dim lc_Button As UltraButton = DirectCast(B, UltraButton)
                    If lc_Button.AccessibleDescription = in_AccessibleDescription Then
                        Return lc_Button
                    End If
                ElseIf TypeOf B Is UltraDropDownButton Then
                    Dim lc_DDButton As UltraDropDownButton = DirectCast(B, UltraDropDownButton)
                    If lc_DDButton.AccessibleDescription = in_AccessibleDescription Then
                        Return lc_DDButton
                    End If
                End If
            Next
            Return Nothing

        Catch ex As Exception
            mod_log_ErrorFileWrite("94112" & vbNewLine & ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' One Click handler shared by the administrator buttons listed here; the option is chosen by
    ''' Name below.
    ''' </summary>
    Private Sub UltraButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ser_dnevni_polog.Click,
        btn_preg_svi_racuni.Click,
        btn_preg_stornirani_racuni.Click,
        btn_preg_dnevna_lista.Click,
        btn_preg_racuni_za_tvrtke.Click,
        btn_preg_racuni_za_pojed_tvrtke.Click,
        btn_preg_racuni_za_nacin_placanja.Click,
        btn_preg_racuni_za_kred_kartice.Click,
        btn_preg_posebna_lista.Click,
        btn_manag_otvoreni_racuni.Click,
        btn_manag_nabavni_nalog.Click,
        btn_manag_ponude.Click,
        btn_osn_stolovi.Click,
        btn_osn_nacini_placanja.Click,
        btn_osn_konobari.Click,
        btn_exit.Click,
        btn_ser_administrators.Click,
        btn_ser_poslovna_godina.Click,
        btn_izvj_UdioSirovinaUNormativima.Click,
        btn_izvj_knjiga_normativa.Click,
        btn_sklad_uvoz_primki.Click,
        btn_sklad_Eksterne_Primke.Click

        Try
            ' While a please-wait operation is running, clicks are ignored, so a second option
            ' cannot start on top of the first.
            If var_IsPleaseWaitActive Then Exit Sub

            ' A sender that is not an UltraButton makes DirectCast throw, and the Catch below
            ' handles it.
            Dim CurrentButton As UltraButton = DirectCast(sender, UltraButton)

            ' A button whose AccessibleName is set counts as locked: it shows the "not accessible"
            ' message and returns without starting anything. Refresh and DoEvents redraw the
            ' control after the dialog closes.
            If CurrentButton.AccessibleName IsNot Nothing Then
                Dim fMessageBox As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.str_UC_Admin_MsgBox_OPTION_NOT_ACCESSIBLE, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                fMessageBox.ShowDialog()
                Me.Refresh()
                Application.DoEvents()
                Exit Sub
            End If

            ' The exact Name string picks the StartOption routine; a name with no matching case
            ' starts nothing and only refreshes.
            Select Case CurrentButton.Name
                Case "btn_exit"
                    StartOption_EXIT()
                Case "btn_osn_konobari"
                    StartOption_OSN_PODACI_KONOBARI()
                Case "btn_osn_stolovi"
                    StartOption_OSN_PODACI_STOLOVI()
                Case "btn_osn_terase"
                    StartOption_OSN_PODACI_TERASE()
                Case "btn_osn_nacini_placanja"
                    StartOption_OSN_PODACI_NACINI_PLACANJA()
                Case "btn_osn_mjesta_izdavanja"
                    StartOption_OSN_PODACI_MJESTA_IZDAVANJA()
                Case "btn_osn_mjesta_otpreme"
                    StartOption_OSN_PODACI_MJESTA_OTPREME()
                Case "btn_izvj_UdioSirovinaUNormativima"
                    StartOption_IZVJESCE_ARTIKLI_ODREDENE_SIROVINE()
                Case "btn_preg_svi_racuni"
                    StartOption_PREGLEDI_SVI_RACUNI()
                Case "btn_preg_dnevna_lista"
                    StartOption_PREGLEDI_SVI_RACUNI_ZA_DAN()
                Case "btn_preg_posebna_lista"
                    StartOption_PREGLEDI_POSEBNI_RACUNI()
                Case "btn_preg_racuni_za_tvrtke"
                    StartOption_PREGLEDI_RACUNI_ZA_TVRTKE()
                Case "btn_preg_racuni_za_kred_kartice"
                    StartOption_PREGLEDI_RACUNI_ZA_KRED_KARTICE()
                Case "btn_preg_racuni_za_nacin_placanja"
                    StartOption_PREGLEDI_RACUNI_PO_NACINU_PLACANJA()
                Case "btn_preg_racuni_za_pojed_tvrtke"
                    StartOption_PREGLEDI_RACUNI_PO_POJEDINIM_TVRTKAMA()
                Case "btn_preg_stornirani_racuni"
                    StartOption_PREGLEDI_STORNIRANI_RACUNI()
                Case "btn_izvj_knjiga_normativa"
                    StartOption_IZVJESCE_KNJIGA_NORMATIVA()
                Case "btn_sklad_uvoz_primki"
                    StartOption_SKLADISTE_UVOZ_PRIMKI()
                Case "btn_sklad_kalkulacija_artikala"
                    StartOption_SKLADISTE_KALKULACIJA_ARTIKALA()
                Case "btn_sklad_Eksterne_Primke"
                    StartOption_SKLADISTE_EKSTERNE_PRIMKE()
                Case "btn_manag_otvoreni_racuni"
                    StartOption_MANAGEMENT_OTVORENI_STOLOVI()
                Case "btn_manag_ponude"
                    StartOption_MANAGEMENT_PONUDE()
                Case "btn_manag_nabavni_nalog"
                    StartOption_MANAGEMENT_NABAVNI_NALOZI()
                Case "btn_ser_dnevni_polog"
                    StartOption_SERVIS_DNEVNI_POLOG()
                Case "btn_ser_poslovna_godina"
                    StartOption_SERVIS_DBASE_POSLOVNA_GODINA()
                Case "btn_ser_administrators"
                    StartOption_SERVIS_ADMINISTRATORI()
            End Select

            Me.Refresh()

        Catch ex As Exception
            ' When an option fails, the view goes back to normal before the error dialog opens.
            ' The dialog shows a message built from the exception by
            ' mod_public_Get_DBase_ErrorMessage, and the full exception is logged under 90123.
            SetView_NORMAL()
            Me.Refresh()
            Application.DoEvents()
            Dim ErrorMessage As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim fMessageBox_frx As New frm_Pub_MESSAGEBOX(ErrorMessage, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            fMessageBox_frx.ShowDialog()
            fMessageBox_frx.Dispose()

            mod_log_ErrorFileWrite("90123" & vbNewLine & ex.ToString)
            ' Clearing the flag here matters: if the failing option had set it, every later click
            ' would stop at the please-wait check above.
            var_IsPleaseWaitActive = False
        End Try
    End Sub


End Class
