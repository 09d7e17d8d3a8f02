Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports BluePOS.modProcedures

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose. The step is skipped when
        ' called from the finalizer or when the designer created no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, so the window handle and child controls are still
        ' released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
