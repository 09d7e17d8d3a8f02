' Declares the controls and form-level state of a Windows Forms dialog for printer settings,
' generated by the designer as one part of a partial class. A panel holds text boxes, labels and
' UltraButtons for a printer name, three font-and-size pairs, a left margin and a width value.
' Public fields let outside code hand in a grid row and a settings object. Data tables and a list
' are kept as fields and are not filled here. The Dispose override releases the designer's
' component container before the base form.
Imports BluePOS.mod_CONSTANTS
Imports Infragistics.Win.UltraWinGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Service_Pod_And_ANDROID_PRINTER
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Groups the Windows printer settings controls; WithEvents lets handlers bind to these
    ''' controls with Handles clauses.
    ''' </summary>
    Friend WithEvents panel_windows_printer As System.Windows.Forms.Panel
    Friend WithEvents lbl_stat_17 As System.Windows.Forms.Label
    Friend WithEvents txt_sirina_trake As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_19 As System.Windows.Forms.Label
    Friend WithEvents lbl_sirina_trake As System.Windows.Forms.Label
    Friend WithEvents txt_lijeva_margina As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_18 As System.Windows.Forms.Label
    Friend WithEvents lbl_lijeva_margina As System.Windows.Forms.Label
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
    Friend WithEvents txt_size_font_normal As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_12 As System.Windows.Forms.Label
    Friend WithEvents btn_naziv_printera As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_font_normal As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_font_normal As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_11 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_10 As System.Windows.Forms.Label
    Friend WithEvents lbl_size_font_bold_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_font_bold_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_size_font_bold_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_font_bold_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_size_font_normal As System.Windows.Forms.Label
    Friend WithEvents lbl_font_normal As System.Windows.Forms.Label
    Friend WithEvents txt_naziv_printera As System.Windows.Forms.TextBox
    Friend WithEvents lbl_naziv_printera As System.Windows.Forms.Label

#Region "Deklaracija"

    ''' <summary>
    ''' Private mode value, so only the form itself can set it.
    ''' </summary>
    Private enum_FormMode As Enum_DialogMode
    ''' <summary>
    ''' Public and left unset here, so a caller outside the form can assign the chosen row before
    ''' use.
    ''' </summary>
    Public SelectedPrinterRow As Infragistics.Win.UltraWinGrid.UltraGridRow
    Public CurPrintInfoObject As cls_settings_printer_pos_racun

    ''' <summary>
    ''' Declared with Dim at class level, so these tables are private to the form.
    ''' </summary>
    Dim ComSpeed_DTable As Data.DataTable
    Dim PrinterTarget_DTable As Data.DataTable

    Dim Printers_List As cls_osn__LIST
    Dim Printers_Windows_DTable As Data.DataTable
#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the container throws, so
        ' the base form is still released.
        Try
            ' Managed components are released only on explicit disposal; the Nothing check covers
            ' a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
