' Drives the display side of an IZDATNICA item dialog: it maps function keys to actions, fills
' labels and button captions, binds the item grid to the current object's DataView, sorts it, and
' totals its money columns. SetIzdatnica is the entry point: it stores the object, copies header
' fields into labels, binds the grid, then runs the sort, totals and grid caption refresh in that
' order. GetIzdatnica later copies the label texts back into the same Current_Obj. All other
' methods read or write that shared Current_Obj and the rows of UltraGrid_Main. Each method
' catches its own exceptions, writes them to the error log and carries on.
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frm_Skladiste_IZDATNICA_Item
    Inherits System.Windows.Forms.Form

    ' FUNKCIJE - PARTIAL ------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub frm_adminSklad_PrimkeDetails_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Keys are handled only in the two known modes; any other enum_FormMode value falls
            ' through both branches and the key is ignored.
            If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                Select Case e.KeyCode
                    ' F2 and F10 to F12 behave the same in both modes, but F4 and F7 differ: in
                    ' read-only mode they export and print, while in edit mode F7 adds from an
                    ' article and F4 edits the header.
                    Case Keys.F2 : Call StartOption_REDOSLIJED()
                    Case Keys.F4 : Call StartOption_IZVOZ_PRIMKA()
                    Case Keys.F7 : Call StartOption_PRINT()
                    Case Keys.F10 : Call memFrm_Calculator.ShowDialog()
                    Case Keys.F11 : Call memFrm_Calendar.ShowDialog()
                    ' Setting DialogResult on a form shown with ShowDialog closes it, so Escape
                    ' ends the dialog with OK rather than Cancel.
                    Case Keys.Escape : Me.DialogResult = Windows.Forms.DialogResult.OK
                End Select
            ElseIf enum_FormMode = Enum_DialogMode.VIEW_EDIT Then
                ' Edit mode exposes every row action, including posting (F9) and cancelling the
                ' whole document (F12).
                Select Case e.KeyCode
                    Case Keys.F2 : Call StartOption_REDOSLIJED()
                    Case Keys.F7 : Call StartOption_ADD_FROM_ARTIKAL()
                    Case Keys.F4 : Call StartOption_IZMJENA_ZAGLAVLJA()
                    Case Keys.F5 : Call StartOption_ADD_SIROVINA()
                    Case Keys.F6 : Call StartOption_IZMJENA_SIROVINA()
                    Case Keys.F8 : Call StartOption_BRISI_SIROVINU()
                    Case Keys.F12 : Call StartOption_PONISTI_IZDATNICU()
                    Case Keys.F10 : Call memFrm_Calculator.ShowDialog()
                    Case Keys.F11 : Call memFrm_Calendar.ShowDialog()
                    Case Keys.F9 : Call StartOption_KNJIZENJE()
                    Case Keys.Escape : Me.DialogResult = Windows.Forms.DialogResult.OK
                    Case Keys.F3
                End Select
            End If

        Catch ex As Exception : Call mod_log_ErrorFileWrite("56340803" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ' FUNKCIJE - PUBLIC ------------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub SetAllStaticStrings()
        Try
            ' IZDATNICA ITEM
            lbl_Stat_1.Text = str_PT_BROJ_IZDATNICE
            lbl_Stat_2.Text = str_PT_UDALJENA_LOKACIJA
            lbl_Stat_3.Text = str_PT_NADNEVAK_IZDATNICE
            lbl_Stat_4.Text = str_PT_OPIS_IZDATNICE
            lbl_Stat_5.Text = str_PT_NAPOMENA
            lbl_Stat_6.Text = str_PT_OSNOVICA
            lbl_Stat_7.Text = str_PT_PDV
            lbl_Stat_8.Text = str_PT_UKUPNO
            lbl_Stat_9.Text = str_PT_POV_NAK
            ' BUTTONS
            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            UltraButton_PonistiIzdatnicu.Text = str_Btn_PONISTI_IZDATNICU
            UltraButton_KnjizenjeIzdatnice.Text = str_Btn_UNOS_U_SISTEM
            UltraButton_UpisStavke.Text = str_Btn_UNOS_STAVKE
            UltraButton_UnosIzArtikla.Text = mod_LANGUAGE_NEW.str_Btn_UNOS_IZ_ARTIKLA
            UltraButton_IzmjenaStavke.Text = str_Btn_IZMJENA_STAVKE
            UltraButton_BrisanjeStavke.Text = str_Btn_BRISANJE_STAVKE
            UltraButton_DetaljiStavke.Text = str_Btn_DETALJI_STAVKE
            UltraButton_IzmjenaZaglavlja.Text = str_Btn_DEFINICIJA_ZAGLAVLJA
            UltraButton_IzvozPrimka.Text = str_Btn_IZVOZ_PRIMKA
            UltraButton_Tisak.Text = str_Btn_ISPIS

            ' SETAM HEADLINE
            Select Case enum_FormMode
                Case Enum_DialogMode.VIEW_READONLY
                    Me.Text = frm_Izdatnica_MainLabel_PREGLED_IZDATNICE
                    Me.lbl_main.Text = frm_Izdatnica_MainLabel_PREGLED_IZDATNICE
                Case Enum_DialogMode.VIEW_EDIT
                    Me.Text = frm_Izdatnica_MainLabel_IZMJENA_IZDATNICE
                    Me.lbl_main.Text = frm_Izdatnica_MainLabel_IZMJENA_IZDATNICE
            End Select
        Catch ex As Exception : Call mod_log_ErrorFileWrite("56340804" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Returns one more than the largest is_id_pk in the grid, so grid rows with ids 3, 7 and 5
    ''' give 8. An empty grid gives 1. Any exception also returns 1, so the result is 1 whenever the
    ''' scan fails.
    ''' </summary>
    Public Function GetNextFree_ID() As Integer
        Try
            Dim row As UltraGridRow
            Dim max As Integer = 0
            Dim curr As Integer = 0
            ' Walks the grid's row collection rather than the DataView, so it counts exactly the
            ' rows the grid holds.
            Dim rs As RowEnumerator = UltraGrid_Main.Rows.GetEnumerator
            While rs.MoveNext = True
                row = rs.Current
                curr = mod_convert_data_DB_To_APP_Get_INTEGER(row.Cells("is_id_pk").Value)
                If max < curr Then
                    max = curr
                End If
            End While
            max += 1
            Return max
        Catch ex As Exception : Call mod_log_ErrorFileWrite("56341813" & vbNewLine & ex.ToString) : Return 1
        End Try
    End Function
    ''' <summary>
    ''' Builds the list of sort choices. Each SortIndex here must match a Case in
    ''' Apply_GridListSort, which maps 0 to 6 onto DataView sort columns.
    ''' </summary>
    Public Function CreateSortByList() As DataTable
        Dim output As New DataTable

        output.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        output.Columns.Add("SortByName", Type.GetType("System.String"))

        output.Rows.Add(New Object() {0, str_SortBy_VRIJEME_UNOSA})
        output.Rows.Add(New Object() {1, str_SortBy_NAZIV_SIROVINE})
        output.Rows.Add(New Object() {2, str_SortBy_KATEGORIJA})
        output.Rows.Add(New Object() {3, str_SortBy_GRUPA})
        output.Rows.Add(New Object() {4, str_SortBy_CIJENA})
        output.Rows.Add(New Object() {5, str_SortBy_KOLICINA})
        output.Rows.Add(New Object() {6, str_SortBy_IZNOS})

        Return output
    End Function
    ''' <summary>
    ''' Sorts by setting the Sort property of the DataView the grid is bound to, so the grid
    ''' reorders without rebinding. It also stores a readable description that Redisplay_GridHeader
    ''' shows later.
    ''' </summary>
    Public Sub Apply_GridListSort()
        Try


            ' An index outside 0 to 6 matches no Case, so the previous sort and description are
            ' left unchanged.
            Select Case Current_Obj.SortBy_Index

                Case 0
                    ' Sorting on is_id_pk gives the ascending id order; the other cases sort
                    ' ascending on a single text or numeric column.
                    Current_Obj.SirovineList_DView.Sort = "is_id_pk"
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
                    Current_Obj.SirovineList_DView.Sort = "is_cijena"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_CIJENA

                Case 5
                    Current_Obj.SirovineList_DView.Sort = "is_kolicina"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KOLICINA

                Case 6
                    Current_Obj.SirovineList_DView.Sort = "is_tot_ukupno"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_IZNOS

            End Select

            ' After reordering, the selected row may have moved out of view, so it is scrolled
            ' back into the first scroll region.
            If Not UltraGrid_Main.ActiveRow Is Nothing Then
                UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(UltraGrid_Main.ActiveRow)
            End If
        Catch ex As Exception : Call mod_log_ErrorFileWrite("56343813" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The caption has two lines: the caption text with the current row count, then the sort
    ''' description. It should run after Apply_GridListSort so the description is current.
    ''' </summary>
    Public Sub Redisplay_GridHeader()
        Try
            UltraGrid_Main.Text = frmSirovineNr_GridCaption & ":  " & UltraGrid_Main.Rows.Count & vbNewLine & Current_Obj.SortBy_Description
        Catch ex As Exception : Call mod_log_ErrorFileWrite("56344813" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the four totals from the grid rows, not from stored values, so the labels always
    ''' match what the grid holds. All four are reset to zero first, so an empty grid shows 0.00
    ''' everywhere.
    ''' </summary>
    Public Sub RecalculateTotalValues()
        Try

            Dim maxRow As Integer = Me.UltraGrid_Main.Rows.Count
            Dim i As Integer

            Current_Obj.Count_POV_NAK = 0
            Current_Obj.Count_OSNOVICA = 0
            Current_Obj.Count_PDV = 0
            Current_Obj.Count_TOTAL = 0

            For i = 0 To maxRow - 1
                Current_Obj.Count_POV_NAK += mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(i).Cells("is_tot_pov_nak").Value)
                ' The running sum is rounded to two decimals after each addition using the shared
                ' rounding helper, so values like 0.1 + 0.2 are kept at two places as they build
                ' up.
                Current_Obj.Count_POV_NAK = mod_public_ROUND_DOUBLE(Current_Obj.Count_POV_NAK, 2)

                Current_Obj.Count_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(i).Cells("is_tot_osnovica").Value)
                Current_Obj.Count_OSNOVICA = mod_public_ROUND_DOUBLE(Current_Obj.Count_OSNOVICA, 2)

                Current_Obj.Count_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(i).Cells("is_tot_pdv").Value)

                Current_Obj.Count_TOTAL += mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(i).Cells("is_tot_ukupno").Value)

            Next

            ' The custom format "####,##0.00" adds group separators and always two decimals;
            ' 1234.5 becomes "1,234.50" with a dot-decimal culture and "1.234,50" with a
            ' comma-decimal one.
            lbl_Count_POV_NAK.Text = Current_Obj.Count_POV_NAK.ToString("####,##0.00")
            lbl_Count_OSNOVICA.Text = Current_Obj.Count_OSNOVICA.ToString("####,##0.00")
            lbl_Count_PDV.Text = Current_Obj.Count_PDV.ToString("####,##0.00")
            lbl_Count_TOTAL.Text = Current_Obj.Count_TOTAL.ToString("####,##0.00")

        Catch ex As Exception : Call mod_log_ErrorFileWrite("56340805" & vbNewLine & ex.ToString)
            ' On failure the labels get a fixed "0,00" literal, which uses a comma whatever the
            ' culture. The Count fields on Current_Obj may be left partly summed.
            lbl_Count_POV_NAK.Text = "0,00"
            lbl_Count_OSNOVICA.Text = "0,00"
            lbl_Count_PDV.Text = "0,00"
            lbl_Count_TOTAL.Text = "0,00"
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes only the header labels from Current_Obj. The grid and totals are not touched, so
    ''' it suits callers that changed header fields alone.
    ''' </summary>
    Public Sub Redisplay_IzdatnicaHeader()
        Try
            ' ------------------------------------------------------------------------------------------------------
            ' IZDATNICA
            lbl_broj.Text = Current_Obj.Broj
            lbl_mjesto_otpreme.Text = Current_Obj.MjestoOtpremeName
            lbl_mjesto_otpreme_id.Text = Current_Obj.MjestoOtpremeID
            ' A DateTime left at its default value has year 1, so that case is shown as an empty
            ' date instead of 01.01.0001.
            If Not Current_Obj.Time.Year = 1 Then lbl_datum.Text = Current_Obj.Time.ToString("dd.MM.yyyy") Else lbl_datum.Text = ""
            lbl_opis.Text = Current_Obj.Opis
            lbl_napomena.Text = Current_Obj.Napomena

        Catch ex As Exception : Call mod_log_ErrorFileWrite("56340806" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Holds the passed object as Current_Obj, which every other method here reads. The order below
    ''' matters: the grid must be bound before sorting and totalling, because both work on the
    ''' grid's rows and view.
    ''' </summary>
    Public Sub SetIzdatnica(ByVal InObj As cls_sklad_IZDATNICA_Item)
        Try
            ' ------------------------------------------------------------------------------------------------------
            ' SET
            Current_Obj = InObj

            ' ------------------------------------------------------------------------------------------------------
            ' IZDATNICA
            lbl_broj.Text = Current_Obj.Broj
            lbl_mjesto_otpreme.Text = Current_Obj.MjestoOtpremeName
            lbl_mjesto_otpreme_id.Text = Current_Obj.MjestoOtpremeID
            ' Same header logic as Redisplay_IzdatnicaHeader, repeated here; if the header display
            ' changes, both places must be kept in step.
            If Not Current_Obj.Time.Year = 1 Then lbl_datum.Text = Current_Obj.Time.ToString("dd.MM.yyyy") Else lbl_datum.Text = ""
            lbl_opis.Text = Current_Obj.Opis
            lbl_napomena.Text = Current_Obj.Napomena

            ' ------------------------------------------------------------------------------------------------------
            ' GRID
            UltraGrid_Main.DataSource = Current_Obj.SirovineList_DView


            ' These first show the object's stored totals. RecalculateTotalValues below replaces
            ' them with sums taken from the bound rows.
            lbl_Count_POV_NAK.Text = Current_Obj.Count_POV_NAK.ToString("####,##0.00")
            lbl_Count_OSNOVICA.Text = Current_Obj.Count_OSNOVICA.ToString("####,##0.00")
            lbl_Count_PDV.Text = Current_Obj.Count_PDV.ToString("####,##0.00")
            lbl_Count_TOTAL.Text = Current_Obj.Count_TOTAL.ToString("####,##0.00")

            ' Every call resets the sort to index 0, so a sort chosen earlier is not kept when an
            ' object is loaded again.
            Current_Obj.SortBy_Index = 0
            Call Apply_GridListSort()
            Call RecalculateTotalValues()
            ' Runs last so the caption shows the row count after binding and the description set
            ' by the sort.
            Call Redisplay_GridHeader()

        Catch ex As Exception : Call mod_log_ErrorFileWrite("56340807" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the editable header labels back into Current_Obj and returns that same object. Time
    ''' and the totals are not read from the form here, so they keep whatever Current_Obj already
    ''' holds.
    ''' </summary>
    Public Function GetIzdatnica() As cls_sklad_IZDATNICA_Item
        Try

            ' ------------------------------------------------------------------------------------------------------
            ' DATA
            Current_Obj.Broj = lbl_broj.Text()
            Current_Obj.MjestoOtpremeID = lbl_mjesto_otpreme_id.Text()
            Current_Obj.MjestoOtpremeName = lbl_mjesto_otpreme.Text
            Current_Obj.Napomena = lbl_napomena.Text
            Current_Obj.Opis = lbl_opis.Text

            ' ------------------------------------------------------------------------------------------------------
            ' SET
            Return Current_Obj

        Catch ex As Exception : Call mod_log_ErrorFileWrite("56340808" & vbNewLine & ex.ToString)
            ' On an exception the object is still returned, with whatever fields were copied
            ' before the failure.
            Return Current_Obj
        End Try
    End Function

    ' FUNKCIJE - PRIVATE ------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Display_GUI()
        Try

            ' FORM BACKCOLOR
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            PanelLine.ForeColor = ObjSkin_FORMS.Form_ForeColor_Headline

            ' SET GUI - LABELS
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_2)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_3)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_4)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_5)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_6)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_7)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_8)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_9)

            ' SET GUI - LABELS NOD MAIN
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_broj)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_datum)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_opis)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_napomena)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_Count_POV_NAK)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_Count_OSNOVICA)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_Count_PDV)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_Count_TOTAL)

            ' SET GUI - LABEL OPTIONS
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_opt_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_opt_2)

            ' SET GUI - GRID MAIN
            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            ' SET GUI - BUTTONS
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PonistiIzdatnicu)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_KnjizenjeIzdatnice)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_UnosIzArtikla)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_UpisStavke)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_IzmjenaStavke)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_BrisanjeStavke)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_DetaljiStavke)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_IzmjenaZaglavlja)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_IzvozPrimka)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' SET LAYOUT FOR PC / SMARTPHONE
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                ' FILL
                PanelMain2.Dock = DockStyle.Fill
                UltraGrid_Main.Dock = DockStyle.Fill

                ' INVISIBLE
                Panel_Bottom_Buttons.Visible = False
                Panel_Buttons_UpDown.Visible = False
                UltraButton_Redoslijed.Visible = False
                UltraButton_PonistiIzdatnicu.Visible = False
                UltraButton_KnjizenjeIzdatnice.Visible = False
                UltraButton_UnosIzArtikla.Visible = False
                UltraButton_UpisStavke.Visible = False
                UltraButton_IzmjenaStavke.Visible = False
                UltraButton_BrisanjeStavke.Visible = False
                UltraButton_DetaljiStavke.Visible = False
                UltraButton_IzmjenaZaglavlja.Visible = False
                UltraButton_IzvozPrimka.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                ' In PC mode the actions are reached through the KeyDown shortcuts, so the F-key
                ' hint labels take the place of the buttons.
                lbl_F_opt_1.Visible = True
                lbl_F_opt_2.Visible = True

            Else

                ' VISIBLE
                UltraButton_Redoslijed.Visible = True
                UltraButton_PonistiIzdatnicu.Visible = True
                UltraButton_KnjizenjeIzdatnice.Visible = True
                UltraButton_UnosIzArtikla.Visible = True
                UltraButton_UpisStavke.Visible = True
                UltraButton_IzmjenaStavke.Visible = True
                UltraButton_BrisanjeStavke.Visible = True
                UltraButton_DetaljiStavke.Visible = True
                UltraButton_IzmjenaZaglavlja.Visible = True
                UltraButton_IzvozPrimka.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lbl_F_opt_1.Visible = False
                lbl_F_opt_2.Visible = False

            End If

        Catch ex As Exception : Call mod_log_ErrorFileWrite("56340809" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
