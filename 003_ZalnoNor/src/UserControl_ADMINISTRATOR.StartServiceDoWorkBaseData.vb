' Menu handlers for an administrator user control, in two groups. The service-menu handlers each
' create a fresh settings dialog, hand it the matching shared configuration object or let it load
' its own, and block on ShowDialog. Two of them first ask for a numeric password, and one applies
' the edited settings to the parent form afterwards. The DoWork handlers show no UI: each runs one
' database query, stores the result in Param_Output, and on failure puts a message in
' Current_BW_Error_String instead of throwing. A caller must therefore check that field before it
' trusts Param_Output.
Imports Infragistics.Win.UltraWinGrid

Imports BluePOS.mod_Izvjestaji

Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl



#Region "MENU OPTIONS - SERVIS"


    ''' <summary>
    ''' Each call builds a new dialog and gives it the shared varConfig_EMAIL_RECIPIENTS object.
    ''' ShowDialog blocks until the user closes it, so any code after it sees whatever the dialog
    ''' left in that object.
    ''' </summary>
    Public Sub StartOption_SERVIS_EMAIL_RECIPIENTS()
        Try

            Dim var_New_FORM As New frm_Service_Pod_Rest_EMAIL_Recipients_List
            var_New_FORM.InitCurrentConfig(varConfig_EMAIL_RECIPIENTS)
            var_New_FORM.ShowDialog()

        Catch ex As Exception
            ' Every service handler wraps failures the same way: a tagged message with the
            ' original message appended. The new exception's inner exception is the caught
            ' exception's InnerException, not the caught exception itself.
            Throw New Exception("Throw...7336509456" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub StartOption_SERVIS_EMAIL_SENDERS_PRILAGODENI()
        Try

            Dim var_New_FORM As New frm_Service_Pod_Rest_EMAIL_Sender_Prilagodeni
            var_New_FORM.SetData(varConfig_EMAIL_SENDER_PRILAGODENI)
            ' The data must be loaded before the view is switched to read-only. This menu entry
            ' opens custom senders for viewing only.
            var_New_FORM.SetView_READ_ONLY()
            var_New_FORM.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...7102309456" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub StartOption_SERVIS_EMAIL_POSTAVKE_SLANJA()
        Try

            Dim var_New_FORM As New frm_Service_Pod_Rest_EMAIL_Sender_Slanje_Postavke
            ' DisplayCurrentConfig takes no argument, so this dialog gets its settings itself,
            ' unlike the InitCurrentConfig and SetData dialogs, which are handed a shared config
            ' object.
            var_New_FORM.DisplayCurrentConfig()
            var_New_FORM.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...710686556" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub StartOption_SERVIS_EMAIL_SENDERS_PREDEFINED()
        Try

            Dim var_New_FORM As New frm_Service_Pod_Rest_EMAIL_Sender_Predefined
            var_New_FORM.DisplayCurrentConfig()
            var_New_FORM.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...710644456" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub StartOption_SERVIS_EMAIL_TEXT()
        Try

            Dim var_New_FORM As New frm_Service_Pod_Rest_EMAIL_Text
            var_New_FORM.InitCurrentConfig(varConfig_EMAIL_TEXT)
            var_New_FORM.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...3006509456" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub


    Public Sub StartOption_SERVIS_CUSTOM_OPTIONS()
        Try

            Dim var_New_FORM As New frm_Service_Pod_Dod_PRILAGODENE_OPCIJE
            var_New_FORM.SetData(varConfig_CUSTOM_OPTIONS)
            var_New_FORM.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...30005436" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub


    Public Sub StartOption_SERVIS_PODESAVANJE_SYS_OSNOVNO()
        Try

            ' The value is an Integer despite the str_ prefix. The entry comes back as a number
            ' and is compared as text below.
            Dim str_InputForPass As Integer
            str_InputForPass = mod_Input_INSERT_INTEGER_WITH_PASSWORD_CHARS(-1,
                                                                frm_SistPos_MsgBox_SETTINGS_INSERT_PASSWORD,
                                                                False)
            ' Cancelling returns the sentinel var_Enum_KEYBOARD_NR_CANCELED and leaves silently,
            ' before any password check or error message.
            If str_InputForPass = var_Enum_KEYBOARD_NR_CANCELED Then Exit Sub

            ' Repainting and pumping messages lets the area under the closed input dialog redraw
            ' before another dialog opens.
            Me.Refresh()
            Application.DoEvents()

            ' The integer is turned into decimal text and compared with the stored super-admin
            ' password string. For example, typing 4711 gives "4711", which passes only if the
            ' stored value is exactly "4711".
            If Not str_InputForPass.ToString = str_CONFIG_SUPER_ADMIN_Password Then
                ' On a mismatch a timed error box is shown, and the method returns without opening
                ' the settings dialog.
                Dim var_PASSWORD_ERROR As New frm_Pub_MESSAGEBOX_TIMER(
                        frm_SistPos_MsgBox_WRONG_PASSWORD,
                        Enum_MessageBox.MSG_ERROR)
                var_PASSWORD_ERROR.ShowDialog()
                Exit Sub
            End If

            Dim var_New_FORM As New frm_Service_Pod_Rada_SUPERADMIN_Osnovno
            var_New_FORM.DisplayCurrentConfig()
            var_New_FORM.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...8946509456" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub


    ''' <summary>
    ''' This uses the same password gate as StartOption_SERVIS_PODESAVANJE_SYS_OSNOVNO, copied
    ''' rather than shared, so a change to the gate has to be made in both places.
    ''' </summary>
    Public Sub StartOption_SERVIS_PODESAVANJE_AKTIVNOST_KONOBARA()
        Try

            Dim str_InputForPass As Integer
            str_InputForPass = mod_Input_INSERT_INTEGER_WITH_PASSWORD_CHARS(-1,
                                                                frm_SistPos_MsgBox_SETTINGS_INSERT_PASSWORD,
                                                                False)
            If str_InputForPass = var_Enum_KEYBOARD_NR_CANCELED Then Exit Sub

            Me.Refresh()
            Application.DoEvents()

            If Not str_InputForPass.ToString = str_CONFIG_SUPER_ADMIN_Password Then
                Dim var_PASSWORD_ERROR As New frm_Pub_MESSAGEBOX_TIMER(
                        frm_SistPos_MsgBox_WRONG_PASSWORD,
                        Enum_MessageBox.MSG_ERROR)
                var_PASSWORD_ERROR.ShowDialog()
                Exit Sub
            End If

            Dim var_New_FORM As New frm_Service_Pod_Rada_SUPERADMIN_Aktivnost
            var_New_FORM.DisplayCurrentConfig()
            var_New_FORM.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...8946565436" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub


    Public Sub StartOption_SERVIS_PODESAVANJE_RADA_OSNOVNO()
        Try

            Dim var_New_FORM As New frm_Service_Pod_Rada_OSNOVNO
            var_New_FORM.DisplayCurrentConfig()
            var_New_FORM.ShowDialog()

            ' This runs after ShowDialog returns, so it reads the possibly edited
            ' varConfig_RAD_OSNOVNO. The toolbar setting picks a fixed single border or no border
            ' at all for the parent form.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                var_parentForm.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
            Else
                var_parentForm.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            End If

            ' The automatic deposit logic applies only when the licence's user type is BLAGAJNA.
            ' Any other type simply turns the auto-deposit timer off.
            If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
                ' A value of -1 or 0 means no automatic deposit. Any other value, such as 50, is
                ' recorded as a deposit of 50 and turns the timer on.
                If Not varConfig_RAD_OSNOVNO.varConfig_POLOG_AUTOMATSKI = -1 And
                       Not varConfig_RAD_OSNOVNO.varConfig_POLOG_AUTOMATSKI = 0 Then
                    ' The current time, cut to whole seconds, is mapped by
                    ' mod_public_Get_NadnevakRada_From_DateTime to the date the deposit is filed
                    ' under.
                    Dim nadnevak_CURRENT As Date = mod_public_Get_NadnevakRada_From_DateTime(New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second))
                    Dim var_NEW_Polog As New cls_ser_DNEVNI_POLOG_Item

                    var_NEW_Polog.Nadnevak = nadnevak_CURRENT
                    var_NEW_Polog.Iznos = varConfig_RAD_OSNOVNO.varConfig_POLOG_AUTOMATSKI

                    ' A deposit record is inserted each time this menu option finishes with a
                    ' nonzero setting, whether or not the amount was changed in the dialog.
                    var_DatabaseObject.DBase_Management_Insert_DNEVNI_POLOG(var_NEW_Polog)

                    ' The parent form's Timer_AutoPolog is switched here to match the setting just
                    ' read. The parent form itself decides what the timer does on each tick.
                    var_parentForm.Timer_AutoPolog.Enabled = True
                Else
                    var_parentForm.Timer_AutoPolog.Enabled = False
                End If
            Else
                var_parentForm.Timer_AutoPolog.Enabled = False
            End If

        Catch ex As Exception
            Throw New Exception("Throw...30067676566" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub StartOption_SERVIS_PODESAVANJE_RADA_NARUDZBE()
        Try

            Dim var_New_FORM As New frm_Service_Pod_Rada_NARUDZBE
            var_New_FORM.DisplayCurrentConfig()
            var_New_FORM.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...30068676566" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub StartOption_SERVIS_PODESAVANJE_RADA_KONZUMACIJA()
        Try

            Dim var_New_FORM As New frm_Service_Pod_Rada_KONZUMACIJE
            var_New_FORM.DisplayCurrentConfig()
            var_New_FORM.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...30069676566" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub StartOption_SERVIS_PODESAVANJE_RADA_RACUNI()
        Try

            Dim var_New_FORM As New frm_Service_Pod_Rada_RACUNI
            var_New_FORM.DisplayCurrentConfig()
            var_New_FORM.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...30070676566" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub StartOption_SERVIS_PODESAVANJE_RADA_NAPOJNICE()
        Try

            Dim var_New_FORM As New frm_Service_Pod_Rada_NAPOJNICE
            var_New_FORM.DisplayCurrentConfig()
            var_New_FORM.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...356544466" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

#Region "PODESAVANJE_SPECIFICNIH_RACUNA"

    Public Sub StartOption_SERVIS_PODESAVANJE_TABLICA_ZA_RACUN()
        Try

            Dim var_outputForm As New frm_Service_Pod_Rada_RACUNI_TABLICA
            ' This dialog uses SetCurrentConfig instead of DisplayCurrentConfig and is given no
            ' config object.
            var_outputForm.SetCurrentConfig()
            var_outputForm.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...228885457890" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

#End Region


    Public Sub StartOption_SERVIS_TOUCH_ARTIKLI_MAIN()
        Try

            Dim var_New_FORM As New frm_Service_Pod_Rest_TOUCH_GROUP_ARTIKLI_Main
            var_New_FORM.DisplayCurrentConfig()
            var_New_FORM.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...30065676566" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub


    Public Sub StartOption_SERVIS_TOUCH_ARTIKLI_TOP()
        Try

            Dim var_New_FORM As New frm_Service_Pod_Rest_TOUCH_GROUP_ARTIKLI_TopLista
            ' The top-list dialog edits the shared varConfig_TOP_ARTIKLI_TOUCH_GROUP object it is
            ' handed.
            var_New_FORM.InitCurrentConfig(varConfig_TOP_ARTIKLI_TOUCH_GROUP)
            var_New_FORM.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...3006508006" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

#Region "VIEW ONLY"

    Public Sub StartOption_SERVIS_TOUCH_ARTIKLI_FONT_VIEW_STANDARD()
        Try

            ' The enum given to the constructor and the Init method called next must match:
            ' VIEW_STANDARD goes with InitCurrentConfig_View_STANDARD, and VIEW_PROSIRENA goes
            ' with the PROSIRENA variant below.
            Dim var_outputForm As New frm_Service_Pod_Rest_TOUCH_GROUP_ARTIKLI_Fonts(Enum_TouchArtikliFont.VIEW_STANDARD)
            var_outputForm.InitCurrentConfig_View_STANDARD(varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD)
            var_outputForm.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...45000650078" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub StartOption_SERVIS_TOUCH_ARTIKLI_FONT_VIEW_PROSIRENA()
        Try

            Dim var_outputForm As New frm_Service_Pod_Rest_TOUCH_GROUP_ARTIKLI_Fonts(Enum_TouchArtikliFont.VIEW_PROSIRENA)
            var_outputForm.InitCurrentConfig_View_PROSIRENA(varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA)
            var_outputForm.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...45000650079" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

#End Region


#End Region

#Region "MENU OPTIONS - OSNOVNI PODACI"

    ''' <summary>
    ''' Every DoWork handler follows this shape. If the query throws, Param_Output is not assigned
    ''' and keeps its earlier value, and the full exception text (ex.ToString, stack included) goes
    ''' to mod_public_Get_DBase_ErrorMessage. None of these methods clears Current_BW_Error_String.
    ''' </summary>
    Public Sub DoWork_OSN_PODACI_ARTIKLI_LISTA()
        Try

            Dim var_QERY_CLS As New cls_osn_ARTIKAL_List

            ' Query_IS_ACTIVE is set to 1 and every other field of the query object keeps its
            ' default.
            var_QERY_CLS.Query_IS_ACTIVE = 1

            Param_Output = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(var_QERY_CLS)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' This runs the same query as DoWork_OSN_PODACI_ARTIKLI_LISTA, so both menu entries get the
    ''' same result.
    ''' </summary>
    Public Sub DoWork_OSN_PODACI_ARTIKLI_IMAGE_INFO()
        Try

            Dim var_QERY_CLS As New cls_osn_ARTIKAL_List

            var_QERY_CLS.Query_IS_ACTIVE = 1

            Param_Output = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(var_QERY_CLS)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' This is a third identical query. Any screen-specific filtering has to happen in whatever
    ''' consumes Param_Output.
    ''' </summary>
    Public Sub DoWork_OSN_PODACI_ARTIKLI_KPD_SIFRARNIK()
        Try

            Dim var_QERY_CLS As New cls_osn_ARTIKAL_List

            var_QERY_CLS.Query_IS_ACTIVE = 1

            Param_Output = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(var_QERY_CLS)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_OSN_PODACI_SIROVINE()
        Try

            Dim var_QERY_CLS As New cls_osn_SIROVINA_List

            var_QERY_CLS.Query_IS_ACTIVE = 1
            ' Beside the active flag, the query object gets a main filter index of 1 with the text
            ' str_frmARTIKLIlist_FilterOption_AKTIVNI as its description, and a sort index of 1.
            var_QERY_CLS.Filter_Main_Index = 1
            var_QERY_CLS.Filter_Main_Description = str_frmARTIKLIlist_FilterOption_AKTIVNI
            var_QERY_CLS.SortBy_Index = 1

            Param_Output = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(var_QERY_CLS)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_OSN_PODACI_SIR_EXT_SIROVINE()
        Try

            ' A default query object, with no fields set, is passed as is.
            Dim var_QERY_CLS As New cls_osn_SIROVINAEXT_Query

            Param_Output = var_DatabaseObject.DBase_Get_SIROVINE_EXTERNAL(var_QERY_CLS)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' This is identical to DoWork_OSN_PODACI_SIR_EXT_SIROVINE, so both entries load the same data.
    ''' </summary>
    Public Sub DoWork_OSN_PODACI_SIR_EXT_EXTERNAL()
        Try

            Dim var_QERY_CLS As New cls_osn_SIROVINAEXT_Query

            Param_Output = var_DatabaseObject.DBase_Get_SIROVINE_EXTERNAL(var_QERY_CLS)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub


    Public Sub DoWork_OSN_PODACI_KONOBARI()
        Try

            ' The single Boolean argument is passed as False. Other loaders take -1 or other fixed
            ' arguments in the same spirit, and all of these stay constant here.
            Param_Output = var_DatabaseObject.DBase_Get_KONOBAR_LISTA(False)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub
    Public Sub DoWork_OSN_PODACI_DOBAVLJACI()
        Try

            Param_Output = var_DatabaseObject.DBase_Get_DOBAVLJACI_LISTA()

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub
    Public Sub DoWork_OSN_PODACI_TVRTKE()
        Try

            ' The argument is fixed at -1 for this loader.
            Param_Output = var_DatabaseObject.DBase_Get_TVRTKE_LISTA(-1)


        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub
    Public Sub DoWork_OSN_PODACI_NARUCITELJI()
        Try

            Param_Output = var_DatabaseObject.DBase_Get_NARUCITELJI_LISTA(-1)


        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_OSN_PODACI_NAPOMENE_LIST()
        Try

            ' The notes list and the article-notes entry both call
            ' DBase_Get_NARUDZBE_NAPOMENE_FULL and get the same result.
            Param_Output = var_DatabaseObject.DBase_Get_NARUDZBE_NAPOMENE_FULL()

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub
    Public Sub DoWork_OSN_PODACI_NAPOMENE_ARTIKLI()
        Try

            Param_Output = var_DatabaseObject.DBase_Get_NARUDZBE_NAPOMENE_FULL()

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_OSN_PODACI_NARUDZBE_SLIJEDOVI()
        Try

            Param_Output = var_DatabaseObject.DBase_Get_NARUDZBE_SLIJEDOVI()
        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try

    End Sub

    Public Sub DoWork_OSN_PODACI_PDV_GRUPE()
        Try

            Param_Output = var_DatabaseObject.DBase_Get_PDV_GRUPA()

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub
    Public Sub DoWork_OSN_PODACI_PNP_GRUPE()
        Try

            Param_Output = var_DatabaseObject.DBase_Get_PNP_GRUPA()

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_OSN_PODACI_TOUCH_SCREEN_GRUPE()
        Try

            ' The four fixed arguments (-1, -1, True, False) are passed unchanged on every call.
            Param_Output = var_DatabaseObject.DBase_Get_TOUCH_SCREEN_GRUPE_ARTIKLI(-1, -1, True, False)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_OSN_PODACI_SMJENE()
        Try

            Param_Output = var_DatabaseObject.DBase_Get_SMJENE

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub


    Public Sub DoWork_OSN_PODACI_GRUPE_ARTIKALA()
        Try

            ' The call is written without parentheses, which Visual Basic accepts for a call with
            ' no arguments.
            Param_Output = var_DatabaseObject.DBase_Get_GRUPA_ARTIKALA

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub
    Public Sub DoWork_OSN_PODACI_GRUPE_SIROVINA()
        Try

            Param_Output = var_DatabaseObject.DBase_Get_GRUPA_SIROVINA

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_OSN_PODACI_STOLOVI()
        Try

            ' The arguments are fixed at False and -1.
            Param_Output = var_DatabaseObject.DBase_Get_STOLOVI_LISTA(False, -1)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_OSN_PODACI_NACINI_PLACANJA()
        Try

            ' The argument is fixed at -1.
            Param_Output = var_DatabaseObject.DBase_Get_NACINI_PLACANJA(-1)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_OSN_PODACI_MJESTA_OTPREME()
        Try

            Param_Output = var_DatabaseObject.DBase_Get_MJESTA_OTPREME

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_OSN_PODACI_MJESTA_IZDAVANJA()
        Try

            Param_Output = var_DatabaseObject.DBase_Get_MJESTA_IZDAVANJA

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_OSN_PODACI_TERASE()
        Try

            Param_Output = var_DatabaseObject.DBase_Get_TERASE

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_OSN_PODACI_TERASE_STOLOVI()
        Try

            Param_Output = var_DatabaseObject.DBase_Get_TERASE_STOLOVI

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

#End Region

#Region "MENU OPTIONS - IZVJESCE"

    Public Sub DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_OSNOVNO()
        Try

            ' Param_Input_1 must hold a value convertible to Date before this runs. If it does
            ' not, CType throws, and the catch below turns that into an error string.
            Dim str_DATE As Date = CType(Param_Input_1, Date)

            ' Passing the same date as both start and end, with the DNEVNO period type, asks for a
            ' report covering that one date.
            Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_OSNOVNO(str_DATE, str_DATE,
                                                                                     Enum_Period_Type.DNEVNO)
        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try

    End Sub

#End Region


End Class
