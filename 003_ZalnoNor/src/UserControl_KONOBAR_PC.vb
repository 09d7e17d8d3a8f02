' Declares the controls of a user control: a timer, two panels, a picture box and many labels, all
' WithEvents. It also holds public references to a main form and an open bill, plus private Double
' and String fields for price, quantity and amount figures. The constructor runs
' InitializeComponent, and Dispose releases the components container before handing off to the
' base control.
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UserControl_KONOBAR_PC
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets a method with a Handles TimerTime.Tick clause receive its ticks without any
    ''' manual AddHandler call.
    ''' </summary>
    Friend WithEvents TimerTime As System.Windows.Forms.Timer
    ''' <summary>
    ''' Both panels are WithEvents like every control here, so their events can also be bound
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents panel_back_1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents panel_back_2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lbl_nap_uredaj_settings As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_nap_posl_prostor_settings As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_certifikat_settings As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_fiskalizacija_settings As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_plavo_BluePOS_server As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_nefiskal_racuni_info As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_Time As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_date As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_F_option_1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_F_option_3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_F_option_2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_pred_racun_broj_stat As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_pred_racun_broj As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_iznos_bez_popusta_static As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_Price_BezPopusta As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_discount_stat As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_discount As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_pred_racun_iznos_stat As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_pred_racun_iznos As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_napomena_static As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_napomena As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_table As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_table_static As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_kon As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_kon_static As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_PNP_total As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_pnp_static As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_PDV_total As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_pdv_static As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_TotalPrice As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_popust As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_current_slijed As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PictureBox_BLUEPOS As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents lbl_ObjectType As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_ObjectName As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_nefiskal_napojnice_info As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_nefiskal_eracuni_info As Infragistics.Win.Misc.UltraLabel

    ''' <summary>
    ''' Nothing here assigns this field, so it stays Nothing until a caller sets it, and any use
    ''' before then fails.
    ''' </summary>
    Public var_parentForm As frm_MAIN
    ''' <summary>
    ''' The current bill is public and starts as Nothing; code that reads it must run only after
    ''' something has assigned it.
    ''' </summary>
    Public v_Current_RACUN As cls_main_OTVORENI_RACUN
    '---------------------------------------------------PUBLIC VARIBALES
#Region "VARIABLES"
    ''' <summary>
    ''' The colour flag starts explicitly at 0, while the class-level Dim fields below are Private
    ''' by default.
    ''' </summary>
    Private PopustDisplay_ColorFlag As Integer = 0
    Dim var_barcode As String
    '----------------------------------------------prices
    Dim var_pdv_postotak As Double
    Dim var_pnp_postotak As Double
    Dim var_cijena_artikla_bez_popusta As Double
    Dim var_cijena_artikla_sa_popustom As Double
    Dim var_cijena_artikla_sa_popustom_2 As Double
    Dim var_cijena_artikla_sa_popustom_3 As Double
    Dim var_cijena_artikla As Double
    Dim var_popust As Double
    Dim var_kolicina As Double
    Dim var_iznos_bez_popusta As Double
    Dim var_iznos As Double
    Dim var_pdv_iznos As Double
    Dim var_pnp_iznos As Double
    Dim var_artikal_naziv As String
#End Region

    ''' <summary>
    ''' InitializeComponent must run first, because the WithEvents controls above are Nothing until
    ''' then.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, so managed objects are
        ' skipped. The Nothing check covers a control whose components container was never
        ' created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs on both paths, so the control's own handle is still released when
        ' components is Nothing.
        MyBase.Dispose(disposing)
    End Sub
End Class
