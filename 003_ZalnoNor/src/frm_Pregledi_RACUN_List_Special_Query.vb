' Designer-side half of a Windows Forms form: it releases the form's component container on
' disposal and declares the form's controls and data fields. Controls come in repeating groups of
' a CLEAR button, a SELECT button, a text box and two labels, one group per filter. Because the
' controls are declared WithEvents, handler methods in other parts of the class can attach to them
' with Handles clauses.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Core.Layers
Imports Infragistics.Win.UltraWinScrollBar

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Pregledi_RACUN_List_Special_Query
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call; on the finalizer path
        ' (disposing False) managed objects must not be touched, and components stays Nothing if
        ' no container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case so the Form still releases its own handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraButton_Kasa_CLEAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Kasa_SELECT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_kasa As TextBox
    Friend WithEvents lbl_stat1_kasa As Label
    Friend WithEvents lbl_kasa_ID As Label
    Friend WithEvents UltraButton_Artikli_CLEAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Artikli_SELECT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_artikal As TextBox
    Friend WithEvents lbl_stat1_artikal As Label
    Friend WithEvents lbl_artikal_ID As Label
    Friend WithEvents UltraButton_Popust_CLEAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Popust_SELECT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_popust As TextBox
    Friend WithEvents lbl_stat1_popust As Label
    Friend WithEvents lbl_popust_ID As Label
    Friend WithEvents UltraButton_Napojnica_CLEAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Napojnica_SELECT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_napojnica As TextBox
    Friend WithEvents lbl_stat1_napojnica As Label
    Friend WithEvents lbl_napojnica_ID As Label
    ''' <summary>
    ''' The ID label is declared first in this group, but the group has the same five members as the
    ''' others.
    ''' </summary>
    Friend WithEvents lbl_fiskalizacija_ID As Label
    Friend WithEvents UltraButton_Fiskalizacija_CLEAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Fiskalizacija_SELECT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_fiskalizacija As TextBox
    Friend WithEvents lbl_stat1_fiskalizacija As Label

    ''' <summary>
    ''' Public and without an initializer, so it stays Nothing until outside code assigns it.
    ''' </summary>
    Public SelQueryObject As cls_preg_Racuni_POSEBNA_Query

    ''' <summary>
    ''' These fields are private and uninitialised here, so they stay Nothing until other members of
    ''' the form fill them.
    ''' </summary>
    Private Artikli_LIST As cls_osn_ARTIKAL_List
    Private Konobari_LIST As cls_osn_KONOBAR_List
    Private NACIN_PLACANJAdtable As DataTable
    Private Tvrtke_LIST As cls_osn_TVRTKA_List
    Private Narucitelji_LIST As cls_osn_OSOBA_List

    Private Stolovi_LIST As cls_osn_STOL_List

    Private KASEdtable As DataTable

    Private PopustOpcije_DTable As DataTable
    Private NapojnicaOpcije_DTable As DataTable
    Private TipFiskalizacije_DTable As DataTable

End Class
