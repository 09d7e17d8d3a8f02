' Declares the designer-managed parts of a Windows Forms form: many labels, button panels and
' Infragistics buttons, and a public CurObj field. Numbered lbl_stat_ labels are declared next to
' value labels for supplier details, dates, notes, totals and mapped or unmapped counts. Dispose
' first releases the components container and then the base form. The Imports line lets members of
' frm_Class_POS_FORMS be used without qualification.
Imports BluePOS.frm_Class_POS_FORMS

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Skladiste_PRIMKA_EXT_Import
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure MyBase.Dispose still runs if disposing the container throws, so
        ' the form's own handle and resources are always released.
        Try
            ' When disposing is False, the call comes from finalization and managed objects must
            ' not be touched. components stays Nothing if the designer created no container, so
            ' the check avoids a null reference.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in this partial class bind to these controls'
    ''' events. Friend access lets other code in the same assembly read or change them directly.
    ''' </summary>
    Friend WithEvents lbl_stat_15 As Label
    Friend WithEvents lbl_note_4 As Label
    Friend WithEvents lbl_stat_14 As Label
    Friend WithEvents lbl_note_3 As Label
    Friend WithEvents lbl_stat_13 As Label
    Friend WithEvents lbl_note_2 As Label
    Friend WithEvents lbl_stat_12 As Label
    Friend WithEvents lbl_note_1 As Label
    Friend WithEvents lbl_stat_11 As Label
    Friend WithEvents lbl_datum_isporuke As Label
    Friend WithEvents lbl_stat_10 As Label
    Friend WithEvents lbl_datum_knjizenja As Label
    Friend WithEvents lbl_stat_9 As Label
    Friend WithEvents lbl_datum_dospijeca As Label
    Friend WithEvents lbl_stat_8 As Label
    Friend WithEvents lbl_datum As Label
    Friend WithEvents lbl_stat_7 As Label
    Friend WithEvents lbl_Source As Label
    Friend WithEvents lbl_stat_1 As Label
    Friend WithEvents lbl_broj As Label
    Friend WithEvents lbl_stat_6 As Label
    Friend WithEvents lbl_dob_iban As Label
    Friend WithEvents lbl_stat_5 As Label
    Friend WithEvents lbl_dob_oib As Label
    Friend WithEvents lbl_stat_4 As Label
    Friend WithEvents lbl_dob_mjesto As Label
    Friend WithEvents lbl_stat_3 As Label
    Friend WithEvents lbl_dob_adresa As Label
    Friend WithEvents lbl_stat_2 As Label
    Friend WithEvents lbl_dob_naziv As Label
    Friend WithEvents lbl_stat_23 As Label
    Friend WithEvents lbl_Ukupno_MPC As Label
    Friend WithEvents lbl_stat_21 As Label
    Friend WithEvents lbl_Ukupno_POV_NAK As Label
    Friend WithEvents lbl_stat_22 As Label
    Friend WithEvents lbl_Ukupno_PDV As Label
    Friend WithEvents lbl_stat_20 As Label
    Friend WithEvents lbl_Ukupno_VPC As Label
    Friend WithEvents Panel_Bottom_Buttons As Panel
    Friend WithEvents UltraButton_Uvoz_BluePOS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Povezi As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options As Label
    Friend WithEvents PanelMain As Panel
    Friend WithEvents Panel_Buttons_UpDown As Panel
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat_24 As Label
    Friend WithEvents lbl_count_mapirani As Label
    Friend WithEvents lbl_stat_25 As Label
    Friend WithEvents lbl_count_nemapirani As Label
    Friend WithEvents lbl_dob_povezano As Label

    ''' <summary>
    ''' CurObj is not initialized here, so it is Nothing until some code assigns it, and any use
    ''' before that would fail.
    ''' </summary>
    Public CurObj As cls_sklad_PRIMKA_EXT_Item

End Class
