' Handles the menu actions of the goods-receipt (primka) editing form: viewing one line read-only,
' deleting a line, posting, cancelling, copying computed totals into the header, saving on close,
' and printing or exporting. Actions work from the grid's active row or from the shared
' Current_Obj. Several of them set the flags IsFormDirty, NeedToSaveOnExit and NeedMsgBoxOnExit,
' and StartOption_EXIT reads the first two before it decides whether to save. Posting and the save
' on close both build the record through GetActualPrimkaObjectForDataBase and insert it when ID is
' -1 or update it otherwise; they differ only in the Proknjizeno flag. Each method catches its
' exceptions and logs them with its own numeric tag, and most also show the error in a message
' box.
Partial Public Class frm_Skladiste_PRIMKA_MAIN_Item
    Inherits System.Windows.Forms.Form

    'Object with data

    'GLOBAL VARIABLES

    'GRUPE PDV za dohvatanje liste GRUPA PDV

    Public Sub StartOption_DETALJI_STAVKE()
        ' Opens the selected grid line in the item dialog in read-only mode. Both the raw-material
        ' object and the item object are filled only from the row's stored cell values, so the
        ' dialog shows what was saved and recomputes nothing here.
        Try

            ' With no active row there is nothing to show, so the method returns without any
            ' message.
            If Me.UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub

            Dim SelectedRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            SelectedRow = Me.UltraGrid_Main.ActiveRow


            'sirovina
            Dim SIROVINA_Obj As New cls_osn_SIROVINA_Item

            ' Each raw-material field is read from a named column of the grid's bound data. These
            ' column keys must stay in step with the data source that fills UltraGrid_Main.
            SIROVINA_Obj.ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(SelectedRow.Cells("ps_si_id_fk").Value))
            SIROVINA_Obj.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("si_sifra").Value)
            SIROVINA_Obj.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("si_ime").Value)
            SIROVINA_Obj.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("si_jmj").Value)
            SIROVINA_Obj.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("sysk_name").Value)
            SIROVINA_Obj.Kategorija_ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(SelectedRow.Cells("si_kategorija_fk").Value))
            SIROVINA_Obj.GrupaSir_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("gs_name").Value)
            SIROVINA_Obj.GrupaSir_ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(SelectedRow.Cells("si_grupa_fk").Value))
            SIROVINA_Obj.PovratnaNaknada = CDbl(mod_convert_data_DB_To_APP_Get_DOUBLE(SelectedRow.Cells("si_povratna_naknada").Value))

            'ova_olovka je samo za prosljedjivanje dje daljeg odredista
            'tu se NE obracunavaju rabatiiiii
            Dim ova_olovka As New cls_sklad_PRIMKA_MAIN_Stavka(SIROVINA_Obj)

            ' Price, quantity and discount values are copied as stored. As the comment above says,
            ' discounts are not applied here, so the per-unit and total values below are read from
            ' their own columns and are not derived from these.
            ova_olovka.NabavnaCijena_Osnovno = mod_convert_data_DB_To_APP_Get_DOUBLE(SelectedRow.Cells("ps_si_cijena_osnovna_netto").Value)
            ova_olovka.Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(SelectedRow.Cells("ps_si_nabavljena_kolicina").Value)
            ova_olovka.Rabat_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(SelectedRow.Cells("ps_rabat_postotak").Value)
            ova_olovka.Rabat_Iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(SelectedRow.Cells("ps_added_rabat_iznos").Value)
            ova_olovka.PDV_Grupa_ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(SelectedRow.Cells("ps_pdv_id_fk").Value))
            ova_olovka.PDV_Grupa_Name = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("gpdv_name").Value)
            ova_olovka.PDV_Grupa_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(SelectedRow.Cells("gpdv_postotak").Value)

            ' The per-unit net price, VAT amount and gross price each come from their own stored
            ' columns; nothing checks that net plus VAT equals gross.
            ova_olovka.jed_NabavnaCijena_Netto = mod_convert_data_DB_To_APP_Get_DOUBLE(SelectedRow.Cells("ps_added_jed_nab_cijena_neto").Value)
            ova_olovka.jed_PDV_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(SelectedRow.Cells("ps_added_jed_pdv").Value)
            ova_olovka.jed_NabavnaCijena_Bruto = mod_convert_data_DB_To_APP_Get_DOUBLE(SelectedRow.Cells("ps_added_jed_nab_cijena_bruto").Value)

            ova_olovka.Ukupno_POVRATNA_NAKNADA = mod_convert_data_DB_To_APP_Get_DOUBLE(SelectedRow.Cells("ps_tot_povratna_naknada").Value)
            ova_olovka.Ukupno_RABAT = mod_convert_data_DB_To_APP_Get_DOUBLE(SelectedRow.Cells("ps_added_rabat_ukupno").Value)
            ' The base total is passed through mod_public_ROUND_DOUBLE with a precision argument
            ' of 2 on the next statement. The VAT and gross totals below are shown exactly as
            ' stored, without this step.
            ova_olovka.Ukupno_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(SelectedRow.Cells("ps_tot_osnovica").Value)

            'rucno, prisilno zaokruzivanje
            ova_olovka.Ukupno_OSNOVICA = mod_public_ROUND_DOUBLE(ova_olovka.Ukupno_OSNOVICA, 2)

            ova_olovka.Ukupno_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(SelectedRow.Cells("ps_tot_pdv").Value)
            ova_olovka.Ukupno_BRUTO = mod_convert_data_DB_To_APP_Get_DOUBLE(SelectedRow.Cells("ps_tot_ukupno").Value)


            'Lista grupa PDV
            If GRUPE_PDV_dtable Is Nothing Then
                ' The VAT group table is loaded only while the form-level GRUPE_PDV_dtable is
                ' Nothing. Later calls reuse the cached table, so changes made to VAT groups in
                ' the database after the first load are not picked up by this form.
                GRUPE_PDV_dtable = var_DatabaseObject.DBase_Get_PDV_GRUPA()
            End If

            Dim FORMA_Primka_Item As New frm_Skladiste_PRIMKA_MAIN_Stavka
            ' The item dialog gets the same cached table and does not load its own.
            FORMA_Primka_Item.GRUPE_PDV_dtable = GRUPE_PDV_dtable

            ' The dialog is put in read-only view mode before the data is handed to it. ShowDialog
            ' blocks until the user closes it, and nothing is read back from the dialog
            ' afterwards.
            FORMA_Primka_Item.SetDisplayIndex(Enum_DialogMode.VIEW_READONLY)
            FORMA_Primka_Item.SetData(ova_olovka)

            FORMA_Primka_Item.ShowDialog()

        Catch ex As Exception

            ' The full exception text, including the stack trace, is shown to the user and then
            ' written to the error log under this method's tag.
            Dim frm_msg As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            frm_msg.ShowDialog()

            Call mod_log_ErrorFileWrite("85201022" & vbCrLf & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Deletes the active grid line once the user confirms, marks the form dirty, refreshes the
    ''' counted totals and the grid header, and then reselects the row at the old index so the user
    ''' keeps their place.
    ''' </summary>
    Public Sub StartOption_BRISI_SIROVINU()
        Try

            If Me.UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub

            Dim FORMA_MsgBox As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_Primka_DelSirovina_ASK, Enum_MessageBox.MSG_QUESTION)
            FORMA_MsgBox.ShowDialog()

            ' Repaints the form and processes pending messages so the area under the closed dialog
            ' is redrawn before the work continues.
            Me.Refresh()
            Application.DoEvents()

            'ako je korisnik svjesno potvrdio NOVYI UNOS
            'onda nastavljamo
            If FORMA_MsgBox.DialogResult <> System.Windows.Forms.DialogResult.OK Then Exit Sub

            'Slucaj obrisi po jedan proizvod
            Dim Selected_Current_Index As Integer = Me.UltraGrid_Main.ActiveRow.Index
            ' The row index was saved just before this, because ActiveRow no longer points to the
            ' removed row after deletion. Passing False deletes the row without the grid's own
            ' confirmation prompt.
            Me.UltraGrid_Main.ActiveRow.Delete(False)
            IsFormDirty = True

            ' Counted totals are refreshed from the remaining rows before the header is redrawn.
            Call RecalculateAndRedisplay_Count_Data()
            Call Redisplay_GridHeader()

            'Na kraju je mora biti postavljena selekcija
            Call mod_ultra_grid_SelectRow(Me.UltraGrid_Main, Selected_Current_Index)
            ' A dirty form is what lets StartOption_EXIT save this deletion when the form closes.
            IsFormDirty = True

        Catch ex As Exception

            Dim frm_msg As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            frm_msg.ShowDialog()

            Call mod_log_ErrorFileWrite("85201023" & vbCrLf & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Posts the receipt. It checks that there is a booking date, at least one line, and no other
    ''' receipt with the same number. After confirmation it saves the record with Proknjizeno =
    ''' True, logs an activity and closes the form with OK.
    ''' </summary>
    Public Sub StartOption_KNJIZENJE()
        'knjizenje primke je implicitno SPREMANJE primke

        Try
            'POSTOJI DATUM KNJIZENJA
            If Me.lbl_datumKnjizenja.Text = "" Then

                ' An empty booking-date label blocks posting.
                Dim MyMsgBox As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_Primka_NeKnjizi_NEMA_DATUM_KNJIZENJA, Enum_MessageBox.MSG_ERROR)
                MyMsgBox.ShowDialog()
                Exit Sub

            End If


            'POSTOJE STAVKE
            If Me.UltraGrid_Main.Rows.Count = 0 Then

                ' A receipt with no grid rows cannot be posted.
                Dim MyMsgBox As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_Primka_NeKnjizi_NEMA_STAVKI, Enum_MessageBox.MSG_ERROR)
                MyMsgBox.ShowDialog()
                Exit Sub

            End If


            'VRSTI SE DOZVOLJENI DATUM
            Dim list_request As New cls_sklad_PRIMKA_MAIN_Query

            'PODACI  ZA PRETRACIVANJE
            'ovi podaci se NE KORISTE , ili postave daleko prosto vrijeme
            list_request.DateStart = New Date(2000, 1, 1)
            ' The wide date range (2000 to 2100) turns the date filter into a no-op, so the list
            ' is narrowed only by supplier and receipt number.
            list_request.DateEnd = New Date(2100, 1, 1)
            'upisani podaci , dobavljac_id
            list_request.Dobavljac_ID = Current_Obj.Dobavljac.ID
            list_request.Dobavljac_Name = Current_Obj.Dobavljac.Naziv
            'bitni podaci
            list_request.Broj = Current_Obj.Broj

            Dim ListPrimaka As cls_sklad_PRIMKA_MAIN_List
            ' Gets the stored receipts that match the query; their rows are scanned below for a
            ' clash on the receipt number.
            ListPrimaka = var_DatabaseObject.DBase_Skladiste_Get_LISTA_PRIMKI(list_request)

            'u listi trazi ID primki MORAJU biti JEDNAKI ,
            'a u drugom slucaju, u lsiti NE SMIJE POSOTJATI primka sa istim ID


            Dim PRIMKA_narudzba_ID As Integer
            Dim PRIMKA_narudzba_BROJ As String

            ' A row with the same number but a different ID means another receipt already uses
            ' this number, and posting stops. For example, if Current_Obj.ID is -1 (never saved)
            ' and a row has Broj "15" and pr_id_pk 42, then 42 <> -1 and the error is shown. A row
            ' with ID 42 while Current_Obj.ID is also 42 is this same receipt and passes.
            For Each OneRow As DataRow In ListPrimaka.PrimkeDTable.Rows

                PRIMKA_narudzba_ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(OneRow.Item("pr_id_pk")))
                PRIMKA_narudzba_BROJ = mod_convert_data_DB_To_APP_Get_TEXT(OneRow.Item("pr_broj"))

                ' The numbers are compared with plain string equality, so any difference in
                ' spacing or letter case counts as a different number.
                If PRIMKA_narudzba_BROJ = Current_Obj.Broj Then
                    'PRONADJENA JE ISTA PRIMKA PO BROJU
                    'ALI ID MORA BITI ISTI

                    If PRIMKA_narudzba_ID <> Current_Obj.ID Then
                        'PRONADENA primka na  BROJU primke
                        'ali NIJE na sve 3 OZNAKE
                        'trazimo novi broj

                        Dim MyMsgBox As New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.frm_Primka_NeKnjizi_POSTOJI_BROJ_PRIMKE, Enum_MessageBox.MSG_ERROR)
                        MyMsgBox.ShowDialog()
                        Exit Sub

                    End If

                End If

            Next


            'POTVRDA o knjizenju
            Dim FORMA_MsgBox As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_Primka_KnjiziPrimku_ASK, Enum_MessageBox.MSG_QUESTION)
            FORMA_MsgBox.ShowDialog()

            Me.Refresh()
            Application.DoEvents()

            'ako je korisnik svjesno potvrdio NOVYI UNOS
            'onda nastavljamo
            If FORMA_MsgBox.DialogResult <> System.Windows.Forms.DialogResult.OK Then Exit Sub


            'ako je oznaka proknjizeno ACTIVE
            'provjeri da li ima bar jedna stavka

            Dim PRIMKA_obj As cls_sklad_PRIMKA_MAIN_Item = GetActualPrimkaObjectForDataBase()
            ' Setting Proknjizeno to True is what separates posting from the unposted save done by
            ' StartOption_EXIT.
            PRIMKA_obj.Proknjizeno = True

            Dim Insert_ID As Integer
            ' An ID of -1 marks a receipt that was never saved. The insert returns a receipt
            ' object that replaces Current_Obj, while the update returns an integer.
            If PRIMKA_obj.ID = -1 Then
                Current_Obj = var_DatabaseObject.DBase_Skladiste_Insert_PRIMKA_ALL(PRIMKA_obj)
            Else
                Insert_ID = var_DatabaseObject.DBase_Skladiste_Update_PRIMKA_ALL(PRIMKA_obj)
            End If



            ' The activity entry uses Current_Obj's system number and its computed total,
            ' formatted with group separators and two decimals. For example, 1234.5 becomes
            ' "1,234.50", with the separators depending on the current culture.
            Call mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.SKLAD_PRIMKA_KNJIZENJE _
                                             , "Knjiženje primke" _
                                             , "Broj primke: " & CStr(Current_Obj.RedniBrojUSistemu) & ", Ukupno: " & Current_Obj.Iznos_Count_Total.ToString("####,##0.00"))


            ' Clearing NeedToSaveOnExit makes StartOption_EXIT return early, so the posted receipt
            ' is not saved again with Proknjizeno = False. Setting DialogResult closes the modal
            ' form.
            NeedToSaveOnExit = False
            NeedMsgBoxOnExit = False
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception

            Dim frm_msg As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            frm_msg.ShowDialog()

            Call mod_log_ErrorFileWrite("85201024" & vbCrLf & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Cancels the receipt once the user confirms. A receipt that already has an ID is deleted from
    ''' the database and the deletion is logged as an activity. A receipt with ID -1 needs no
    ''' database work. In both cases the form closes with OK.
    ''' </summary>
    Public Sub StartOption_PONISTI_PRIMKU()
        'poništi primku je IMPLICITNO zadovoljenje uvjeta BRISI PRIMKU.
        'i ako se radi o novoj primci, insert ;
        'ako je postojeca primka, delete

        'OPET PITAMO

        Try
            Dim FORMA_MsgBox As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_Primka_PonistiPrimku_ASK, Enum_MessageBox.MSG_QUESTION)
            FORMA_MsgBox.ShowDialog()

            Me.Refresh()
            Application.DoEvents()

            'ako je korisnik svjesno potvrdio NOVYI UNOS
            'onda nastavljamo
            If FORMA_MsgBox.DialogResult <> System.Windows.Forms.DialogResult.OK Then Exit Sub


            'IMPLICITNO ZADOVOLJENJE UVJETA BRISI PRIMKU.

            'insert je vec napravljen , jer ako nedje izadjem sa ESC , podaci se pohrane kao NEPROKNJIZENA primka
            'jedni jedini uvjet za poistavanje je ta da ID ne smije biti -1


            If Current_Obj.ID <> -1 Then

                Dim Delete_ID As Integer
                ' The whole receipt is deleted by its ID; the returned value is kept in a local
                ' variable.
                Delete_ID = var_DatabaseObject.DBase_Skladiste_Delete_PRIMKA_ALL(Current_Obj.ID)

                ' The log text uses the number and total still held in memory by Current_Obj after
                ' the database delete.
                Call mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.SKLAD_PRIMKA_BRISANJE _
                                                 , "Brisanje primke" _
                                                 , "Broj primke: " & Current_Obj.RedniBrojUSistemu.ToString & ", Ukupno:  " & Current_Obj.Iznos_Count_Total.ToString("####,##0.00"))

            End If


            ' Without clearing these flags, StartOption_EXIT could save the cancelled receipt
            ' again when the form closes.
            NeedToSaveOnExit = False
            NeedMsgBoxOnExit = False
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception

            Dim frm_msg As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            frm_msg.ShowDialog()

            Call mod_log_ErrorFileWrite("85201025" & vbCrLf & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Once the user confirms, copies the four totals computed from the lines (net, VAT, return
    ''' fee, grand total) into the header's entered amounts. Only those four fields are written, as
    ''' the warning above requires.
    ''' </summary>
    Public Sub StartOption_COPY_TOTAL_VALUES()
        'kopiranje vrijednosti od ovog naslova
        'NA zaglavlje, bas da nedje ne pogrijesimo
        'PAZI ne prebrisati broj2, brojFAKTURA, datumDOBAVLJAC,!!!!

        Try

            Dim FORMA_MsgBox As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_Primka_CopyTotalValues_ASK, Enum_MessageBox.MSG_QUESTION)
            FORMA_MsgBox.ShowDialog()

            Me.Refresh()
            Application.DoEvents()

            'ako je korisnik svjesno potvrdio NOVYI UNOS
            'onda nastavljamo
            If FORMA_MsgBox.DialogResult <> System.Windows.Forms.DialogResult.OK Then Exit Sub


            'IDEMO PREPISATI vrijednosti
            'posebno

            Current_Obj.Iznos_Netto = Current_Obj.Iznos_Count_Netto
            ' For example, if the lines add up to an Iznos_Count_Total of 150.00 and the header
            ' total was typed as 149.99, the header becomes 150.00.
            Current_Obj.Iznos_PDV = Current_Obj.Iznos_Count_PDV
            Current_Obj.Iznos_PovratnaNaknada = Current_Obj.Iznos_Count_PovratnaNaknada
            Current_Obj.Iznos_Total = Current_Obj.Iznos_Count_Total


            Call Redisplay_PrimkaHeader()
            Call RecalculateAndRedisplay_Count_Data()
            ' Marking the form dirty lets StartOption_EXIT save the copied amounts when the form
            ' closes.
            IsFormDirty = True

        Catch ex As Exception

            ' Here the error is only logged; the user sees no message.
            Call mod_log_ErrorFileWrite("85294326" & vbCrLf & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Saves on close. It returns without saving when saving was switched off (after posting or
    ''' cancelling), when nothing has changed, or when the user chose to exit without saving.
    ''' Otherwise it stores the current state as unposted, inserting when ID is -1 and updating
    ''' otherwise.
    ''' </summary>
    Public Sub StartOption_EXIT()
        Try


            If Not NeedToSaveOnExit Then Exit Sub


            'fleg iz changeeditor eventa
            If IsFormDirty = False Then Exit Sub

            ' enum_ExitPoruka holds the exit choice; the value EXIT_BEZ_SNIMANJA_PROMJENA skips
            ' the save even when the form is dirty.
            If enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_BEZ_SNIMANJA_PROMJENA Then
                Exit Sub
            End If


            'NIJE OZNACENA KAO PROKNJIZENA
            'spremi trenutno stanje ...INSERT , ILI UPDATE
            'proknjizeno = 0 (nakon sto SE POKRENE KNJIZENJE onda se proknjizeno postavlja = 1)

            Dim PRIMKA_obj As cls_sklad_PRIMKA_MAIN_Item = GetActualPrimkaObjectForDataBase()
            ' Proknjizeno is forced to False, so a save on close never posts the receipt.
            PRIMKA_obj.Proknjizeno = False

            'SPREMI
            'ID je unutar PRIMKE , ako je -1 onda je nova, ali i onda kada je -1 a proknjizano je 1 , zato provjeravamo proknjizeno
            If PRIMKA_obj.ID = -1 Then
                PRIMKA_obj = var_DatabaseObject.DBase_Skladiste_Insert_PRIMKA_ALL(PRIMKA_obj)
            Else
                Dim ID_spremljen As Integer = var_DatabaseObject.DBase_Skladiste_Update_PRIMKA_ALL(PRIMKA_obj)
            End If

        Catch ex As Exception

            Dim frm_msg As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            frm_msg.ShowDialog()

            Call mod_log_ErrorFileWrite("85201026" & vbCrLf & ex.ToString)

        End Try
    End Sub

#Region "PRINT OPTIONS"

    ''' <summary>
    ''' Shows the output chooser and acts on v_Selected_Index: 1 for POS print, 2 for A4 print, 3
    ''' for PDF, 4 for Excel and 5 for email. Any other value falls through the Select Case and does
    ''' nothing.
    ''' </summary>
    Public Sub StartOption_PRINT()
        Try

            Dim FORMA_Print_Select As New frm_Pub_PRINT_SELECT

            'kratko POS ispis na printer
            'veliki A4 ispis
            '| PDF |
            '| EXCEL |
            '| EMAIL |
            FORMA_Print_Select.ShowDialog()

            Me.Refresh()
            Application.DoEvents()

            Select Case FORMA_Print_Select.v_Selected_Index

                Case 1

                    Call StartOption_PRINT_POS()

                Case 2

                    Call StartOption_PRINT_A4()

                Case 3

                    Call StartOption_CREATE_PDF()

                Case 4

                    Call StartOption_CREATE_EXCEL()

                Case 5

                    Call StartOption_EMAIL_SEND()

            End Select


        Catch ex As Exception

            Call mod_log_ErrorFileWrite("34440067000" & vbCrLf & ex.ToString)

        End Try
    End Sub

    Public Sub StartOption_PRINT_POS()

        Try


            'stampa na POS stampac
            Dim FORMA_PrintPOS As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, Current_Obj.Iznos_Total)
            ' The POS dialog gets the configured POS printer and the receipt total when it is
            ' created, then the receipt and its print index.
            FORMA_PrintPOS.SetPrintObjectAndIndex(Current_Obj, Enum_PrintIndex.PRINT_SKLADISTE_PRIMKA)
            FORMA_PrintPOS.ShowDialog()

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("34440067001" & vbCrLf & ex.ToString)

        End Try

    End Sub

    Public Sub StartOption_PRINT_A4()

        Try


            Dim FORMA_PrintA4 As New frm_Pub_PRINT_A4
            ' The A4 dialog gets the receipt and its print index before ShowDialog opens it.
            FORMA_PrintA4.StartPrint_A4_SetData(Current_Obj, Enum_PrintIndex.PRINT_SKLADISTE_PRIMKA)
            FORMA_PrintA4.ShowDialog()


        Catch ex As Exception

            Call mod_log_ErrorFileWrite("34440067002" & vbCrLf & ex.ToString)

        End Try
    End Sub

    Public Sub StartOption_CREATE_PDF()

        Try


            ' The file name joins the trimmed premises and device codes from the fiscal
            ' configuration with "_", then adds the report title and the receipt number. For
            ' example, "PP1", "2" and Broj "15" give "PP1_2 <title> 15". No file extension is
            ' added here.
            Dim PDF_Filename As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & mod_LANGUAGE.str_Report_Title_PRIMKA & " " & Current_Obj.Broj

            'radi sve potrebne stvari
            Call mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_SKLADISTE_PRIMKA, PDF_Filename, Current_Obj)

        Catch ex As Exception

            ' Here only ex.Message is shown, not the full text with the stack trace as in the
            ' editing actions.
            Dim frm_msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_msg.ShowDialog()

            Call mod_log_ErrorFileWrite("34440067003" & vbCrLf & ex.ToString)

        End Try


    End Sub

    Public Sub StartOption_CREATE_EXCEL()

        Try

            ' Uses the same naming pattern as the PDF export. The grid is passed as well as the
            ' receipt object.
            Dim Excel_Filename As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & mod_LANGUAGE.str_Report_Title_PRIMKA & " " & Current_Obj.Broj

            'radi sve potrebne stvari
            Call mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_SKLADISTE_PRIMKA, Excel_Filename, Current_Obj, Me.UltraGrid_Main)

        Catch ex As Exception

            Dim frm_msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_msg.ShowDialog()

            Call mod_log_ErrorFileWrite("34440067004" & vbCrLf & ex.ToString)

        End Try
    End Sub

    Public Sub StartOption_EMAIL_SEND()

        Try

            ' The email step builds the same name as the PDF export and hands it to
            ' mod_print_email_EMAIL_SEND with the receipt.
            Dim PDF_Filename As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & mod_LANGUAGE.str_Report_Title_PRIMKA & " " & Current_Obj.Broj
            Call mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_SKLADISTE_PRIMKA, PDF_Filename, Current_Obj)

        Catch ex As Exception

            Dim frm_msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_msg.ShowDialog()

            Call mod_log_ErrorFileWrite("34440067005" & vbCrLf & ex.ToString)

        End Try
    End Sub

#End Region

End Class
