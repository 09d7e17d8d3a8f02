''' <summary>
''' A Windows form that shows one consumption record: its header fields, its totals and its item
''' lines in a grid. From that record it can create a stock issue document, print it on a POS or A4
''' printer, or export it to PDF, to Excel or by email. The constructor styles the controls and sets
''' their captions, and the caller then passes the record to SetData; the actions read
''' CurrentKonzumacija, so they expect SetData to have run first. On the PC program type the actions
''' start from F-keys, and on the other program type from on-screen buttons, and both routes call
''' the same StartOption methods. Each method catches its own exceptions and logs them with a
''' numeric code, and a few also show the message to the user.
''' </summary>
Public Class frm_Manag_KONZUMACIJA_Item
    ''' <summary>
    ''' Set only by SetData and Nothing before that; the PDF, Excel and email actions read its
    ''' Broj_Full and would throw into their catch blocks if it were still Nothing.
    ''' </summary>
    Public CurrentKonzumacija As cls_man_KONZUMACIJA_Item

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        Try
            InitializeComponent()

            ' Both calls need InitializeComponent to have created the controls; Display_GUI sets
            ' styling and visibility, and SetAllStaticStrings only sets texts.
            Call Display_GUI()
            Call SetAllStaticStrings()
        Catch ex As System.Exception
            ' The exception is logged and not rethrown, so the form is still created even if
            ' styling or captions failed part way.
            Call mod_log_ErrorFileWrite("1032000" & vbNewLine & ex.ToString())
        End Try

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Key routing for the PC layout, where the on-screen buttons are hidden: F3 and F7 do the same
    ''' as the create and print buttons, F10 and F11 open shared dialogs, and F8 and F9 are matched
    ''' but do nothing.
    ''' </summary>
    Private Sub frm_konzumacija_details_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F3
                    StartOption_KREIRAJ_IZDATNICU()
                Case Keys.F7

                    StartOption_TISAK()
                Case Keys.F10 'kalkulator
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11 'kalkulator vremena
                    memFrm_Calendar.ShowDialog()
                Case Keys.Escape
                    ' Setting DialogResult on a form shown with ShowDialog closes it, and the
                    ' caller sees Cancel.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Case Keys.F8
                Case Keys.F9
            End Select

        Catch ex As System.Exception
            Call mod_log_ErrorFileWrite("1032001" & vbNewLine & ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Each lbl_statN is the caption beside a value label; SetData hides captions by these numbers
    ''' (5, 6, 8, 9, 10 and 11), so renumbering here must be matched there.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            Me.Text = str_frm_konzumacijaDetails_Headline
            lbl_headline.Text = str_frm_konzumacijaDetails_Headline
            lbl_stat1.Text = str_PT_BROJ_KONZUMACIJE
            lbl_stat2.Text = str_PT_DNEVNI_BROJ
            lbl_stat3.Text = str_PT_VRIJEME
            lbl_stat4.Text = str_PT_NADNEVAK
            lbl_stat5.Text = str_PT_KASA
            lbl_stat6.Text = str_PT_STOL
            lbl_stat7.Text = str_PT_KONOBAR
            lbl_stat8.Text = str_PT_TVRTKA
            lbl_stat9.Text = str_PT_OSOBA
            lbl_stat10.Text = str_PT_BROJ_RACUNA
            lbl_stat11.Text = str_PT_NAPOMENA
            lbl_stat12.Text = str_PT_PNP
            lbl_stat13.Text = str_PT_PDV
            lbl_stat14.Text = str_PT_IZNOS
            lbl_stat15.Text = str_PT_IZNOS_BEZ_POPUSTA
            lbl_stat16.Text = str_PT_POPUST


            lab_F_options.Text = str_frm_konzumacijaDetails_Foptions
            UltraButton_Tisak.Text = str_Btn_ISPIS
            UltraButton_KreirajIzdatnicu.Text = str_Btn_KREIRAJ_IZDATNICU

        Catch ex As System.Exception
            Call mod_log_ErrorFileWrite("1032002" & vbNewLine & ex.ToString())
        End Try

    End Sub


    ''' <summary>
    ''' Keeps the record for the later actions, fills the value labels, hides optional rows the
    ''' record lacks, and binds the item grid.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_man_KONZUMACIJA_Item)
        Try
            CurrentKonzumacija = inObj

            lbl_broj_full.Text = CurrentKonzumacija.Broj_Full
            lbl_broj_dnevni.Text = CurrentKonzumacija.Broj_Dnevni
            ' Day and month are zero padded and HH is the 24-hour clock, so a time of 9:05 in the
            ' evening shows as "21:05" after the date.
            lbl_vrijeme.Text = CurrentKonzumacija.Vrijeme.ToString("dd.MM.yyyy HH:mm")
            lbl_nadnevak.Text = CurrentKonzumacija.Nadnevak.ToString("dd.MM.yyyy")
            lbl_konobar.Text = CurrentKonzumacija.Konobar_Name


            'entitet koji mogu i ne moraju biti stavljeni
            If CurrentKonzumacija.Racun_ID = -1 Then
                ' An ID of -1 marks that no receipt is linked, so both the caption and the value
                ' are hidden rather than showing an empty row; the same -1 rule applies to the
                ' cash register, orderer, company and table below.
                lbl_stat10.Visible = False
                lbl_racun.Visible = False
            Else
                ' Labels hidden above are not made visible again anywhere in this class, so a
                ' second SetData call on the same form keeps earlier hidden rows hidden.
                lbl_racun.Text = CurrentKonzumacija.Racun_Broj_Full
            End If

            If CurrentKonzumacija.Kasa_ID = -1 Then
                lbl_stat5.Visible = False
                lbl_kasa.Visible = False
            Else
                lbl_kasa.Text = CurrentKonzumacija.Kasa_Name
            End If

            If CurrentKonzumacija.Narucitelj_ID = -1 Then
                lbl_stat9.Visible = False
                lbl_narucitelj.Visible = False
            Else
                lbl_narucitelj.Text = CurrentKonzumacija.Narucitelj_Name
            End If

            If CurrentKonzumacija.Tvrtka_ID = -1 Then
                lbl_stat8.Visible = False
                lbl_tvrtka.Visible = False
            Else
                lbl_tvrtka.Text = CurrentKonzumacija.Tvrtka_Name
            End If
            If CurrentKonzumacija.Stol_ID = -1 Then
                lbl_stat6.Visible = False
                lbl_stol.Visible = False
            Else
                lbl_stol.Text = CurrentKonzumacija.Stol_Name
            End If

            ' In VB the = operator treats Nothing as equal to "", so a missing note hides the row
            ' just as an empty one does.
            If CurrentKonzumacija.Napomena = "" Then
                lbl_stat11.Visible = False
                lbl_napomena.Visible = False
            Else
                lbl_napomena.Text = CurrentKonzumacija.Napomena
            End If

            ' The format gives two decimals and group separators for the current culture, e.g.
            ' 1234.5 shows as "1,234.50" with en-US settings; the discount percentage uses the
            ' same format, so 15 shows as "15.00".
            lbl_popust.Text = CurrentKonzumacija.Total_Popust_Postotak.ToString("####,##0.00")
            lbl_iznos_bez_popusta.Text = CurrentKonzumacija.Total_Bez_Popusta.ToString("####,##0.00")

            lbl_PDV.Text = CurrentKonzumacija.Total_PDV.ToString("####,##0.00")
            lbl_PNP.Text = CurrentKonzumacija.Total_PNP.ToString("####,##0.00")
            lbl_iznos.Text = CurrentKonzumacija.Total_Ukupno.ToString("####,##0.00")

            ' Binding the data source raises InitializeLayout on the grid, and that handler
            ' decides which columns of StavkeDView are visible.
            UltraGrid_Main.DataSource = CurrentKonzumacija.StavkeDView
        Catch ex As System.Exception
            Call mod_log_ErrorFileWrite("1032003" & vbNewLine & ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Applies the skin to every label, the grid and the buttons, then switches between the PC
    ''' layout and the touch layout by program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)

            Call SET_GUI_FORMS_LABEL_STATIC2(lbl_stat1)
            Call SET_GUI_FORMS_LABEL_STATIC2(lbl_stat2)
            Call SET_GUI_FORMS_LABEL_STATIC2(lbl_stat3)
            Call SET_GUI_FORMS_LABEL_STATIC2(lbl_stat4)

            Call SET_GUI_FORMS_LABEL_STATIC2(lbl_stat5)
            Call SET_GUI_FORMS_LABEL_STATIC2(lbl_stat6)
            Call SET_GUI_FORMS_LABEL_STATIC2(lbl_stat7)
            Call SET_GUI_FORMS_LABEL_STATIC2(lbl_stat8)
            Call SET_GUI_FORMS_LABEL_STATIC2(lbl_stat9)
            Call SET_GUI_FORMS_LABEL_STATIC2(lbl_stat10)
            Call SET_GUI_FORMS_LABEL_STATIC2(lbl_stat11)
            Call SET_GUI_FORMS_LABEL_STATIC2(lbl_stat12)
            Call SET_GUI_FORMS_LABEL_STATIC2(lbl_stat13)
            Call SET_GUI_FORMS_LABEL_STATIC2(lbl_stat14)
            Call SET_GUI_FORMS_LABEL_STATIC2(lbl_stat15)
            Call SET_GUI_FORMS_LABEL_STATIC2(lbl_stat16)

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_broj_full)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_broj_dnevni)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_vrijeme)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_nadnevak)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_stol)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_kasa)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_konobar)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_tvrtka)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_narucitelj)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_racun)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_napomena)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_PNP)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_PDV)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_iznos)

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_iznos_bez_popusta)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_popust)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_KreirajIzdatnicu)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            'for touch screen (non PC option)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)


            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' On PC the grid fills its container's free area, with the touch buttons hidden
                ' and the F-key legend shown instead.
                UltraGrid_Main.Dock = DockStyle.Fill
                UltraButton_Cancel.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_KreirajIzdatnicu.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options.Visible = True
            Else
                ' On the other program type the on-screen buttons replace the F-key legend,
                ' because there is no keyboard to press F3 or F7.
                UltraButton_Cancel.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_KreirajIzdatnicu.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options.Visible = False
            End If

        Catch ex As System.Exception
            Call mod_log_ErrorFileWrite("1032004" & vbNewLine & ex.ToString())
        End Try
    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selecting the row that has just become active keeps the selection highlight on the
            ' row moved to by keys or by the navigation buttons.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As System.Exception
            Call mod_log_ErrorFileWrite("1032005" & vbNewLine & ex.ToString())
        End Try
    End Sub


    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Every column is first hidden and made read-only, so only the eight keys below
            ' appear, at positions 0 to 7 given by the last argument; "N2" shows numbers with two
            ' decimals, and an empty format leaves the text as it is.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_sifra", str_GridHeader_SIFRA, "", 60, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_naziv", str_GridHeader_NAZIV_ARTIKLA, "", 170, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kzs_popust", str_GridHeader_POP, "N2", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kzs_cijena", str_GridHeader_CIJENA, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gpdv_name", str_GridHeader_PDV_GRUPA, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gpnp_name", str_GridHeader_PNP_GRUPA, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kzs_kolicina", str_GridHeader_KOLICINA, "N2", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kzs_iznos", str_GridHeader_IZNOS, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)

        Catch ex As System.Exception
            Call mod_log_ErrorFileWrite("1032006" & vbNewLine & ex.ToString())
        End Try
    End Sub

    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, _
                                                                                   UltraButton_page_down.Click
        Try


            ' One handler serves all four navigation buttons; the button's Name is passed on to
            ' pick the direction, so renaming these controls changes what
            ' mod_ultra_grid_NavigateBtnPresseed receives.
            Dim Btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, Btn.Name)

        Catch ex As System.Exception
            Call mod_log_ErrorFileWrite("1032007" & vbNewLine & ex.ToString())
        End Try
    End Sub

    Private Sub UltraButton_Tisak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Tisak.Click, UltraButton_Cancel.Click, UltraButton_KreirajIzdatnicu.Click
        Try
            Dim UltraButton As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            ' The match is on exact control names; a name that matches no case makes the click do
            ' nothing.
            Select Case UltraButton.Name
                Case "UltraButton_KreirajIzdatnicu"
                    StartOption_KREIRAJ_IZDATNICU()
                Case "UltraButton_Tisak" 'TISAK PLINA STAMPAC
                    StartOption_TISAK()

                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As System.Exception
            Call mod_log_ErrorFileWrite("1032008" & vbNewLine & ex.ToString())
        End Try
    End Sub


    ''' <summary>
    ''' Builds a stock issue document from the current record in four steps: it refuses if an
    ''' unposted issue exists, asks the user to confirm, builds the document on a background wait
    ''' form, then inserts it into the database and reports the result.
    ''' </summary>
    Public Sub StartOption_KREIRAJ_IZDATNICU()
        Try

            Dim _LastOpened_Izdatnica As cls_sklad_IZDATNICA_Item = var_DatabaseObject.DBase_Skladiste_Get_IZDATNICA_INIT()
            ' An ID other than -1 means an issue that is not yet posted already exists, so no
            ' second one is created.
            If _LastOpened_Izdatnica.ID <> -1 Then
                Dim _frm_Pub_MESSAGEBOX_Warninig = New frm_Pub_MESSAGEBOX(frmListaKonzumacija_Error_CreateIzdatnica_PostojiNeproknjizena, Enum_MessageBox.MSG_ERROR)
                Call _frm_Pub_MESSAGEBOX_Warninig.ShowDialog()
                Exit Sub
            End If

            'exit ako vec postoj neproknjizena izdatnica
            Dim frm_Pub_MESSAGEBOX_Question = New frm_Pub_MESSAGEBOX(frmListaKonzumacija_Question_Ask_CreateIzdatnica, Enum_MessageBox.MSG_QUESTION)
            Call frm_Pub_MESSAGEBOX_Question.ShowDialog()
            ' Any answer other than OK, including closing the box, ends the method before any work
            ' is done.
            If frm_Pub_MESSAGEBOX_Question.DialogResult <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If


            'ulaz iz BB KONZUMACIJA u BB SKLADIŠTE
            Dim frm_Pub_WAIT_BW_MAIN_1 As New frm_Pub_WAIT_BW_MAIN()
            ' The wait form is told which job to run and given the record as input; on OK the
            ' built document is in ResObj, and on Abort the error text is in m_bw_ErrMess.
            frm_Pub_WAIT_BW_MAIN_1.enum_IndexDBAction = Enum_DB_Wait.GET_IZDATNICA_FROM_KONZUMACIJA
            frm_Pub_WAIT_BW_MAIN_1.ArgumentObj_1 = CurrentKonzumacija

            frm_Pub_WAIT_BW_MAIN_1.ShowDialog()
            Dim NewIzdatnica As cls_sklad_IZDATNICA_Item
            If frm_Pub_WAIT_BW_MAIN_1.DialogResult = Windows.Forms.DialogResult.OK Then

                NewIzdatnica = frm_Pub_WAIT_BW_MAIN_1.ResObj

                ' The insert returns the stored document, which replaces the local copy; nothing
                ' later in this method reads it.
                NewIzdatnica = var_DatabaseObject.DBase_Skladiste_Insert_IZDATNICA_ALL(NewIzdatnica)


                Dim _frm_Pub_MESSAGEBOX_Info = New frm_Pub_MESSAGEBOX(frmListaKonzumacija_Info_IzdatnicaCreated_OdabranaKonzumacija, Enum_MessageBox.MSG_INFO)
                Call _frm_Pub_MESSAGEBOX_Info.ShowDialog()
            ElseIf frm_Pub_WAIT_BW_MAIN_1.DialogResult = Windows.Forms.DialogResult.Abort Then
                Dim frm_Pub_MESSAGEBOX_1 = New frm_Pub_MESSAGEBOX(frm_Pub_WAIT_BW_MAIN_1.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                Call frm_Pub_MESSAGEBOX_1.ShowDialog()
                frm_Pub_WAIT_BW_MAIN_1.Dispose()
                ' Exit Try jumps past End Try, which skips the Dispose below so the wait form is
                ' disposed only once on this path.
                Exit Try
            End If
            ' Reached after OK or any result other than Abort; results other than OK and Abort end
            ' here without a message.
            frm_Pub_WAIT_BW_MAIN_1.Dispose()


        Catch ex As System.Exception
            ' Unlike most handlers in this class, this one shows the exception text to the user
            ' before logging it.
            Dim frm_Pub_MESSAGEBOX_1 = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            Call frm_Pub_MESSAGEBOX_1.ShowDialog()

            Call mod_log_ErrorFileWrite("88545646416" & vbNewLine & ex.ToString())
        End Try


    End Sub

    ''' <summary>
    ''' Shows a selection dialog and starts the output matching the chosen index, 1 to 5; any other
    ''' index leaves without action.
    ''' </summary>
    Public Sub StartOption_TISAK()
        Try

            Dim _Frm_Pub_PRINT_SELECT = New frm_Pub_PRINT_SELECT()
            Call _Frm_Pub_PRINT_SELECT.ShowDialog()

            ' Repaints the area the closed dialog covered and processes pending messages before a
            ' print or export that may take a while.
            Call Me.Refresh()
            Call Application.DoEvents()

            Select Case _Frm_Pub_PRINT_SELECT.v_Selected_Index
                Case 1 : Call StartOption_PRINT_POS()
                Case 2 : Call StartOption_PRINT_A4()
                Case 3 : Call StartOption_CREATE_PDF()
                Case 4 : Call StartOption_CREATE_EXCEL()
                Case 5 : Call StartOption_EMAIL_SEND()
            End Select


        Catch ex As System.Exception
            Call mod_log_ErrorFileWrite("1032009" & vbNewLine & ex.ToString())
        End Try

    End Sub

    Public Sub StartOption_PRINT_POS()
        Try


            ' The record and the print index are set before ShowDialog, because ShowDialog blocks
            ' until the print form closes.
            Dim _frm_Pub_PRINT_POS = New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
            Call _frm_Pub_PRINT_POS.SetPrintObjectAndIndex(CurrentKonzumacija, Enum_PrintIndex.PRINT_MANAG_KONZUMACIJA)
            Call _frm_Pub_PRINT_POS.ShowDialog()

        Catch ex As System.Exception
            Call mod_log_ErrorFileWrite("1032010" & vbNewLine & ex.ToString())
        End Try
    End Sub
    Public Sub StartOption_PRINT_A4()
        Try

            Dim _frm_Pub_PRINT_A4 = New frm_Pub_PRINT_A4()
            ' As with POS printing, the data goes in before the modal dialog opens.
            Call _frm_Pub_PRINT_A4.StartPrint_A4_SetData(CurrentKonzumacija, Enum_PrintIndex.PRINT_MANAG_KONZUMACIJA)
            Call _frm_Pub_PRINT_A4.ShowDialog()


        Catch ex As System.Exception
            Call mod_log_ErrorFileWrite("1032011" & vbNewLine & ex.ToString())
        End Try
    End Sub

    Public Sub StartOption_CREATE_PDF()
        Try
            ' The title joins the trimmed business premises and device fields with "_", then adds
            ' the report title and the record number, e.g. " P1 " and "2" become "P1_2 " followed
            ' by the report title and Broj_Full.
            Dim _PDF_Title As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim() & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim() & " " & str_Report_Title_KONZUMACIJA & " " & CurrentKonzumacija.Broj_Full

            Call mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_MANAG_KONZUMACIJA, _PDF_Title, CurrentKonzumacija)

        Catch ex As System.Exception
            Dim _frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            Call _frm_Pub_MESSAGEBOX.ShowDialog()

            Call mod_log_ErrorFileWrite("1032012" & vbNewLine & ex.ToString())
        End Try
    End Sub


    Public Sub StartOption_CREATE_EXCEL()
        Try

            Dim _Excel_Title As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim() & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim() & " " & str_Report_Title_KONZUMACIJA & " " & CurrentKonzumacija.Broj_Full

            ' Uses the same title pattern as the PDF and also passes UltraGrid_Main to the Excel
            ' routine.
            Call mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_MANAG_KONZUMACIJA, _Excel_Title, CurrentKonzumacija, UltraGrid_Main)
        Catch ex As System.Exception
            Dim _frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            Call _frm_Pub_MESSAGEBOX.ShowDialog()

            Call mod_log_ErrorFileWrite("1032013" & vbNewLine & ex.ToString())
        End Try
    End Sub
    Public Sub StartOption_EMAIL_SEND()
        Try
            ' Uses the same title pattern as the PDF and Excel exports; errors are shown to the
            ' user and then logged.
            Dim _EMAIL_Title As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim() & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim() & " " & str_Report_Title_KONZUMACIJA & " " & CurrentKonzumacija.Broj_Full

            Call mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_MANAG_KONZUMACIJA, _EMAIL_Title, CurrentKonzumacija)

        Catch ex As System.Exception
            Dim _frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            Call _frm_Pub_MESSAGEBOX.ShowDialog()

            Call mod_log_ErrorFileWrite("1032014" & vbNewLine & ex.ToString())
        End Try
    End Sub
End Class
