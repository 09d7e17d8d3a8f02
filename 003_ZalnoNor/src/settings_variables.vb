''' <summary>
''' Holds header fields, a line table and three sets of money totals (current, NEW and DIFF) for two
''' auto-correction document types, plus a small serializable settings holder. Each
''' Recalculate_TOTALS first clears its counters. It then walks SirovineList_DTable, summing per-row
''' values after passing them through mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE, and finally passes
''' every total through mod_PUBLIC_ROUND_DOUBLE with 2. The two classes differ in how DIFF is
''' obtained: the first sums a stored per-row DIFF column, while the second subtracts NEW from
''' current after summing. SirovineList_DTable must be filled before recalculating. Failures are
''' written to the error log rather than raised.
''' </summary>
Public Class cls_sklad_IZDATNICA_AutoKorekcija_Item

    Public ID As Integer
    Public Broj As Integer
    Public Time As DateTime
    Public MjestoOtpremeID As Integer
    Public MjestoOtpremeName As String
    Public Opis As String
    Public Napomena As String
    Public Proknjizeno As Boolean
    Public CreationTime As DateTime

    Public SirovineList_DTable As DataTable
    Public SirovineList_DView As DataView

    Public SortBy_Index As Integer = -1
    Public SortBy_Description As String = ""

    Public Count_POV_NAK As Double
    Public Count_OSNOVICA As Double
    Public Count_PDV As Double
    Public Count_TOTAL As Double

    Public Count_NEW_POV_NAK As Double
    Public Count_NEW_OSNOVICA As Double
    Public Count_NEW_PDV As Double
    Public Count_NEW_TOTAL As Double

    Public Count_DIFF_POV_NAK As Double
    Public Count_DIFF_OSNOVICA As Double
    Public Count_DIFF_PDV As Double
    Public Count_DIFF_TOTAL As Double

    Public Sub Recalculate_TOTALS()
        ' A failure, such as a missing column or SirovineList_DTable being Nothing, is logged and
        ' swallowed. The counters keep whatever they held when it stopped, which may be a partial
        ' sum.
        Try
            ' All twelve totals are cleared first, so repeated calls recompute from the table
            ' instead of adding onto earlier results.
            Me.Count_POV_NAK = 0
            Me.Count_OSNOVICA = 0
            Me.Count_PDV = 0
            Me.Count_TOTAL = 0

            Me.Count_NEW_POV_NAK = 0
            Me.Count_NEW_OSNOVICA = 0
            Me.Count_NEW_PDV = 0
            Me.Count_NEW_TOTAL = 0

            Me.Count_DIFF_POV_NAK = 0
            Me.Count_DIFF_OSNOVICA = 0
            Me.Count_DIFF_PDV = 0
            Me.Count_DIFF_TOTAL = 0

            ' Each line contributes to all three sets at once, converting each database value to
            ' Double before adding.
            For Each RowItem As DataRow In Me.SirovineList_DTable.Rows

                '============== CURRENT ============
                Me.Count_POV_NAK += mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(RowItem("is_tot_pov_nak"))
                Me.Count_OSNOVICA += mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(RowItem("is_tot_osnovica"))
                Me.Count_PDV += mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(RowItem("is_tot_pdv"))
                Me.Count_TOTAL += mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(RowItem("is_tot_ukupno"))

                '============== NEW ============
                Me.Count_NEW_POV_NAK += mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(RowItem("is_tot_pov_nak_NEW"))
                Me.Count_NEW_OSNOVICA += mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(RowItem("is_tot_osnovica_NEW"))
                Me.Count_NEW_PDV += mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(RowItem("is_tot_pdv_NEW"))
                Me.Count_NEW_TOTAL += mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(RowItem("is_tot_ukupno_NEW"))

                '============ DIFF =========
                Me.Count_DIFF_POV_NAK += mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(RowItem("is_tot_pov_nak_DIFF"))
                Me.Count_DIFF_OSNOVICA += mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(RowItem("is_tot_osnovica_DIFF"))
                Me.Count_DIFF_PDV += mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(RowItem("is_tot_pdv_DIFF"))
                Me.Count_DIFF_TOTAL += mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(RowItem("is_tot_ukupno_DIFF"))
            Next

            ' Rounding is applied once after summing, so per-row fractions accumulate unrounded
            ' before the total is passed to the helper.
            Me.Count_POV_NAK = mod_PUBLIC_ROUND_DOUBLE(Me.Count_POV_NAK, 2)
            Me.Count_OSNOVICA = mod_PUBLIC_ROUND_DOUBLE(Me.Count_OSNOVICA, 2)
            Me.Count_PDV = mod_PUBLIC_ROUND_DOUBLE(Me.Count_PDV, 2)
            Me.Count_TOTAL = mod_PUBLIC_ROUND_DOUBLE(Me.Count_TOTAL, 2)

            Me.Count_NEW_POV_NAK = mod_PUBLIC_ROUND_DOUBLE(Me.Count_NEW_POV_NAK, 2)
            Me.Count_NEW_OSNOVICA = mod_PUBLIC_ROUND_DOUBLE(Me.Count_NEW_OSNOVICA, 2)
            Me.Count_NEW_PDV = mod_PUBLIC_ROUND_DOUBLE(Me.Count_NEW_PDV, 2)
            Me.Count_NEW_TOTAL = mod_PUBLIC_ROUND_DOUBLE(Me.Count_NEW_TOTAL, 2)

            Me.Count_DIFF_POV_NAK = mod_PUBLIC_ROUND_DOUBLE(Me.Count_DIFF_POV_NAK, 2)
            Me.Count_DIFF_OSNOVICA = mod_PUBLIC_ROUND_DOUBLE(Me.Count_DIFF_OSNOVICA, 2)
            Me.Count_DIFF_PDV = mod_PUBLIC_ROUND_DOUBLE(Me.Count_DIFF_PDV, 2)
            Me.Count_DIFF_TOTAL = mod_PUBLIC_ROUND_DOUBLE(Me.Count_DIFF_TOTAL, 2)

        Catch ex As Exception
            ' The numeric prefix differs from the one used in the write-off class, so the log
            ' shows which recalculation failed.
            mod_log_ErrorFileWrite("63557900" & vbNewLine & ex.ToString)
        End Try


    End Sub

