''' <summary>
''' Serializable holder for kitchen order display settings: font sizes, layout, column count and
''' filters. It also holds the refresh interval, the issuing location ID and the database connection
''' details. It has only public fields and no behaviour, so whatever code loads or saves it decides
''' their values.
''' </summary>
<Serializable()> _
   Public Class cls_POSTAVKE

    ''' <summary>
    ''' Only this field has an initializer; every other field starts at 0, False or Nothing until
    ''' assigned.
    ''' </summary>
    Public Cnfg_NARUDZBA_ITEM_Font_NAME As String = "Verdana"
    Public Cnfg_NARUDZBA_ITEM_FontSize_LBL_HEAD_NARUDZBA As Integer
    Public Cnfg_NARUDZBA_ITEM_FontSize_LBL_HEAD_KONOBAR As Integer
    Public Cnfg_NARUDZBA_ITEM_FontSize_LBL_HEAD_STOL As Integer
    Public Cnfg_NARUDZBA_ITEM_FontSize_LBL_HEAD_VRIJEME As Integer
    Public Cnfg_NARUDZBA_ITEM_FontSize_LBL_ITEM_KOLICINA As Integer
    Public Cnfg_NARUDZBA_ITEM_FontSize_LBL_ITEM_VRIJEME_ISPORUKE As Integer
    Public Cnfg_NARUDZBA_ITEM_FontSize_LBL_ITEM_NAZIV As Integer
    Public Cnfg_NARUDZBA_ITEM_FontSize_LBL_ITEM_NAPOMENA As Integer
    Public Cnfg_NARUDZBA_ITEM_FontSize_BTN_DETALJI As Integer
    Public Cnfg_NARUDZBA_ITEM_Dimension_BTN_DETALJI_Heigth As Integer

    Public Cnfg_NARUDZBA_ITEM_Is_Ised_ITEM_LINE As Boolean
    Public Cnfg_NARUDZBA_ITEM_Prikaz_SAMO_NEDOVRSENE As Boolean
    Public Cnfg_NARUDZBA_ITEM_Prikaz_PRVO_STAVKE_U_CEKANJU As Boolean
    Public Cnfg_NARUDZBA_ALL_BROJ_KOLONA_EKRAN As Integer
    Public Cnfg_NARUDZBA_ALL_RAZMAK As Integer
    Public Cnfg_NARUDZBA_All_JEDNA_NARUDZBA_PO_KOLONI As Boolean
    Public Cnfg_NARUDZBA_All_PRIKAZ_SAMO_NEDOVRSENIH_NARUDZBI As Boolean
    Public Cnfg_NARUDZBA_All_MAX_BROJ_PRIKAZANIH_NARUDZBI As Integer
    Public Cnfg_NARUDZBA_ALL_SLIDE_INDEX As Integer
    Public Cnfg_RAD_INTERVAL_AZURIRANJA_SEC As Integer
    Public Cnfg_RAD_MJESTO_IZDAVANJA_ID As Integer

    Public Cnfg_BAZA_HOST As String
    Public Cnfg_BAZA_DATABASE As String
    Public Cnfg_BAZA_USER As String
    Public Cnfg_BAZA_PSWD As String


End Class
