' Routes form key presses and clock ticks to whichever user control is on screen, rebuilds
' database, customer display and screen state in ReloadAll_ExitFromAdmin, and runs timers for
' automatic polog entries, dugovanje warnings and the shutdown after a download. The licence's
' program type (PC or TOUCH) decides whether UC_Konobar or UC_Konobar_TOUCH receives each call.
' Each handler catches its own exceptions, so a failing control does not propagate out of the
' event. Most handlers log the exception text under a fixed numeric tag.
Imports Infragistics.Win.UltraWinToolbars


Partial Public Class frm_MAIN
    Inherits System.Windows.Forms.Form


#Region "KEY_EVENTS"

    ''' <summary>
    ''' On PC the controls are tested in the order Konobar, Login, Stol, so only the first visible
    ''' one gets the key. On TOUCH only UC_Konobar_TOUCH is served, and any other program type drops
    ''' the key.
    ''' </summary>
    Private Sub frm_PUBLIC_M_A_I_N_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                If Me.UC_Konobar.Visible = True Then
                    UC_Konobar.UC_KeyDown(sender, e)
                ElseIf Me.UC_Login.Visible = True Then
                    UC_Login.UC_KeyDown(sender, e)
                ElseIf Me.UC_Stol.Visible = True Then
                    UC_Stol.UC_KeyDown(sender, e)
                End If
            ElseIf varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.TOUCH Then
                If Me.UC_Konobar_TOUCH.Visible = True Then
                    UC_Konobar_TOUCH.UC_KeyDown(sender, e)
                End If
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("10304004" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


#Region "Load_Dbase_MAIN"

    ''' <summary>
    ''' Swaps in the supplied database settings and a new database object, then reloads the working
    ''' tables, article data, customer display, discount labels, table layout, the waiter screen for
    ''' the current program type and the login background, in that sequence.
    ''' </summary>
    Public Sub ReloadAll_ExitFromAdmin(ByVal CurrenYearDBsettings As cls_settings_dbase)
        Try

            var_Config_DBASE = CurrenYearDBsettings
            ' The database object is rebuilt from the new settings before any reload step below
            ' runs.
            var_DatabaseObject = New cls_db_DATABASE(var_Config_DBASE)


            modKonobar_INIT_ALL_WORKING_TABLES()
            memFrm_Artikli.SetData(var_DTable_ARTIKLI)
            memfrm_frmMain.StartAction_BrojNefiskaliziranihRacuna()

            ' The labels on both waiter controls are made visible whatever the program type.
            UC_Konobar_TOUCH.lbl_pred_racun.Visible = True
            UC_Konobar.lbl_pred_racun_broj_stat.Visible = True
            UC_Konobar.lbl_pred_racun_iznos_stat.Visible = True
            UC_Konobar.lbl_pred_racun_broj.Visible = True
            UC_Konobar.lbl_pred_racun_iznos.Visible = True

            ' The current display object is cleared and its port closed even when the display is
            ' no longer used. In that case it stays as the closed object, and no new one is
            ' created.
            DisplayKupacObj.DISPLAY_CLEARALL()

            DisplayKupacObj.ClosePort()
            If varConfig_DISPLAY_KUPAC.Display_IsUsed Then
                DisplayKupacObj = New cls_ser_DISPLAY_KUPAC(varConfig_DISPLAY_KUPAC)

                Dim OpenPortError As String
                If varConfig_DISPLAY_KUPAC.Display_IsUsed Then
                    OpenPortError = DisplayKupacObj.OpenPort()

                    ' OpenPort returns an empty string on success. Any other text is shown inside
                    ' parentheses after the startup error message, and the reload continues.
                    If OpenPortError <> "" Then
                        Dim msgDisplay As New frm_Pub_MESSAGEBOX(msgbox_startup_OpneDisplayPortError & " (" & OpenPortError & ").", Enum_MessageBox.MSG_ERROR)
                        msgDisplay.ShowDialog()
                    End If
                End If
            End If

            'END PORT SETTINGS

            UpdateDisplay_POPUST()


            ' Table data is reloaded into UC_Stol and its static strings are reapplied.
            UC_Stol.INIT_Terase_Stolovi(var_TeraseStoloviObj)
            UC_Stol.SetAllStaticStrings()


            'if program type is not touch
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UC_Konobar.INIT_BaseOnUserSettings()
            ElseIf varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.TOUCH Then
                ' Touch articles are loaded before the user settings are applied to the touch
                ' control.
                UC_Konobar_TOUCH.Load_Touch_ARTIKLI()
                UC_Konobar_TOUCH.INIT_BaseOnUserSettings()
            End If


            ' When enabled, a random background image is chosen on every reload and the login
            ' panels turn semi-transparent. Otherwise the image is removed and the panels are
            ' fully transparent.
            If (varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_POZADINSKA_SLIKA) Then
                Dim ImagePosadinska As Image = mod_public_Get_Random_Login_BackImage()
                UC_Login.ultra_panel_back.Appearance.ImageBackground = ImagePosadinska
                UC_Login.Display_GUI_PANELS_SEMI_TRANSPARENT()
            Else
                UC_Login.ultra_panel_back.Appearance.ImageBackground = Nothing
                UC_Login.Display_GUI_PANELS_TRANSPARENT()
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("74532456" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Writes one shared text to the discount label on the login control and on both waiter
    ''' controls, whatever the program type. When discounts are switched off, the labels are emptied
    ''' and hidden.
    ''' </summary>
    Public Sub UpdateDisplay_POPUST()


        Try
            If varConfig_DISCOUNT.EnumPopustType = Enum_SISTEMSKI_POPUST_TYPE.ISKLJUCENO Then
                UC_Konobar.lbl_popust.Text = ""
                UC_Login.lbl_popust.Text = ""
                UC_Konobar_TOUCH.lbl_popust.Text = ""

                UC_Konobar.lbl_popust.Visible = False
                UC_Login.lbl_popust.Visible = False
                UC_Konobar_TOUCH.lbl_popust.Visible = False

            Else
                Dim strDisplayPopustNaliveInfo As String = ""

                ' A type not listed here leaves the text empty, but the labels below are still
                ' made visible.
                Select Case varConfig_DISCOUNT.EnumPopustType

                    Case Enum_SISTEMSKI_POPUST_TYPE.POPUST_NA_CIJELI_RACUN
                        ' The percentage uses the current culture's separators. For example,
                        ' 1234.5 formats as "1,234.50" and 12.5 as "12.50", giving "label
                        ' (12.50%)".
                        strDisplayPopustNaliveInfo = str_UC_Konobar_LblStat_Popust_EntireBill & " (" & varConfig_DISCOUNT.PopustPostotak.ToString("####,##0.00") & "%)"

                    Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE

                        strDisplayPopustNaliveInfo = str_UC_Konobar_LblStat_Popust_ArticlesWithPrice & " (" & varConfig_NIVO_CIJENA_OPIS.Nivo_POPUST_1_Description & ")"

                    Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_2

                        strDisplayPopustNaliveInfo = str_UC_Konobar_LblStat_Popust_ArticlesWithPrice & " (" & varConfig_NIVO_CIJENA_OPIS.Nivo_POPUST_2_Description & ")"

                    Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_3

                        strDisplayPopustNaliveInfo = str_UC_Konobar_LblStat_Popust_ArticlesWithPrice & " (" & varConfig_NIVO_CIJENA_OPIS.Nivo_POPUST_3_Description & ")"

                End Select


                UC_Konobar.lbl_popust.Text = strDisplayPopustNaliveInfo
                UC_Login.lbl_popust.Text = strDisplayPopustNaliveInfo
                UC_Konobar_TOUCH.lbl_popust.Text = strDisplayPopustNaliveInfo

                UC_Login.lbl_popust.Visible = True
                UC_Konobar.lbl_popust.Visible = True
                UC_Login.lbl_popust.Visible = True
                UC_Konobar_TOUCH.lbl_popust.Visible = True

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("348900034" & vbNewLine & ex.ToString)
        End Try

    End Sub


#End Region


#Region "TIMERS_GENERAL"

    ''' <summary>
    ''' Login, Stol and Admin always receive the time. Only the waiter control that matches the
    ''' program type does too.
    ''' </summary>
    Private Sub TimerTime_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerTime.Tick
        Try
            UC_Login.SetTime(Now)
            UC_Stol.SetTime(Now)
            UC_Admin.SetTime(Now)

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UC_Konobar.SetTime(Now)
            ElseIf varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.TOUCH Then
                UC_Konobar_TOUCH.SetTime(Now)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("10304007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Works only for the BLAGAJNA user type with a configured amount other than -1 or 0. While
    ''' those hold, every tick inserts one record with that amount. Otherwise the timer switches
    ''' itself off.
    ''' </summary>
    Private Sub Timer_AutoPolog_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer_AutoPolog.Tick
        Try

            If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
                If varConfig_RAD_OSNOVNO.varConfig_POLOG_AUTOMATSKI <> -1 And varConfig_RAD_OSNOVNO.varConfig_POLOG_AUTOMATSKI <> 0 Then
                    ' Rebuilding the Date from its parts drops the fraction of a second, so
                    ' 14:05:33.789 becomes 14:05:33.000 before the working date is derived from
                    ' it.
                    Dim DNEVNIPOLOG_Date As Date = mod_public_Get_NadnevakRada_From_DateTime(New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second))
                    Dim NewPolog As New cls_ser_DNEVNI_POLOG_Item
                    NewPolog.Nadnevak = DNEVNIPOLOG_Date
                    NewPolog.Iznos = varConfig_RAD_OSNOVNO.varConfig_POLOG_AUTOMATSKI

                    var_DatabaseObject.DBase_Management_Insert_DNEVNI_POLOG(NewPolog)
                Else
                    Timer_AutoPolog.Enabled = False
                End If
            Else
                Timer_AutoPolog.Enabled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region



