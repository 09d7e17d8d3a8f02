' A Windows Forms dialog built on an Infragistics UltraGrid, with labels for header details and
' totals and rows of Infragistics buttons grouped in panels. Dispose releases the designer's
' component container before handing off to the base form. The form also carries its own state:
' the current cls_sklad_OTPIS_Item object, a dialog mode, an exit message choice, flags for
' saving, prompting and unsaved changes, and cached lookup data in a DataTable and two list
' objects.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Skladiste_OTPIS_Item
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, so other managed objects must
        ' not be touched and the container is skipped; it can also be Nothing when the designer
        ' added no components that need one.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on both paths, so the base form always releases its window handle and child
        ' controls even when there is no container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents so that event handlers in the other partial part can
    ''' attach to it with Handles clauses.
    ''' </summary>
    Friend WithEvents PanelLine As System.Windows.Forms.Panel
    Friend WithEvents lbl_F_opt_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_F_opt_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_datum As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_broj As System.Windows.Forms.Label
    Friend WithEvents lbl_napomena As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lbl_Stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_opis As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_Count_PDV As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_Count_TOTAL As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_7 As System.Windows.Forms.Label
    Friend WithEvents lbl_Count_OSNOVICA As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_8 As System.Windows.Forms.Label
    Friend WithEvents lbl_DozvoljeniOtpis As System.Windows.Forms.Label
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents PanelMain2 As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_UpisStavke As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_IzmjenaZaglavlja As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_IzmjenaStavke As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Tisak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel_GridMain As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_PonistiOtpis As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_KnjizenjeOtpisa As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_BrisanjeStavke As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_DetaljiStavke As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents lbl_Stat_9 As System.Windows.Forms.Label
    Friend WithEvents lbl_Count_POV_NAK As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Redoslijed As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_UnosIzArtikla As Infragistics.Win.Misc.UltraButton

    ''' <summary>
    ''' This is Public, so code outside the form can read or assign the item before or after the
    ''' form is shown.
    ''' </summary>
    Public Current_Obj As cls_sklad_OTPIS_Item
    Public enum_FormMode As mod_CONSTANTS.Enum_DialogMode
    ''' <summary>
    ''' NeedToSaveOnExit, NeedMsgBoxOnExit and IsFormDirty are Booleans, so each starts as False
    ''' until code sets it.
    ''' </summary>
    Private NeedToSaveOnExit As Boolean
    Private NeedMsgBoxOnExit As Boolean
    Public enum_ExitPoruka As mod_CONSTANTS.Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA
    Private IsFormDirty As Boolean

    ''' <summary>
    ''' These three fields start as Nothing and need assigning before any member is read through
    ''' them, or a NullReferenceException follows.
    ''' </summary>
    Private GRUPE_PDV_dtable As DataTable
    Private SIROVINElist As cls_osn_SIROVINA_List
    Private Artikli_LIST As cls_osn_ARTIKAL_List

End Class
