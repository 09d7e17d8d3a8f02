' Declares a Windows Forms dialog's controls and its public and private state fields, and
' overrides Dispose so the designer's component container is released before the base form is
' disposed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Skladiste_PRIMKA_MAIN_Stavka
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing unless the designer registers components, so it is checked
        ' first; when disposing is False, only the base class cleanup runs.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs in both branches, so the base Form disposes its own resources whether or not
        ' the container existed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txt_jed_cijena_netto As System.Windows.Forms.TextBox
    Friend WithEvents lblStat_18 As System.Windows.Forms.Label
    Friend WithEvents lbl_tot_pov_nak As System.Windows.Forms.Label
    Friend WithEvents txt_tot_pov_nak As System.Windows.Forms.TextBox
    Friend WithEvents lblStat_19 As System.Windows.Forms.Label
    Friend WithEvents lbl_sir_pov_nak As System.Windows.Forms.Label
    Friend WithEvents txt_osnovna_nab_cijena As System.Windows.Forms.TextBox
    Friend WithEvents UltraButton_STANJE_INFO As Infragistics.Win.Misc.UltraButton

#Region " INIT DATA "

    Public GRUPE_PDV_dtable As DataTable
    Public CurrentObject As cls_sklad_PRIMKA_MAIN_Stavka
    Public enum_FormMode As mod_CONSTANTS.Enum_DialogMode

    Private OldText As String

    Private v_JedPovNak As Double

#End Region

End Class