#Region "TIMER_DUGOVANJE"

    ''' <summary>
    ''' ShowDialog below runs a nested message loop, so the in-progress flag and disabling the timer
    ''' keep a second tick from starting while a dialog is open. The timer is re-enabled only for
    ''' index values 2, 3 or 4. For any other value it stays off. The catch block restores the same
    ''' state.
    ''' </summary>
    Public Sub Timer_Dugovanje_Tick(sender As Object, e As EventArgs) Handles Timer_Dugovanje.Tick
        Try

            If v_master_DugovanjeTimer_In_Progress Then
                Exit Sub
            End If

            v_master_DugovanjeTimer_In_Progress = True
            v_master_DugovanjeTimer_Counter = v_master_DugovanjeTimer_Counter + 1

            Timer_Dugovanje.Enabled = False

            Dim DugovanjePreostaloVrijeme_display As String = ""

            If varConfig_MASTER.v_master_Index_DUGOVANJE = 4 Then
                ' Builds the countdown from now to the expiry date. When the formatter returns an
                ' empty string, "..." is shown instead.
                Dim jajeObj As TimeSpan = mod_public_Get_TimeSpan(Now, varConfig_MASTER.v_master_Var_DATE_DUGOVANJE_EXPIRE)
                DugovanjePreostaloVrijeme_display = mod_public_Get_TimeSpanString(jajeObj)

                If DugovanjePreostaloVrijeme_display = "" Then
                    DugovanjePreostaloVrijeme_display = "..."
                End If

                Dim Message As String = str_Ping_Dugovanje_Poruka_UPOZORENJE_ZABRANA_OPCIJA_ODBROJAVANJE & " " & DugovanjePreostaloVrijeme_display & "."
                memfrm_frmMain.UC_Login.Message_Dugovanje_SHOW(Message)
            End If

            ' The counter rises by one per handled tick. When it reaches 10 it resets to 0 and the
            ' splash warning opens, so the warning appears on ticks 10, 20, 30 and so on.
            If v_master_DugovanjeTimer_Counter > 9 Then
                v_master_DugovanjeTimer_Counter = 0

                Dim msgJaje As New frm_Pub_SPLASHSCREEN_WARNING_PLACANJE(varConfig_MASTER)
                msgJaje.ShowDialog()
            End If

            If varConfig_MASTER.v_master_Index_DUGOVANJE = 2 Or varConfig_MASTER.v_master_Index_DUGOVANJE = 3 Or varConfig_MASTER.v_master_Index_DUGOVANJE = 4 Then
                Timer_Dugovanje.Enabled = True
            End If
            v_master_DugovanjeTimer_In_Progress = False

        Catch ex As Exception

            If varConfig_MASTER.v_master_Index_DUGOVANJE = 2 Or varConfig_MASTER.v_master_Index_DUGOVANJE = 3 Or varConfig_MASTER.v_master_Index_DUGOVANJE = 4 Then
                Timer_Dugovanje.Enabled = True
            End If

            v_master_DugovanjeTimer_In_Progress = False
        End Try
    End Sub

