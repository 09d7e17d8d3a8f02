' Holds a stock write-off document with its line rows, and the item classes for write-off and
' issue-slip lines. cls_sklad_OTPIS_Item keeps header data and the rows, as a DataTable with a
' DataView over it. Recalculate_TOTAL rebuilds the four document totals from the rows the view
' currently exposes. The two Stavka classes have the same fields, and their constructors set the
' same defaults.
Imports BluePOS.mod_LOG_ERRORS
Imports BluePOS.mod_PUBLIC_FUNCTIONS

Public Class cls_sklad_OTPIS_Item
    Public ID As Integer
    Public Broj As Integer
    Public Time As Date
    Public Opis As String
    Public Napomena As String

    Public Count_POV_NAK As Double
    Public Count_OSNOVICA As Double
    Public Count_PDV As Double
    Public Count_TOTAL As Double

    Public Proknjizeno As Boolean

    Public CreationTime As Date
    Public DozvoljeniOtpis As Boolean

    ''' <summary>
    ''' Row storage for the document's lines; totals are read through SirovineList_DView, not from
    ''' this table directly.
    ''' </summary>
    Public SirovineList_DTable As DataTable
    ''' <summary>
    ''' Any filter on this view also narrows Recalculate_TOTAL, because rows hidden by it are not
    ''' summed.
    ''' </summary>
    Public SirovineList_DView As DataView

    Public SortBy_Index As Integer = -1
    Public SortBy_Description As String = ""


    ''' <summary>
    ''' Sums the return-fee, base, VAT and gross columns over the visible rows, then rounds each
    ''' total to 2 decimals with mod_public_ROUND_DOUBLE. Rounding is applied once to the sum rather
    ''' than to each row.
    ''' </summary>
    Public Sub Recalculate_TOTAL()
        Try
            Dim i As Integer
            ' If the view is Nothing this throws before the reset below, so the totals keep their
            ' previous values and only the log entry shows the failure.
            Dim iNum As Integer = SirovineList_DView.Count


            ' Reset before summing so that calling the method again does not add onto earlier
            ' totals.
            Count_POV_NAK = 0
            Count_OSNOVICA = 0
            Count_PDV = 0
            Count_TOTAL = 0

            For i = 0 To iNum - 1
                ' Each column must exist in the row; a missing column throws mid-loop and leaves
                ' partial sums in the totals.
                Count_POV_NAK += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(SirovineList_DView.Item(i).Item("os_tot_pov_nak"))
                Count_OSNOVICA += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(SirovineList_DView.Item(i).Item("os_tot_osnovica"))
                Count_PDV += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(SirovineList_DView.Item(i).Item("os_tot_pdv"))
                Count_TOTAL += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(SirovineList_DView.Item(i).Item("os_tot_ukupno"))
            Next

            Count_POV_NAK = mod_public_ROUND_DOUBLE(Count_POV_NAK, 2)
            Count_OSNOVICA = mod_public_ROUND_DOUBLE(Count_OSNOVICA, 2)
            Count_PDV = mod_public_ROUND_DOUBLE(Count_PDV, 2)
            Count_TOTAL = mod_public_ROUND_DOUBLE(Count_TOTAL, 2)
        Catch ex As Exception
            mod_log_ErrorFileWrite("1037657567" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class

''' <summary>
''' Line of an issue slip; fields match cls_sklad_OTPIS_Stavka one for one.
''' </summary>
Public Class cls_sklad_IZDATNICA_Stavka
    Public ID As Integer
    Public SirovinaObj As cls_osn_SIROVINA_Item
    Public PDV_Grupa_ID As Integer
    Public PDV_Grupa_Name As String
    Public PDV_Grupa_Postotak As Double

    Public NabInfo_Cijena_Prosjecna_Po_JMJ As Double
    Public NabInfo_Cijena_Zadnja As Double

    Public Cijena As Double
    Public Kolicina As Double

    Public Ukupno_POV_NAK As Double
    Public Ukupno_OSNOVICA As Double
    Public Ukupno_PDV As Double
    Public Ukupno_BRUTO As Double

    ''' <summary>
    ''' Keeps the given raw-material object reference as is; IDs start at -1 and all amounts at 0.
    ''' </summary>
    Public Sub New(ByVal SirObj As cls_osn_SIROVINA_Item)
        ID = -1
        SirovinaObj = SirObj
        PDV_Grupa_ID = -1
        PDV_Grupa_Name = ""
        PDV_Grupa_Postotak = 0

        NabInfo_Cijena_Prosjecna_Po_JMJ = 0
        NabInfo_Cijena_Zadnja = 0

        Cijena = 0
        Kolicina = 0

        Ukupno_OSNOVICA = 0
        Ukupno_PDV = 0
        Ukupno_BRUTO = 0
    End Sub
End Class

''' <summary>
''' Line of a write-off document, holding the item, its VAT group, purchase-price info, price,
''' quantity and line totals.
''' </summary>
Public Class cls_sklad_OTPIS_Stavka
    Public ID As Integer
    Public SirovinaObj As cls_osn_SIROVINA_Item
    Public PDV_Grupa_ID As Integer
    Public PDV_Grupa_Name As String
    Public PDV_Grupa_Postotak As Double

    Public NabInfo_Cijena_Prosjecna_Po_JMJ As Double
    Public NabInfo_Cijena_Zadnja As Double

    Public Cijena As Double
    Public Kolicina As Double

    Public Ukupno_POV_NAK As Double
    Public Ukupno_OSNOVICA As Double
    Public Ukupno_PDV As Double
    Public Ukupno_BRUTO As Double

    ''' <summary>
    ''' Same defaults as the issue-slip line: IDs -1, names empty, all amounts 0.
    ''' </summary>
    Public Sub New(ByVal SirObj As cls_osn_SIROVINA_Item)
        ID = -1
        SirovinaObj = SirObj
        PDV_Grupa_ID = -1
        PDV_Grupa_Name = ""
        PDV_Grupa_Postotak = 0

        NabInfo_Cijena_Prosjecna_Po_JMJ = 0
        NabInfo_Cijena_Zadnja = 0

        Cijena = 0
        Kolicina = 0


        Ukupno_OSNOVICA = 0
        Ukupno_PDV = 0
        Ukupno_BRUTO = 0
    End Sub


End Class
