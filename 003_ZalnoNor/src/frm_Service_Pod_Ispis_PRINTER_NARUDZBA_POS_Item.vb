' Declares the designer half of a Windows Forms form: its text boxes, labels and Infragistics
' buttons, its component container and its disposal. It also declares public fields for a selected
' grid row, a printer settings object and a Cur_MjIzdavanja ID and name, plus private data tables
' and a cls_osn__LIST. No field has an initializer, so each starts as Nothing or zero until other
' code assigns it.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ProgressBar
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms.Control
Imports BarcodeControl
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Infragistics.Win.Misc
Imports System.Drawing.Printing
Imports BluePOS.cls_PrinterToPrintIn_pos
Imports System.IO.Ports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Service_Pod_Ispis_PRINTER_NARUDZBA_POS_Item
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is released only when disposing is True, meaning Dispose was
        ' called explicitly rather than from finalization. The Nothing check covers forms to which
        ' the designer added no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases, so the form's handle and child controls are still
        ' released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btn_font_bold_2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_font_bold_2 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_15 As System.Windows.Forms.Label
    Friend WithEvents txt_size_font_bold_1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_14 As System.Windows.Forms.Label
    Friend WithEvents btn_font_bold_1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_font_bold_1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_13 As System.Windows.Forms.Label
    Friend WithEvents txt_size_font_normal As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_12 As System.Windows.Forms.Label
    Friend WithEvents btn_naziv_printera As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_font_normal As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_font_normal As System.Windows.Forms.TextBox
    Friend WithEvents txt_naziv_printera As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_11 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_17 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_00 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_01 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_19 As System.Windows.Forms.Label
    Friend WithEvents txt_sirina_trake As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_21 As System.Windows.Forms.Label
    Friend WithEvents txt_lijeva_margina As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_20 As System.Windows.Forms.Label

    ''' <summary>
    ''' These fields are Public, so code outside the form can set or read them directly.
    ''' </summary>
    Public SelectedPrinterRow As UltraGridRow
    Public CurPrintInfoObject As cls_settings_printer_pos_racun
    Public Cur_MjIzdavanja_ID As Integer
    Public Cur_MjIzdavanja_Name As String

    ''' <summary>
    ''' These tables stay Nothing until assigned, so reading them before that raises a
    ''' NullReferenceException.
    ''' </summary>
    Dim ComSpeed_DTable As DataTable
    Dim PrinterTarget_DTable As DataTable

    Dim Printers_List As cls_osn__LIST

    Dim MJESTO_IZDAVANJA_dtable As DataTable

End Class
