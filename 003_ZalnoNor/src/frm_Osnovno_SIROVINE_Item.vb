' Extends a Windows Forms dialog class with its disposal logic, the designer component container,
' and declarations for two selection areas, each made of a button, text box and labels, plus
' fields for the dialog mode and lookup data. The controls are declared WithEvents, so Handles
' clauses in the class can bind to their events.
Imports BluePOS.mod_CONSTANTS
Imports BluePOS.mod_PUBLIC
Imports BluePOS.mod_SQL
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Osnovno_SIROVINE_Item
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is disposed only on explicit disposal, because during
        ' finalization managed objects may already be collected.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs in both cases.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraButton_Select_GrupaPDV As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_PDV As System.Windows.Forms.TextBox
    Friend WithEvents lbl_PDV As System.Windows.Forms.Label
    Friend WithEvents lbl_PDV_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat11 As System.Windows.Forms.Label
    Friend WithEvents lbl_PDV_Postotak As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Select_Type As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_Type_index As System.Windows.Forms.Label
    Friend WithEvents txt_Type As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Type As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat12 As System.Windows.Forms.Label

    Dim enum_FormMode As Enum_DialogMode

    ''' <summary>
    ''' These lookup fields start as Nothing until assigned.
    ''' </summary>
    Dim GRUPE_SIROVINA_list As cls_osn_GRUPA_SIROVINA_List
    Dim KAT_SIROVINAdtable As DataTable
    Dim JMJ_dtable As DataTable
    Dim GRUPE_PDV_dtable As DataTable

End Class
