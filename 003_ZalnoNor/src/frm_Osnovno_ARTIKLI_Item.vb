' Declares the controls and state fields of a Windows Forms dialog class: WithEvents labels, text
' boxes and Infragistics buttons, a private dialog mode, private lookup tables and lists, and a
' few public settings. No field here is assigned, so each reference-typed field starts as Nothing,
' the enum as its zero value and the Boolean as False. Whatever fills these tables, lists and the
' mode has to run before any code reads them.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Osnovno_ARTIKLI_Item
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with a Handles clause attach to these controls; assigning a new
    ''' control to a field moves those handlers to the new instance and detaches them from the old
    ''' one.
    ''' </summary>
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Friend WithEvents txt_sifra As System.Windows.Forms.TextBox
    Friend WithEvents lbl_sifra As System.Windows.Forms.Label
    Friend WithEvents lbl_stat11 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat5 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat4 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat3 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat2 As System.Windows.Forms.Label
    Friend WithEvents lbl_jmj As System.Windows.Forms.Label
    Friend WithEvents lbl_price As System.Windows.Forms.Label
    Friend WithEvents lbl_name As System.Windows.Forms.Label
    Friend WithEvents lbl_stat6 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat9 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat10 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat7 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat8 As System.Windows.Forms.Label
    Friend WithEvents lab_opt_F As System.Windows.Forms.Label
    Friend WithEvents txt_priceWithDiscount As System.Windows.Forms.TextBox
    Friend WithEvents txt_price As System.Windows.Forms.TextBox
    Friend WithEvents txt_name As System.Windows.Forms.TextBox
    Friend WithEvents txt_jmj As System.Windows.Forms.TextBox
    Friend WithEvents lbl_priceWithDiscount As System.Windows.Forms.Label
    Friend WithEvents lbl_stat12 As System.Windows.Forms.Label
    ''' <summary>
    ''' These buttons come from the Infragistics Win Misc library rather than System.Windows.Forms,
    ''' so their appearance and events follow that library's UltraButton type.
    ''' </summary>
    Friend WithEvents UltraButton_autoNormativ_YES As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_autoNormativ_NO As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_drinkGroup As System.Windows.Forms.Label
    Friend WithEvents txt_drinkGroup As System.Windows.Forms.TextBox
    Friend WithEvents lbl_articleGroup As System.Windows.Forms.Label
    Friend WithEvents txt_articleGroup As System.Windows.Forms.TextBox
    Friend WithEvents lbl_articleType As System.Windows.Forms.Label
    Friend WithEvents txt_articleType As System.Windows.Forms.TextBox
    Friend WithEvents lbl_PNP As System.Windows.Forms.Label
    Friend WithEvents txt_PNP As System.Windows.Forms.TextBox
    Friend WithEvents lbl_PDV As System.Windows.Forms.Label
    Friend WithEvents txt_PDV As System.Windows.Forms.TextBox
    Friend WithEvents lbl_MjestoIzdavanja As System.Windows.Forms.Label
    Friend WithEvents txt_MjestoIzdavanja As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These labels share names with the text boxes above plus an _ID or _postotak suffix; no code
    ''' here links a label to its text box, so any such pairing must be set up wherever the values
    ''' are written.
    ''' </summary>
    Friend WithEvents lbl_articleType_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_drinkGroup_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_articleGroup_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_PNP_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_PDV_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_MjestoIzdavanja_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_PDV_postotak As System.Windows.Forms.Label
    Friend WithEvents lbl_PNP_postotak As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_index_size_Clear As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_JMJ_Select As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat20 As System.Windows.Forms.Label
    Friend WithEvents lbl_TouchScreenGrupe As System.Windows.Forms.Label
    Friend WithEvents UltraButton_TSGroup_Select As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_priceWithDiscount_2 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat22 As System.Windows.Forms.Label
    Friend WithEvents lbl_priceWithDiscount_2 As System.Windows.Forms.Label
    Friend WithEvents txt_priceWithDiscount_3 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat23 As System.Windows.Forms.Label
    Friend WithEvents lbl_priceWithDiscount_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_index_color_color As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Select_Type As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_Type_index As System.Windows.Forms.Label
    Friend WithEvents txt_Type As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Type As System.Windows.Forms.Label
    Friend WithEvents lbl_stat24 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Sifra_KPD_Clear As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Sifra_KPD_Select As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_sifra_kpd As System.Windows.Forms.TextBox
    Friend WithEvents lbl_sifra_kpd As System.Windows.Forms.Label
    Friend WithEvents lbl_stat25 As System.Windows.Forms.Label
    Friend WithEvents lbl_PDV_type As System.Windows.Forms.Label

    ''' <summary>
    ''' A class-level Dim is Private, so only this class can set the dialog mode; until something
    ''' assigns it, it holds Enum_DialogMode's zero value.
    ''' </summary>
    Dim enum_FormMode As mod_CONSTANTS.Enum_DialogMode

    ''' <summary>
    ''' Private DataTable fields hold no table until assigned; reading Rows or Columns on one while
    ''' it is Nothing throws NullReferenceException.
    ''' </summary>
    Dim ARTICLE_BUTTON_SIZE_dtable As DataTable
    Dim ARTICLE_KAT_dtable As DataTable
    Dim ARTICLE_MENU_dtable As DataTable
    Dim GRUPE_PNP_dtable As DataTable

    ''' <summary>
    ''' A list type used instead of a DataTable, so code reading it follows cls_osn__LIST's own
    ''' members rather than rows and columns.
    ''' </summary>
    Dim GRUPE_TOUCH_SCREEN_List As cls_osn__LIST

    Dim GRUPE_PDV_dtable As DataTable
    Dim GRUPE_PICA_dtable As DataTable
    Dim JMJ_dtable As DataTable
    ''' <summary>
    ''' Like the tables, this list is private and Nothing until assigned.
    ''' </summary>
    Dim GRUPE_ARTIKALA_list As cls_osn_GRUPA_ARTIKALA_List
    Dim MJESTO_IZDAVANJA_dtable As DataTable

    ''' <summary>
    ''' Public fields that callers can set before the form is shown; an unset path is Nothing, so
    ''' code using one must allow for that.
    ''' </summary>
    Public var_PNG_path As String
    Public var_JPG_path As String

    ''' <summary>
    ''' Public flag that defaults to False, so nothing treated as enabled by it happens unless a
    ''' caller or this class sets it to True.
    ''' </summary>
    Public Use_AutoNormativ As Boolean

    ''' <summary>
    ''' A DataView gives a sorted or filtered view over a DataTable's rows, so changes to the
    ''' underlying table show through it; it is Nothing until assigned.
    ''' </summary>
    Public TScreenGroups_DView As DataView



End Class
