' Holds the Windows Forms designer's half of a partial form class: the control fields and the
' disposal override. The controls are a split container with panels, an Infragistics chart, a set
' of Infragistics buttons and plain labels. None of them is created here, so every field stays
' Nothing until the class assigns it. Besides the controls, the class keeps one public object
' field and two private enum fields that record view state.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Izvj_List_DNEVNI_PROMETI_Porezi
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, meaning the call came from
        ' Dispose() rather than a finalizer; components can be Nothing when no component needed
        ' the container, and the check prevents a NullReferenceException.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call comes last so the form's handle and child controls are released after the
        ' container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the partial class bind to these fields, and
    ''' Friend exposes them to the whole assembly.
    ''' </summary>
    Friend WithEvents SplitContainerMain As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraChart_Main As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PanelGrid As System.Windows.Forms.Panel
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat_9 As System.Windows.Forms.Label
    Friend WithEvents lbl_total As System.Windows.Forms.Label
    Friend WithEvents lbl_OSNOVICA As System.Windows.Forms.Label
    Friend WithEvents lbl_period As System.Windows.Forms.Label
    Friend WithEvents lbl_PNP As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_8 As System.Windows.Forms.Label
    Friend WithEvents lbl_PDV As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_7 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_6 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Graf As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Text As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_RightAll As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Minus As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_LeftAll As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Left As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Right As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Plus As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_All As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Tisak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_PrikazZaglavlja As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_CurItem As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Minus As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Plus As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_3 As System.Windows.Forms.Label

    ''' <summary>
    ''' Being Public with no initializer, it is Nothing until a caller or the form assigns it.
    ''' </summary>
    Public var_CurrentObj As cls_izvj_List_DNEVNI_PROMETI_Porezi
    ''' <summary>
    ''' Dim at class level makes this Private; it holds the enum's zero value until set.
    ''' </summary>
    Dim enum_FrmListView As mod_CONSTANTS.Enum_FormListView
    Dim enum_ChartDisplay As mod_CONSTANTS.Enum_ChartView

End Class
