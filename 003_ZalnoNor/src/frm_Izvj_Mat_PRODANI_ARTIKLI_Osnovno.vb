' Designer half of a report form that declares its Infragistics buttons, a split container with
' panels, and labels for store totals, plus a public report object and two enum mode fields.
' Dispose releases the designer's component container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Izvj_Mat_PRODANI_ARTIKLI_Osnovno
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when Dispose is called explicitly, and the
        ' container stays Nothing if the designer added no component that needs it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths so the Form still releases its handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraButton_Graf_All As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PanelGrid As System.Windows.Forms.Panel
    Friend WithEvents SplitContainerMain As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbl_Stat_trgovina_OSNOVICA As System.Windows.Forms.Label
    Friend WithEvents lbl_OSNOVICA_TRGOVINA As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_trgovina_PNP As System.Windows.Forms.Label
    Friend WithEvents lbl_PNP_TRGOVINA As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_TRGOVINA As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_trgovina_PDV As System.Windows.Forms.Label
    Friend WithEvents lbl_TOTAL_TRGOVINA As System.Windows.Forms.Label
    Friend WithEvents lbl_PDV_TRGOVINA As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_trgovina_UKUPNO As System.Windows.Forms.Label

    ''' <summary>
    ''' Being Public, code outside the form can set or read this report object directly.
    ''' </summary>
    Public Var_CurObj_ProdaniArtikli As cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno
    ''' <summary>
    ''' Class-level Dim makes these Private, and they hold the enum's zero member until assigned.
    ''' </summary>
    Dim enum_FrmListView As Enum_FormListView
    Dim enum_ChartDisplay As Enum_ChartView

End Class
