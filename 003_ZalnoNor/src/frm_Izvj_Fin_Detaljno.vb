' Designer-managed part of a Windows Forms form that declares its controls and a few state fields,
' with no logic beyond disposal. The controls are a rich text box, a bottom button panel, several
' UltraButton instances and many labels. The remaining fields are two integer arrays, two enum
' settings and eight public report objects, which other parts of the class fill in and read.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Izvj_Fin_DETALJNO
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose, not during finalization, and only
        ' when the container was created. It stays Nothing if no component needing disposal was
        ' ever added.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's handle and child controls are still
        ' released when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods declared with Handles on these fields receive their events, and
    ''' rebinds those handlers whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Tisak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents rtxt As System.Windows.Forms.RichTextBox
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents btn_graf_labels As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_graf_type As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_period As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_uk_broj_racuna As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_pocetni_racun As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_zavrsni_racun As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_7 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_8 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_9 As System.Windows.Forms.Label
    Friend WithEvents lbl_osnovica As System.Windows.Forms.Label
    Friend WithEvents lbl_pdv As System.Windows.Forms.Label
    Friend WithEvents lbl_pnp As System.Windows.Forms.Label
    Friend WithEvents lbl_ukupno As System.Windows.Forms.Label
    Friend WithEvents lbl_dnevni_polog As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_stanje_gotovine As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_5 As System.Windows.Forms.Label

    ''' <summary>
    ''' Both arrays are declared without bounds, so each stays Nothing until assigned, and reading
    ''' Length or an element before then throws NullReferenceException.
    ''' </summary>
    Private pos_StartColor_Position() As Integer
    Private pos_StartColor_Length() As Integer

    ''' <summary>
    ''' Until assigned, each enum field holds whichever member has the underlying value 0.
    ''' </summary>
    Private enum_ChartTypeDisplay As Enum_ChartType
    Private enum_FinRepData As Enum_FinReport_Data

    ''' <summary>
    ''' These are public fields rather than properties, so any code holding the form can read or
    ''' replace them, and each starts as Nothing.
    ''' </summary>
    Public varCurrentObj_Fin_Po_Grupama_Artikala As cls_izvj_Fin_GRUPE_ARTIKALA
    Public varCurrentObj_Fin_Po_Kasama As cls_izvj_Fin_KASE
    Public varCurrentObj_Fin_Po_Kategorijama_Artikala As cls_izvj_Fin_KATEGORIJA_ARTIKALA
    Public varCurrentObj_Fin_PorezNaPotrosnju As cls_izvj_Fin_PREZ_NA_POTROSNJU
    Public varCurrentObj_Fin_Po_Konobarima As cls_izvj_Fin_KONOBARI
    Public varCurrentObj_Fin_Po_Vrstama_Placanja As cls_izvj_Fin_VRSTE_PLACANJA
    Public varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi As cls_izvj_Fin_VRSTE_PLACANJA_POREZI
    Public varCurrentObj_Fin_Po_Smjenama As cls_izvj_Fin_SMJENE

End Class
