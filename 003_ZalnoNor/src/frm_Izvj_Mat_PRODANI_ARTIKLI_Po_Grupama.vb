' Declares the designer half of a Windows Forms form: its component container, the Infragistics
' and standard controls it hosts, and a few fields holding form state. Dispose releases the
' component container only during explicit disposal and only if it exists, then always hands off
' to the base Form. The controls are declared WithEvents, so event handlers can attach to them
' with Handles clauses. The remaining fields hold an object of type
' cls_izvj_Mat_PRODANI_ARTIKLI_Po_Grupama, a DataViewManager and two enum display-mode values.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Izvj_Mat_PRODANI_ARTIKLI_Po_Grupama
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when the call comes from the finalizer, and managed components must
        ' not be touched then; components stays Nothing if nothing was added to it, so the check
        ' also prevents a NullReferenceException.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether or not disposing is True, so the Form's own handle and child controls are
        ' released on both paths.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets any code in the same assembly reach these controls directly, not only this form.
    ''' </summary>
    Friend WithEvents UltraButton_Redoslijed As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Tisak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_3 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_Stat4 As System.Windows.Forms.Label
    Friend WithEvents lbl_osnovica As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat3 As System.Windows.Forms.Label
    Friend WithEvents lbl_TOTAL As System.Windows.Forms.Label
    Friend WithEvents lbl_PDV As System.Windows.Forms.Label
    Friend WithEvents lbl_PNP As System.Windows.Forms.Label
    Friend WithEvents lbl_SortBy As System.Windows.Forms.Label
    Friend WithEvents lbl_period As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents UltraButton_PrikazZaglavlja As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_ArtikliGrupe As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Minus As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Plus As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PanelGrid As System.Windows.Forms.Panel
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_Graf As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Text As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_RightAll As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Minus As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_LeftAll As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Left As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Right As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Plus As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_All As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents SplitContainerMain As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbl_konobar As System.Windows.Forms.Label

    ''' <summary>
    ''' A Public field that is Nothing until some code assigns it; any holder of the form can
    ''' replace it.
    ''' </summary>
    Public Var_CurObj_ProdaniArtikli_PoGrupama As cls_izvj_Mat_PRODANI_ARTIKLI_Po_Grupama

    ''' <summary>
    ''' Also Nothing until assigned; a DataViewManager supplies per-table DataView settings for a
    ''' DataSet.
    ''' </summary>
    Public CurrentDataViewManager As DataViewManager

    ''' <summary>
    ''' Dim at class level makes these Private; each holds its enum's zero value until set.
    ''' </summary>
    Dim enum_FrmListView As Enum_FormListView
    Dim enum_ChartDisplay As Enum_ChartView

End Class
