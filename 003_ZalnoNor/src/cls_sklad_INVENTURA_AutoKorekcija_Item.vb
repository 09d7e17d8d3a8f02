' Holds one automatic inventory correction, with its header fields and a table of sirovina rows,
' plus twelve financial totals computed from that table. Recalculate_TOTALS sums four measures in
' three variants, current, _NEW and _DIFF, over every row, then rounds each sum.
' SirovineList_DTable must be set before the call.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic

Public Class cls_sklad_INVENTURA_AutoKorekcija_Item

    Public ID As Integer
    Public Broj As Integer
    Public Nadnevak As DateTime
    Public Knjizenje As Boolean
    Public Proknjizeno As Boolean
    Public Napomena As String
    ''' <summary>
    ''' Recalculate_TOTALS reads twelve columns from it: the ins_fin_stanje_razlika,
    ''' ins_fin_stanje_kasa, ins_fin_stanje_zateceno and ins_pov_nak_razlika values, each also with
    ''' the _NEW and _DIFF suffixes.
    ''' </summary>
    Public SirovineList_DTable As DataTable
    Public SirovineList_DView As DataView
    Public SortBy_Index As Integer
    Public SortBy_Description As String
    Public Total_Fin_Razlika As Double
    Public Total_Fin_Blagajna As Double
    Public Total_Fin_Zateceno As Double
    Public Total_Fin_PovNak As Double
    Public Total_New_Fin_Razlika As Double
    Public Total_New_Fin_Blagajna As Double
    Public Total_New_Fin_Zateceno As Double
    Public Total_New_Fin_PovNak As Double
    ''' <summary>
    ''' The Diff totals are sums of the _DIFF columns, not New totals minus current totals.
    ''' </summary>
    Public Total_Diff_Fin_Razlika As Double
    Public Total_Diff_Fin_Blagajna As Double
    Public Total_Diff_Fin_Zateceno As Double
    Public Total_Diff_Fin_PovNak As Double


#Region "PUBLIC FUNCTIONS"


    ''' <summary>
    ''' All twelve totals are reset first, so repeated calls give the same result for the same
    ''' table.
    ''' </summary>
    Public Sub Recalculate_TOTALS()

        Try
            Total_Fin_Razlika = 0
            Total_Fin_Blagajna = 0
            Total_Fin_Zateceno = 0
            Total_Fin_PovNak = 0

            Total_New_Fin_Razlika = 0
            Total_New_Fin_Blagajna = 0
            Total_New_Fin_Zateceno = 0
            Total_New_Fin_PovNak = 0

            Total_Diff_Fin_Razlika = 0
            Total_Diff_Fin_Blagajna = 0
            Total_Diff_Fin_Zateceno = 0
            Total_Diff_Fin_PovNak = 0

            ' Values are added at full precision and passed through mod_public_ROUND_DOUBLE with 2
            ' only once per sum, after the loop.
            For Each R As DataRow In SirovineList_DTable.Rows
                Total_Fin_Razlika += mod_convert_data_DB_To_APP_Get_DOUBLE(R("ins_fin_stanje_razlika"))
                Total_Fin_Blagajna += mod_convert_data_DB_To_APP_Get_DOUBLE(R("ins_fin_stanje_kasa"))
                Total_Fin_Zateceno += mod_convert_data_DB_To_APP_Get_DOUBLE(R("ins_fin_stanje_zateceno"))
                Total_Fin_PovNak += mod_convert_data_DB_To_APP_Get_DOUBLE(R("ins_pov_nak_razlika"))

                Total_New_Fin_Razlika += mod_convert_data_DB_To_APP_Get_DOUBLE(R("ins_fin_stanje_razlika_NEW"))
                Total_New_Fin_Blagajna += mod_convert_data_DB_To_APP_Get_DOUBLE(R("ins_fin_stanje_kasa_NEW"))
                Total_New_Fin_Zateceno += mod_convert_data_DB_To_APP_Get_DOUBLE(R("ins_fin_stanje_zateceno_NEW"))
                Total_New_Fin_PovNak += mod_convert_data_DB_To_APP_Get_DOUBLE(R("ins_pov_nak_razlika_NEW"))

                Total_Diff_Fin_Razlika += mod_convert_data_DB_To_APP_Get_DOUBLE(R("ins_fin_stanje_razlika_DIFF"))
                Total_Diff_Fin_Blagajna += mod_convert_data_DB_To_APP_Get_DOUBLE(R("ins_fin_stanje_kasa_DIFF"))
                Total_Diff_Fin_Zateceno += mod_convert_data_DB_To_APP_Get_DOUBLE(R("ins_fin_stanje_zateceno_DIFF"))
                Total_Diff_Fin_PovNak += mod_convert_data_DB_To_APP_Get_DOUBLE(R("ins_pov_nak_razlika_DIFF"))

            Next

            Total_Fin_Razlika = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Total_Fin_Razlika, 2)
            Total_Fin_Blagajna = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Total_Fin_Blagajna, 2)
            Total_Fin_Zateceno = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Total_Fin_Zateceno, 2)
            Total_Fin_PovNak = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Total_Fin_PovNak, 2)

            Total_New_Fin_Razlika = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Total_New_Fin_Razlika, 2)
            Total_New_Fin_Blagajna = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Total_New_Fin_Blagajna, 2)
            Total_New_Fin_Zateceno = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Total_New_Fin_Zateceno, 2)
            Total_New_Fin_PovNak = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Total_New_Fin_PovNak, 2)

            Total_Diff_Fin_Razlika = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Total_Diff_Fin_Razlika, 2)
            Total_Diff_Fin_Blagajna = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Total_Diff_Fin_Blagajna, 2)
            Total_Diff_Fin_Zateceno = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Total_Diff_Fin_Zateceno, 2)
            Total_Diff_Fin_PovNak = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Total_Diff_Fin_PovNak, 2)

        Catch ex As Exception
            ' If an error occurs midway, the code 63558900 and the exception text are logged, and
            ' the totals keep whatever partial sums or zeros they held at that point.
            mod_log_ErrorFileWrite("63558900" & vbNewLine & ex.ToString)
        End Try

    End Sub


#End Region

End Class
