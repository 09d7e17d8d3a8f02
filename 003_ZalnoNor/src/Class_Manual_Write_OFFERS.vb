' Two of these classes hold a header of scalar fields plus a DataTable of line items exposed
' through a DataView, and two hold a DataTable and DataView of many records. The line-item tables
' come from module functions that return empty tables, and each constructor binds the view to that
' table. The Recalculate_TOTALS method of cls_man_PONUDA_Item sums the item rows into rounded
' totals and a discount percentage, and Is_Ponuda_U_SUSTAVU_PDV reads those totals.
' cls_man_PONUDA_List sums three columns across its rows.
Imports LorviLor



Public Class cls_man_NABAVNI_NALOG_Item
    Public ID As Integer = -1
    Public Broj As Integer = 0
    Public Nadnevak As Date = Now


    Public Konobar_ID As Integer = -1
    Public Konobar_Name As String = ""

    Public Dobavljac_ID As Integer = -1
    Public Dobavljac_Name As String = ""
    Public Dobavljac_Address As String = ""
    Public Dobavljac_Place As String = ""
    Public Dobavljac_OIB As String = ""
    Public Napomena As String = ""

    Public Stavke_DView As DataView
    ''' <summary>
    ''' The field initializer runs before the body of Sub New, so the table already exists when the
    ''' constructor takes its DefaultView.
    ''' </summary>
    Public Stavke_DTable As DataTable = mod_datatables_empty_Get_NABAVNI_NALOG_STAVKE()
    Sub New()
        Stavke_DView = Stavke_DTable.DefaultView
    End Sub

End Class
Public Class cls_man_NABAVNI_NALOG_List
    Public NabavniNalozi_DView As DataView
    Public NabavniNalozi_DTable As DataTable


End Class
Public Class cls_man_PONUDA_Item
    Public ID As Integer = -1
    Public Broj As Integer = 0
    Public Nadnevak As Date = Now
    Public Konobar_ID As Integer = -1
    Public Konobar_Name As String = ""
    Public Tvrtka_ID As Integer = -1
    Public Tvrtka_Name As String = ""
    Public Tvrtka_Address_Name As String = ""
    Public Tvrtka_Address_Number As String = ""
    Public Tvrtka_Mjesto_Name As String = ""
    Public Tvrtka_Mjesto_PostanskiBroj As String = ""
    Public Tvrtka_OIB As String = ""
    Public Napomena As String = ""

    Public Stavke_Ponuda_DView As DataView
    Public Stavke_Ponuda_DTable As DataTable = mod_datatables_empty_Get_PONUDA_STAVKE()


    Public Tot_Osnovica As Double = 0
    Public Tot_PNP As Double = 0
    Public Tot_PDV As Double = 0
    Public Tot_Ukupno As Double = 0
    Public Tot_Bez_Popusta As Double = 0
    Public Popust As Double = 0

    Sub New()
        Stavke_Ponuda_DView = Stavke_Ponuda_DTable.DefaultView

    End Sub

    ''' <summary>
    ''' This reads the stored Tot_PDV, so it is only current after Recalculate_TOTALS has run. Tiny
    ''' tax residues that round to zero at two decimals return False.
    ''' </summary>
    Function Is_Ponuda_U_SUSTAVU_PDV() As Boolean
        If mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Tot_PDV, 2) = 0 Then
            Return False
        Else
            Return True

        End If

    End Function


    ''' <summary>
    ''' The loop walks the view, not the table, so rows hidden by a view filter are left out of
    ''' every total.
    ''' </summary>
    Sub Recalculate_TOTALS()
        Try
            Tot_PNP = 0
            Tot_PDV = 0
            Tot_Ukupno = 0
            Tot_Bez_Popusta = 0

            For Each dataRow As DataRowView In Stavke_Ponuda_DView
                Tot_PNP += mod_convert_data_DB_To_APP_Get_DOUBLE(dataRow.Item("pns_pnp"))
                Tot_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(dataRow.Item("pns_pdv"))
                Tot_Ukupno += mod_convert_data_DB_To_APP_Get_DOUBLE(dataRow.Item("pns_iznos"))
                Tot_Bez_Popusta += mod_convert_data_DB_To_APP_Get_DOUBLE(dataRow.Item("pns_iznos_bez_popusta"))


            Next

            ' The base is derived from the unrounded sums, and each total is rounded on its own
            ' afterwards. For example, a total of 125 with tax 25 and PNP 0 gives a base of 100.
            Tot_Osnovica = Tot_Ukupno - Tot_PDV - Tot_PNP
            ' The zero guard keeps an empty or zero-valued item list from dividing by zero. In
            ' that case the discount is reported as 0.
            If Tot_Bez_Popusta <> 0 Then
                ' The discount is the percentage by which the final amount falls short of the
                ' undiscounted amount. For example, 90 against 100 gives 10.
                Popust = 100 - (100 * Tot_Ukupno / Tot_Bez_Popusta)
            Else
                Popust = 0
            End If

            Tot_PNP = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Tot_PNP, 2)
            Tot_PDV = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Tot_PDV, 2)
            Tot_Ukupno = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Tot_Ukupno, 2)
            Tot_Bez_Popusta = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Tot_Bez_Popusta, 2)
            Tot_Osnovica = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Tot_Osnovica, 2)
            Popust = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Popust, 2)

        Catch ex As Exception

        End Try
    End Sub
End Class
Public Class cls_man_PONUDA_List
    Public Ponude_DView As DataView
    Public Ponude_DTable As DataTable
    Public Total_Osnovica As Double
    Public Total_PNP As Double
    Public Total_PDV As Double
    Public Total_Ukupno As Double

    Sub Recalculate_Total_Values()
        Try
            Dim i, nCnt As Integer

            ' Ponude_DView must be assigned before this is called; otherwise the exception is
            ' caught and logged.
            nCnt = Ponude_DView.Count

            Total_PNP = 0
            Total_PDV = 0
            Total_Ukupno = 0

            For i = 0 To nCnt - 1
                Total_PNP += mod_convert_data_DB_To_APP_Get_DOUBLE(Ponude_DView(i).Item("count_pnp"))
                Total_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(Ponude_DView(i).Item("count_pdv"))
                Total_Ukupno += mod_convert_data_DB_To_APP_Get_DOUBLE(Ponude_DView(i).Item("count_ukupno"))
            Next

            ' Unlike the item class, these list totals are not rounded here.
            Total_Osnovica = Total_Ukupno - Total_PDV - Total_PNP

        Catch ex As Exception
            ' The log entry starts with a fixed numeric code followed by the full exception text.
            mod_log_ErrorFileWrite("30064423" & vbCrLf & ex.ToString)
        End Try
    End Sub
End Class
