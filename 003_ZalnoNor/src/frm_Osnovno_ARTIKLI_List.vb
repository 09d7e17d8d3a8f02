' Designer-side part of this form's partial class. It declares the panels, group box and labels
' the form lays out, and frees the designer's component container when the form is disposed. It
' also holds two private fields that the class's other parts share: the current list object and a
' table of filter options.
Imports Newtonsoft.Json
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Excel
Imports TechnoRiver.BarcodeDeveloper
Imports Infragistics.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Osnovno_ARTIKLI_List
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit dispose frees the container. It may be Nothing if the designer created
        ' no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs last to release the form's own handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents panel_list As System.Windows.Forms.Panel
    Friend WithEvents GroupBox_DetaljiArtikla As System.Windows.Forms.GroupBox
    Friend WithEvents panel_uppertext As System.Windows.Forms.Panel
    Friend WithEvents lbl_search As System.Windows.Forms.Label
    Friend WithEvents lbl_stat20 As System.Windows.Forms.Label
    Friend WithEvents panel_search As System.Windows.Forms.Panel
    Friend WithEvents lbl_stat14 As System.Windows.Forms.Label
    Friend WithEvents lbl_type As System.Windows.Forms.Label

#Region "Variables declaration"
    ''' <summary>
    ''' There is no initializer, so this stays Nothing until it is assigned.
    ''' </summary>
    Dim Var_CurrentList_Obj As cls_osn_ARTIKAL_List

    Dim FILTER_OPTIONS_dtable As DataTable
#End Region

End Class
