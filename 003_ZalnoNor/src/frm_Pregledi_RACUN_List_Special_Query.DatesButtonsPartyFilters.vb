' Collects the filters for a query and returns them as a cls_preg_Racuni_POSEBNA_Query. The
' filters are a date range from two calendar combos plus ten optional pick-lists, each driven by a
' SELECT and CLEAR button pair. A picked entry is kept in two places: its ID as text in an
' lbl_*_ID label and its display text in the matching txt_* box. UltraButton_OK_Click reads every
' pair into a fresh query object, turns the dates into whole-day bounds, stores -1 for any pair
' left empty and closes the dialog with OK. The picker routines load their lists from
' var_DatabaseObject on first use and reuse them afterwards; every shown method logs its
' exceptions with its own code through mod_log_ErrorFileWrite.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabs
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.Misc

Partial Public Class frm_Pregledi_RACUN_List_Special_Query
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared keyboard handler for both date combos. Enter and Down move forward one tab stop,
    ''' wrapping past the last control. Up moves to a fixed control for each combo instead of
    ''' stepping back through the tab order. Escape and any other key fall through without setting
    ''' Handled, so the combo processes them normally.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraCalCombo_Datum_START.KeyDown, UltraCalCombo_Datum_END.KeyDown
        Try
            Dim G_CalCombo As UltraCalendarCombo = CType(sender, UltraCalendarCombo)

            ' While the calendar dropdown is open the keys must stay with the calendar for date
            ' navigation, so nothing here may intercept them.
            If G_CalCombo.DroppedDown = True Then Exit Sub

            Select Case e.KeyCode
                Case Keys.Enter
                    ' Handled is set before moving focus so the combo does not also act on the key
                    ' itself.
                    e.Handled = True
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                Case Keys.Down
                    e.Handled = True
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                Case Keys.Up
                    e.Handled = True
                    ' Up is chosen by control name. Renaming either combo in the designer makes Up
                    ' do nothing here, because neither branch matches.
                    If G_CalCombo.Name = "UltraCalCombo_Datum_START" Then
                        txt_fiskalizacija.Select()
                        txt_fiskalizacija.Focus()
                    ElseIf G_CalCombo.Name = "UltraCalCombo_Datum_END" Then
                        UltraCalCombo_Datum_START.Select()
                        UltraCalCombo_Datum_START.Focus()
                    End If
                Case Keys.Escape
                Case Else
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("338455012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Gives the focused combo the skin's got-focus colours and puts the calendar hint texts in the
    ''' two option labels. The Leave handler below sets the lost-focus colours back but leaves these
    ''' labels as they are.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_Enter(sender As Object, e As EventArgs) Handles UltraCalCombo_Datum_START.Enter, UltraCalCombo_Datum_END.Enter
        Try
            Dim cnt As UltraCalendarCombo = CType(sender, UltraCalendarCombo)

            cnt.Appearance.BackColor = ObjSkin_FORMS.TextBoxGotFocus_BackColor
            cnt.Appearance.ForeColor = ObjSkin_FORMS.TextBoxGotFocus_ForeColor

            lab_F_options_1.Text = frmPregFilter_F_Option_CalendarText_1
            lab_F_options_2.Text = frmPregFilter_F_Option_CalendarText_2
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("338455013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraCalCombo_Datum_Leave(sender As Object, e As EventArgs) Handles UltraCalCombo_Datum_START.Leave, UltraCalCombo_Datum_END.Leave
        Try
            Dim cnt As UltraCalendarCombo = CType(sender, UltraCalendarCombo)

            cnt.Appearance.BackColor = ObjSkin_FORMS.TextBoxLostFocus_BackColor
            cnt.Appearance.ForeColor = ObjSkin_FORMS.TextBoxLostFocus_ForeColor
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("338455014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' UltraCalendarInfo normally shows its own error message when a selection exceeds its maximum
    ''' selected days; this switches that message off for both calendars, so the user never sees it.
    ''' </summary>
    Private Sub UltraCalendarInfo_BeforeSelectedDateRangeChange(sender As Object, e As Infragistics.Win.UltraWinSchedule.BeforeSelectedDateRangeChangeEventArgs) Handles UltraCalendarInfoMain_START.BeforeSelectedDateRangeChange, UltraCalendarInfoMain_END.BeforeSelectedDateRangeChange
        Try
            e.DisplayMaxSelectedDaysErrorMsg = False
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("338455015" & vbNewLine & ex.ToString)
        End Try
    End Sub
    
    ''' <summary>
    ''' Builds the query object from the current screen state and closes the dialog. A new object is
    ''' created on every click, so values from an earlier OK never carry over.
    ''' </summary>
    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click
        Try

            SelQueryObject = New cls_preg_Racuni_POSEBNA_Query

            ' CDate on the combo Value throws if the combo holds no date. The exception lands in
            ' the catch below, which leaves the dialog open.
            SelQueryObject.var_UseTime_Start = CDate(Me.UltraCalCombo_Datum_START.Value)
            SelQueryObject.var_UseTime_End = CDate(Me.UltraCalCombo_Datum_END.Value)

            ' Start is cut back to midnight and end is pushed to 23:59:59 of its day, so the range
            ' spans whole days whatever time the combos carry. For example, a start value at
            ' 14:25:10 becomes 00:00:00 of the same day, and an end value at 08:00 becomes
            ' 23:59:59 of its own day.
            SelQueryObject.var_UseTime_Start = New DateTime(SelQueryObject.var_UseTime_Start.Year, _
                                                        SelQueryObject.var_UseTime_Start.Month, _
                                                        SelQueryObject.var_UseTime_Start.Day, _
                                                        0, 0, 0)

            SelQueryObject.var_UseTime_End = New DateTime(SelQueryObject.var_UseTime_End.Year, _
                                                          SelQueryObject.var_UseTime_End.Month, _
                                                          SelQueryObject.var_UseTime_End.Day, _
                                                          23, 59, 59)
            '_____________________________________________________________________________________
            If Me.lbl_konobar_ID.Text <> "" Then
                ' The label holds the ID as text, written only by StartOptions_SelectKonobar and
                ' emptied by the CLEAR button. CInt turns it back into the integer ID, and the
                ' name is taken from the text box filled at the same moment.
                SelQueryObject.var_UseKonobar_ID = CInt(Me.lbl_konobar_ID.Text)
                SelQueryObject.var_UseKonobar_Name = Me.txt_konobar.Text
            Else
                ' An empty ID label gives -1 with an empty name. All ten filter blocks here follow
                ' this same pattern, each reading its own label and text box pair.
                SelQueryObject.var_UseKonobar_ID = -1
                SelQueryObject.var_UseKonobar_Name = ""
            End If
            '-------------------------------------------------------------------------------------
            If Me.lbl_nacin_placanja_ID.Text <> "" Then
                ' The ID comes from the label written by StartOptions_NaciniPlacanja, and the name
                ' from txt_placanje.
                SelQueryObject.var_UseNacinPlacanja_ID = CInt(Me.lbl_nacin_placanja_ID.Text)
                SelQueryObject.var_UseNacinPlacanja_Name = Me.txt_placanje.Text
            Else
                SelQueryObject.var_UseNacinPlacanja_ID = -1
                SelQueryObject.var_UseNacinPlacanja_Name = ""
            End If
            '-------------------------------------------------------------------------------------
            If Me.lbl_tvrtka_ID.Text <> "" Then
                ' The ID is filled by StartOptions_Tvrtka from the tv_id_pk column.
                SelQueryObject.var_UseTvrtka_ID = CInt(Me.lbl_tvrtka_ID.Text)
                SelQueryObject.var_UseTvrtka_Name = Me.txt_tvrtka.Text
            Else
                SelQueryObject.var_UseTvrtka_ID = -1
                SelQueryObject.var_UseTvrtka_Name = ""
            End If
            '-------------------------------------------------------------------------------------
            If Me.lbl_narucitelj_ID.Text <> "" Then
                ' lbl_narucitelj_ID is paired with txt_osoba. StartOptions_Osoba writes both, and
                ' the Osoba CLEAR button empties both.
                SelQueryObject.var_UseNarucitelj_ID = CInt(Me.lbl_narucitelj_ID.Text)
                SelQueryObject.var_UseNarucitelj_Name = Me.txt_osoba.Text
            Else
                SelQueryObject.var_UseNarucitelj_ID = -1
                SelQueryObject.var_UseNarucitelj_Name = ""
            End If
            '-------------------------------------------------------------------------------------
            If Me.lbl_stol_ID.Text <> "" Then
                ' The stol, kasa, artikal, popust, napojnica and fiskalizacija pairs are filled by
                ' their StartOptions routines through the SELECT buttons handled in
                ' UltraButton_ALL_Click.
                SelQueryObject.var_UseStol_ID = CInt(Me.lbl_stol_ID.Text)
                SelQueryObject.var_UseStol_Name = Me.txt_stol.Text
            Else
                SelQueryObject.var_UseStol_ID = -1
                SelQueryObject.var_UseStol_Name = ""
            End If
            '-------------------------------------------------------------------------------------
            If Me.lbl_kasa_ID.Text <> "" Then
                SelQueryObject.var_UseKasa_ID = CInt(Me.lbl_kasa_ID.Text)
                SelQueryObject.var_UseKasa_Name = Me.txt_kasa.Text
            Else
                SelQueryObject.var_UseKasa_ID = -1
                SelQueryObject.var_UseKasa_Name = ""
            End If
            '-------------------------------------------------------------------------------------
            If Me.lbl_artikal_ID.Text <> "" Then
                SelQueryObject.var_UseArtikal_ID = CInt(Me.lbl_artikal_ID.Text)
                SelQueryObject.var_UseArtikal_Name = Me.txt_artikal.Text
            Else
                SelQueryObject.var_UseArtikal_ID = -1
                SelQueryObject.var_UseArtikal_Name = ""
            End If
            '-------------------------------------------------------------------------------------
            If Me.lbl_popust_ID.Text <> "" Then
                SelQueryObject.var_UsePopust_ID = CInt(Me.lbl_popust_ID.Text)
                SelQueryObject.var_UsePopust_Name = Me.txt_popust.Text
            Else
                SelQueryObject.var_UsePopust_ID = -1
                SelQueryObject.var_UsePopust_Name = ""
            End If
            '-------------------------------------------------------------------------------------
            If Me.lbl_napojnica_ID.Text <> "" Then
                SelQueryObject.var_UseNapojnica_ID = CInt(Me.lbl_napojnica_ID.Text)
                SelQueryObject.var_UseNapojnica_Name = Me.txt_napojnica.Text
            Else
                SelQueryObject.var_UseNapojnica_ID = -1
                SelQueryObject.var_UseNapojnica_Name = ""
            End If
            '-------------------------------------------------------------------------------------
            If Me.lbl_fiskalizacija_ID.Text <> "" Then
                SelQueryObject.var_UseFiskalizacija_ID = CInt(Me.lbl_fiskalizacija_ID.Text)
                SelQueryObject.var_UseFiskalizacija_Name = Me.txt_fiskalizacija.Text
            Else
                SelQueryObject.var_UseFiskalizacija_ID = -1
                SelQueryObject.var_UseFiskalizacija_Name = ""
            End If

            ' Setting DialogResult on a modal form closes it and returns OK from ShowDialog. The
            ' code only gets here after every conversion above has succeeded, so SelQueryObject is
            ' fully filled at that point.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ' Unlike the other handlers, this one shows the exception text to the user before
            ' logging it. The dialog stays open, so the user can correct the input and press OK
            ' again.
            Dim frmMg As New frm_Pub_MESSAGEBOX(ex.ToString, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            frmMg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("338455016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            ' Closes the dialog with Cancel without touching SelQueryObject.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("338455017" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' On-screen equivalent of the Enter and Down keys: one tab stop forward, wrapping around.
    ''' </summary>
    Private Sub UltraButton_down_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("338455018" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' On-screen equivalent of the Up key.
    ''' </summary>
    Private Sub UltraButton_up_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click
        Try
            ' When a calendar combo has focus, ActiveControl is the Infragistics embedded edit box
            ' rather than the combo itself. The code detects it by its type name and then uses its
            ' Parent's name to apply the same fixed jumps as the key handler. An embedded box
            ' whose parent matches neither case leaves focus where it is.
            If Me.ActiveControl.GetType.ToString = "Infragistics.Win.EmbeddableTextBoxWithUIPermissions" Then
                Dim nedtbnp As Infragistics.Win.EmbeddableTextBoxWithUIPermissions = CType(Me.ActiveControl, Infragistics.Win.EmbeddableTextBoxWithUIPermissions)
                Select Case CType(nedtbnp, Infragistics.Win.EmbeddableTextBoxWithUIPermissions).Parent.Name
                    Case "UltraCalCombo_Datum_START"
                        txt_fiskalizacija.Select()
                        txt_fiskalizacija.Focus()
                    Case "UltraCalCombo_Datum_END"
                        UltraCalCombo_Datum_START.Select()
                        UltraCalCombo_Datum_START.Focus()
                End Select
            Else
                ' Any other control moves one tab stop backwards, wrapping past the first control.
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("338455019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all twenty SELECT and CLEAR buttons, dispatching on the sender's Name, so
    ''' a renamed button silently falls into Case Else. A SELECT button opens that filter's picker.
    ''' A CLEAR button empties both the text box and the ID label, so UltraButton_OK_Click will
    ''' store -1 for that filter, and then puts focus back in the text box.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                                       UltraButton_Konobar_SELECT.Click, UltraButton_Konobar_CLEAR.Click, _
                                       UltraButton_Placanje_SELECT.Click, UltraButton_Placanje_CLEAR.Click, _
                                       UltraButton_Osoba_SELECT.Click, UltraButton_Osoba_CLEAR.Click, _
                                       UltraButton_Tvrtka_SELECT.Click, UltraButton_Tvrtka_CLEAR.Click, _
                                       UltraButton_Stol_SELECT.Click, UltraButton_Stol_CLEAR.Click, _
                                       UltraButton_Kasa_SELECT.Click, UltraButton_Kasa_CLEAR.Click, _
                                       UltraButton_Artikli_SELECT.Click, UltraButton_Artikli_CLEAR.Click, _
                                       UltraButton_Popust_SELECT.Click, UltraButton_Popust_CLEAR.Click, _
                                       UltraButton_Napojnica_SELECT.Click, UltraButton_Napojnica_CLEAR.Click, _
                                       UltraButton_Fiskalizacija_SELECT.Click, UltraButton_Fiskalizacija_CLEAR.Click
        Try
            Dim INtoolitem As UltraButton = CType(sender, UltraButton)

            Select Case INtoolitem.Name
                Case "UltraButton_Konobar_SELECT"
                    StartOptions_SelectKonobar()
                Case "UltraButton_Konobar_CLEAR"
                    txt_konobar.Text = ""
                    ' The label must be cleared along with the text, because the OK handler
                    ' decides on the label alone; text left in the box with an empty label is
                    ' ignored.
                    lbl_konobar_ID.Text = ""
                    txt_konobar.Select()
                    txt_konobar.Focus()


                Case "UltraButton_Placanje_SELECT"
                    StartOptions_NaciniPlacanja()
                Case "UltraButton_Placanje_CLEAR"
                    txt_placanje.Text = ""
                    lbl_nacin_placanja_ID.Text = ""
                    txt_placanje.Select()
                    txt_placanje.Focus()

                Case "UltraButton_Tvrtka_SELECT"
                    StartOptions_Tvrtka()
                Case "UltraButton_Tvrtka_CLEAR"
                    txt_tvrtka.Text = ""
                    lbl_tvrtka_ID.Text = ""
                    txt_tvrtka.Select()
                    txt_tvrtka.Focus()

                Case "UltraButton_Osoba_SELECT"
                    StartOptions_Osoba()
                Case "UltraButton_Osoba_CLEAR"
                    txt_osoba.Text = ""
                    lbl_narucitelj_ID.Text = ""
                    txt_osoba.Select()
                    txt_osoba.Focus()

                Case "UltraButton_Stol_SELECT"
                    StartOptions_Stol()
                Case "UltraButton_Stol_CLEAR"
                    txt_stol.Text = ""
                    lbl_stol_ID.Text = ""
                    txt_stol.Select()
                    txt_stol.Focus()

                Case "UltraButton_Kasa_SELECT"
                    StartOptions_Kasa()
                Case "UltraButton_Kasa_CLEAR"
                    txt_kasa.Text = ""
                    lbl_kasa_ID.Text = ""
                    txt_kasa.Select()
                    txt_kasa.Focus()

                Case "UltraButton_Artikli_SELECT"
                    StartOptions_Artikal()
                Case "UltraButton_Artikli_CLEAR"
                    txt_artikal.Text = ""
                    lbl_artikal_ID.Text = ""
                    txt_artikal.Select()
                    txt_artikal.Focus()

                Case "UltraButton_Popust_SELECT"
                    StartOptions_Popust()
                Case "UltraButton_Popust_CLEAR"
                    txt_popust.Text = ""
                    lbl_popust_ID.Text = ""
                    txt_popust.Select()
                    txt_popust.Focus()

                Case "UltraButton_Napojnica_SELECT"
                    StartOptions_Napojnica()
                Case "UltraButton_Napojnica_CLEAR"
                    txt_napojnica.Text = ""
                    lbl_napojnica_ID.Text = ""
                    txt_napojnica.Select()
                    txt_napojnica.Focus()

                Case "UltraButton_Fiskalizacija_SELECT"
                    StartOptions_Fiskalizacija()
                Case "UltraButton_Fiskalizacija_CLEAR"
                    txt_fiskalizacija.Text = ""
                    lbl_fiskalizacija_ID.Text = ""
                    txt_fiskalizacija.Select()
                    txt_fiskalizacija.Focus()

                Case Else

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("338455020" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each date button toggles its own combo's calendar dropdown, opening it if closed and closing
    ''' it if open.
    ''' </summary>
    Private Sub UltraButton_Dates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Date_Start.Click, _
                                                                                                     UltraButton_Date_End.Click
        Try
            Dim INtoolitem As UltraButton = CType(sender, UltraButton)

            Select Case INtoolitem.Name
                Case "UltraButton_Date_Start"
                    If UltraCalCombo_Datum_START.DroppedDown = True Then
                        UltraCalCombo_Datum_START.DroppedDown = False
                    Else
                        UltraCalCombo_Datum_START.DroppedDown = True
                    End If

                Case "UltraButton_Date_End"
                    If UltraCalCombo_Datum_END.DroppedDown = True Then
                        UltraCalCombo_Datum_END.DroppedDown = False
                    Else
                        UltraCalCombo_Datum_END.DroppedDown = True
                    End If
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("338455021" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the KONOBARI medium picker and, on OK, copies the chosen row's ID and name into
    ''' lbl_konobar_ID and txt_konobar. The list is fetched from the database only while
    ''' Konobari_LIST is Nothing. Later calls reuse that list, so rows changed in the database after
    ''' the first load do not appear here.
    ''' </summary>
    Public Sub StartOptions_SelectKonobar()
        Try
            If Konobari_LIST Is Nothing Then
                Konobari_LIST = var_DatabaseObject.DBase_Get_KONOBAR_LISTA(True)
            End If

            Dim frmLISTA As New frm_Pub_LIST_SELECT_MEDIUM
            frmLISTA.enum_FormSelectMedData = mod_CONSTANTS.Enum_SelectListMedium.KONOBARI
            frmLISTA.SetData(Konobari_LIST.Lista_DView)
            frmLISTA.ShowDialog()

            ' Refresh and DoEvents repaint this form where the closed picker covered it before the
            ' code goes on.
            Me.Refresh()
            Windows.Forms.Application.DoEvents()

            If frmLISTA.DialogResult = Windows.Forms.DialogResult.OK Then
                ' sel_Row is read only on OK. The database values pass through the conversion
                ' helpers, and the integer ID is stored back as text in the label, which the OK
                ' handler turns into a number again with CInt.
                Me.lbl_konobar_ID.Text = CStr(mod_convert_data_DB_To_APP_Get_INTEGER(frmLISTA.sel_Row.Cells("kn_id_pk").Value))
                Me.txt_konobar.Text = mod_convert_data_DB_To_APP_Get_TEXT(frmLISTA.sel_Row.Cells("kn_name").Value)
            End If
            ' Focus goes back to the text box whether or not a row was picked.
            Me.txt_konobar.Select()
            Me.txt_konobar.Select()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("338455022" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as StartOptions_SelectKonobar, but with the small picker. Here the loaded table is
    ''' passed directly rather than a Lista_DView, and the chosen row comes from sel_SortByRow with
    ''' its np_id_pk and np_name columns.
    ''' </summary>
    Public Sub StartOptions_NaciniPlacanja()
        Try
            If NACIN_PLACANJAdtable Is Nothing Then
                ' The table is loaded only on first use and then kept in NACIN_PLACANJAdtable for
                ' the life of the form.
                NACIN_PLACANJAdtable = var_DatabaseObject.DBase_Get_NACINI_PLACANJA(1)
            End If

            Dim fromSELECT_SMALL As New frm_Pub_LIST_SELECT_SMALL
            fromSELECT_SMALL.enum_CurFormSelectListSmall = mod_CONSTANTS.Enum_SelectListSmall.NACINI_PLACANJA
            fromSELECT_SMALL.SetData(NACIN_PLACANJAdtable)
            fromSELECT_SMALL.ShowDialog()
            Me.Refresh()
            Windows.Forms.Application.DoEvents()
            If fromSELECT_SMALL.DialogResult = Windows.Forms.DialogResult.OK Then
                Me.lbl_nacin_placanja_ID.Text = CStr(mod_convert_data_DB_To_APP_Get_INTEGER(fromSELECT_SMALL.sel_SortByRow.Cells("np_id_pk").Value))
                Me.txt_placanje.Text = mod_convert_data_DB_To_APP_Get_TEXT(fromSELECT_SMALL.sel_SortByRow.Cells("np_name").Value)
            End If
            Me.txt_placanje.Select()
            Me.txt_placanje.Select()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("338455023" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the TVRTKE medium picker, loading Tvrtke_LIST only on first use. On OK it writes the
    ''' tv_id_pk and tv_ime values into lbl_tvrtka_ID and txt_tvrtka.
    ''' </summary>
    Public Sub StartOptions_Tvrtka()
        Try
            If Tvrtke_LIST Is Nothing Then
                Tvrtke_LIST = var_DatabaseObject.DBase_Get_TVRTKE_LISTA(-1)
            End If

            Dim frmLISTA As New frm_Pub_LIST_SELECT_MEDIUM
            frmLISTA.enum_FormSelectMedData = mod_CONSTANTS.Enum_SelectListMedium.TVRTKE
            frmLISTA.SetData(Tvrtke_LIST.Lista_DView)
            frmLISTA.ShowDialog()

            Me.Refresh()
            Windows.Forms.Application.DoEvents()

            If frmLISTA.DialogResult = Windows.Forms.DialogResult.OK Then
                Me.lbl_tvrtka_ID.Text = CStr(mod_convert_data_DB_To_APP_Get_INTEGER(frmLISTA.sel_Row.Cells("tv_id_pk").Value))
                Me.txt_tvrtka.Text = mod_convert_data_DB_To_APP_Get_TEXT(frmLISTA.sel_Row.Cells("tv_ime").Value)
            End If
            Me.txt_tvrtka.Select()
            Me.txt_tvrtka.Select()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("338455024" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the NARUCITELJI medium picker, loading Narucitelji_LIST only on first use. On OK it
    ''' writes na_id_pk into lbl_narucitelj_ID and na_ime into txt_osoba, which is the same pair the
    ''' OK handler and the Osoba CLEAR button use.
    ''' </summary>
    Public Sub StartOptions_Osoba()
        Try
            If Narucitelji_LIST Is Nothing Then
                Narucitelji_LIST = var_DatabaseObject.DBase_Get_NARUCITELJI_LISTA(-1)
            End If

            Dim frmLISTA As New frm_Pub_LIST_SELECT_MEDIUM
            frmLISTA.enum_FormSelectMedData = mod_CONSTANTS.Enum_SelectListMedium.NARUCITELJI
            frmLISTA.SetData(Narucitelji_LIST.Lista_DView)
            frmLISTA.ShowDialog()

            Me.Refresh()
            Windows.Forms.Application.DoEvents()

            If frmLISTA.DialogResult = Windows.Forms.DialogResult.OK Then
                Me.lbl_narucitelj_ID.Text = CStr(mod_convert_data_DB_To_APP_Get_INTEGER(frmLISTA.sel_Row.Cells("na_id_pk").Value))
                Me.txt_osoba.Text = mod_convert_data_DB_To_APP_Get_TEXT(frmLISTA.sel_Row.Cells("na_ime").Value)
            End If
            Me.txt_osoba.Select()
            Me.txt_osoba.Select()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("338455025" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
