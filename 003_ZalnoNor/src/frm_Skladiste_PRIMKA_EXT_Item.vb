''' <summary>
''' Shows one cls_sklad_PRIMKA_EXT_Item record (supplier fields, dates, totals, notes and its item
''' rows in an Infragistics grid) in a modal dialog and, in VIEW_PROGRESS mode, lets the user write
''' it to the database. The constructor takes the dialog mode, styles the controls and sets the
''' static captions. The caller then passes the record to SetData, which fills the labels, keeps the
''' record in CurObj and binds the rows, after which the grid's InitializeLayout handler sets up the
''' columns. Import can start from F5 or the import button, and both check the mode first. It looks
''' for an existing header with the same broj and dob_oib before inserting, and it closes the dialog
''' with OK only after the insert returns. Each handler catches and logs its own exceptions, so none
''' reach the caller.
''' </summary>
Public Class frm_Skladiste_PRIMKA_EXT_Item
    ''' <summary>
    ''' Set by SetData and replaced by the object returned from the insert in
    ''' StartOption_UVOZ_EXTERNA_PRIMKA. It is Nothing until SetData runs, and an import started
    ''' before then fails inside that method's Catch.
    ''' </summary>
    Public CurObj As cls_sklad_PRIMKA_EXT_Item
    ''' <summary>
    ''' Read by Display_GUI, SetAllStaticStrings and both import triggers. Only VIEW_PROGRESS
    ''' enables importing; every other mode makes the dialog read-only.
    ''' </summary>
    Public cur_DIALOG_MODE As Enum_DialogMode

    Sub New(in_DialogMode As Enum_DialogMode)
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' The mode must be stored before Display_GUI and SetAllStaticStrings run, because both
            ' branch on it to choose button visibility and the F-key hint text.
            cur_DIALOG_MODE = in_DialogMode
            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            SetAllStaticStrings()
        Catch ex As Exception
            ' The exception is logged and swallowed, so the caller still gets a form object even
            ' if styling or caption setup stops partway.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630500" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_Skladiste_Primka_External_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' F5 uses the same mode guard as the import button, so in read-only modes the key does
            ' nothing. Setting DialogResult on a form shown modally closes it, which is how Escape
            ' cancels.
            Select Case e.KeyCode
                Case Is = Keys.Escape
                    DialogResult = Windows.Forms.DialogResult.Cancel
                Case Is = Keys.F5
                    If cur_DIALOG_MODE = Enum_DialogMode.VIEW_PROGRESS Then
                        StartOption_UVOZ_EXTERNA_PRIMKA()
                    End If
                Case Is = Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Is = Keys.F11
                    memFrm_Calendar.ShowDialog()
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630501" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetData(inObj As cls_sklad_PRIMKA_EXT_Item)
        Try
            ' CurObj is stored first, so the import later works on this same object even if a
            ' label assignment below throws and the rest of the method is skipped.
            CurObj = inObj

            lbl_Source.Text = inObj.Source


            lbl_dob_naziv.Text = inObj.dob_naziv
            lbl_dob_adresa.Text = inObj.dob_adresa_NAZIV & " " & inObj.dob_adresa_BROJ
            lbl_dob_mjesto.Text = inObj.dob_mjesto_CODE & " " & inObj.dob_mjesto_NAZIV
            lbl_dob_oib.Text = inObj.dob_oib
            lbl_dob_iban.Text = inObj.dob_iban

            lbl_broj.Text = inObj.broj
            ' Only the document date shows a time. The other three dates are formatted as day,
            ' month and year only.
            lbl_datum.Text = inObj.datum.ToString("dd.MM.yyyy HH:mm")
            lbl_datum_dospijeca.Text = inObj.datum_dospijeca.ToString("dd.MM.yyyy")
            lbl_datum_knjizenja.Text = inObj.datum_knjizenja.ToString("dd.MM.yyyy")
            lbl_datum_isporuke.Text = inObj.datum_isporuke.ToString("dd.MM.yyyy")

            ' The group and decimal separators come from the current culture. With invariant
            ' settings, 1234.5 becomes "1,234.50" and 0 becomes "0.00", because the zeros before
            ' the decimal point force at least one integer digit.
            lbl_Ukupno_VPC.Text = inObj.Ukupno_VPC.ToString("####,##0.00")
            lbl_Ukupno_PDV.Text = inObj.Ukupno_PDV.ToString("####,##0.00")
            lbl_Ukupno_POV_NAK.Text = inObj.Ukupno_POV_NAK.ToString("####,##0.00")
            lbl_Ukupno_MPC.Text = inObj.Ukupno_MPC.ToString("####,##0.00")

            lbl_note_1.Text = inObj.note_1
            lbl_note_2.Text = inObj.note_2
            lbl_note_3.Text = inObj.note_3
            lbl_note_4.Text = inObj.note_4

            'SET DATA
            UltraGrid_Main.DataSource = inObj.Stavke_DView
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630502" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            ' The window title and the headline label share one caption string.
            Me.Text = frm_Primka_Ext_Det_LblMain
            lbl_headline.Text = frm_Primka_Ext_Det_LblMain

            lbl_stat_1.Text = str_PT_BROJ
            lbl_stat_2.Text = str_PT_DOBAVLJAC_NAZIV
            lbl_stat_3.Text = str_PT_DOBAVLJAC_ADRESA
            lbl_stat_4.Text = str_PT_DOBAVLJAC_MJESTO
            lbl_stat_5.Text = str_PT_DOBAVLJAC_OIB
            lbl_stat_6.Text = str_PT_DOBAVLJAC_IBAN
            lbl_stat_7.Text = str_PT_IZVOR
            lbl_stat_8.Text = str_PT_DATUM
            lbl_stat_9.Text = str_PT_DATUM_DOSPIJECA
            lbl_stat_10.Text = str_PT_DATUM_KNJIZENJA
            lbl_stat_11.Text = str_PT_DATUM_ISPORUKE
            lbl_stat_12.Text = str_PT_ZABILJESKA
            lbl_stat_13.Text = str_PT_ZABILJESKA
            lbl_stat_14.Text = str_PT_ZABILJESKA
            lbl_stat_15.Text = str_PT_ZABILJESKA
            lbl_stat_20.Text = str_PT_UKUPNO_VPC
            lbl_stat_21.Text = str_PT_UKUPNO_POV_NAK
            lbl_stat_22.Text = str_PT_UKUPNO_PDV
            lbl_stat_23.Text = str_PT_UKUPNO_MPC

            UltraButton_Uvoz_ExternaPrimka.Text = str_Btn_KREIRANJE_EKSTERNE_PRIMKE

            ' This hint label is only visible in the PC layout (see Display_GUI), but its text is
            ' chosen here by mode so it matches whether F5 can import.
            If cur_DIALOG_MODE = Enum_DialogMode.VIEW_PROGRESS Then
                lab_F_options.Text = frm_Primka_Ext_Det_Fopt_IMPORT
            Else
                lab_F_options.Text = frm_Primka_Ext_Det_Fopt_READONLY
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630503" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Display_GUI()
        ' Styling runs once from the constructor, before SetData, so it only touches controls and
        ' never the record.
        Try

            'INIT ULTRAGRID LAYOUT
            Me.BackColor = Color.Black
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_5)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_6)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_7)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_8)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_9)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_10)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_11)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_12)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_13)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_14)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_15)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_20)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_21)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_22)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_23)

            SET_GUI_FORMS_LABEL_MAIN(lbl_Source)
            SET_GUI_FORMS_LABEL_MAIN(lbl_dob_naziv)
            SET_GUI_FORMS_LABEL_MAIN(lbl_dob_adresa)
            SET_GUI_FORMS_LABEL_MAIN(lbl_dob_mjesto)
            SET_GUI_FORMS_LABEL_MAIN(lbl_dob_oib)
            SET_GUI_FORMS_LABEL_MAIN(lbl_dob_iban)
            SET_GUI_FORMS_LABEL_MAIN(lbl_broj)
            SET_GUI_FORMS_LABEL_MAIN(lbl_datum)
            SET_GUI_FORMS_LABEL_MAIN(lbl_datum_dospijeca)
            SET_GUI_FORMS_LABEL_MAIN(lbl_datum_knjizenja)
            SET_GUI_FORMS_LABEL_MAIN(lbl_datum_isporuke)
            SET_GUI_FORMS_LABEL_MAIN(lbl_note_1)
            SET_GUI_FORMS_LABEL_MAIN(lbl_note_2)
            SET_GUI_FORMS_LABEL_MAIN(lbl_note_3)
            SET_GUI_FORMS_LABEL_MAIN(lbl_note_4)

            SET_GUI_FORMS_LABEL_MAIN(lbl_Source)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Ukupno_VPC)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Ukupno_PDV)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Ukupno_POV_NAK)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Ukupno_MPC)

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Uvoz_ExternaPrimka)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            'SHOW FUNCTIONS
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraGrid_Main.Dock = DockStyle.Fill

                Panel_Buttons_UpDown.Visible = False

                Panel_Bottom_Buttons.Visible = False
                UltraButton_Uvoz_ExternaPrimka.Visible = False
                UltraButton_Cancel.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options.Visible = True
            Else
                UltraButton_Uvoz_ExternaPrimka.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options.Visible = False
            End If

            ' This has to come after the layout block, because the non-PC branch just made the
            ' import button visible. It hides the button again in every mode other than
            ' VIEW_PROGRESS.
            If cur_DIALOG_MODE <> Enum_DialogMode.VIEW_PROGRESS Then
                UltraButton_Uvoz_ExternaPrimka.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630504" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            ' SCALE - UP and DOWN buttons
            Dim BrojAktivnihUpDownButtona As Integer = 4
            Dim Panel_Height As Integer = Panel_Buttons_UpDown.Height
            ' The division produces a Double that is rounded when it is stored in the Integer. For
            ' example, with a panel height of 200 and a spacing of 5, (200 - 15) / 4 = 46.25
            ' becomes 46.
            Dim ButtonHeight As Integer = (Panel_Height - (BrojAktivnihUpDownButtona - 1) * var_RazmakIzmedjuBotuna) / BrojAktivnihUpDownButtona
            UltraButton_page_up.Height = ButtonHeight
            UltraButton_up.Height = ButtonHeight
            UltraButton_down.Height = ButtonHeight
            UltraButton_page_down.Height = ButtonHeight

            ' The buttons are stacked top to bottom with one spacing gap between each pair. Only Y
            ' changes, so the horizontal placement set in the designer is kept.
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, ButtonHeight + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * ButtonHeight + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * ButtonHeight + 3 * var_RazmakIzmedjuBotuna)
            ' The last button is stretched to the panel's bottom edge to absorb the rounding
            ' remainder. In the 200/5 example it starts at 153 and becomes 47 tall instead of 46.
            UltraButton_page_down.Height = Panel_Height - UltraButton_page_down.Location.Y
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630505" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Activating a row, whether by mouse, key or the navigation buttons, also selects it,
            ' so the selected-row appearance follows the active row. If there is no active row,
            ' the resulting exception is only logged.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630506" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' This runs before the per-column calls, so the settings below are applied on top of
            ' whatever this helper sets for all columns.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            'ORDINARY COLUMNS
            UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            UltraGrid_Main.DisplayLayout.Override.CellAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Override.CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            ' Two header lines give room for the combined headers below, which join two captions
            ' with vbNewLine.
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2
            ' With no gradient, the selected-row highlight is drawn as a flat colour.
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None

            'SI_SIFRA As String
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_si_sifra", str_GridHeader_SIFRA, "", 40, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)

            'SI_BARCODE As String
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_si_barcode", str_GridHeader_BARKOD, "", 60, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)

            'SI_NAZIV As String 
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_si_naziv", str_GridHeader_NAZIV, "", 180, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)

            'SI_JMJ As String 
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_si_jmj", str_GridHeader_JMJ, "", 30, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)

            'SI_cijena_vpc As Double
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_si_cijena_vpc", str_GridHeader_CIJENA & vbNewLine & str_GridHeader_VPC, "", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)

            'SI_pov_nak As Double
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_si_pov_nak", str_GridHeader_POV_NAK, "N2", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)

            'SI_kolicina As Double
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_kolicina", str_GridHeader_KOLICINA, "N2", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)

            'SI_rabat_postotak As Double
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_rabat_postotak", str_GridHeader_RB, "N2", 40, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)

            'SI_porez_postotak_int
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_porez_postotak", str_GridHeader_PDV_POSTOTAK, "N0", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)

            'SI_uk_VPC As Double 
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_uk_VPC", str_GridHeader_UKUPNO & vbNewLine & str_GridHeader_VPC, "N2", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 9)

            'SI_uk_pdv As Double
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_uk_PDV", str_GridHeader_UKUPNO & vbNewLine & str_GridHeader_PDV, "N2", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 10)

            'SI_uk_pov_nak As Double 
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_uk_POV_NAK", str_GridHeader_UKUPNO & vbNewLine & str_GridHeader_POV_NAK, "N2", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 11)

            'SI_uk_MPC As Double
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_uk_MPC", str_GridHeader_UKUPNO & vbNewLine & str_GridHeader_MPC, "N2", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 12)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630507" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_down.Click, UltraButton_up.Click
        Try
            ' The sender is always one of the four navigation buttons wired in the Handles clause,
            ' so the cast holds.
            Dim CurBtn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The helper receives the button's Name, so renaming a button in the designer changes
            ' the value it is given.
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, CurBtn.Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630508" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) Handles UltraButton_Uvoz_ExternaPrimka.Click, UltraButton_Cancel.Click
        Try
            Dim CurBtn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' Dispatch is by the control's Name string. If either button is renamed, its Case no
            ' longer matches and the click does nothing, without any error.
            Select Case CurBtn.Name
                Case Is = "UltraButton_Uvoz_ExternaPrimka"
                    ' This repeats the mode check even though the button is hidden outside
                    ' VIEW_PROGRESS, so the method is guarded however the click arrives.
                    If cur_DIALOG_MODE = Enum_DialogMode.VIEW_PROGRESS Then
                        StartOption_UVOZ_EXTERNA_PRIMKA()
                    End If
                Case Is = "UltraButton_Cancel"
                    DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630509" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_UVOZ_EXTERNA_PRIMKA()
        Try
            ' Nothing happens unless the user confirms. Any result other than OK leaves the dialog
            ' open with no database call.
            Dim msgFrm As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX("Pokretanje postupka kreiranja eksterne primke?", Enum_MessageBox.MSG_QUESTION)
            msgFrm.ShowDialog()
            If msgFrm.DialogResult = Windows.Forms.DialogResult.OK Then
                'PRVO PROVJERI DOSTOJANSTVENOST ULAZNE PRIMKE
                Dim Obj_List As cls_sklad_PRIMKA_EXT_List
                Dim Query As cls_sklad_PRIMKA_EXT_Query = New cls_sklad_PRIMKA_EXT_Query
                ' The duplicate check matches on the document number together with the supplier's
                ' dob_oib, so the same number from a different supplier is not blocked.
                Query.Query_broj = CurObj.broj
                Query.Query_dob_oib = CurObj.dob_oib

                Obj_List = var_DatabaseObject.DBase_Get_EXTERNAL_PRIMKE_ZAGLAVLJE(Query)

                ' Any nonzero row count counts as True here. The method then returns without
                ' setting DialogResult, so the dialog stays open and nothing is inserted.
                If Obj_List.Lista_DTable.Rows.Count Then
                    Dim msgFrmERR As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX("Akcija nije dozvoljena! Eksterna primka za odabranog dobavljača već postoji u ZalnoNor sustavu!", Enum_MessageBox.MSG_ERROR)
                    msgFrmERR.ShowDialog()
                    Return
                End If

                'KREIRAJ PRIMKU
                CurObj = var_DatabaseObject.DBase_Skladiste_Insert_PRIMKA_EXTERNAL_ALL(CurObj)

                ' OK is set only after the insert returns without an exception. This is the only
                ' place the form closes with OK.
                DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            ' A failed query or insert, or a missing CurObj, ends up here. The user sees the
            ' message produced by mod_public_Get_DBase_ErrorMessage, the exception is logged, and
            ' DialogResult is left unchanged, so the dialog stays open.
            Dim Err_inMsg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim msgFrm As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(Err_inMsg, Enum_MessageBox.MSG_ERROR)
            msgFrm.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630516" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
