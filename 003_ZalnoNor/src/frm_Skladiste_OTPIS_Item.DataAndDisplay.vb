' Backs a form that shows or edits one write-off document held in the shared Current_Obj, with its
' items in UltraGrid_Main. SetOtpis binds an object to the labels and the grid, resets the sort,
' applies it, and then rebuilds the totals and the grid caption from the grid rows. GetOtpis
' copies the label contents back into that same Current_Obj. Keyboard handling, captions and
' styling all depend on enum_FormMode and on the program type. Every method catches its own
' exceptions and logs them with a fixed code, so failures never reach the caller.
#Region "Imports"

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports System.Data.Odbc
Imports Microsoft

#End Region

Partial Public Class frm_Skladiste_OTPIS_Item
    Inherits System.Windows.Forms.Form


#Region "Form Settings"

    ''' <summary>
    ''' Handles keys according to the dialog mode. Read-only mode only allows sort order, print,
    ''' calculator, calendar and close, while edit mode adds header and item actions, posting on F9
    ''' and item details on Enter. F7 means print in read-only mode but adding from an article in
    ''' edit mode. Keys not listed for the current mode do nothing.
    ''' </summary>
    Private Sub frm_adminSklad_OtpisDetails_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try

            If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then

                Select Case e.KeyCode
                    Case Keys.F2
                        StartOption_REDOSLIJED()

                    Case Keys.F7
                        StartOption_PRINT()

                    Case Keys.F10
                        memFrm_Calculator.ShowDialog()

                    Case Keys.F11
                        memFrm_Calendar.ShowDialog()

                    Case Keys.Escape
                        ' Closing from read-only mode clears the save flag, so nothing is treated
                        ' as changed. Setting DialogResult closes a form that was shown with
                        ' ShowDialog.
                        NeedToSaveOnExit = False
                        Me.DialogResult = Windows.Forms.DialogResult.OK

                    Case Keys.F8

                    Case Keys.F9

                End Select

            ElseIf enum_FormMode = Enum_DialogMode.VIEW_EDIT Then

                ' Edit mode exposes the modifying actions. Escape here closes the form with the
                ' save flag set.
                Select Case e.KeyCode

                    Case Keys.F2
                        StartOption_REDOSLIJED()

                    Case Keys.F4
                        StartOption_IZMJENA_ZAGLAVLJA()

                    Case Keys.F5
                        StartOption_ADD_SIROVINA()

                    Case Keys.F6
                        StartOption_IZMJENA_SIROVINA()

                    Case Keys.F8
                        StartOption_BRISI_SIROVINU()

                    Case Keys.F7
                        StartOption_ADD_FROM_ARTIKAL()

                    Case Keys.F12
                        StartOption_PONISTI_OTPIS()

                    Case Keys.F10
                        memFrm_Calculator.ShowDialog()

                    Case Keys.F11
                        memFrm_Calendar.ShowDialog()

                    Case Keys.F9
                        StartOption_KNJIZENJE()

                    Case Keys.Enter
                        StartOption_DETALJI_STAVKE()

                    Case Keys.Escape
                        ' The same OK result as read-only mode; only this flag tells the two exits
                        ' apart.
                        NeedToSaveOnExit = True
                        Me.DialogResult = Windows.Forms.DialogResult.OK

                    Case Keys.F3

                End Select

            End If

        Catch ex As Exception
            ' Any exception from the started action ends up here and is only logged, so the form
            ' stays open and the key press is lost.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2504003" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the static labels and button captions from the language strings. The window title
    ''' depends on enum_FormMode, so the mode must be set before this runs. A mode other than the
    ''' two handled ones leaves the title unchanged.
    ''' </summary>
    Sub SetAllStaticStrings()
        Try

            lbl_Stat_1.Text = str_PT_BROJ_OTPISA
            lbl_Stat_2.Text = str_PT_DATUM
            lbl_Stat_3.Text = str_PT_OPIS_OTPISA
            lbl_Stat_4.Text = str_PT_NAPOMENA
            lbl_Stat_5.Text = str_PT_OSNOVICA
            lbl_Stat_6.Text = str_PT_PDV
            lbl_Stat_7.Text = str_PT_UKUPNO
            lbl_Stat_8.Text = str_PT_DOZVOLJENI_OTPIS
            lbl_Stat_9.Text = str_PT_POV_NAK

            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            UltraButton_PonistiOtpis.Text = str_Btn_PONISTI_OTPIS
            UltraButton_KnjizenjeOtpisa.Text = str_Btn_UNOS_U_SISTEM
            UltraButton_UpisStavke.Text = str_Btn_UNOS_STAVKE
            UltraButton_UnosIzArtikla.Text = mod_LANGUAGE_NEW.str_Btn_UNOS_IZ_ARTIKLA
            UltraButton_IzmjenaStavke.Text = str_Btn_IZMJENA_STAVKE
            UltraButton_BrisanjeStavke.Text = str_Btn_BRISANJE_STAVKE
            UltraButton_DetaljiStavke.Text = str_Btn_DETALJI_STAVKE
            UltraButton_IzmjenaZaglavlja.Text = str_Btn_DEFINICIJA_ZAGLAVLJA
            UltraButton_Tisak.Text = str_Btn_ISPIS

            Select Case enum_FormMode

                Case Enum_DialogMode.VIEW_READONLY
                    Me.Text = frm_Otpis_MainLabel_PREGLED_OTPISA
                    lbl_main.Text = frm_Otpis_MainLabel_PREGLED_OTPISA

                Case Enum_DialogMode.VIEW_EDIT
                    Me.Text = frm_Otpis_MainLabel_IZMJENA_OTPISA
                    lbl_main.Text = frm_Otpis_MainLabel_IZMJENA_OTPISA

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2504004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Finds the largest os_id_pk among the grid rows and returns it plus one. For example, ids 3,
    ''' 7 and 5 give 8. An empty grid gives 1, and an exception also falls back to 1.
    ''' </summary>
    Function GetNextFree_ID() As Integer
        Try
            Dim iRow As UltraGridRow
            Dim myA As Integer = 0
            Dim myB As Integer = 0

            For Each iRow In UltraGrid_Main.Rows
                myB = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(iRow.Cells("os_id_pk").Value))
                If myA < myB Then myA = myB
            Next

            myA += 1

            Return myA

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2544013" & vbNewLine & ex.ToString)
            Return 1
        End Try
    End Function

    ''' <summary>
    ''' Builds the data for the sort-order list. Each SortIndex value from 0 to 6 must match a Case
    ''' in Apply_GridListSort, so a new entry here needs a matching case there.
    ''' </summary>
    Function CreateSortByList() As DataTable
        Dim RecCmb As DataTable = New DataTable

        RecCmb.Columns.Add("SortIndex", System.Type.GetType("System.Int32"))
        RecCmb.Columns.Add("SortByName", System.Type.GetType("System.String"))

        RecCmb.Rows.Add(0, str_SortBy_VRIJEME_UNOSA)
        RecCmb.Rows.Add(1, str_SortBy_NAZIV_SIROVINE)
        RecCmb.Rows.Add(2, str_SortBy_KATEGORIJA)
        RecCmb.Rows.Add(3, str_SortBy_GRUPA)
        RecCmb.Rows.Add(4, str_SortBy_CIJENA)
        RecCmb.Rows.Add(5, str_SortBy_KOLICINA)
        RecCmb.Rows.Add(6, str_SortBy_IZNOS)

        Return RecCmb
    End Function

#End Region

#Region "Funkcije sa glavnim objektom"

    ''' <summary>
    ''' Turns Current_Obj.SortBy_Index into a sort column on the item DataView and a caption text.
    ''' Because SetOtpis binds the grid to that DataView, changing Sort reorders the grid directly,
    ''' in ascending order by default. An index outside 0 to 6 keeps the previous sort and
    ''' description.
    ''' </summary>
    Sub Apply_GridListSort()
        Try

            Select Case Current_Obj.SortBy_Index

                Case 0
                    Current_Obj.SirovineList_DView.Sort = "os_id_pk"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_VRIJEME_UNOSA

                Case 1
                    Current_Obj.SirovineList_DView.Sort = "si_ime"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NAZIV_SIROVINE

                Case 2
                    Current_Obj.SirovineList_DView.Sort = "sysk_name"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KATEGORIJA

                Case 3
                    Current_Obj.SirovineList_DView.Sort = "gs_name"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_GRUPA

                Case 4
                    Current_Obj.SirovineList_DView.Sort = "os_si_cijena"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_CIJENA

                Case 5
                    Current_Obj.SirovineList_DView.Sort = "os_si_kolicina"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KOLICINA

                Case 6
                    Current_Obj.SirovineList_DView.Sort = "os_tot_ukupno"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_IZNOS

            End Select

            ' Reordering can move the selected row off screen, so it is scrolled back into view in
            ' the first scroll region.
            If UltraGrid_Main.ActiveRow Is Nothing = False Then
                UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(UltraGrid_Main.ActiveRow)
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2524013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a two-line grid caption. The first line is the label and the row count, for example
    ''' 12 rows gives the label followed by ":  12". The second line is the sort description, so
    ''' this must run after Apply_GridListSort.
    ''' </summary>
    Sub Redisplay_GridHeader()
        Try
            UltraGrid_Main.Text = frmSirovineNr_GridCaption & ":  " & UltraGrid_Main.Rows.Count & vbNewLine & Current_Obj.SortBy_Description
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2514013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the four totals on Current_Obj by summing the item cells of every grid row, then
    ''' shows them. It reads the bound grid, so it needs the DataSource set first. An empty grid
    ''' gives zeros.
    ''' </summary>
    Sub RecalculateTotalValues()
        Try
            Dim i As Integer
            Dim myMaxRows As Integer = UltraGrid_Main.Rows.Count
            Current_Obj.Count_POV_NAK = 0
            Current_Obj.Count_OSNOVICA = 0
            Current_Obj.Count_PDV = 0
            Current_Obj.Count_TOTAL = 0

            For i = 0 To myMaxRows - 1
                Current_Obj.Count_POV_NAK += mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(i).Cells("os_tot_pov_nak").Value)
                Current_Obj.Count_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(i).Cells("os_tot_osnovica").Value)
                ' Only the base total is rounded to 2 places after each row. Rounding the running
                ' sum can differ from rounding once at the end: three rows of 0.004 stay at 0.00,
                ' while their plain sum 0.012 would display as 0.01. The other totals are rounded
                ' only by the display format.
                Current_Obj.Count_OSNOVICA = mod_public_ROUND_DOUBLE(Current_Obj.Count_OSNOVICA, 2)
                Current_Obj.Count_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(i).Cells("os_tot_pdv").Value)
                Current_Obj.Count_TOTAL += mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(i).Cells("os_tot_ukupno").Value)
            Next

            ' The format adds group separators and always two decimals. The separator characters
            ' follow the current culture.
            lbl_Count_POV_NAK.Text = Current_Obj.Count_POV_NAK.ToString("####,##0.00")
            lbl_Count_OSNOVICA.Text = Current_Obj.Count_OSNOVICA.ToString("####,##0.00")
            lbl_Count_PDV.Text = Current_Obj.Count_PDV.ToString("####,##0.00")
            lbl_Count_TOTAL.Text = Current_Obj.Count_TOTAL.ToString("####,##0.00")

        Catch ex As Exception
            ' On failure the labels show zero, but the totals on Current_Obj can keep the partial
            ' sums reached before the error.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2504005" & vbNewLine & ex.ToString)

            lbl_Count_POV_NAK.Text = "0,00"
            lbl_Count_OSNOVICA.Text = "0,00"
            lbl_Count_PDV.Text = "0,00"
            lbl_Count_TOTAL.Text = "0,00"
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes only the header labels from Current_Obj, without touching the grid or the totals.
    ''' The allowed flag uses fixed green and red here, whereas SetOtpis uses the skin colours.
    ''' </summary>
    Sub Redisplay_OtpisHeader()
        Try

            lbl_broj.Text = CStr(Current_Obj.Broj)

            If Current_Obj.DozvoljeniOtpis = True Then
                lbl_DozvoljeniOtpis.Text = str_DA
                lbl_DozvoljeniOtpis.ForeColor = Color.LimeGreen
            Else
                lbl_DozvoljeniOtpis.Text = str_NE
                lbl_DozvoljeniOtpis.ForeColor = Color.Red
            End If

            lbl_opis.Text = Current_Obj.Opis
            lbl_napomena.Text = Current_Obj.Napomena

            ' Year 1 is the year of a default DateTime, so an unset time shows as an empty date
            ' instead of 01.01.0001.
            If Current_Obj.Time.Year = 1 Then
                lbl_datum.Text = ""
            Else
                lbl_datum.Text = Current_Obj.Time.ToString("dd.MM.yyyy")
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2504006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Entry point for showing a document. It stores the object as Current_Obj, fills the header
    ''' labels, binds the grid to the object's DataView and resets the sort to insertion order. The
    ''' order of the later steps matters: the sort must set the description before the caption is
    ''' built, and the totals need the grid to be bound.
    ''' </summary>
    Sub SetOtpis(ByVal InObj As cls_sklad_OTPIS_Item)

        Try

            Current_Obj = InObj

            lbl_broj.Text = CStr(Current_Obj.Broj)

            If Current_Obj.DozvoljeniOtpis = True Then
                lbl_DozvoljeniOtpis.Text = str_DA
                lbl_DozvoljeniOtpis.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            Else
                lbl_DozvoljeniOtpis.Text = str_NE
                lbl_DozvoljeniOtpis.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If

            lbl_opis.Text = Current_Obj.Opis
            lbl_napomena.Text = Current_Obj.Napomena

            If Current_Obj.Time.Year = 1 Then
                lbl_datum.Text = ""
            Else
                lbl_datum.Text = Current_Obj.Time.ToString("dd.MM.yyyy")
            End If

            ' These show the totals stored on the object. RecalculateTotalValues below replaces
            ' them with values summed from the grid.
            lbl_Count_POV_NAK.Text = Current_Obj.Count_POV_NAK.ToString("####,##0.00")
            lbl_Count_OSNOVICA.Text = Current_Obj.Count_OSNOVICA.ToString("####,##0.00")
            lbl_Count_PDV.Text = Current_Obj.Count_PDV.ToString("####,##0.00")
            lbl_Count_TOTAL.Text = Current_Obj.Count_TOTAL.ToString("####,##0.00")

            UltraGrid_Main.DataSource = Current_Obj.SirovineList_DView

            ' Each call starts with the first sort choice, so any earlier sort on the object is
            ' dropped.
            Current_Obj.SortBy_Index = 0

            Apply_GridListSort()

            RecalculateTotalValues()
            Redisplay_GridHeader()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2504007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the header label contents back into Current_Obj and returns it; the date and the
    ''' totals are not read back. CInt throws on non-numeric label text. That exception is logged,
    ''' and the object comes back unchanged, because Broj is the first field assigned.
    ''' </summary>
    Function GetOtpis() As cls_sklad_OTPIS_Item
        Try

            Current_Obj.Broj = CInt(lbl_broj.Text)

            ' The flag becomes True only when the label text equals the yes string exactly.
            If lbl_DozvoljeniOtpis.Text = str_DA Then
                Current_Obj.DozvoljeniOtpis = True
            Else
                Current_Obj.DozvoljeniOtpis = False
            End If

            Current_Obj.Napomena = lbl_napomena.Text
            Current_Obj.Opis = lbl_opis.Text

            Return Current_Obj

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2504008" & vbNewLine & ex.ToString)

            Return Current_Obj
        End Try
    End Function

