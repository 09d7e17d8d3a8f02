' Wraps a table of reservation rows, joined with waiter and table columns, together with a view
' over that table. It counts checked-in and open reservations, finds a reservation by table (and
' optionally by waiter), and splits itself into new lists of checked-in or open reservations.
' Counting and lookups walk Reservation_DView, so they follow that view's current filter and sort.
' The split functions instead walk Reservation_DTable, copy matching rows into a cloned table,
' build a fresh view, recount and set the view mode. Failures are logged with a numeric code and
' yield Nothing or partly reset counters.
Imports System.Data.OleDb
Imports System.Data.DataSet
Imports BluePOS.mod_CONSTANTS
Imports BluePOS.mod_CONFIGURATION

Public Class cls_man_REZERVACIJA_Lista

    ''' <summary>
    ''' New lists start at SVE. The split functions set PREUZETE for checked-in lists and OTVORENE
    ''' for open ones.
    ''' </summary>
    Public enum_FrmResView As Enum_Reservacije_List_View = Enum_Reservacije_List_View.SVE

    ''' <summary>
    ''' The three dates are copied unchanged into every sublist built by the split functions.
    ''' </summary>
    Public Nadnevak As DateTime
    Public Nadnevak_START As DateTime
    Public Nadnevak_END As DateTime

    ''' <summary>
    ''' The counters only ever rise by whole numbers. After a full Redisplay_TotalValues run, TOTAL
    ''' equals CHECKED plus UNCHECKED.
    ''' </summary>
    Public NR_OF_Reservation_TOTAL As Double
    Public NR_OF_Reservation_CHECKED As Double
    Public NR_OF_Reservation_UNCHECKED As Double

    ''' <summary>
    ''' The table must hold every rzz_, kn_, st_ and ts_ column that the split functions copy.
    ''' Otherwise the copy throws and the split returns Nothing.
    ''' </summary>
    Public Reservation_DTable As DataTable
    Public Reservation_DView As DataView

    Public SortBy_Index As Integer
    Public SortBy_Description As String

    ''' <summary>
    ''' Zeroes the counters and recounts them over the view's visible rows. Example: five visible
    ''' rows, two checked in, gives 5, 2 and 3. If the view is Nothing or a row fails, the counters
    ''' keep whatever was reached before the error.
    ''' </summary>
    Public Sub Redisplay_TotalValues()
        Try
            Me.NR_OF_Reservation_TOTAL = 0
            Me.NR_OF_Reservation_CHECKED = 0
            Me.NR_OF_Reservation_UNCHECKED = 0

            Dim RezervacijaCheck As Boolean

            For ROW_NR = 0 To Me.Reservation_DView.Count - 1

                RezervacijaCheck = mod_convert_data_DB_To_APP_Get_BOOLEAN(Me.Reservation_DView(ROW_NR)("rzz_check_in"))

                If RezervacijaCheck = True Then
                    Me.NR_OF_Reservation_CHECKED += 1
                Else
                    Me.NR_OF_Reservation_UNCHECKED += 1
                End If

                Me.NR_OF_Reservation_TOTAL += 1

            Next
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3008400" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the first row, in the view's current order, whose table id matches, so only that one
    ''' reservation is found when several share a table. The full item is then loaded from the
    ''' database by its id, unlike the waiter variant, which builds it from the row.
    ''' </summary>
    Public Function Get_Rezervacija_By_Table(ByVal Table_ID As Integer) As cls_man_REZERVACIJA_Item
        Try

            Dim Table_ID_RES As Integer

            For ROW_NR = 0 To Me.Reservation_DView.Count - 1

                Table_ID_RES = mod_convert_data_DB_To_APP_Get_INTEGER(Me.Reservation_DView(ROW_NR)("rzz_st_id_fk"))

                If Table_ID = Table_ID_RES Then
                    Dim Reservation_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(Me.Reservation_DView(ROW_NR)("rzz_id_pk"))
                    Dim cls_REZERVACIJA As cls_man_REZERVACIJA_Item = var_DatabaseObject.DBase_Management_Get_RESERVATION_BY_ID(Reservation_ID)
                    Return cls_REZERVACIJA
                End If

            Next

            Return Nothing
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3008401" + vbNewLine + ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Both the table id and the waiter id must match. The item is filled directly from the view
    ''' row without a database call, so it carries only the columns read here.
    ''' </summary>
    Public Function Get_Rezervacija_By_Table_And_Konobar(ByVal Table_ID As Integer, ByVal Konobar_ID As Integer) As cls_man_REZERVACIJA_Item
        Try

            Dim Table_ID_RES As Integer
            Dim Konobar_ID_RES As Integer

            For ROW_NR = 0 To Me.Reservation_DView.Count - 1

                Table_ID_RES = mod_convert_data_DB_To_APP_Get_INTEGER(Me.Reservation_DView(ROW_NR)("rzz_st_id_fk"))
                Konobar_ID_RES = mod_convert_data_DB_To_APP_Get_INTEGER(Me.Reservation_DView(ROW_NR)("rzz_kn_id_fk"))

                If Table_ID = Table_ID_RES And Konobar_ID = Konobar_ID_RES Then

                    Dim Return_VALUE As New cls_man_REZERVACIJA_Item

                    Return_VALUE.ID = mod_convert_data_DB_To_APP_Get_INTEGER(Me.Reservation_DView(ROW_NR)("rzz_id_pk"))

                    Return_VALUE.NadnevakRezervacije = mod_convert_data_DB_To_APP_Get_DATE(Me.Reservation_DView(ROW_NR)("rzz_date"))
                    Return_VALUE.VrijemeRezervacije = mod_convert_data_DB_To_APP_Get_DATE(Me.Reservation_DView(ROW_NR)("rzz_date_time"))
                    Return_VALUE.VrijemeUnosa = mod_convert_data_DB_To_APP_Get_DATE(Me.Reservation_DView(ROW_NR)("rzz_date_creation"))

                    Return_VALUE.Konobar_ID = mod_convert_data_DB_To_APP_Get_INTEGER(Me.Reservation_DView(ROW_NR)("rzz_kn_id_fk"))
                    ' The waiter code is set to -1 instead of being read from the row's kn_sifra
                    ' column.
                    Return_VALUE.Konobar_Sifra = -1
                    Return_VALUE.Konobar_Name = mod_convert_data_DB_To_APP_Get_TEXT(Me.Reservation_DView(ROW_NR)("kn_name"))

                    Return_VALUE.Stol_ID = mod_convert_data_DB_To_APP_Get_INTEGER(Me.Reservation_DView(ROW_NR)("rzz_st_id_fk"))
                    Return_VALUE.Stol_Number = mod_convert_data_DB_To_APP_Get_TEXT(Me.Reservation_DView(ROW_NR)("st_name"))

                    Return_VALUE.Person_Name = mod_convert_data_DB_To_APP_Get_TEXT(Me.Reservation_DView(ROW_NR)("rzz_person_name"))
                    Return_VALUE.Person_Mobile = mod_convert_data_DB_To_APP_Get_TEXT(Me.Reservation_DView(ROW_NR)("rzz_person_mob"))

                    Return_VALUE.Description = mod_convert_data_DB_To_APP_Get_TEXT(Me.Reservation_DView(ROW_NR)("rzz_description"))

                    Return_VALUE.Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Reservation_DView(ROW_NR)("rzz_ukupno"))

                    Return_VALUE.Check_In = mod_convert_data_DB_To_APP_Get_BOOLEAN(Me.Reservation_DView(ROW_NR)("rzz_check_in"))

                    ' With no item table or view, Add_Stavke_From_ANDROID on this item fails as
                    ' soon as it tries to add a row, unless the caller first assigns them.
                    Return_VALUE.StavkeDTable = Nothing
                    Return_VALUE.StavkeDView = Nothing

                    Return Return_VALUE
                End If

            Next

            Return Nothing
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3008402" + vbNewLine + ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds a separate list holding only checked-in reservations. Changes to the returned list do
    ''' not touch this one.
    ''' </summary>
    Public Function Get_ReservationList_CHECKED() As cls_man_REZERVACIJA_Lista
        Try

            Dim Lista_REZERVACIJA As New cls_man_REZERVACIJA_Lista
            Dim RezervacijaCheck As Boolean

            Lista_REZERVACIJA.Nadnevak = Me.Nadnevak
            Lista_REZERVACIJA.Nadnevak_START = Me.Nadnevak_START
            Lista_REZERVACIJA.Nadnevak_END = Me.Nadnevak_END

            ' Clone copies columns and constraints but no rows, so the new table starts empty and
            ' receives independent row copies.
            Lista_REZERVACIJA.Reservation_DTable = Me.Reservation_DTable.Clone

            ' Loops over the table rather than the view, so any filter on this list's view is
            ' ignored and the copied rows keep table order.
            For ROW_NR = 0 To Me.Reservation_DTable.Rows.Count - 1

                RezervacijaCheck = mod_convert_data_DB_To_APP_Get_BOOLEAN(Me.Reservation_DTable.Rows(ROW_NR)("rzz_check_in"))

                If RezervacijaCheck = True Then
                    Dim NEWrow As DataRow

                    NEWrow = Lista_REZERVACIJA.Reservation_DTable.NewRow

                    ' Columns are copied one by one. Any column not named here keeps its default
                    ' value in the copy, so a new column must be added here and in
                    ' Get_ReservationList_UNCHECKED alike.
                    NEWrow("rzz_id_pk") = Me.Reservation_DTable.Rows(ROW_NR)("rzz_id_pk")
                    NEWrow("rzz_kn_id_fk") = Me.Reservation_DTable.Rows(ROW_NR)("rzz_kn_id_fk")
                    NEWrow("rzz_st_id_fk") = Me.Reservation_DTable.Rows(ROW_NR)("rzz_st_id_fk")
                    NEWrow("rzz_date") = Me.Reservation_DTable.Rows(ROW_NR)("rzz_date")
                    NEWrow("rzz_date_time") = Me.Reservation_DTable.Rows(ROW_NR)("rzz_date_time")
                    NEWrow("rzz_date_creation") = Me.Reservation_DTable.Rows(ROW_NR)("rzz_date_creation")
                    NEWrow("rzz_ukupno") = Me.Reservation_DTable.Rows(ROW_NR)("rzz_ukupno")
                    NEWrow("rzz_description") = Me.Reservation_DTable.Rows(ROW_NR)("rzz_description")
                    NEWrow("rzz_person_name") = Me.Reservation_DTable.Rows(ROW_NR)("rzz_person_name")
                    NEWrow("rzz_person_mob") = Me.Reservation_DTable.Rows(ROW_NR)("rzz_person_mob")
                    NEWrow("rzz_check_in") = Me.Reservation_DTable.Rows(ROW_NR)("rzz_check_in")
                    NEWrow("rzz_check_in_str") = Me.Reservation_DTable.Rows(ROW_NR)("rzz_check_in_str")


                    NEWrow("kn_name") = Me.Reservation_DTable.Rows(ROW_NR)("kn_name")
                    NEWrow("kn_oib") = Me.Reservation_DTable.Rows(ROW_NR)("kn_oib")
                    NEWrow("kn_sifra") = Me.Reservation_DTable.Rows(ROW_NR)("kn_sifra")

                    NEWrow("st_name") = Me.Reservation_DTable.Rows(ROW_NR)("st_name")
                    NEWrow("st_description") = Me.Reservation_DTable.Rows(ROW_NR)("st_description")
                    NEWrow("ts_id_fk") = Me.Reservation_DTable.Rows(ROW_NR)("ts_id_fk")

                    Lista_REZERVACIJA.Reservation_DTable.Rows.Add(NEWrow)
                End If
            Next

            ' DefaultView carries no filter or sort over from the source view.
            Lista_REZERVACIJA.Reservation_DView = Lista_REZERVACIJA.Reservation_DTable.DefaultView

            ' Recounting makes the totals describe only the copied rows, so UNCHECKED ends at 0
            ' here.
            Call Lista_REZERVACIJA.Redisplay_TotalValues()

            Lista_REZERVACIJA.enum_FrmResView = Enum_Reservacije_List_View.PREUZETE

            Return Lista_REZERVACIJA
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3008403" + vbNewLine + ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Mirror of Get_ReservationList_CHECKED that keeps the rows whose check-in value converts to
    ''' False.
    ''' </summary>
    Public Function Get_ReservationList_UNCHECKED() As cls_man_REZERVACIJA_Lista
        Try

            Dim Lista_REZERVACIJA As New cls_man_REZERVACIJA_Lista
            Dim RezervacijaCheck As Boolean

            Lista_REZERVACIJA.Nadnevak = Me.Nadnevak
            Lista_REZERVACIJA.Nadnevak_START = Me.Nadnevak_START
            Lista_REZERVACIJA.Nadnevak_END = Me.Nadnevak_END

            Lista_REZERVACIJA.Reservation_DTable = Me.Reservation_DTable.Clone

            For ROW_NR = 0 To Me.Reservation_DTable.Rows.Count - 1

                RezervacijaCheck = mod_convert_data_DB_To_APP_Get_BOOLEAN(Me.Reservation_DTable.Rows(ROW_NR)("rzz_check_in"))

                ' This test is the exact complement of the checked-in branch, so with the same
                ' conversion each table row lands in exactly one of the two sublists.
                If RezervacijaCheck = False Then
                    Dim NEWrow As DataRow

                    NEWrow = Lista_REZERVACIJA.Reservation_DTable.NewRow

                    ' This column list must stay in step with the one in
                    ' Get_ReservationList_CHECKED.
                    NEWrow("rzz_id_pk") = Me.Reservation_DTable.Rows(ROW_NR)("rzz_id_pk")
                    NEWrow("rzz_kn_id_fk") = Me.Reservation_DTable.Rows(ROW_NR)("rzz_kn_id_fk")
                    NEWrow("rzz_st_id_fk") = Me.Reservation_DTable.Rows(ROW_NR)("rzz_st_id_fk")
                    NEWrow("rzz_date") = Me.Reservation_DTable.Rows(ROW_NR)("rzz_date")
                    NEWrow("rzz_date_time") = Me.Reservation_DTable.Rows(ROW_NR)("rzz_date_time")
                    NEWrow("rzz_date_creation") = Me.Reservation_DTable.Rows(ROW_NR)("rzz_date_creation")
                    NEWrow("rzz_ukupno") = Me.Reservation_DTable.Rows(ROW_NR)("rzz_ukupno")
                    NEWrow("rzz_description") = Me.Reservation_DTable.Rows(ROW_NR)("rzz_description")
                    NEWrow("rzz_person_name") = Me.Reservation_DTable.Rows(ROW_NR)("rzz_person_name")
                    NEWrow("rzz_person_mob") = Me.Reservation_DTable.Rows(ROW_NR)("rzz_person_mob")
                    NEWrow("rzz_check_in") = Me.Reservation_DTable.Rows(ROW_NR)("rzz_check_in")
                    NEWrow("rzz_check_in_str") = Me.Reservation_DTable.Rows(ROW_NR)("rzz_check_in_str")


                    NEWrow("kn_name") = Me.Reservation_DTable.Rows(ROW_NR)("kn_name")
                    NEWrow("kn_oib") = Me.Reservation_DTable.Rows(ROW_NR)("kn_oib")
                    NEWrow("kn_sifra") = Me.Reservation_DTable.Rows(ROW_NR)("kn_sifra")

                    NEWrow("st_name") = Me.Reservation_DTable.Rows(ROW_NR)("st_name")
                    NEWrow("st_description") = Me.Reservation_DTable.Rows(ROW_NR)("st_description")
                    NEWrow("ts_id_fk") = Me.Reservation_DTable.Rows(ROW_NR)("ts_id_fk")

                    Lista_REZERVACIJA.Reservation_DTable.Rows.Add(NEWrow)
                End If
            Next

            Lista_REZERVACIJA.Reservation_DView = Lista_REZERVACIJA.Reservation_DTable.DefaultView

            ' Here CHECKED ends at 0, and TOTAL equals UNCHECKED.
            Call Lista_REZERVACIJA.Redisplay_TotalValues()

            Lista_REZERVACIJA.enum_FrmResView = Enum_Reservacije_List_View.OTVORENE

            Return Lista_REZERVACIJA
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3008404" + vbNewLine + ex.ToString)
            Return Nothing
        End Try
    End Function

End Class
