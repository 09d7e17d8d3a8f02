' Merges three lists of warehouse documents into one table and exposes it as a view sorted by
' date. SetData keeps references to the three source lists, builds a fresh result table, and adds
' one row per source document, tagged with a type code and a type label. ResultList_DTable and
' ResultList_DView stay Nothing until SetData has run, because the constructor sets nothing.
Imports BluePOS.mod_CONSTANTS
Public Class cls_sklad_SERVIS_Rekalkulacija_Svih_Sklad_Dok

    Public ResultList_DView As DataView
    Public ResultList_DTable As DataTable
    Public Res_sklad_IZDATNICA_List As cls_sklad_IZDATNICA_List
    Public Res_sklad_OTPIS_List As cls_sklad_OTPIS_List
    Public Res_sklad_INVENTURA_List As cls_sklad_INVENTURA_List

    Public Sub New()

    End Sub

    Public Sub SetData(ByVal in_cls_sklad_IZDATNICA_List As cls_sklad_IZDATNICA_List,
                       ByVal in_cls_sklad_OTPIS_List As cls_sklad_OTPIS_List,
                       ByVal in_cls_sklad_INVENTURA_List As cls_sklad_INVENTURA_List
                       )
        Res_sklad_IZDATNICA_List = in_cls_sklad_IZDATNICA_List
        Res_sklad_OTPIS_List = in_cls_sklad_OTPIS_List
        Res_sklad_INVENTURA_List = in_cls_sklad_INVENTURA_List

        ' Each call replaces the result table, so calling SetData again does not add rows on top
        ' of the previous ones.
        ResultList_DTable = Global.ZalnoNor.mod_datatables_empty_Get_SVI_SKLAD_DOKUMENTI()

        'Punjenje izdatnice
        For Each row_temp_qry As DataRow In in_cls_sklad_IZDATNICA_List.IzdatnicaDTable.Rows
            ' Rows.Add fills columns by position, so the empty table's columns must follow this
            ' order: type code, type label, id, number, date, description, note.
            ResultList_DTable.Rows.Add(Enum_KarticaSirovineRowType.IZDATNICA,
                                       "IZDATNICA",
                                       row_temp_qry("iz_id_pk"),
                                       row_temp_qry("iz_broj"),
                                       row_temp_qry("iz_datum"),
                                       row_temp_qry("iz_opis"),
                                       row_temp_qry("iz_napomena")
                                       )
        Next


        'Punjenje OTPIS
        For Each row_temp_qry As DataRow In in_cls_sklad_OTPIS_List.OtpisDTable.Rows
            ResultList_DTable.Rows.Add(Enum_KarticaSirovineRowType.OTPIS,
                                       "OTPIS",
                                       row_temp_qry("ot_id_pk"),
                                       row_temp_qry("ot_broj"),
                                       row_temp_qry("ot_datum"),
                                       row_temp_qry("ot_opis"),
                                       row_temp_qry("ot_napomena")
                                       )
        Next

        'Punjenje INVENTURA
        For Each row_temp_qry As DataRow In in_cls_sklad_INVENTURA_List.InventuraList_DTable.Rows
            ' Inventory rows have no description field, so DBNull fills that position, and their
            ' date comes from in_nadnevak.
            ResultList_DTable.Rows.Add(Enum_KarticaSirovineRowType.INVENTURA,
                                       "INVENTURA",
                                       row_temp_qry("in_id_pk"),
                                       row_temp_qry("in_broj"),
                                       row_temp_qry("in_nadnevak"),
                                       DBNull.Value,
                                       row_temp_qry("in_napomena")
                                       )
        Next


        ResultList_DView = ResultList_DTable.DefaultView
        ' When several documents share a date, they are ordered by their type code, so for example
        ' all rows of one type on a given day come before or after all rows of another type.
        ResultList_DView.Sort = "Datum, RowTypeID"

    End Sub

End Class