End Class
''' <summary>
''' Same layout as the class above, but it reads os_ prefixed columns, adds the DozvoljeniOtpis
''' flag, and derives DIFF instead of reading it from the rows.
''' </summary>
Public Class cls_sklad_OTPIS_AutoKorekcija_Item

    Public ID As Integer
    Public Broj As Integer
    Public Time As DateTime
    Public Opis As String
    Public Napomena As String
    Public Proknjizeno As Boolean
    Public CreationTime As DateTime

    Public DozvoljeniOtpis As Boolean

    Public SirovineList_DTable As DataTable
    Public SirovineList_DView As DataView

    Public SortBy_Index As Integer = -1
    Public SortBy_Description As String = ""

    Public Count_POV_NAK As Double
    Public Count_OSNOVICA As Double
    Public Count_PDV As Double
    Public Count_TOTAL As Double

    Public Count_NEW_POV_NAK As Double
    Public Count_NEW_OSNOVICA As Double
    Public Count_NEW_PDV As Double
    Public Count_NEW_TOTAL As Double

    Public Count_DIFF_POV_NAK As Double
    Public Count_DIFF_OSNOVICA As Double
    Public Count_DIFF_PDV As Double
    Public Count_DIFF_TOTAL As Double

    Public Sub Recalculate_TOTALS()
        Try
            ' Only the current and NEW totals are cleared here. DIFF is overwritten after the
            ' loop, so if the loop fails, DIFF keeps the value from the previous call.
            Me.Count_POV_NAK = 0
            Me.Count_OSNOVICA = 0
            Me.Count_PDV = 0
            Me.Count_TOTAL = 0

            Me.Count_NEW_POV_NAK = 0
            Me.Count_NEW_OSNOVICA = 0
            Me.Count_NEW_PDV = 0
            Me.Count_NEW_TOTAL = 0

            For Each RowItem As DataRow In Me.SirovineList_DTable.Rows

                '============== CURRENT ============
                Me.Count_POV_NAK += mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(RowItem("os_tot_pov_nak"))
                Me.Count_OSNOVICA += mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(RowItem("os_tot_osnovica"))
                Me.Count_PDV += mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(RowItem("os_tot_pdv"))
                Me.Count_TOTAL += mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(RowItem("os_tot_ukupno"))

                '============== NEW ============
                Me.Count_NEW_POV_NAK += mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(RowItem("os_tot_pov_nak_NEW"))
                Me.Count_NEW_OSNOVICA += mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(RowItem("os_tot_osnovica_NEW"))
                Me.Count_NEW_PDV += mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(RowItem("os_tot_pdv_NEW"))
                Me.Count_NEW_TOTAL += mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(RowItem("os_tot_ukupno_NEW"))
            Next

            ' DIFF is current minus NEW, taken from the unrounded sums and rounded on its own. If
            ' the helper rounds to two places, sums of 15.006 and 12.004 give DIFF 3.002, which
            ' becomes 3.00, while the totals show 15.01 and 12.00. The shown DIFF can therefore
            ' differ from the difference of the shown totals.
            Me.Count_DIFF_POV_NAK = Me.Count_POV_NAK - Me.Count_NEW_POV_NAK
            Me.Count_DIFF_OSNOVICA = Me.Count_OSNOVICA - Me.Count_NEW_OSNOVICA
            Me.Count_DIFF_PDV = Me.Count_PDV - Me.Count_NEW_PDV
            Me.Count_DIFF_TOTAL = Me.Count_TOTAL - Me.Count_NEW_TOTAL

            Me.Count_POV_NAK = mod_PUBLIC_ROUND_DOUBLE(Me.Count_POV_NAK, 2)
            Me.Count_OSNOVICA = mod_PUBLIC_ROUND_DOUBLE(Me.Count_OSNOVICA, 2)
            Me.Count_PDV = mod_PUBLIC_ROUND_DOUBLE(Me.Count_PDV, 2)
            Me.Count_TOTAL = mod_PUBLIC_ROUND_DOUBLE(Me.Count_TOTAL, 2)

            Me.Count_NEW_POV_NAK = mod_PUBLIC_ROUND_DOUBLE(Me.Count_NEW_POV_NAK, 2)
            Me.Count_NEW_OSNOVICA = mod_PUBLIC_ROUND_DOUBLE(Me.Count_NEW_OSNOVICA, 2)
            Me.Count_NEW_PDV = mod_PUBLIC_ROUND_DOUBLE(Me.Count_NEW_PDV, 2)
            Me.Count_NEW_TOTAL = mod_PUBLIC_ROUND_DOUBLE(Me.Count_NEW_TOTAL, 2)

            Me.Count_DIFF_POV_NAK = mod_PUBLIC_ROUND_DOUBLE(Me.Count_DIFF_POV_NAK, 2)
            Me.Count_DIFF_OSNOVICA = mod_PUBLIC_ROUND_DOUBLE(Me.Count_DIFF_OSNOVICA, 2)
            Me.Count_DIFF_PDV = mod_PUBLIC_ROUND_DOUBLE(Me.Count_DIFF_PDV, 2)
            Me.Count_DIFF_TOTAL = mod_PUBLIC_ROUND_DOUBLE(Me.Count_DIFF_TOTAL, 2)

        Catch ex As Exception
            mod_log_ErrorFileWrite("63556900" & vbNewLine & ex.ToString)
        End Try


    End Sub

End Class


''' <summary>
''' The Serializable attribute lets .NET serializers that honor it persist instances. The class
''' carries a single integer.
''' </summary>
<Serializable()>
Public Class cls_settings_email_senders_settings

    ''' <summary>
    ''' Stored as a plain Integer, so nothing here limits which index values it may hold.
    ''' </summary>
    Public Email_Settings_Index_Enum As Integer

End Class
