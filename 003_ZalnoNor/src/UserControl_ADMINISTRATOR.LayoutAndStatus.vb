' Lays out the administrator control's four button group boxes and its top, main and bottom panels
' whenever their containers resize. It also offers methods that other code calls to update status
' displays: remote-order activity, a please-wait panel, the clock, fiscalisation settings and a
' licence warning. Each group-box resize handler splits the box height evenly across NrOfButtons
' slots and stacks its buttons downward from StartUpOffset. The result goes into the shared fields
' CurParentHeigth and CalcButtonHeigth, which the next handler to run overwrites. Every method
' wraps its body in Try/Catch and passes any exception to mod_log_ErrorFileWrite with its own code
' prefix, so failures are logged and never reach the caller.
Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl
    
#Region "Event handlers"

    ''' <summary>
    ''' Lays out the buttons of GroupBox_Izvjestaji as a single column of equal-height slots that
    ''' fills the box whenever the box changes size.
    ''' </summary>
    Private Sub GroupBox_Izvjestaji_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox_Izvjestaji.Resize
        Try
            Dim i_button_heigth As Integer
            ' CurParentHeigth and CalcButtonHeigth are shared by all four group-box handlers. Each
            ' handler recomputes them from its own box before reading them, so their values only
            ' mean something inside the handler that is running.
            Me.CurParentHeigth = CType(GroupBox_Izvjestaji, System.Windows.Forms.GroupBox).Height
            ' The / operator yields a Double, and storing it in an Integer rounds it to the
            ' nearest whole number, with ties going to even. Example: box height 500,
            ' StartUpOffset 20, NrOfButtons 10, SpaceBetweenButtons 5 gives (500 - 20 - 50) / 10 =
            ' 43. If NrOfButtons were zero the quotient would be infinity or NaN, the conversion
            ' would throw OverflowException, and the catch would log it.
            i_button_heigth = (CurParentHeigth - StartUpOffset - (Me.NrOfButtons * SpaceBetweenButtons)) / Me.NrOfButtons
            Me.CalcButtonHeigth = i_button_heigth
            'reset buttons height
            Me.udd_izvj_fin_dnevno.Height = CalcButtonHeigth
            Me.udd_izvj_fin_period.Height = CalcButtonHeigth
            Me.udd_izvj_mat_dnevno.Height = CalcButtonHeigth
            Me.udd_izvj_mat_period.Height = CalcButtonHeigth
            Me.udd_izvj_posebna_izvjesca.Height = CalcButtonHeigth
            Me.udd_izvj_dnevni_prometi.Height = CalcButtonHeigth
            Me.udd_izvj_napojnica.Height = CalcButtonHeigth
            Me.udd_izvj_prometa_i_napojnica.Height = CalcButtonHeigth
            Me.btn_izvj_UdioSirovinaUNormativima.Height = CalcButtonHeigth
            Me.btn_izvj_knjiga_normativa.Height = CalcButtonHeigth
            'Reset Buttons Location
            Me.udd_izvj_fin_dnevno.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset)
            Me.udd_izvj_fin_period.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + Me.CalcButtonHeigth + SpaceBetweenButtons)
            Me.udd_izvj_mat_dnevno.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (2 * Me.CalcButtonHeigth) + (2 * SpaceBetweenButtons))
            Me.udd_izvj_mat_period.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (3 * Me.CalcButtonHeigth) + (3 * SpaceBetweenButtons))
            Me.udd_izvj_posebna_izvjesca.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (4 * Me.CalcButtonHeigth) + (4 * SpaceBetweenButtons))
            Me.udd_izvj_dnevni_prometi.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (5 * Me.CalcButtonHeigth) + (5 * SpaceBetweenButtons))
            Me.udd_izvj_napojnica.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (6 * Me.CalcButtonHeigth) + (6 * SpaceBetweenButtons))
            Me.udd_izvj_prometa_i_napojnica.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (7 * Me.CalcButtonHeigth) + (7 * SpaceBetweenButtons))
            Me.btn_izvj_UdioSirovinaUNormativima.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (8 * Me.CalcButtonHeigth) + (8 * SpaceBetweenButtons))
            Me.btn_izvj_knjiga_normativa.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (9 * Me.CalcButtonHeigth) + (9 * SpaceBetweenButtons))
        Catch ex As Exception
            mod_log_ErrorFileWrite("90110" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same slot arithmetic as the GroupBox_Izvjestaji handler to the buttons of
    ''' GroupBox_Skladiste, with udd_sklad_primke in the top slot.
    ''' </summary>
    Private Sub GroupBox_Skladiste_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox_Skladiste.Resize
        Try
            Dim i_button_heigth As Integer
            Me.CurParentHeigth = CType(GroupBox_Skladiste, System.Windows.Forms.GroupBox).Height
            i_button_heigth = (CurParentHeigth - StartUpOffset - (Me.NrOfButtons * SpaceBetweenButtons)) / Me.NrOfButtons
            Me.CalcButtonHeigth = i_button_heigth
            'reset buttons height
            Me.udd_sklad_primke.Height = CalcButtonHeigth
            Me.udd_sklad_otpis.Height = CalcButtonHeigth
            Me.udd_sklad_izdatnice.Height = CalcButtonHeigth
            Me.udd_sklad_inventure.Height = CalcButtonHeigth
            Me.udd_sklad_izvjestaji.Height = CalcButtonHeigth
            Me.udd_sklad_stanje_osnovno.Height = CalcButtonHeigth
            Me.udd_sklad_stanje_detaljno.Height = CalcButtonHeigth
            Me.udd_sklad_alati.Height = CalcButtonHeigth
            Me.btn_sklad_Eksterne_Primke.Height = CalcButtonHeigth
            Me.btn_sklad_uvoz_primki.Height = CalcButtonHeigth
            'Reset Buttons Location
            Me.udd_sklad_primke.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset)
            Me.udd_sklad_otpis.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + Me.CalcButtonHeigth + SpaceBetweenButtons)
            Me.udd_sklad_izdatnice.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (2 * Me.CalcButtonHeigth) + (2 * SpaceBetweenButtons))
            Me.udd_sklad_inventure.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (3 * Me.CalcButtonHeigth) + (3 * SpaceBetweenButtons))
            Me.udd_sklad_izvjestaji.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (4 * Me.CalcButtonHeigth) + (4 * SpaceBetweenButtons))
            Me.udd_sklad_stanje_osnovno.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (5 * Me.CalcButtonHeigth) + (5 * SpaceBetweenButtons))
            Me.udd_sklad_stanje_detaljno.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (6 * Me.CalcButtonHeigth) + (6 * SpaceBetweenButtons))
            Me.udd_sklad_alati.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (7 * Me.CalcButtonHeigth) + (7 * SpaceBetweenButtons))
            Me.btn_sklad_Eksterne_Primke.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (8 * Me.CalcButtonHeigth) + (8 * SpaceBetweenButtons))
            Me.btn_sklad_uvoz_primki.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (9 * Me.CalcButtonHeigth) + (9 * SpaceBetweenButtons))
        Catch ex As Exception
            mod_log_ErrorFileWrite("90111" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same layout for GroupBox_Management. The top-to-bottom order comes from the Location lines,
    ''' which start with udd_manag_ured_racuni, and differs from the order in which the heights are
    ''' assigned.
    ''' </summary>
    Private Sub GroupBox_Management_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox_Management.Resize
        Try
            Dim i_button_heigth As Integer
            Me.CurParentHeigth = CType(GroupBox_Management, System.Windows.Forms.GroupBox).Height
            i_button_heigth = (CurParentHeigth - StartUpOffset - (Me.NrOfButtons * SpaceBetweenButtons)) / Me.NrOfButtons
            Me.CalcButtonHeigth = i_button_heigth
            'reset buttons height
            Me.btn_manag_ponude.Height = CalcButtonHeigth
            Me.btn_manag_nabavni_nalog.Height = CalcButtonHeigth
            Me.udd_manag_fisk_napojnice.Height = CalcButtonHeigth
            Me.udd_manag_fisk_racuni.Height = CalcButtonHeigth
            Me.udd_manag_ured_racuni.Height = CalcButtonHeigth
            Me.udd_manag_e_racuni.Height = CalcButtonHeigth
            Me.udd_manag_rezervacije.Height = CalcButtonHeigth
            Me.udd_manag_konzumacije.Height = CalcButtonHeigth
            Me.udd_manag_napojnice.Height = CalcButtonHeigth
            Me.btn_manag_otvoreni_racuni.Height = CalcButtonHeigth
            Me.udd_manag_narudzbe.Height = CalcButtonHeigth
            'Reset Buttons Location
            Me.udd_manag_ured_racuni.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset)
            Me.udd_manag_e_racuni.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + Me.CalcButtonHeigth + SpaceBetweenButtons)
            Me.udd_manag_fisk_racuni.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (2 * Me.CalcButtonHeigth) + (2 * SpaceBetweenButtons))
            Me.udd_manag_fisk_napojnice.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (3 * Me.CalcButtonHeigth) + (3 * SpaceBetweenButtons))
            Me.udd_manag_narudzbe.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (4 * Me.CalcButtonHeigth) + (4 * SpaceBetweenButtons))
            Me.udd_manag_konzumacije.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (5 * Me.CalcButtonHeigth) + (5 * SpaceBetweenButtons))
            Me.udd_manag_napojnice.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (6 * Me.CalcButtonHeigth) + (6 * SpaceBetweenButtons))
            Me.udd_manag_rezervacije.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (7 * Me.CalcButtonHeigth) + (7 * SpaceBetweenButtons))
            Me.btn_manag_ponude.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (8 * Me.CalcButtonHeigth) + (8 * SpaceBetweenButtons))
            Me.btn_manag_nabavni_nalog.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (9 * Me.CalcButtonHeigth) + (9 * SpaceBetweenButtons))
        Catch ex As Exception
            mod_log_ErrorFileWrite("90112" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same layout for GroupBox_Servis, with udd_ser_podesavanje in the top slot. Slot positions
    ''' again come only from the Location lines.
    ''' </summary>
    Private Sub GroupBox_Servis_Resize(sender As System.Object, e As System.EventArgs) Handles GroupBox_Servis.Resize
        Try
            Dim i_button_heigth As Integer
            Me.CurParentHeigth = CType(GroupBox_Servis, System.Windows.Forms.GroupBox).Height
            i_button_heigth = (CurParentHeigth - StartUpOffset - (Me.NrOfButtons * SpaceBetweenButtons)) / Me.NrOfButtons
            Me.CalcButtonHeigth = i_button_heigth
            'reset buttons height
            Me.btn_ser_administrators.Height = CalcButtonHeigth
            Me.btn_ser_dnevni_polog.Height = CalcButtonHeigth
            Me.udd_ser_podesavanje.Height = CalcButtonHeigth
            Me.udd_ser_baza_podataka.Height = CalcButtonHeigth
            Me.btn_ser_poslovna_godina.Height = CalcButtonHeigth
            Me.udd_ser_ext_sustavi.Height = CalcButtonHeigth
            Me.udd_ser_info.Height = CalcButtonHeigth
            Me.udd_ser_auto_zadaci.Height = CalcButtonHeigth
            Me.udd_ser_dod_izvj.Height = CalcButtonHeigth
            'Reset Buttons Location
            Me.udd_ser_podesavanje.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset)
            Me.udd_ser_ext_sustavi.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + Me.CalcButtonHeigth + SpaceBetweenButtons)
            Me.udd_ser_baza_podataka.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (2 * Me.CalcButtonHeigth) + (2 * SpaceBetweenButtons))
            Me.udd_ser_auto_zadaci.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (3 * Me.CalcButtonHeigth) + (3 * SpaceBetweenButtons))
            Me.udd_ser_dod_izvj.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (4 * Me.CalcButtonHeigth) + (4 * SpaceBetweenButtons))
            Me.udd_ser_info.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (5 * Me.CalcButtonHeigth) + (5 * SpaceBetweenButtons))
            Me.btn_ser_administrators.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (6 * Me.CalcButtonHeigth) + (6 * SpaceBetweenButtons))
            Me.btn_ser_poslovna_godina.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (7 * Me.CalcButtonHeigth) + (7 * SpaceBetweenButtons))
            Me.btn_ser_dnevni_polog.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (8 * Me.CalcButtonHeigth) + (8 * SpaceBetweenButtons))
            Me.btn_manag_otvoreni_racuni.Location = New System.Drawing.Point(Me.Button_X_Location, Me.StartUpOffset + (9 * Me.CalcButtonHeigth) + (9 * SpaceBetweenButtons))

        Catch ex As Exception
            mod_log_ErrorFileWrite("90113" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the wait panel horizontally centred along the top edge of Panel_Bottom, so it stays in
    ''' place for SetView_PLEASE_WAIT to reveal.
    ''' </summary>
    Private Sub Panel_Bottom_Resize(sender As System.Object, e As System.EventArgs) Handles Panel_Bottom.Resize
        Try
            'center wait panel
            Me.PanelBottom_PleaseWait.Location = New System.Drawing.Point((Me.Panel_Bottom.Width - Me.PanelBottom_PleaseWait.Width) / 2, 0)
        Catch ex As Exception
            mod_log_ErrorFileWrite("90114" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Re-centres PanelTop and PanelMain when panel_back_1 changes size. The centring uses the
    ''' width of the whole control, not of panel_back_1.
    ''' </summary>
    Private Sub panel_back_1_Resize(sender As System.Object, e As System.EventArgs) Handles panel_back_1.Resize
        Try
            'Display Top Panel
            Me.panel_pt.X = (Me.Width - Me.PanelTop.Width) / 2
            ' Only the horizontal position of PanelTop changes; its current Y is kept.
            Me.panel_pt.Y = Me.PanelTop.Location.Y
            Me.PanelTop.Location = Me.panel_pt
            'Display Main Panel
            Me.panel_pt.X = (Me.Width - Me.PanelMain.Width) / 2
            ' PanelMain is pinned at a fixed Y, and its height follows panel_back_1, so only the
            ' main panel stretches vertically.
            Me.panel_pt.Y = 65
            Me.PanelMain.Location = Me.panel_pt
            Me.PanelMain.Height = Me.panel_back_1.Height - 122
        Catch ex As Exception
            mod_log_ErrorFileWrite("90116" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Shows the server-activity label with the standby text, a " - " separator and inText. The
    ''' fore colour is not touched, so the label keeps whichever blink or static colour a previous
    ''' call set.
    ''' </summary>
    Public Sub SetRemoteOrder_NewOrderText(ByVal inText As String)
        Try
            Me.lbl_BluePOS_server_activity.Visible = True
            Me.lbl_BluePOS_server_activity.Text = str_frmMain_BPOS_Server_StandBy & " - " & inText
        Catch ex As Exception
            mod_log_ErrorFileWrite("4012008000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' SetRemoteOrder_Color_1 and SetRemoteOrder_Color_2 each apply one of two skin colours, so a
    ''' caller that alternates between them makes the label blink. Refresh repaints straight away,
    ''' so each colour change shows even while the UI thread is busy with other work.
    ''' </summary>
    Public Sub SetRemoteOrder_Color_1()
        Try
            Me.lbl_BluePOS_server_activity.Appearance.ForeColor = ObjSkin_UC.lbl_RemoteOrder_Blink_ForeColor1
            Me.lbl_BluePOS_server_activity.Refresh()
        Catch ex As Exception
            mod_log_ErrorFileWrite("4012008001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetRemoteOrder_Color_2()
        Try
            Me.lbl_BluePOS_server_activity.Appearance.ForeColor = ObjSkin_UC.lbl_RemoteOrder_Blink_ForeColor2
            Me.lbl_BluePOS_server_activity.Refresh()
        Catch ex As Exception
            mod_log_ErrorFileWrite("4012008002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the label to plain standby: the order suffix is dropped, the static label colour is
    ''' restored, and the label is made visible again if SetRemoteOrder_Unvisible had hidden it.
    ''' </summary>
    Public Sub SetRemoteOrder_Standby()
        Try
            Me.lbl_BluePOS_server_activity.Visible = True
            Me.lbl_BluePOS_server_activity.Text = str_frmMain_BPOS_Server_StandBy
            Me.lbl_BluePOS_server_activity.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Static
            Me.lbl_BluePOS_server_activity.Refresh()
        Catch ex As Exception
            mod_log_ErrorFileWrite("4012008003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the text as well as hiding the label. Any later code that only sets Visible back to
    ''' True therefore shows an empty label rather than an old order message.
    ''' </summary>
    Public Sub SetRemoteOrder_Unvisible()
        Try
            Me.lbl_BluePOS_server_activity.Text = ""
            Me.lbl_BluePOS_server_activity.Visible = False
        Catch ex As Exception
            mod_log_ErrorFileWrite("4012008004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' SetView_PLEASE_WAIT and SetView_NORMAL only toggle the wait panel's visibility. Unlike the
    ''' remote-order methods they do not call Refresh, so the change appears when the control next
    ''' paints. The panel's position is maintained by Panel_Bottom_Resize.
    ''' </summary>
    Public Sub SetView_PLEASE_WAIT()
        Try
            Me.PanelBottom_PleaseWait.Visible = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("90120" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetView_NORMAL()
        Try
            Me.PanelBottom_PleaseWait.Visible = False
        Catch ex As Exception
            mod_log_ErrorFileWrite("90121" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The custom format gives a two-digit day and month, a four-digit year and a 24-hour clock
    ''' with zero padding. The dots are literal characters, while each colon is replaced by the
    ''' current culture's time separator.
    ''' </summary>
    Public Sub SetTime(InTime As DateTime)
        Try
            Me.lbl_time.Text = InTime.ToString("dd.MM.yyyy HH:mm:ss")
        Catch ex As Exception
            mod_log_ErrorFileWrite("90119" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each of the four text and flag pairs sets one label's text, then picks its colour from the
    ''' flag. inUsustavuPDV chooses both the text and the colour of its label. Everything runs
    ''' inside one Try block, so an exception partway through leaves the earlier labels updated and
    ''' the later ones unchanged.
    ''' </summary>
    Public Sub SetFiskalizacijaInfo(inFiskText As String, inFiskError As Boolean,
                                     inCertText As String, inCertError As Boolean,
                                     inPoslProsText As String, inPoslProsError As Boolean,
                                     inNapUredajText As String, inNapUredajError As Boolean, inUsustavuPDV As Boolean)
        Try
            Me.lbl_fiskalizacija_settings.Text = inFiskText
            ' An error flag applies only the skin's error fore colour. Otherwise the label is
            ' handed to SET_GUI_UC_ULTRA_LABEL_STATIC_2 instead of being coloured here, so the
            ' non-error look is whatever that routine applies.
            If inFiskError Then
                Me.lbl_fiskalizacija_settings.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Error
            Else
                SET_GUI_UC_ULTRA_LABEL_STATIC_2(Me.lbl_fiskalizacija_settings)
            End If
            Me.lbl_certifikat_settings.Text = inCertText
            If inCertError Then
                Me.lbl_certifikat_settings.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Error
            Else
                SET_GUI_UC_ULTRA_LABEL_STATIC_2(Me.lbl_certifikat_settings)
            End If
            Me.lbl_nap_posl_prostor_settings.Text = inPoslProsText
            If inPoslProsError Then
                Me.lbl_nap_posl_prostor_settings.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Error
            Else
                SET_GUI_UC_ULTRA_LABEL_STATIC_2(Me.lbl_nap_posl_prostor_settings)
            End If
            Me.lbl_nap_uredaj_settings.Text = inNapUredajText
            If inNapUredajError Then
                Me.lbl_nap_uredaj_settings.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Error
            Else
                SET_GUI_UC_ULTRA_LABEL_STATIC_2(Me.lbl_nap_uredaj_settings)
            End If
            ' The VAT flag shows str_DA in the main label colour or str_NE in the error colour.
            ' Unlike the four settings labels, this label is never passed to
            ' SET_GUI_UC_ULTRA_LABEL_STATIC_2.
            If inUsustavuPDV Then
                Me.lbl_u_sustavu_pdv.Text = str_DA
                Me.lbl_u_sustavu_pdv.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Main
            Else
                Me.lbl_u_sustavu_pdv.Text = str_NE
                Me.lbl_u_sustavu_pdv.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Error
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("425454343334" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the warning text before hiding the label, so nothing stale remains if the label
    ''' becomes visible again.
    ''' </summary>
    Public Sub LicenceWarning_HIDE()
        Try
            Me.lbl_licence_expire.Text = ""
            Me.lbl_licence_expire.Visible = False
        Catch ex As Exception
            mod_log_ErrorFileWrite("90117" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the message before making the label visible, so the label never appears showing a
    ''' previous warning.
    ''' </summary>
    Public Sub LicenceWarning_SHOW(inMsg As String)
        Try
            Me.lbl_licence_expire.Text = inMsg
            Me.lbl_licence_expire.Visible = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("90118" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
