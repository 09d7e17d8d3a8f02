' A Windows Forms dialog class, partly designer-built, that disposes its component container and
' holds public item, mode and exit-message fields plus private lookup fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Skladiste_PRIMKA_MAIN_Item
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose; during finalization disposing is
        ' False and they are skipped, and the Nothing check covers a form with no created
        ' container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so base form resources are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lbl_pov_nak As System.Windows.Forms.Label
    Friend WithEvents lbl_Count_Offset_POV_NAK As System.Windows.Forms.Label
    Friend WithEvents UltraButton_CopyTotal As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Redoslijed As Infragistics.Win.Misc.UltraButton

    ''' <summary>
    ''' These are public fields, so outside code can read or assign them directly, with no property
    ''' checks.
    ''' </summary>
    Public Current_Obj As cls_sklad_PRIMKA_MAIN_Item
    Public enum_FormMode As mod_CONSTANTS.Enum_DialogMode
    Public enum_ExitPoruka As mod_CONSTANTS.Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA
    ''' <summary>
    ''' These are private, so only code in this partial class can reach them.
    ''' </summary>
    Private GRUPE_PDV_dtable As DataTable
    Private SIROVINElist As cls_osn_SIROVINA_List
    Private cur_Konobar_Obj As cls_osn_KONOBAR_Item

End Class
