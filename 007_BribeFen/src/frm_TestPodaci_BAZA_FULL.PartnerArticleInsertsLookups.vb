' Seeds a test database from in-memory DataTables whose rows carry source-side SIMU_ID keys. Each
' INSERT_Dtable_ function walks one table, inserts its rows through cls_db, writes the returned
' primary key back into the same row, and reports progress to bw_main through the shared oRes
' record. The Get..._By_... helpers scan these tables linearly to turn SIMU ids into the new keys,
' so a table must be inserted before any later step that looks up its keys: articles come before
' touch-screen links and opening stock, and Dtable_TVRTKE must already hold tv_id_pk before
' ordering parties are inserted. Each insert function returns True when IsCanceled stops it and
' False otherwise. A failing row is reported and skipped instead of ending the run.
Imports BribeFen.mod_convert_data
Imports BribeFen.mod_public
Imports BribeFen.mod_public_variables

Partial Public Class frm_TestPodaci_BAZA_FULL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Inserts every supplier row and keeps each new key in do_id_pk. Returns True if cancelled
    ''' partway and False when the loop ends. It also returns False after an unexpected error shown
    ''' in a message box, because a Function left without Return yields its type's default.
    ''' </summary>
    Public Function INSERT_Dtable_DOBAVLJACI() As Boolean
        Try
            ' One cls_db instance, built from the shared settings, serves every insert in the
            ' loop.
            Dim ODB As New cls_db(var_Pub_DB_Settings)
            Dim i As Integer = 0

            Dim nCount As Integer = 0
            Dim AddedID As Integer = 0

            nCount = Dtable_DOBAVLJACI.Rows.Count

            ' Resets the shared progress record. The first report carries only the section
            ' heading, which is cleared straight after so that per-row reports show the item text
            ' instead.
            oRes.Counter_MAX = nCount
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_DOBAVLJACI
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))

            oRes.ProgressMAINMessage = ""

            For i = 0 To nCount - 1
                Try

                    ' Checked before each row, so cancelling leaves earlier rows inserted and
                    ' later rows untouched.
                    If IsCanceled Then
                        Return True
                    End If

                    oRes.ErrorString = ""
                    oRes.Curent_Item = Dtable_DOBAVLJACI.Rows(i)("do_name")
                    oRes.Counter_Curent = i + 1
                    oRes.ProgressMessage = oRes.Curent_Item

                    AddedID = ODB.DBase_Insert_DOBAVLJACI(Dtable_DOBAVLJACI.Rows(i))
                    ' Writing the key back lets later lookups over this table, such as
                    ' GetDobavljacID_By_SIMU_ID, return database keys rather than source ids.
                    Dtable_DOBAVLJACI.Rows(i)("do_id_pk") = AddedID

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    ' Pauses after each row so the UI can show every item; with
                    ' ProgressWait_miliSec at 10, for example, 200 rows add at least two seconds.
                    Threading.Thread.Sleep(ProgressWait_miliSec)

                Catch ex As Exception
                    ' A failing row only sets ErrorString and reports it. The loop moves on, and
                    ' that row keeps whatever do_id_pk it had before.
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next

            Return False

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Function

    ''' <summary>
    ''' Follows the supplier pattern with one extra step: before each insert, the company reference
    ''' is translated to its new key.
    ''' </summary>
    Public Function INSERT_Dtable_NARUCITELJI() As Boolean
        Try
            Dim ODB As New cls_db(var_Pub_DB_Settings)
            Dim i As Integer = 0

            Dim nCount As Integer = 0
            Dim AddedID As Integer = 0

            nCount = Dtable_NARUCITELJI.Rows.Count

            oRes.Counter_MAX = nCount
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_NARUCITELJI
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))

            oRes.ProgressMAINMessage = ""

            For i = 0 To nCount - 1
                Try

                    If IsCanceled Then
                        Return True
                    End If

                    oRes.ErrorString = ""
                    oRes.Curent_Item = Dtable_NARUCITELJI.Rows(i)("na_ime")
                    oRes.Counter_Curent = i + 1
                    oRes.ProgressMessage = oRes.Curent_Item

                    ' On entry na_tvrtka_fk holds a company SIMU_ID, and it is overwritten in
                    ' place with the matching tv_id_pk. An unmatched id becomes 0, and a second
                    ' run over the same rows would look up keys that are already translated.
                    Dtable_NARUCITELJI.Rows(i)("na_tvrtka_fk") = GetTvrtkaID_By_SIMU_ID(Dtable_NARUCITELJI.Rows(i)("na_tvrtka_fk"))

                    AddedID = ODB.DBase_Insert_NARUCITELJI(Dtable_NARUCITELJI.Rows(i))
                    Dtable_NARUCITELJI.Rows(i)("na_id_pk") = AddedID

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    Threading.Thread.Sleep(ProgressWait_miliSec)

                Catch ex As Exception
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next

            Return False

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Function

    ''' <summary>
    ''' Inserts articles after deriving fields the source rows do not carry. The VAT group and
    ''' article group are translated from SIMU ids, VPC and the second and third retail prices are
    ''' computed from ar_cijena_mpc_1, and each inserted article gets zero to two random barcodes.
    ''' </summary>
    Public Function INSERT_Dtable_ARTIKLI() As Boolean
        Try
            Dim ODB As New cls_db(var_Pub_DB_Settings)
            Dim i As Integer = 0
            Dim h As Integer

            Dim nCount As Integer = 0
            Dim AddedID As Integer = 0
            Dim RandomBarCount As Integer
            Dim RandomBarCode As String
            Dim TempInt_PDV_GRUPE_ID As Integer
            Dim TempDouble_PDV_GRUPE_Perc As Double
            Dim TempDouble_POVRATNA As Double

            Dim TempInt_ARTIKLI_GRUPE_ID As Integer
            Dim tmp_MPC1_double As Double
            Dim tmp_VPC_double As Double
            Dim tmp_MPC2_double As Double
            Dim tmp_MPC3_double As Double

            nCount = Dtable_ARTIKLI.Rows.Count

            oRes.Counter_MAX = nCount
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_ARTIKLI
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))

            oRes.ProgressMAINMessage = ""

            For i = 0 To nCount - 1
                Try

                    If IsCanceled Then
                        Return True
                    End If

                    oRes.ErrorString = ""
                    oRes.Curent_Item = Dtable_ARTIKLI.Rows(i)("ar_naziv")
                    oRes.Counter_Curent = i + 1
                    oRes.ProgressMessage = oRes.Curent_Item

                    'tmp vars
                    tmp_MPC1_double = Dtable_ARTIKLI.Rows(i)("ar_cijena_mpc_1")
                    ' The VAT percentage is looked up by the new group key, so it depends on this
                    ' translation matching. An unmatched SIMU id gives key 0, and unless some
                    ' group has key 0, the percentage is 0.
                    TempInt_PDV_GRUPE_ID = GetPDVGrupaID_By_SIMU_ID(Dtable_ARTIKLI.Rows(i)("ar_pdv_fk_SIMU"))
                    TempDouble_PDV_GRUPE_Perc = GetPDVPostotak_By_ID(TempInt_PDV_GRUPE_ID)
                    TempDouble_POVRATNA = mod_convert_data_DB_To_APP_Get_DOUBLE(Dtable_ARTIKLI.Rows(i)("ar_povratna_naknada"))
                    TempInt_ARTIKLI_GRUPE_ID = GetGrupaArtikalaID_By_SIMU_ID(Dtable_ARTIKLI.Rows(i)("ar_grupa_fk_SIMU"))

                    ' VPC is derived from the retail price, the VAT percentage and the return fee,
                    ' all taken from this row.
                    tmp_VPC_double = mod_public_Get_VPC_From_MPC(tmp_MPC1_double, TempDouble_PDV_GRUPE_Perc, TempDouble_POVRATNA)
                    tmp_MPC2_double = mod_public_Get_MPC2(tmp_MPC1_double)
                    tmp_MPC3_double = mod_public_Get_MPC2(tmp_MPC1_double)

                    ' A derived price that comes out as zero is stored as -1 instead.
                    If tmp_VPC_double = 0 Then tmp_VPC_double = -1
                    If tmp_MPC2_double = 0 Then tmp_MPC2_double = -1
                    If tmp_MPC3_double = 0 Then tmp_MPC3_double = -1

                    ' The translated keys and derived prices are put into the row before the
                    ' insert, so DBase_Insert_ARTIKLI reads them from the row.
                    ' INSERT_Dtable_POCETNO_STANJE later reads ar_pdv_fk and ar_cijena_vpc from
                    ' these same rows.
                    Dtable_ARTIKLI.Rows(i)("ar_pdv_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(TempInt_PDV_GRUPE_ID)
                    Dtable_ARTIKLI.Rows(i)("ar_grupa_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(TempInt_ARTIKLI_GRUPE_ID)
                    Dtable_ARTIKLI.Rows(i)("ar_cijena_vpc") = mod_convert_data_APP_To_DB_Get_INTEGER(tmp_VPC_double)
                    Dtable_ARTIKLI.Rows(i)("ar_cijena_mpc_2") = mod_convert_data_APP_To_DB_Get_INTEGER(tmp_MPC2_double)
                    Dtable_ARTIKLI.Rows(i)("ar_cijena_mpc_3") = mod_convert_data_APP_To_DB_Get_INTEGER(tmp_MPC3_double)
                    Dtable_ARTIKLI.Rows(i)("ar_kalo") = 0

                    AddedID = ODB.DBase_Insert_ARTIKLI(Dtable_ARTIKLI.Rows(i))
                    ' GetArtikalID_By_SIMU_ID, GetArtikalName_By_ID and the opening-stock step all
                    ' read this key, so articles must be inserted before them.
                    Dtable_ARTIKLI.Rows(i)("ar_id_pk") = AddedID

                    ' The upper bound of Next is exclusive, so each article gets 0, 1 or 2
                    ' barcodes, each inserted against the key just returned. If the article insert
                    ' throws, no barcodes are added for it.
                    RandomBarCount = RandomClass.Next(0, 3)

                    For h = 0 To RandomBarCount - 1
                        RandomBarCode = mod_public_GetRandomBarCode()
                        ODB.DBase_Insert_ARTIKLI_BAR_CODE(AddedID, RandomBarCode)
                    Next

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    Threading.Thread.Sleep(ProgressWait_miliSec)

                Catch ex As Exception
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next

            Return False

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Function

    ''' <summary>
    ''' Links articles to touch-screen groups. Both id columns arrive as SIMU ids and are replaced
    ''' in place by new keys, so Dtable_ARTIKLI and Dtable_GRUPE_TOUCH_SCREEN must already carry
    ''' ar_id_pk and gt_id_pk.
    ''' </summary>
    Public Function INSERT_Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI() As Boolean
        Try
            Dim ODB As New cls_db(var_Pub_DB_Settings)
            Dim i As Integer = 0

            Dim nCount As Integer = 0
            Dim AddedID As Integer = 0
            Dim ArtikalName As String = ""
            Dim GrupaName As String = ""
            Dim Pozicija As Integer

            nCount = Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows.Count

            oRes.Counter_MAX = nCount
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_GRUPE_TOUCH_SCREEN_ARTIKLI
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))

            oRes.ProgressMAINMessage = ""

            ArtikalName = ""
            GrupaName = ""
            Pozicija = 0

            For i = 0 To nCount - 1
                Try

                    ' Pozicija counts rows across the whole table rather than per group. It is
                    ' incremented before the cancel check and before anything can fail, so a
                    ' failed row leaves a gap: if row 3 fails, rows 2 and 4 still get positions 2
                    ' and 4.
                    Pozicija = Pozicija + 1

                    If IsCanceled Then
                        Return True
                    End If

                    oRes.ErrorString = ""

                    Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows(i)("ar_id_pk") = GetArtikalID_By_SIMU_ID(Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows(i)("ar_id_pk"))
                    Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows(i)("gt_id_pk") = GetTouchScreenGrupaID_By_SIMU_ID(Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows(i)("gt_id_pk"))

                    ' Names are looked up by the translated keys only to build the progress text;
                    ' an unmatched key gives an empty name.
                    ArtikalName = GetArtikalName_By_ID(Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows(i)("ar_id_pk"))
                    GrupaName = GetTouchScreenGrupaName_By_ID(Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows(i)("gt_id_pk"))

                    oRes.Curent_Item = GrupaName & " (" & ArtikalName & ")"
                    oRes.Counter_Curent = i + 1
                    oRes.ProgressMessage = oRes.Curent_Item

                    ' The link is inserted with the running position, which sets each article's
                    ' order in table order.
                    AddedID = ODB.DBase_Insert_TOUCH_SCREEN_GRUPA_NEW_ARTIKAL(Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows(i)("gt_id_pk"), Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows(i)("ar_id_pk"), Pozicija)

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    Threading.Thread.Sleep(ProgressWait_miliSec)

                Catch ex As Exception
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next

            Return False

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Function

    ''' <summary>
    ''' Builds opening-stock rows in memory from Dtable_ARTIKLI, one per article of category 1, each
    ''' with a random quantity and a random purchase price. All rows are written with a single
    ''' DBase_Update_POCETNO_STANJE_ALL call after the loop.
    ''' </summary>
    Public Function INSERT_Dtable_POCETNO_STANJE() As Boolean
        Try
            Dim ODB As New cls_db(var_Pub_DB_Settings)
            Dim i As Integer = 0

            Dim nCount As Integer = 0

            Dim NewRowArtikliID As Integer
            Dim NewRowArtikliName As String
            Dim NewRowArtikliKATEGORIJA As Integer
            Dim NewRowArtikliMPC_DOUBLE As Double
            Dim NewRowArtikliSifra_string As String
            Dim NewRowArtikliPDV_Grupa_ID As Integer
            Dim NewRowArtikliVPC_DOUBLE As Double
            Dim NewRowArtikliPovratna_DOUBLE As Double

            Dim TempVar_CIJENA_VPC_UK_DOUBLE As Double
            Dim TempVar_CIJENA_NAB_UK_DOUBLE As Double
            Dim TempVar_CIJENA_NAB_DOUBLE As Double
            Dim TempVar_PDV_IZNOS_DOUBLE As Double
            Dim TempVar_KOLICINA As Double
            Dim TempVar_CIJENA_NEW_MPC_DOUBLE As Double
            Dim TempVar_CIJENA_NEW_MPC_UK_DOUBLE As Double
            Dim TempVar_RAZLIKA_UK_DOUBLE As Double
            Dim TempVar_CIJENA_POVRATNA_UK_DOUBLE As Double
            Dim TempVar_RABAT_UK_DOUBLE As Double

            Dim tmp_DTABLE_NEW As DataTable
            Dim i2 As Integer

            ' Counter_MAX counts all articles, but inside the loop only errors are reported, so
            ' the counter is not advanced per row.
            nCount = Dtable_ARTIKLI.Rows.Count
            ' Starts from an empty table. Rows.Add below fills its columns by position, so the
            ' order of the values passed must match this table's column order.
            tmp_DTABLE_NEW = mod_Pub_Get_DataTable_Empty_POCETNO_STANJE()

            oRes.Counter_MAX = nCount
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_POCETNO_STANJE
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))

            oRes.ProgressMAINMessage = ""

            For i = 0 To nCount - 1
                Try

                    If IsCanceled Then
                        ' Returning here skips the final update, so a cancelled run writes no
                        ' opening stock at all.
                        Return True
                    End If

                    oRes.ErrorString = ""

                    ' TempVar_RABAT_UK_DOUBLE receives the VAT percentage, found through the
                    ' article's SIMU VAT id, and is used below as the rate for the VAT amount.
                    i2 = Dtable_ARTIKLI.Rows(i)("ar_pdv_fk_SIMU")
                    TempVar_RABAT_UK_DOUBLE = GetPDVPostotak_By_SIMU_ID(i2)

                    NewRowArtikliID = Dtable_ARTIKLI.Rows(i)("ar_id_pk")
                    NewRowArtikliSifra_string = Dtable_ARTIKLI.Rows(i)("ar_sifra")
                    NewRowArtikliName = Dtable_ARTIKLI.Rows(i)("ar_naziv")
                    NewRowArtikliKATEGORIJA = Dtable_ARTIKLI.Rows(i)("ar_kat_id_fk")
                    NewRowArtikliMPC_DOUBLE = Dtable_ARTIKLI.Rows(i)("ar_cijena_mpc_1")

                    NewRowArtikliVPC_DOUBLE = Dtable_ARTIKLI.Rows(i)("ar_cijena_vpc")
                    NewRowArtikliPovratna_DOUBLE = Dtable_ARTIKLI.Rows(i)("ar_povratna_naknada")
                    NewRowArtikliPDV_Grupa_ID = Dtable_ARTIKLI.Rows(i)("ar_pdv_fk")

                    ' The quantity is a whole number from 50 to 199, because the upper bound of
                    ' Next is exclusive.
                    TempVar_KOLICINA = RandomClass.Next(50, 200)
                    ' The purchase price is a random fraction of VPC, so ar_cijena_vpc must
                    ' already be set by INSERT_Dtable_ARTIKLI.
                    TempVar_CIJENA_NAB_DOUBLE = GetArticle_NabCijena_By_VPC(NewRowArtikliVPC_DOUBLE)
                    TempVar_CIJENA_VPC_UK_DOUBLE = NewRowArtikliVPC_DOUBLE * TempVar_KOLICINA
                    TempVar_CIJENA_NEW_MPC_DOUBLE = NewRowArtikliMPC_DOUBLE
                    TempVar_CIJENA_NEW_MPC_UK_DOUBLE = TempVar_CIJENA_NEW_MPC_DOUBLE * TempVar_KOLICINA
                    ' Example: VPC 10, MPC 12.5, return fee 0.5, quantity 100 give a VPC total of
                    ' 1000, an MPC total of 1250, a difference of 250 and a return-fee total of
                    ' 50.
                    TempVar_RAZLIKA_UK_DOUBLE = TempVar_CIJENA_NEW_MPC_UK_DOUBLE - TempVar_CIJENA_VPC_UK_DOUBLE
                    TempVar_CIJENA_POVRATNA_UK_DOUBLE = NewRowArtikliPovratna_DOUBLE * TempVar_KOLICINA
                    TempVar_CIJENA_NAB_UK_DOUBLE = TempVar_CIJENA_NAB_DOUBLE * TempVar_KOLICINA
                    ' Continuing the example: a purchase price of 5 gives a purchase total of 500,
                    ' and at 25 percent VAT the VAT amount is 500 * 25 / 100 = 125.
                    TempVar_PDV_IZNOS_DOUBLE = TempVar_CIJENA_NAB_UK_DOUBLE * TempVar_RABAT_UK_DOUBLE / 100

                    ' Articles of any other category are skipped, but they have already used their
                    ' random draws.
                    If NewRowArtikliKATEGORIJA = 1 Then
                        ' The values are positional; the four DBNull entries near the end leave
                        ' those columns empty, and the VAT percentage goes last.
                        tmp_DTABLE_NEW.Rows.Add( _
                                                DBNull.Value, _
                                                Dtable_ARTIKLI.Rows(i)("ar_id_pk"), _
                                                Dtable_ARTIKLI.Rows(i)("ar_pdv_fk"), _
                                                TempVar_CIJENA_NAB_DOUBLE, _
                                                TempVar_PDV_IZNOS_DOUBLE, _
                                                TempVar_CIJENA_NAB_UK_DOUBLE, _
                                                Dtable_ARTIKLI.Rows(i)("ar_cijena_vpc"), _
                                                Dtable_ARTIKLI.Rows(i)("ar_cijena_mpc_1"), _
                                                TempVar_KOLICINA, _
                                                TempVar_CIJENA_VPC_UK_DOUBLE, _
                                                TempVar_RAZLIKA_UK_DOUBLE, _
                                                TempVar_CIJENA_NEW_MPC_UK_DOUBLE, _
                                                Dtable_ARTIKLI.Rows(i)("ar_povratna_naknada"), _
                                                TempVar_CIJENA_POVRATNA_UK_DOUBLE, _
                                                NewRowArtikliName, _
                                                NewRowArtikliSifra_string, _
                                                DBNull.Value, _
                                                DBNull.Value, _
                                                DBNull.Value, _
                                                DBNull.Value, _
                                                TempVar_RABAT_UK_DOUBLE)
                    End If

                Catch ex As Exception
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next

            ' One call writes every collected row. If it throws, the outer handler shows the error
            ' and the function returns False.
            ODB.DBase_Update_POCETNO_STANJE_ALL(tmp_DTABLE_NEW)

            Return False

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Function

    ''' <summary>
    ''' This and the lookups below scan the in-memory table row by row, and the first match wins.
    ''' Here the result is 0 when nothing matches; GetDobavljacID_By_SIMU_ID returns -1 instead.
    ''' </summary>
    Public Function GetTvrtkaID_By_SIMU_ID(ByVal SimuID As Integer) As Integer
        Dim Kolik As Integer
        Dim I As Integer
        Dim ReturnID As Integer = 0

        Kolik = Dtable_TVRTKE.Rows.Count - 1

        For I = 0 To Kolik
            If Dtable_TVRTKE.Rows(I)("SIMU_ID") = SimuID Then
                ReturnID = Dtable_TVRTKE.Rows(I)("tv_id_pk")
                Exit For
            End If
        Next

        Return ReturnID
    End Function

    ''' <summary>
    ''' Translates an article-group SIMU id to ga_id_pk, giving 0 when nothing matches.
    ''' </summary>
    Public Function GetGrupaArtikalaID_By_SIMU_ID(ByVal SimuID As Integer) As Integer
        Dim Kolik As Integer
        Dim I As Integer
        Dim ReturnID As Integer = 0

        Kolik = Dtable_GRUPE_ARTIKALA.Rows.Count - 1

        For I = 0 To Kolik
            If Dtable_GRUPE_ARTIKALA.Rows(I)("SIMU_ID") = SimuID Then
                ReturnID = Dtable_GRUPE_ARTIKALA.Rows(I)("ga_id_pk")
                Exit For
            End If
        Next

        Return ReturnID
    End Function

    ''' <summary>
    ''' Matches on SIMU_ID and returns gpdv_id_pk.
    ''' </summary>
    Public Function GetPDVGrupaID_By_SIMU_ID(ByVal SimuID As Integer) As Integer
        Dim Kolik As Integer
        Dim I As Integer
        Dim ReturnID As Integer = 0

        Kolik = Dtable_GRUPE_PDV.Rows.Count - 1

        For I = 0 To Kolik
            If Dtable_GRUPE_PDV.Rows(I)("SIMU_ID") = SimuID Then
                ReturnID = Dtable_GRUPE_PDV.Rows(I)("gpdv_id_pk")
                Exit For
            End If
        Next

        Return ReturnID
    End Function

    ''' <summary>
    ''' Matches on the new key gpdv_id_pk, so pass it a value returned by GetPDVGrupaID_By_SIMU_ID.
    ''' </summary>
    Public Function GetPDVPostotak_By_ID(ByVal ID As Integer) As Integer
        Dim Kolik As Integer
        Dim I As Integer
        Dim ReturnPerc As Double = 0

        Kolik = Dtable_GRUPE_PDV.Rows.Count - 1

        For I = 0 To Kolik
            If Dtable_GRUPE_PDV.Rows(I)("gpdv_id_pk") = ID Then
                ReturnPerc = Dtable_GRUPE_PDV.Rows(I)("gpdv_postotak")
                Exit For
            End If
        Next

        Return ReturnPerc
    End Function

    ''' <summary>
    ''' Reads the same percentage column but matches on SIMU_ID, skipping the key translation.
    ''' </summary>
    Public Function GetPDVPostotak_By_SIMU_ID(ByVal ID As Integer) As Integer
        Dim Kolik As Integer
        Dim I As Integer
        Dim ReturnPerc As Double = 0

        Kolik = Dtable_GRUPE_PDV.Rows.Count - 1

        For I = 0 To Kolik
            If Dtable_GRUPE_PDV.Rows(I)("SIMU_ID") = ID Then
                ReturnPerc = Dtable_GRUPE_PDV.Rows(I)("gpdv_postotak")
                Exit For
            End If
        Next

        Return ReturnPerc
    End Function

    ''' <summary>
    ''' Matches on ar_sifra, so articles sharing a code resolve to the first one in the table.
    ''' </summary>
    Public Function GetArtikalID_By_Sifra(ByVal Sifra As Integer) As Integer
        Dim Kolik As Integer
        Dim I As Integer
        Dim ReturnID As Integer = 0

        Kolik = Dtable_ARTIKLI.Rows.Count - 1

        For I = 0 To Kolik
            If Dtable_ARTIKLI.Rows(I)("ar_sifra") = Sifra Then
                ReturnID = Dtable_ARTIKLI.Rows(I)("ar_id_pk")
                Exit For
            End If
        Next

        Return ReturnID
    End Function

    ''' <summary>
    ''' Returns ar_id_pk, which holds the new key only for rows already processed by
    ''' INSERT_Dtable_ARTIKLI.
    ''' </summary>
    Public Function GetArtikalID_By_SIMU_ID(ByVal simuID As Integer) As Integer
        Dim Kolik As Integer
        Dim I As Integer
        Dim ReturnID As Integer = 0

        Kolik = Dtable_ARTIKLI.Rows.Count - 1

        For I = 0 To Kolik
            If Dtable_ARTIKLI.Rows(I)("SIMU_ID") = simuID Then
                ReturnID = Dtable_ARTIKLI.Rows(I)("ar_id_pk")
                Exit For
            End If
        Next

        Return ReturnID
    End Function

    Public Function GetArtikalName_By_Sifra(ByVal Sifra As Integer) As String
        Dim Kolik As Integer
        Dim I As Integer
        Dim ReturnValue As String = ""

        Kolik = Dtable_ARTIKLI.Rows.Count - 1

        For I = 0 To Kolik
            If Dtable_ARTIKLI.Rows(I)("ar_sifra") = Sifra Then
                ReturnValue = Dtable_ARTIKLI.Rows(I)("ar_naziv")
                Exit For
            End If
        Next

        Return ReturnValue
    End Function

    ''' <summary>
    ''' Matches on ar_id_pk and gives an empty string when nothing matches.
    ''' </summary>
    Public Function GetArtikalName_By_ID(ByVal inID As Integer) As String
        Dim Kolik As Integer
        Dim I As Integer
        Dim ReturnValue As String = ""

        Kolik = Dtable_ARTIKLI.Rows.Count - 1

        For I = 0 To Kolik
            If Dtable_ARTIKLI.Rows(I)("ar_id_pk") = inID Then
                ReturnValue = Dtable_ARTIKLI.Rows(I)("ar_naziv")
                Exit For
            End If
        Next

        Return ReturnValue
    End Function

    ''' <summary>
    ''' Translates a touch-screen group SIMU id to gt_id_pk.
    ''' </summary>
    Public Function GetTouchScreenGrupaID_By_SIMU_ID(ByVal SimuID As Integer) As Integer
        Dim Kolik As Integer
        Dim I As Integer
        Dim ReturnID As Integer = 0

        Kolik = Dtable_GRUPE_TOUCH_SCREEN.Rows.Count - 1

        For I = 0 To Kolik
            If Dtable_GRUPE_TOUCH_SCREEN.Rows(I)("SIMU_ID") = SimuID Then
                ReturnID = Dtable_GRUPE_TOUCH_SCREEN.Rows(I)("gt_id_pk")
                Exit For
            End If
        Next

        Return ReturnID
    End Function

    ''' <summary>
    ''' The parameter is compared with gt_id_pk, so callers pass the new group key, not a SIMU id.
    ''' </summary>
    Public Function GetTouchScreenGrupaName_By_ID(ByVal SimuID As Integer) As String
        Dim Kolik As Integer
        Dim I As Integer
        Dim ReturnID As String = ""

        Kolik = Dtable_GRUPE_TOUCH_SCREEN.Rows.Count - 1

        For I = 0 To Kolik
            If Dtable_GRUPE_TOUCH_SCREEN.Rows(I)("gt_id_pk") = SimuID Then
                ReturnID = Dtable_GRUPE_TOUCH_SCREEN.Rows(I)("gt_name")
                Exit For
            End If
        Next

        Return ReturnID
    End Function

    ''' <summary>
    ''' Reads the do_SIMU_ID column, unlike the other lookups, which use SIMU_ID. Returns -1 rather
    ''' than 0 when no supplier matches.
    ''' </summary>
    Public Function GetDobavljacID_By_SIMU_ID(ByVal SimuID As Integer) As Integer
        Dim Kolik As Integer
        Dim I As Integer
        Dim ReturnID As Integer = -1

        Kolik = Dtable_DOBAVLJACI.Rows.Count - 1

        For I = 0 To Kolik
            If Dtable_DOBAVLJACI.Rows(I)("do_SIMU_ID") = SimuID Then
                ReturnID = Dtable_DOBAVLJACI.Rows(I)("do_id_pk")
                Exit For
            End If
        Next

        Return ReturnID
    End Function

    ''' <summary>
    ''' Draws 1 to 9 (Next's upper bound is exclusive) and picks a fraction of InVPC from it. Draws
    ''' 1-2 give 1/2, 3-4 give 1/3, 5 gives 1/4, 6 gives 1/5, 7 gives 9/20 and 8-9 give 5/12. For
    ''' example, InVPC 10.00 with draw 7 gives 2.50 + 2.00 = 4.50.
    ''' </summary>
    Public Function GetArticle_NabCijena_By_VPC(ByVal InVPC As Double) As Integer
        Dim curPercentage As Double
        curPercentage = RandomClass.Next(1, 10)

        Dim ReturnValue As Double

        If curPercentage < 3 Then
            ReturnValue = InVPC / 2
        ElseIf curPercentage < 5 Then
            ReturnValue = InVPC / 3
        ElseIf curPercentage < 6 Then
            ReturnValue = InVPC / 4
        ElseIf curPercentage < 7 Then
            ReturnValue = InVPC / 5
        ElseIf curPercentage < 8 Then
            ReturnValue = (InVPC / 4) + (InVPC / 5)
        Else
            ReturnValue = (InVPC / 4) + (InVPC / 6)
        End If

        ReturnValue = Math.Round(ReturnValue, 2)

        GetArticle_NabCijena_By_VPC = ReturnValue
    End Function

#Region "cntrl"

    ''' <summary>
    ''' Asks for confirmation, clears the parent's log and switches the form to its progress view.
    ''' It then starts a newly created BackgroundWorker, so each run begins with a fresh worker.
    ''' </summary>
    Private Sub btn_START_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_START.Click
        Try
            If MessageBox.Show("Pokretanje postupka kreiranja testne baze podataka?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.OK Then Exit Sub 'answ ok

            Me.Frm_Parent.LogMessage_Clear()
            Me.SetView_PROGRESS()

            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_EXIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_EXIT.Click
        Try
            ' When the form is shown with ShowDialog, setting DialogResult closes it with Cancel.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
