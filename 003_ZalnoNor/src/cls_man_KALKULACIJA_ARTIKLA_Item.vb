''' <summary>
''' Plain data holder for one article's calculation: the article, purchase and sale prices, margin
''' and its percentage, and a normative table.
''' </summary>
Public Class cls_man_KALKULACIJA_ARTIKLA_Item

    'PUBLIC DATA--------------------------------------------------------------
    Public ArtikalObj As ZalnoNor.cls_osn_ARTIKAL_Item
    Public uk_nab_VPC As Double
    Public prod_VPC As Double
    Public marza As Double
    Public marza_postotak As Double
    Public DTable_Normativ As System.Data.DataTable


End Class
