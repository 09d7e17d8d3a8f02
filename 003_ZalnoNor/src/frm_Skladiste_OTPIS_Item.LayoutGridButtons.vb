' Lays out the form's two button panels on every resize, switches which buttons and key hints are
' shown between the read-only and edit views, sets up the main grid's columns, and routes button
' clicks to their option handlers. The bottom strip's layout is chosen from enum_FormMode each
' time the panel resizes, so it follows whatever mode is current at that moment, while button
' visibility is set separately by SetView_READ_ONLY or SetView_EDIT. Every handler catches its own
' exceptions and writes them with a fixed numeric tag to the error log instead of letting them
' reach the user. The sort and header options open modal dialogs and, only on OK, update
' Current_Obj and refresh the grid or header.
Partial Public Class frm_Skladiste_OTPIS_Item
    Inherits System.Windows.Forms.Form

    'CORE PARAMETERS

    '################################################################################################
    ' PANEL UPDOWN ON RESIZE
    '################################################################################################
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        ' Splits the panel height into four stacked slots separated by var_RazmakIzmedjuBotuna;
        ' the X positions are kept as they are. Example: height 400 and gap 4 give (400 - 3*4) / 4
        ' = 97, so the tops are 0, 101, 202 and 303.
        Try
            'PARAMETERS
            Dim ButtonNb As Integer = 4
            ' CInt rounds the division to the nearest integer, so four slot heights plus three
            ' gaps can miss the panel height by a few pixels; the last button absorbs that below.
            Dim PanelHeight As Integer = Panel_Buttons_UpDown.Height

            'set width and calculate button location
            Dim ButtonHeight As Integer = CInt(((PanelHeight - (ButtonNb - 1) * var_RazmakIzmedjuBotuna) / ButtonNb))

            'left column
            UltraButton_page_up.Height = ButtonHeight
            UltraButton_up.Height = ButtonHeight
            UltraButton_down.Height = ButtonHeight
            UltraButton_page_down.Height = ButtonHeight

            'left col
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, ButtonHeight + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * ButtonHeight + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * ButtonHeight + 3 * var_RazmakIzmedjuBotuna)
            ' Stretches the bottom button to the panel's lower edge. Example: height 401 and gap 4
            ' give 97.25, rounded to 97, so page_down starts at 303 and gets 401 - 303 = 98.
            UltraButton_page_down.Height = PanelHeight - UltraButton_page_down.Location.Y

        Catch ex As Exception
            ' The exception is logged and swallowed, so a failed layout keeps whatever sizes were
            ' already applied before the failure.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("25046513" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only VIEW_READONLY gets the four-slot layout; every other mode value falls to the ten-slot
    ''' edit layout.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            Select Case enum_FormMode
                Case mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY
                    Panel_Bottom_Buttons_Resize_READ_ONLY()
                Case Else
                    Panel_Bottom_Buttons_Resize_EDIT()
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("25046511" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The width is divided into four slots, but only three buttons are placed, in slots 1 to 3, so
    ''' slot 0 from x = 0 is not assigned to any button here.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize_READ_ONLY()
        Try
            'PARAMETERS
            Dim ButtonNb As Integer = 4
            Dim PanelWidth As Integer = Panel_Bottom_Buttons.Width

            'set width and calculate button location
            Dim ButtonWidth As Integer = CInt(((PanelWidth - (ButtonNb - 1) * var_RazmakIzmedjuBotuna) / ButtonNb))

            ' Example: width 800 and gap 4 give (800 - 12) / 4 = 197, so Redoslijed, Tisak and
            ' Cancel start at 201, 402 and 603.
            UltraButton_Redoslijed.Width = ButtonWidth
            UltraButton_Tisak.Width = ButtonWidth
            UltraButton_Cancel.Width = ButtonWidth

            UltraButton_Redoslijed.Location = New Point(ButtonWidth + var_RazmakIzmedjuBotuna, UltraButton_Redoslijed.Location.Y)
            UltraButton_Tisak.Location = New Point(2 * ButtonWidth + 2 * var_RazmakIzmedjuBotuna, UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point(3 * ButtonWidth + 3 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
            ' Cancel is widened to the right edge to take up the rounding remainder; in the
            ' example above, 800 - 603 = 197, so its width does not change.
            UltraButton_Cancel.Width = PanelWidth - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("25046788" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Ten equal slots, one for each button that SetView_EDIT makes visible; Tisak is hidden in
    ''' that view and gets no slot. Example: width 1000 and gap 4 give (1000 - 36) / 10 = 96.4,
    ''' rounded to 96.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize_EDIT()
        Try
            'PARAMETERS
            Dim ButtonNb As Integer = 10    'total buttons incl. in a row
            Dim PanelWidth As Integer = Panel_Bottom_Buttons.Width

            'set width and calculate button location
            Dim ButtonWidth As Integer = CInt(((PanelWidth - (ButtonNb - 1) * var_RazmakIzmedjuBotuna) / ButtonNb))
            UltraButton_Redoslijed.Width = ButtonWidth
            UltraButton_PonistiOtpis.Width = ButtonWidth
            UltraButton_KnjizenjeOtpisa.Width = ButtonWidth
            UltraButton_UnosIzArtikla.Width = ButtonWidth
            UltraButton_UpisStavke.Width = ButtonWidth
            UltraButton_IzmjenaStavke.Width = ButtonWidth
            UltraButton_BrisanjeStavke.Width = ButtonWidth
            UltraButton_DetaljiStavke.Width = ButtonWidth
            UltraButton_IzmjenaZaglavlja.Width = ButtonWidth
            UltraButton_Cancel.Width = ButtonWidth

            ' The screen order runs Redoslijed, UnosIzArtikla, UpisStavke, IzmjenaStavke,
            ' BrisanjeStavke, DetaljiStavke, IzmjenaZaglavlja, KnjizenjeOtpisa, PonistiOtpis,
            ' Cancel, which differs from the order the widths were set in; slot n starts at n *
            ' (width + gap).
            UltraButton_Redoslijed.Location = New Point(0, UltraButton_Redoslijed.Location.Y)
            UltraButton_UnosIzArtikla.Location = New Point(1 * ButtonWidth + 1 * var_RazmakIzmedjuBotuna, UltraButton_UnosIzArtikla.Location.Y)
            UltraButton_UpisStavke.Location = New Point(2 * ButtonWidth + 2 * var_RazmakIzmedjuBotuna, UltraButton_UpisStavke.Location.Y)
            UltraButton_IzmjenaStavke.Location = New Point(3 * ButtonWidth + 3 * var_RazmakIzmedjuBotuna, UltraButton_IzmjenaStavke.Location.Y)
            UltraButton_BrisanjeStavke.Location = New Point(4 * ButtonWidth + 4 * var_RazmakIzmedjuBotuna, UltraButton_BrisanjeStavke.Location.Y)
            UltraButton_DetaljiStavke.Location = New Point(5 * ButtonWidth + 5 * var_RazmakIzmedjuBotuna, UltraButton_DetaljiStavke.Location.Y)
            UltraButton_IzmjenaZaglavlja.Location = New Point(6 * ButtonWidth + 6 * var_RazmakIzmedjuBotuna, UltraButton_IzmjenaZaglavlja.Location.Y)
            UltraButton_KnjizenjeOtpisa.Location = New Point(7 * ButtonWidth + 7 * var_RazmakIzmedjuBotuna, UltraButton_KnjizenjeOtpisa.Location.Y)
            UltraButton_PonistiOtpis.Location = New Point(8 * ButtonWidth + 8 * var_RazmakIzmedjuBotuna, UltraButton_PonistiOtpis.Location.Y)
            UltraButton_Cancel.Location = New Point(9 * ButtonWidth + 9 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
            ' With the 1000-pixel example, Cancel starts at 9*96 + 36 = 900, so its width becomes
            ' 100, absorbing the 0.4-pixel-per-slot rounding loss.
            UltraButton_Cancel.Width = PanelWidth - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("25046789" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '################################################################################################
    ' VIEW SETUP
    '################################################################################################
    Public Sub SetView_READ_ONLY()
        Try
            'Buttons visibility
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                ' Visibility is changed only when the licence program type is not PC; for PC the
                ' buttons keep whatever visibility they already had, while the hint labels below
                ' are still updated.
                UltraButton_Redoslijed.Visible = True
                UltraButton_PonistiOtpis.Visible = False
                UltraButton_KnjizenjeOtpisa.Visible = False
                UltraButton_UnosIzArtikla.Visible = False
                UltraButton_UpisStavke.Visible = False
                UltraButton_IzmjenaStavke.Visible = False
                UltraButton_DetaljiStavke.Visible = False
                UltraButton_BrisanjeStavke.Visible = False
                UltraButton_IzmjenaZaglavlja.Visible = False
                ' Tisak is visible only in this view, which matches the read-only layout that
                ' reserves a slot for it.
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True
            End If

            'label text
            lbl_F_opt_1.Text = frm_Otpis_F_Option_ReadOnly1
            ' The two hint labels switch to the read-only texts in every program type.
            lbl_F_opt_2.Text = frm_Otpis_F_Option_ReadOnly2
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2504022" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetView_EDIT()
        Try
            ' Same PC condition as the read-only view: here every button except Tisak is shown,
            ' which matches the ten buttons placed by the edit layout.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                UltraButton_Redoslijed.Visible = True
                UltraButton_PonistiOtpis.Visible = True
                UltraButton_KnjizenjeOtpisa.Visible = True
                UltraButton_UnosIzArtikla.Visible = True
                UltraButton_UpisStavke.Visible = True
                UltraButton_IzmjenaStavke.Visible = True
                UltraButton_DetaljiStavke.Visible = True
                UltraButton_BrisanjeStavke.Visible = True
                UltraButton_IzmjenaZaglavlja.Visible = True
                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = True
            End If

            'label text
            lbl_F_opt_1.Text = frm_Otpis_F_Option_Edit1
            ' The edit hint texts replace the read-only ones, so switching views back and forth
            ' always leaves the labels matching the last view set.
            lbl_F_opt_2.Text = frm_Otpis_F_Option_Edit2

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2504023" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '################################################################################################
    ' GRID EVENTS
    '################################################################################################
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selects the row that has just become active, so the selection highlight follows
            ' keyboard and navigation-button moves.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2504011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles UltraGrid_Main.KeyPress
        Try
            ' Only letters and digits start the jump by the si_ime column; every other key is left
            ' to the grid's default handling.
            If (Char.IsLetter(e.KeyChar) Or Char.IsNumber(e.KeyChar)) Then 'provjeri da su isključivo slova ili brojevi ili kombinacija
                mod_ultra_grid_SelectRow_ByFirstLetter(UltraGrid_Main, "si_ime", e.KeyChar)
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("25044331" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            'setup ultragrid
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            '2 header lines
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            ' Two header lines are needed because several headers below join two strings with
            ' vbNewLine.
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2

            'font size
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_SKLADISTE_DOKUMENTI

            'setup columns
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_ime", str_GridHeader_NAZIV_SIROVINE, "", 200, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_jmj", str_GridHeader_JMJ, "", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sysk_name", str_GridHeader_KATEGORIJA, "", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gpdv_name", str_GridHeader_PDV_GRUPA, "", 130, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)

            ' N2 and N4 are standard .NET numeric formats with two and four decimals, so prices
            ' and totals show two decimals and quantities show four; the final argument increases
            ' 0 to 9 across the ten calls.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "os_si_cijena", str_GridHeader_CIJENA_SIROVINE_1 + vbNewLine + str_GridHeader_CIJENA_SIROVINE_2, "N2", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "os_si_kolicina", str_GridHeader_KOLICINA_U_JMJ_1 + vbNewLine + str_GridHeader_KOLICINA_U_JMJ_2, "N4", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "os_tot_pov_nak", str_GridHeader_POV_NAK, "N2", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "os_tot_osnovica", str_GridHeader_OSNOVICA, "N2", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "os_tot_pdv", str_GridHeader_PDV, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "os_tot_ukupno", str_GridHeader_UKUPNO, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 9)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2504012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '################################################################################################
    ' NAVIGATION OPTIONS
    '################################################################################################
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As System.EventArgs) Handles UltraButton_page_down.Click, UltraButton_down.Click, UltraButton_page_up.Click, UltraButton_up.Click
        Try
            ' DirectCast throws, and the error is logged, if the sender is not an UltraButton; the
            ' grid helper receives only the button's Name, so the navigation performed depends on
            ' the control names.
            Dim UltraButton As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, UltraButton.Name)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34353366" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '################################################################################################
    ' BUTTON OPTIONS
    '################################################################################################
    'BUTTONS OPTIONS
    Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) Handles UltraButton_UpisStavke.Click, UltraButton_IzmjenaZaglavlja.Click, UltraButton_IzmjenaStavke.Click, UltraButton_Tisak.Click, UltraButton_Cancel.Click, UltraButton_PonistiOtpis.Click, UltraButton_KnjizenjeOtpisa.Click, UltraButton_BrisanjeStavke.Click, UltraButton_DetaljiStavke.Click, UltraButton_Redoslijed.Click, UltraButton_UnosIzArtikla.Click
        Try
            Dim UltraButton As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)


            ' Dispatch is by the control's Name string, so a renamed button matches no case and
            ' its click silently does nothing.
            Select Case UltraButton.Name
                Case "UltraButton_Redoslijed"
                    StartOption_REDOSLIJED()
                Case "UltraButton_PonistiOtpis"
                    StartOption_PONISTI_OTPIS()
                Case "UltraButton_KnjizenjeOtpisa"
                    StartOption_KNJIZENJE()

                Case "UltraButton_UnosIzArtikla"
                    StartOption_ADD_FROM_ARTIKAL()
                Case "UltraButton_UpisStavke"
                    StartOption_ADD_SIROVINA()
                Case "UltraButton_IzmjenaStavke"
                    StartOption_IZMJENA_SIROVINA()
                Case "UltraButton_DetaljiStavke"
                    StartOption_DETALJI_STAVKE()
                Case "UltraButton_BrisanjeStavke"
                    StartOption_BRISI_SIROVINU()

                Case "UltraButton_IzmjenaZaglavlja"
                    StartOption_IZMJENA_ZAGLAVLJA()
                Case "UltraButton_Tisak"
                    StartOption_PRINT()

                Case "UltraButton_Cancel"
                    ' Setting DialogResult on a form shown with ShowDialog closes it; the caller
                    ' receives OK even though this is the Cancel button.
                    DialogResult = Windows.Forms.DialogResult.OK
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2504027" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'FUNCTIONS
    '###################################################################################
    'REDOSLIJED
    Sub StartOption_REDOSLIJED()
        ' Opens the sort-choice dialog filled from CreateSortByList; if the dialog is closed with
        ' any result other than OK, nothing on this form changes.
        Try
            'frm
            Using frm As New frm_Pub_LIST_SELECT_SORTBY
                frm.SetData(CreateSortByList)
                frm.ShowDialog()

                'RESULT
                If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                    'new sort
                    Current_Obj.SortBy_Index = CInt(frm.sel_SortByRow.Cells("SortIndex").Value)

                    'resort
                    Apply_GridListSort()

                    'redisplay
                    Redisplay_GridHeader()
                End If
            End Using
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2534013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '###################################################################################
    'IZMJENA ZAGLAVLJA
    Sub StartOption_IZMJENA_ZAGLAVLJA()
        ' Hands Current_Obj to the header dialog; only on OK is the reference replaced with the
        ' dialog's CurOtpisObj, the header redisplayed and the form marked dirty.
        Try
            'start form
            Using frm As New frm_Skladiste_OTPIS_Zaglavlje
                frm.SetData(Current_Obj)
                frm.ShowDialog()

                'OK
                If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                    'set new
                    Current_Obj = frm.CurOtpisObj

                    'redisplay data
                    Redisplay_OtpisHeader()

                    'set dirty
                    IsFormDirty = True
                End If
            End Using
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2504013" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
