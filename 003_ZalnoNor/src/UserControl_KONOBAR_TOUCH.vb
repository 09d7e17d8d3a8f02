' Declares instance state for a designer-generated partial user control: a container for designer
' components, two Infragistics controls, a reference to the hosting frm_MAIN, the current
' cls_main_OTVORENI_RACUN object, a barcode listener, and Double fields for percentages, prices, a
' discount, a quantity and amounts of one article.
Imports Infragistics.Win.UltraWinGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UserControl_KONOBAR_TOUCH
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btn_main_CUSTOM_3 As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents lbl_nefiskal_eracuni_info As Infragistics.Win.Misc.UltraLabel

    '================================== TOUCH ==========================================================

    Public var_parentForm As frm_MAIN  'GLOBAL VARIABLE given to me by the parent = frm_MAIN
    ''' <summary>
    ''' Public, so code outside the control can assign or replace it; it is Nothing until assigned.
    ''' </summary>
    Public v_Current_RACUN As cls_main_OTVORENI_RACUN

    '------------------------------------------------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------------------------------------------------------------

    ' --------------------------------------------------------

    Dim var_pdv_postotak As Double
    ''' <summary>
    ''' Doubles start at 0, so arithmetic run before assignment uses zero.
    ''' </summary>
    Dim var_pnp_postotak As Double

    Dim var_artikal_naziv As String

    ''' <summary>
    ''' The price without discount and three with-discount prices are stored side by side.
    ''' </summary>
    Dim var_cijena_artikla_bez_popusta As Double
    Dim var_cijena_artikla_sa_popustom As Double
    Dim var_cijena_artikla_sa_popustom_2 As Double
    Dim var_cijena_artikla_sa_popustom_3 As Double

    Dim var_cijena_artikla As Double
    Dim var_popust As Double
    ''' <summary>
    ''' A Double, so fractional quantities fit.
    ''' </summary>
    Dim var_kolicina As Double
    Dim var_iznos_bez_popusta As Double
    Dim var_iznos As Double

    Dim var_pdv_iznos As Double
    Dim var_pnp_iznos As Double

    ' -------------------------------------------------

    Private PS2_barcode_lisener As cls_rest_BARCODE_PS2

    '  -------------------------------------------------
    '   ******* VARIABLE FOR THE AUTOMATED LAYOUT **** 
    '  -------------------------------------------------

End Class
