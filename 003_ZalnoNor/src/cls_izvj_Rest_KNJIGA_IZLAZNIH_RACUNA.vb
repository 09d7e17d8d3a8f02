''' <summary>
''' Builds an output-invoice book report in two shapes: a summary table with one row per entry and a
''' detailed table with one row per tax line of that entry. The constructor creates the empty tables
''' from schema helpers. Callers then add entries one at a time, each being either one day's
''' turnover or one transfer invoice. Each add method increments Current_ID once and stamps that ID
''' on its summary row and on every detailed row it writes, so the two tables can be matched on ID.
''' The order of the add calls therefore sets the ID sequence.
''' </summary>
Public Class cls_izvj_Rest_KNJIGA_IZLAZNIH_RACUNA

    Public Selected_Day_Start As DateTime
    Public Selected_Day_End As DateTime

    Public Result_DTable_FULL As DataTable
    Public Result_DView_FULL As DataView

    Public Result_DTable As DataTable
    Public Result_DView As DataView

    Public Rekap_Poreza_PROMETI As DataTable
    Public Rekap_Poreza_TRANSAKCIJSKI_RACUNI As DataTable
    Public Rekap_Poreza_UKUPNO As DataTable

    Public Count_Tot_Trans_OSNOVICA As Double = 0.0
    Public Count_Tot_Trans_PDV As Double = 0.0
    Public Count_Tot_Trans_PNP As Double = 0.0
    Public Count_Tot_Trans_UKUPNO As Double = 0.0

    Public Count_Tot_Promet_OSNOVICA As Double = 0.0
    Public Count_Tot_Promet_PDV As Double = 0.0
    Public Count_Tot_Promet_PNP As Double = 0.0
    Public Count_Tot_Promet_UKUPNO As Double = 0.0

    Public Count_Tot_Ukupno_OSNOVICA As Double = 0.0
    Public Count_Tot_Ukupno_PDV As Double = 0.0
    Public Count_Tot_Ukupno_PNP As Double = 0.0
    Public Count_Tot_Ukupno_UKUPNO As Double = 0.0

    ''' <summary>
    ''' Running entry number shared by both add methods. It only grows, so IDs follow call order: a
    ''' day's turnover added after two invoices gets ID 3.
    ''' </summary>
    Public Current_ID As Integer = 0

    Public Sub New()

        Me.Result_DTable = mod_datatables_empty_Get_KNJIGA_IZLAZNIH_RACUNA()

        ' The detailed table must hold the POREZ_NAME, POREZ_OSNOVICA and POREZ_POREZ columns
        ' written by the add methods, which the summary table is never asked for.
        Me.Result_DTable_FULL = mod_datatables_empty_Get_KNJIGA_IZLAZNIH_RACUNA_FULL()

        ' All three recapitulation tables are built by the same schema helper.
        Me.Rekap_Poreza_PROMETI = mod_datatables_empty_Get_REKAPITUKACIJA_POREZA()
        Me.Rekap_Poreza_TRANSAKCIJSKI_RACUNI = mod_datatables_empty_Get_REKAPITUKACIJA_POREZA()
        Me.Rekap_Poreza_UKUPNO = mod_datatables_empty_Get_REKAPITUKACIJA_POREZA()

    End Sub

    ''' <summary>
    ''' Adds one summary row for a day's turnover, then one detailed row per row of
    ''' InObj.Rekap_Poreza_SUM. Each detailed row repeats the day totals next to its own tax name,
    ''' base and amount. With three tax rows, one call adds one row to Result_DTable and three to
    ''' Result_DTable_FULL, all with the same ID. With zero tax rows, that ID appears only in the
    ''' summary table.
    ''' </summary>
    Public Sub Add_Item_DNEVNI_PROMET(InObj As cls_izvj_Rest_REKAPITULACIJA_POREZA)

        Dim NewRow As DataRow

        Current_ID += 1

        NewRow = Me.Result_DTable.NewRow
        NewRow("ID") = Current_ID
        NewRow("NADNEVAK") = InObj.Selected_Day_Start
        NewRow("STAVKA") = "DNEVNI PROMET"
        ' Turnover rows have no description or customer, so both are stored as DBNull.
        NewRow("OPIS") = DBNull.Value
        NewRow("KUPAC") = DBNull.Value
        NewRow("OSNOVICA") = InObj.Tot_OSNOVICA
        NewRow("PNP") = InObj.Tot_PNP
        NewRow("PDV") = InObj.Tot_PDV
        NewRow("TOTAL") = InObj.Tot_UKUPNO
        Me.Result_DTable.Rows.Add(NewRow)



        For Each DRow_PORESK As DataRow In InObj.Rekap_Poreza_SUM.Rows

            NewRow = Me.Result_DTable_FULL.NewRow
            NewRow("ID") = Current_ID
            NewRow("NADNEVAK") = InObj.Selected_Day_Start
            NewRow("STAVKA") = "DNEVNI PROMET"
            NewRow("OPIS") = DBNull.Value
            NewRow("KUPAC") = DBNull.Value
            NewRow("OSNOVICA") = InObj.Tot_OSNOVICA
            NewRow("PNP") = InObj.Tot_PNP
            NewRow("PDV") = InObj.Tot_PDV
            NewRow("TOTAL") = InObj.Tot_UKUPNO
            NewRow("POREZ_NAME") = DRow_PORESK("POREZ_NAME")
            NewRow("POREZ_OSNOVICA") = DRow_PORESK("POREZ_OSNOVICA")
            NewRow("POREZ_POREZ") = DRow_PORESK("POREZ_POREZ")
            Me.Result_DTable_FULL.Rows.Add(NewRow)

        Next

    End Sub


    ''' <summary>
    ''' Adds one summary row for a transfer invoice, then its detailed rows: all PDV rows first,
    ''' then all PNP rows, each repeating the invoice totals. An invoice with two PDV rows and one
    ''' PNP row yields one summary row and three detailed rows sharing one ID.
    ''' </summary>
    Public Sub Add_Item_VIRMANSKI_RACUN(InObj As cls_main_RACUN)

        Dim NewRow As DataRow

        Current_ID += 1

        NewRow = Me.Result_DTable.NewRow
        NewRow("ID") = Current_ID
        NewRow("NADNEVAK") = InObj.Nadnevak_Dan
        NewRow("OPIS") = InObj.Racun_Full_Nr
        NewRow("STAVKA") = "TRANSAK. RAČUN"
        NewRow("KUPAC") = InObj.Racun_Tvrtka_Name
        NewRow("OSNOVICA") = InObj.Total_Osnovica
        NewRow("PNP") = InObj.Total_PNP
        NewRow("PDV") = InObj.Total_PDV
        NewRow("TOTAL") = InObj.Total_Ukupno
        Me.Result_DTable.Rows.Add(NewRow)


        'PDV ROWS
        For Each DRow_PORESK As DataRow In InObj.PDV_DTable.Rows
            NewRow = Me.Result_DTable_FULL.NewRow
            NewRow("ID") = Current_ID
            NewRow("NADNEVAK") = InObj.Nadnevak_Dan
            NewRow("OPIS") = InObj.Racun_Full_Nr
            NewRow("STAVKA") = "TRANSAK. RAČUN"
            NewRow("KUPAC") = InObj.Racun_Tvrtka_Name
            NewRow("OSNOVICA") = InObj.Total_Osnovica
            NewRow("PNP") = InObj.Total_PNP
            NewRow("PDV") = InObj.Total_PDV
            NewRow("TOTAL") = InObj.Total_Ukupno
            ' The PDV source table has its own column names (gpdv_name, gpdv_osnovica, PDV), which
            ' are mapped onto the common POREZ_ columns.
            NewRow("POREZ_NAME") = DRow_PORESK("gpdv_name")
            NewRow("POREZ_OSNOVICA") = DRow_PORESK("gpdv_osnovica")
            NewRow("POREZ_POREZ") = DRow_PORESK("PDV")
            Me.Result_DTable_FULL.Rows.Add(NewRow)
        Next


        'PNP ROWS
        For Each DRow_PORESK As DataRow In InObj.PNP_DTable.Rows
            NewRow = Me.Result_DTable_FULL.NewRow
            NewRow("ID") = Current_ID
            NewRow("NADNEVAK") = InObj.Nadnevak_Dan
            NewRow("OPIS") = InObj.Racun_Full_Nr
            NewRow("STAVKA") = "TRANSAK. RAČUN"
            NewRow("KUPAC") = InObj.Racun_Tvrtka_Name
            NewRow("OSNOVICA") = InObj.Total_Osnovica
            NewRow("PNP") = InObj.Total_PNP
            NewRow("PDV") = InObj.Total_PDV
            NewRow("TOTAL") = InObj.Total_Ukupno
            ' The PNP source columns are mapped the same way. The detailed table therefore mixes
            ' both tax kinds under one column set, and rows of one invoice differ only in their
            ' POREZ_ values.
            NewRow("POREZ_NAME") = DRow_PORESK("gpnp_name")
            NewRow("POREZ_OSNOVICA") = DRow_PORESK("gpnp_osnovica")
            NewRow("POREZ_POREZ") = DRow_PORESK("PNP")
            Me.Result_DTable_FULL.Rows.Add(NewRow)
        Next


    End Sub

End Class