#End Region

#Region "GUI"

    ''' <summary>
    ''' Applies skin colours and control styles, then chooses the layout by program type. The PC
    ''' type fills the area with the grid, hides the on-screen buttons and panels, and shows the
    ''' function-key hint labels. Any other type shows the buttons and hides the hints.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            PanelLine.BackColor = ObjSkin_FORMS.Form_ForeColor_Headline

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)

            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_5)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_6)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_7)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_8)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_9)

            SET_GUI_FORMS_LABEL_MAIN(lbl_broj)
            SET_GUI_FORMS_LABEL_MAIN(lbl_datum)
            SET_GUI_FORMS_LABEL_MAIN(lbl_DozvoljeniOtpis)
            SET_GUI_FORMS_LABEL_MAIN(lbl_opis)
            SET_GUI_FORMS_LABEL_MAIN(lbl_napomena)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Count_POV_NAK)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Count_OSNOVICA)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Count_PDV)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Count_TOTAL)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_opt_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_opt_2)

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PonistiOtpis)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_KnjizenjeOtpisa)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_UnosIzArtikla)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_UpisStavke)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_IzmjenaStavke)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_BrisanjeStavke)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_DetaljiStavke)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_IzmjenaZaglavlja)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' Only this branch changes Dock and the panel visibility. The other branch leaves them
            ' as they were, so calling it after this one does not restore the docking or the two
            ' panels.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                PanelMain2.Dock = DockStyle.Fill
                UltraGrid_Main.Dock = DockStyle.Fill
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False

                UltraButton_Redoslijed.Visible = False
                UltraButton_PonistiOtpis.Visible = False
                UltraButton_KnjizenjeOtpisa.Visible = False
                UltraButton_UnosIzArtikla.Visible = False
                UltraButton_UpisStavke.Visible = False
                UltraButton_IzmjenaStavke.Visible = False
                UltraButton_BrisanjeStavke.Visible = False
                UltraButton_DetaljiStavke.Visible = False
                UltraButton_IzmjenaZaglavlja.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lbl_F_opt_1.Visible = True
                lbl_F_opt_2.Visible = True

            Else

                UltraButton_Redoslijed.Visible = True
                UltraButton_PonistiOtpis.Visible = True
                UltraButton_KnjizenjeOtpisa.Visible = True
                UltraButton_UnosIzArtikla.Visible = True
                UltraButton_UpisStavke.Visible = True
                UltraButton_IzmjenaStavke.Visible = True
                UltraButton_BrisanjeStavke.Visible = True
                UltraButton_DetaljiStavke.Visible = True
                UltraButton_IzmjenaZaglavlja.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lbl_F_opt_1.Visible = False
                lbl_F_opt_2.Visible = False

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2504009" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
