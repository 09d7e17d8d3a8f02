' Shows one document object in a form: header labels, three sets of formatted amounts and an
' Infragistics grid of item rows, in either a read-only or an editable mode chosen by
' enum_FormMode. The caller passes the object to SetData, which fills the labels and binds the
' grid to the object's DataView, and Load then sets the language texts and the mode-specific
' layout. Function keys go to different StartOption actions depending on the mode, and Escape
' closes the dialog through FormClosing. In edit mode, closing with unsaved changes asks for
' confirmation. GetActualPrimkaObjectForDataBase copies the label texts back into the same
' Current_Obj that SetData stored.
Partial Public Class frm_Skladiste_PRIMKA_MAIN_Item
    Inherits System.Windows.Forms.Form


#Region " Standard "


    ''' <summary>
    ''' Builds the controls, then picks the border from the configuration flag. An exception here is
    ''' only logged with a fixed code and not rethrown, so the form can still be created in a partly
    ''' set-up state.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        Try
            InitializeComponent()
            ' Display_GUI runs after InitializeComponent because the designer creates the controls
            ' it works on.
            Display_GUI()
            ' With the toolbar flag on, the form gets a fixed single border; otherwise it has no
            ' border at all.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("85201000" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Sets the texts first, then the layout for the current mode. A mode other than VIEW_READONLY
    ''' or VIEW_EDIT gets no view setup. Counts and the grid header are then recomputed from
    ''' Current_Obj.
    ''' </summary>
    Private Sub frm_adminSklad_PrimkeDetails_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            SetAllStaticStrings()
            ' ------------
            Select Case enum_FormMode
                Case Enum_DialogMode.VIEW_READONLY
                    SetView_READ_ONLY()
                Case Enum_DialogMode.VIEW_EDIT
                    SetView_EDIT()
            End Select
            ' ---------

            RecalculateAndRedisplay_Count_Data()
            Redisplay_GridHeader()
            ' Cleared last, so any dirty flag set by the setup calls above is discarded and the
            ' form opens as unchanged.
            IsFormDirty = False
        Catch ex As Exception
            mod_log_ErrorFileWrite("85201001" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' A read-only form always closes without questions. In edit mode, a question appears only when
    ''' NeedMsgBoxOnExit and IsFormDirty are both true. Answering OK runs StartOption_EXIT and lets
    ''' the close continue, while any other answer cancels it.
    ''' </summary>
    Private Sub frm_adminSklad_PrimkeDetails_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                Exit Sub
            End If


            ' NeedMsgBoxOnExit starts as True. When it is False, the close goes ahead without
            ' asking, even with unsaved changes.
            If (NeedMsgBoxOnExit) Then

                If (IsFormDirty = True) Then

                    ' The exit-message enum chooses the wording: one message for changes that were
                    ' saved but not posted, and another for changes that were not saved.
                    If (enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_SNIMANJE_PROMJENA_NEPROKNJIZENO) Then

                        Using frmMSGOn As New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.frm_Primka_AskToExit_PORUKA_SNIMANJE_ALI_NIJE_PROKNJIZENO, Enum_MessageBox.MSG_QUESTION)
                            frmMSGOn.ShowDialog()

                            If frmMSGOn.DialogResult = Windows.Forms.DialogResult.OK Then
                                StartOption_EXIT()
                            Else
                                ' Setting Cancel keeps the form open with its changes intact. Exit
                                ' Sub stops anything further from running in this handler.
                                e.Cancel = True
                                Exit Sub
                            End If
                        End Using
                    Else
                        Using frmMSGOnB4 As New frm_Pub_MESSAGEBOX(frm_Primka_AskToExit_PORUKA_BEZ_SNIMANJA_PROMJENA, Enum_MessageBox.MSG_QUESTION)
                            frmMSGOnB4.ShowDialog()

                            If frmMSGOnB4.DialogResult = Windows.Forms.DialogResult.OK Then
                                StartOption_EXIT()
                            Else
                                e.Cancel = True
                                Exit Sub
                            End If
                        End Using
                    End If
                End If
            Else
                ' NEMA PITANJA
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("85201002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches function keys by mode, and some keys act differently in each mode. For example,
    ''' F7 prints in read-only mode but copies total values in edit mode, and F2 opens the sort
    ''' order in both. A form-level KeyDown only receives keys from a focused child control when
    ''' KeyPreview is on.
    ''' </summary>
    Private Sub frm_adminSklad_PrimkeDetails_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            ' -----------------------------------------
            If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                Select Case e.KeyCode
                    Case Keys.F2
                        StartOption_REDOSLIJED()
                    Case Keys.F7
                        StartOption_PRINT() ' TISAK
                    Case Keys.F10
                        memFrm_Calculator.ShowDialog()
                    Case Keys.F11
                        memFrm_Calendar.ShowDialog()
                    Case Keys.Escape
                        ' Setting DialogResult on a modal form closes it. In read-only mode,
                        ' FormClosing then returns at once, and the flag records that nothing
                        ' needs saving.
                        NeedToSaveOnExit = False
                        Me.DialogResult = Windows.Forms.DialogResult.OK

                    ' F8 and F9 are deliberately inert in read-only mode, because in edit mode
                    ' they delete a line and post the document.
                    Case Keys.F8

                    Case Keys.F9

                End Select

            ElseIf enum_FormMode = Enum_DialogMode.VIEW_EDIT Then
                Select Case e.KeyCode

                    Case Keys.F2
                        StartOption_REDOSLIJED()
                    Case Keys.F4
                        StartOption_IZMJENA_ZAGLAVLJA()
                    Case Keys.F5
                        StartOption_ADD_SIROVINA()
                    Case Keys.F6
                        StartOption_IZMJENA_SIROVINA()
                    Case Keys.F7
                        StartOption_COPY_TOTAL_VALUES()
                    Case Keys.F8
                        StartOption_BRISI_SIROVINU()
                    Case Keys.F12
                        StartOption_PONISTI_PRIMKU()
                    Case Keys.F10
                        memFrm_Calculator.ShowDialog()
                    Case Keys.F11
                        memFrm_Calendar.ShowDialog()
                    Case Keys.F9
                        StartOption_KNJIZENJE()
                    ' Enter opens line details only in edit mode.
                    Case Keys.Enter
                        StartOption_DETALJI_STAVKE()
                    Case Keys.Escape
                        ' In edit mode, Escape marks the form for saving and closes it, which
                        ' passes through the FormClosing confirmation when the form is dirty.
                        NeedToSaveOnExit = True
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    ' F3 is caught but has no action.
                    Case Keys.F3

                End Select
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("85201003" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " START OPTIONS "


#End Region


#Region " SET LANGUAGE TEXT "


    ''' <summary>
    ''' Fills the static labels and button captions from language strings. Some strings are used
    ''' twice: the PDV text on two labels and the base-amount text on two labels.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            lbl_Stat_1.Text = str_PT_BROJ_PRIMKE
            lbl_Stat_2.Text = str_PT_DOBAVLJAC
            lbl_Stat_3.Text = str_PT_DATUM_PRIMKE
            lbl_Stat_4.Text = str_PT_IZNOS
            lbl_Stat_5.Text = str_PT_PDV
            lbl_Stat_6.Text = str_PT_DATUM_KNJIZENJA
            lbl_Stat_7.Text = str_PT_NAPOMENA
            lbl_Stat_8.Text = str_PT_UKUPNO
            lbl_Stat_9.Text = str_PT_DATUM_DOSPIJECA
            lbl_Stat_10.Text = str_PT_SISTEMSKI_BROJ
            lbl_Stat_12.Text = str_PT_OSNOVICA
            lbl_Stat_13.Text = str_PT_PDV
            lbl_Stat_17.Text = str_PT_OSNOVICA
            lbl_Stat_20.Text = str_PT_UKUPNI_RABAT
            lbl_Stat_21.Text = str_PT_POV_NAK
            lbl_Stat_22.Text = str_PT_POVRATNA_NAKNADA

            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED

            UltraButton_PonistiPrimku.Text = str_Btn_PONISTI_PRIMKU
            UltraButton_KnjizenjePrimke.Text = str_Btn_UNOS_U_SISTEM
            UltraButton_UpisStavke.Text = str_Btn_UNOS_SIROVINE
            UltraButton_IzmjenaStavke.Text = str_Btn_IZMJENA_SIROVINE
            UltraButton_BrisanjeStavke.Text = str_Btn_BRISANJE_SIROVINE
            UltraButton_DetaljiStavke.Text = str_Btn_DETALJI_SIROVINE
            UltraButton_IzmjenaZaglavlja.Text = str_Btn_DEFINICIJA_ZAGLAVLJA
            UltraButton_CopyTotal.Text = str_Btn_COPY_TOTAL_VALUES
            UltraButton_Tisak.Text = str_Btn_ISPIS


            ' The window title and the main label follow the mode. A mode that is neither of these
            ' keeps the designer texts.
            Select Case enum_FormMode
                Case Enum_DialogMode.VIEW_READONLY
                    Me.Text = frm_Primka_MainLabel_PREGLED_PRIMKE
                    lbl_main.Text = frm_Primka_MainLabel_PREGLED_PRIMKE
                Case Enum_DialogMode.VIEW_EDIT
                    Me.Text = frm_Primka_MainLabel_KREIRANJE_PRIMKE
                    lbl_main.Text = frm_Primka_MainLabel_KREIRANJE_PRIMKE
            End Select


        Catch ex As Exception
            mod_log_ErrorFileWrite("85201004" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " GET / SET DATA "

    ''' <summary>
    ''' Stores the object, shows its header and amounts, binds the grid and resets the sort. If this
    ''' is never called, methods that read Current_Obj fail, and their exceptions are only logged.
    ''' </summary>
    Public Sub SetData(InObj As cls_sklad_PRIMKA_MAIN_Item)
        Try
            ' --------------------------
            Current_Obj = InObj


            lbl_sys_broj.Text = Current_Obj.RedniBrojUSistemu
            lbl_broj.Text = Current_Obj.Broj
            lbl_dobavljac.Text = Current_Obj.Dobavljac.Naziv
            lbl_dobavljac_id.Text = Current_Obj.Dobavljac.ID


            ' Year 1 means the DateTime still holds its default minimum value, so the label is
            ' left blank instead of showing 01.01.0001. The same test is applied to the posting
            ' and due dates below.
            If Current_Obj.Time.Year = 1 Then
                lbl_datum.Text = ""
            Else
                lbl_datum.Text = Current_Obj.Time.ToString("dd.MM.yyyy")
            End If


            If Current_Obj.Time_Knjizenja.Year = 1 Then
                lbl_datumKnjizenja.Text = ""
            Else
                lbl_datumKnjizenja.Text = Current_Obj.Time_Knjizenja.ToString("dd.MM.yyyy")
            End If


            If Current_Obj.Time_Dospijece.Year = 1 Then
                lbl_datumDospijeca.Text = ""
            Else
                lbl_datumDospijeca.Text = Current_Obj.Time_Dospijece.ToString("dd.MM.yyyy")
            End If

            ' -------

            lbl_napomena.Text = Current_Obj.Napomena

            ' ----------------

            lbl_pov_nak.Text = Current_Obj.Iznos_PovratnaNaknada.ToString("####,##0.00")
            ' The format "####,##0.00" gives group separators, at least one integer digit and
            ' exactly two decimals. For example, 1234.5 shows as "1,234.50" under a culture with
            ' comma grouping and a dot decimal, and 0 shows as "0.00".
            lbl_netto.Text = Current_Obj.Iznos_Netto.ToString("####,##0.00")
            lbl_pdv.Text = Current_Obj.Iznos_PDV.ToString("####,##0.00")
            lbl_ukupno.Text = Current_Obj.Iznos_Total.ToString("####,##0.00")


            ' ---------

            lbl_Count_POV_NAK.Text = Current_Obj.Iznos_Count_PovratnaNaknada.ToString("####,##0.00")
            lbl_Count_RABAT.Text = Current_Obj.Iznos_Count_Rabat.ToString("####,##0.00")
            lbl_Count_NETTO.Text = Current_Obj.Iznos_Count_Netto.ToString("####,##0.00")
            lbl_Count_PDV.Text = Current_Obj.Iznos_Count_PDV.ToString("####,##0.00")
            lbl_Count_TOTAL.Text = Current_Obj.Iznos_Count_Total.ToString("####,##0.00")

            ' ------------

            lbl_Count_Offset_POV_NAK.Text = Current_Obj.Iznos_Offset_PovratnaNaknada.ToString("####,##0.00")
            lbl_Count_Offset_NETTO.Text = Current_Obj.Iznos_Offset_Netto.ToString("####,##0.00")
            lbl_Count_Offset_PDV.Text = Current_Obj.Iznos_Offset_PDV.ToString("####,##0.00")
            lbl_Count_Offset_TOTAL.Text = Current_Obj.Iznos_Offset_Total.ToString("####,##0.00")


            ' -----
            UltraGrid_Main.DataSource = Current_Obj.SirovineList_DView
            ' Each new load starts from index 0. Applying it at once also sets SortBy_Description,
            ' which Redisplay_GridHeader reads.
            Current_Obj.SortBy_Index = 0
            Apply_GridListSort()

            ' Recalculated after binding, so the counts reflect the newly bound rows.
            RecalculateAndRedisplay_Count_Data()

            Redisplay_GridHeader()


        Catch ex As Exception
            mod_log_ErrorFileWrite("85201005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the amounts by parsing the label texts, so they carry the two decimals that are
    ''' displayed and not the original precision. For example, 1234.567 is shown as "1,234.57" and
    ''' is read back as that rounded value. Dates are not written back. On an error, the object is
    ''' returned with only the fields updated before the failure.
    ''' </summary>
    Public Function GetActualPrimkaObjectForDataBase() As cls_sklad_PRIMKA_MAIN_Item
        Try

            ' The number and the note are trimmed, but the supplier name and ID are copied as they
            ' are.
            Current_Obj.Broj = lbl_broj.Text.Trim
            Current_Obj.Dobavljac.ID = lbl_dobavljac_id.Text
            Current_Obj.Dobavljac.Naziv = lbl_dobavljac.Text
            Current_Obj.Napomena = lbl_napomena.Text.Trim
            Current_Obj.Iznos_PovratnaNaknada = mod_convert_data_STRING_To_DOUBLE(lbl_pov_nak.Text)
            Current_Obj.Iznos_Netto = mod_convert_data_STRING_To_DOUBLE(lbl_netto.Text)
            Current_Obj.Iznos_PDV = mod_convert_data_STRING_To_DOUBLE(lbl_pdv.Text)
            Current_Obj.Iznos_Total = mod_convert_data_STRING_To_DOUBLE(lbl_ukupno.Text)

            Current_Obj.Iznos_Count_PovratnaNaknada = mod_convert_data_STRING_To_DOUBLE(lbl_Count_POV_NAK.Text)
            Current_Obj.Iznos_Count_Rabat = mod_convert_data_STRING_To_DOUBLE(lbl_Count_RABAT.Text)
            Current_Obj.Iznos_Count_Netto = mod_convert_data_STRING_To_DOUBLE(lbl_Count_NETTO.Text)
            Current_Obj.Iznos_Count_PDV = mod_convert_data_STRING_To_DOUBLE(lbl_Count_PDV.Text)
            Current_Obj.Iznos_Count_Total = mod_convert_data_STRING_To_DOUBLE(lbl_Count_TOTAL.Text)

            Current_Obj.Iznos_Offset_PovratnaNaknada = mod_convert_data_STRING_To_DOUBLE(lbl_Count_Offset_POV_NAK.Text)
            Current_Obj.Iznos_Offset_Netto = mod_convert_data_STRING_To_DOUBLE(lbl_Count_Offset_NETTO.Text)
            Current_Obj.Iznos_Offset_PDV = mod_convert_data_STRING_To_DOUBLE(lbl_Count_Offset_PDV.Text)
            Current_Obj.Iznos_Offset_Total = mod_convert_data_STRING_To_DOUBLE(lbl_Count_Offset_TOTAL.Text)



            Return Current_Obj

        Catch ex As Exception
            mod_log_ErrorFileWrite("85201006" & vbNewLine & ex.ToString)
            Return Current_Obj
        End Try
    End Function

    ''' <summary>
    ''' Returns one more than the largest ps_id_pk among the grid rows. For example, IDs 3, 7 and 5
    ''' give 8, and an empty grid gives 1. Because MaxTemp starts at 0, zero or negative IDs never
    ''' raise the result above 1. Any exception also returns 1.
    ''' </summary>
    Public Function GetNextFree_ID() As Integer
        Try
            Dim R As Infragistics.Win.UltraWinGrid.UltraGridRow

            Dim MaxTemp As Integer = 0
            Dim NextTemp As Integer = 0

            For Each R In UltraGrid_Main.Rows
                NextTemp = mod_convert_data_DB_To_APP_Get_INTEGER(R.Cells("ps_id_pk").Value)
                If MaxTemp < NextTemp Then
                    MaxTemp = NextTemp
                End If
            Next
            MaxTemp = MaxTemp + 1
            Return MaxTemp
        Catch ex As Exception
            mod_log_ErrorFileWrite("85261019" & vbNewLine & ex.ToString)
            Return 1
        End Try
    End Function

    ''' <summary>
    ''' Each SortIndex value from 0 to 6 matches a case in Apply_GridListSort, so adding an entry
    ''' here needs a matching case there.
    ''' </summary>
    Public Function CreateSortByList() As DataTable
        Dim NewSortByList As New DataTable

        NewSortByList.Columns.Add("SortIndex", System.Type.GetType("System.Int32"))
        NewSortByList.Columns.Add("SortByName", System.Type.GetType("System.String"))

        ' -------
        NewSortByList.Rows.Add(0, str_SortBy_VRIJEME_UNOSA)
        NewSortByList.Rows.Add(1, str_SortBy_NAZIV_SIROVINE)


        NewSortByList.Rows.Add(2, str_SortBy_KATEGORIJA)
        NewSortByList.Rows.Add(3, str_SortBy_GRUPA)

        NewSortByList.Rows.Add(4, str_SortBy_NABAVNA_CIJENA)
        NewSortByList.Rows.Add(5, str_SortBy_KOLICINA)
        NewSortByList.Rows.Add(6, str_SortBy_IZNOS)

        ' -------------
        Return NewSortByList
    End Function

    ''' <summary>
    ''' Maps SortBy_Index to a column of the DataView, ascending, since no ASC or DESC is given. It
    ''' also builds the description shown in the grid header. An index outside 0 to 6 leaves both
    ''' the sort and the description unchanged.
    ''' </summary>
    Public Sub Apply_GridListSort()
        Try

            ' -------------------------

            Select Case Current_Obj.SortBy_Index
                Case 0 ' VRIJEME UNOSA
                    ' New rows get the highest ID plus one from GetNextFree_ID, so ordering by
                    ' ps_id_pk follows the order in which rows were entered.
                    Current_Obj.SirovineList_DView.Sort = "ps_id_pk"
                    Current_Obj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_VRIJEME_UNOSA
                Case 1
                    Current_Obj.SirovineList_DView.Sort = "si_ime"
                    Current_Obj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_NAZIV_SIROVINE

                Case 2
                    Current_Obj.SirovineList_DView.Sort = "sysk_name"
                    Current_Obj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_KATEGORIJA
                Case 3
                    Current_Obj.SirovineList_DView.Sort = "gs_name"
                    Current_Obj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_GRUPA

                Case 4
                    Current_Obj.SirovineList_DView.Sort = "ps_added_jed_nab_cijena_neto"
                    Current_Obj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_NABAVNA_CIJENA

                Case 5
                    Current_Obj.SirovineList_DView.Sort = "ps_si_nabavljena_kolicina"
                    Current_Obj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_KOLICINA
                Case 6
                    Current_Obj.SirovineList_DView.Sort = "ps_tot_ukupno"
                    Current_Obj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_IZNOS
            End Select

            ' Reordering can move the active row out of view, so it is scrolled back into the
            ' first scroll region.
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(UltraGrid_Main.ActiveRow)
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("85281019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub Redisplay_GridHeader()
        Try

            ' The caption shows the row count on the first line and the sort description on the
            ' second, for example "Caption:  12" and then a line like "Order Name". It has to be
            ' called again after rows are added or the sort changes.
            UltraGrid_Main.Text = frmSirovineNr_GridCaption & ":  " & UltraGrid_Main.Rows.Count & vbNewLine & Current_Obj.SortBy_Description


        Catch ex As Exception
            mod_log_ErrorFileWrite("85291019" & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region

#Region " QAT VARIABLES "
    Private ValidationDbl As Double = 0.0


    ''' <summary>
    ''' Set when Escape is pressed: False in read-only mode and True in edit mode.
    ''' </summary>
    Private NeedToSaveOnExit As Boolean = True
    Private NeedMsgBoxOnExit As Boolean = True


    ''' <summary>
    ''' Cleared at the end of Load. When it is True in edit mode, FormClosing asks before closing.
    ''' </summary>
    Private IsFormDirty = False

#End Region

End Class
