' Holds the designer-side half of a Windows Forms dialog: disposal of its component container, the
' controls it hosts, and a few fields of form state. The controls come in matching label, text box
' and button sets, one set for each setting the field names point to: a printer name, three fonts
' with their sizes, a strip width and a left margin. The state fields have no initializers, so
' each stays Nothing or zero until assigned.
Imports Infragistics.Win.UltraWinGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Service_Pod_Ispis_PRINTER_RACUN_POS
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container may be Nothing, so it is checked first; calls with disposing False skip
        ' managed cleanup entirely.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs on both paths, and only after the container has been released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents lbl_stat_10 As System.Windows.Forms.Label
    Friend WithEvents txt_size_font_normal As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_12 As System.Windows.Forms.Label
    Friend WithEvents btn_naziv_printera As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_font_normal As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_font_normal As System.Windows.Forms.TextBox
    Friend WithEvents txt_naziv_printera As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_11 As System.Windows.Forms.Label
    Friend WithEvents txt_size_font_bold_2 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_16 As System.Windows.Forms.Label
    Friend WithEvents btn_font_bold_2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_font_bold_2 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_15 As System.Windows.Forms.Label
    Friend WithEvents txt_size_font_bold_1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_14 As System.Windows.Forms.Label
    Friend WithEvents btn_font_bold_1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_font_bold_1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_13 As System.Windows.Forms.Label
    Friend WithEvents panel_old_printer As System.Windows.Forms.Panel
    Friend WithEvents lbl_naziv_printera As System.Windows.Forms.Label
    Friend WithEvents lbl_size_font_bold_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_font_bold_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_size_font_bold_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_font_bold_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_size_font_normal As System.Windows.Forms.Label
    Friend WithEvents lbl_font_normal As System.Windows.Forms.Label
    Friend WithEvents txt_sirina_trake As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_19 As System.Windows.Forms.Label
    Friend WithEvents lbl_sirina_trake As System.Windows.Forms.Label
    Friend WithEvents txt_lijeva_margina As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_18 As System.Windows.Forms.Label
    Friend WithEvents lbl_lijeva_margina As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_17 As System.Windows.Forms.Label

    ''' <summary>
    ''' Public, so code outside the form can set or read this grid row.
    ''' </summary>
    Public SelectedPrinterRow As UltraGridRow

    ''' <summary>
    ''' A Dim inside a class declares a private field; this one holds the enum's zero value until
    ''' assigned.
    ''' </summary>
    Dim enum_FormMode As mod_CONSTANTS.Enum_DialogMode
    Public CurPrintInfoObject As cls_settings_printer_pos_racun
    ''' <summary>
    ''' These tables must be created before any of their rows are read.
    ''' </summary>
    Dim ComSpeed_DTable As DataTable
    Dim PrinterTarget_DTable As DataTable

    Dim Printers_List As cls_osn__LIST
    Dim Printers_Windows_DTable As DataTable

End Class