#End Region

#Region "TIMER_UPDATE"
    Private Sub Timer_Update_Tick(sender As Object, e As EventArgs) Handles Timer_Update.Tick
        Try

            'clsvarConfig_ZAKLJUCAK_RACUNA_AKTIVNO = BLOKADA OD PLACANJA DO ZATVARANJA RACUNA;
            If varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False Then
                ' With the login, admin or table screen visible, the shutdown goes ahead. On the
                ' waiter screen, a current racun with at least one item postpones it until a later
                ' tick. Any non-PC type is checked through the touch control.
                If memfrm_frmMain.UC_Login.Visible = True Then
                    'do noting
                ElseIf memfrm_frmMain.UC_Admin.Visible = True Then
                ElseIf memfrm_frmMain.UC_Stol.Visible = True Then
                Else

                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                        If memfrm_frmMain.UC_Konobar.v_Current_RACUN IsNot Nothing Then
                            If memfrm_frmMain.UC_Konobar.v_Current_RACUN.Stavke_DView.Count <> 0 Then
                                Exit Sub
                            End If
                        End If

                    Else

                        If memfrm_frmMain.UC_Konobar_TOUCH.v_Current_RACUN IsNot Nothing Then
                            If memfrm_frmMain.UC_Konobar_TOUCH.v_Current_RACUN.Stavke_DView.Count <> 0 Then
                                Exit Sub
                            End If
                        End If

                    End If

                End If
            Else
                Exit Sub
            End If

            ' Disabled before the dialog so that ticks arriving during ShowDialog cannot open a
            ' second dialog.
            Timer_Update.Enabled = False

            '' OVDJE IDE POPUP WINDOW KOJI OZNACAVA ZATVARANJE PROGRAMA -- DOWNLOAD JE GOTOV

            Dim msgbox As New frm_Pub_MESSAGEBOX_TIMER_END(str_DownloadVersion_MsgBox_Download_Done, Enum_MessageBox.MSG_INFO, Enum_FormClosingAction.DIALOG_RESULT_OK)
            ' When the dialog returns, the End statement ends the whole process at once, without
            ' the normal form closing sequence.
            msgbox.ShowDialog()

            End

        Catch ex As Exception
            mod_log_ErrorFileWrite("500248876" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
