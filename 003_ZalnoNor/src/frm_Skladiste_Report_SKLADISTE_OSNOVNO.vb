' Designer-generated half of a Windows Forms screen that declares the report's controls and its
' shared state fields, with no logic of its own apart from disposal. The controls are a search
' panel with labels, a split container holding a grid panel, Infragistics up/down and page
' buttons, a row of chart buttons and two rows of bottom action buttons. The Definitions region
' adds a public report-time setting, a public current object, two private view-mode enums and
' three private DataTables.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Skladiste_Report_SKLADISTE_OSNOVNO
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container can be Nothing if no container-owned components were added. When disposing
        ' is False (the finalizer path), managed components must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base Form still releases its window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers written with Handles clauses bind to these fields. Assigning a new
    ''' control to a field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents panel_pretraga As System.Windows.Forms.Panel
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_search As System.Windows.Forms.Label
    Friend WithEvents SplitContainerMain As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PanelGrid As System.Windows.Forms.Panel
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_Desciption As System.Windows.Forms.Label
    Friend WithEvents lbl_CurGroup_Filter As System.Windows.Forms.Label
    Friend WithEvents lbl_SortBy_Counter As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents Panel_Bottom_Buttons_1 As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_Graf As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_RightAll As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_All As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Plus As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Text As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Right As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Minus As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Left As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_LeftAll As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel_Bottom_Buttons_2 As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_KategorijaSirovina As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Filter As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_GrupaSirovina As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Redoslijed As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_DetaljiSirovine As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Tisak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_3 As System.Windows.Forms.Label

#Region " Definitions"

    ''' <summary>
    ''' Public, so code outside the form can set it before the report is shown. Until then it holds
    ''' the enum's underlying value 0.
    ''' </summary>
    Public enum_StanjeSkladVrijeme As mod_CONSTANTS.Enum_SkladVrijeme ' definira vrijeme u Reportu Skladiste - Stanje

    ''' <summary>
    ''' Stays Nothing until assigned, so any member access before assignment throws
    ''' NullReferenceException.
    ''' </summary>
    Public var_CurrentObj As cls_sklad_REPORT_Stanje_Osnovno

    ''' <summary>
    ''' Dim at class level makes these Private. Like the line above, each starts at underlying value
    ''' 0.
    ''' </summary>
    Dim enum_FrmListView As mod_CONSTANTS.Enum_FormListView
    Dim enum_ChartDisplay As mod_CONSTANTS.Enum_ChartView

    ''' <summary>
    ''' All three tables are Nothing until code creates or assigns them, so reading rows from them
    ''' first would fail.
    ''' </summary>
    Dim GRUPE_SIROVINA_dtable As DataTable
    Dim KATEGORIJE_SIROVINA_dtable As DataTable
    Dim FILTER_OPTIONS_dtable As DataTable

#End Region

End Class
