' Designer-generated part of a Windows Forms form that declares its labels, left panel, picture
' box and Infragistics button, and releases its component container on disposal. It also keeps
' per-instance state alongside the controls: a public report object, the selected list and chart
' view modes, and five row colours.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Skladiste_Report_KARTICA_SIROVINE
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose (disposing True), not from
        ' the finalizer, and components may still be Nothing if the designer created none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs on both paths, after the container, so the form's own handle and
        ' child controls are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses attach to these controls, and Friend makes them
    ''' reachable from elsewhere in the assembly.
    ''' </summary>
    Friend WithEvents lbl_stat_otpisi_fin As System.Windows.Forms.Label
    Friend WithEvents lbl_otpisi_kol As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_otpisi_kol As System.Windows.Forms.Label
    Friend WithEvents lbl_izdatnice_fin As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_izdatnice_fin As System.Windows.Forms.Label
    Friend WithEvents lbl_izdatnice_kol As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_izdatnice_kol As System.Windows.Forms.Label
    Friend WithEvents lbl_primke_fin As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_primke_fin As System.Windows.Forms.Label
    Friend WithEvents lbl_primke_kol As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_primke_kol As System.Windows.Forms.Label
    Friend WithEvents panel_left As System.Windows.Forms.Panel
    Friend WithEvents lbl_stat_ukupno_po_dokumentima As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_fin_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_kol_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_ukupan_utrosak As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_ukupna_nabava As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_fin_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_kol_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_utrosak_po_placanjima As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_pocetno_i_zavrsno_stanje As System.Windows.Forms.Label
    Friend WithEvents lbl_utrosak_po_placanjima_header As System.Windows.Forms.Label
    Friend WithEvents picbox_main As System.Windows.Forms.PictureBox
    Friend WithEvents UltraButton_UrediDokument As Infragistics.Win.Misc.UltraButton

    ''' <summary>
    ''' Public so callers can assign the object the form shows; it stays Nothing until then.
    ''' </summary>
    Public CurrentObj As cls_sklad_REPORT_Sirovina_Info_Full
    ''' <summary>
    ''' Until assigned, both view-mode fields hold their enum's zero value.
    ''' </summary>
    Dim enum_FrmListView As Enum_FormListView
    Dim enum_ChartDisplay As Enum_ChartView

    ''' <summary>
    ''' Color is a structure, so each of these five row colours is Color.Empty until set.
    ''' </summary>
    Dim RowColor_RACUNI As Color
    Dim RowColor_IZDATNICA As Color
    Dim RowColor_OTPIS As Color
    Dim RowColor_PRIMKA As Color
    Dim RowColor_INVENTURA As Color

End Class
