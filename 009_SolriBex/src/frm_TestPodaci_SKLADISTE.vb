' Declares the designer-side half of a form: its labels, two date pickers, a progress bar, two
' buttons and a background worker, plus public fields for day counts, per-type counts, offsets,
' enable flags, counters, a date range, an error number, a mode, a parent form and a database
' object. Only disposal runs here, so these fields keep their default values until other code
' assigns them.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_TestPodaci_SKLADISTE
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not during finalization; components
        ' is Nothing when the designer never created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases, so the form's own handle and child controls are still
        ' released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker_START As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker_STOP As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl_progress_current As System.Windows.Forms.Label
    Friend WithEvents lbl_progress_percent As System.Windows.Forms.Label
    Friend WithEvents ProgressBar_Main As System.Windows.Forms.ProgressBar
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lbl_nr_otpis As System.Windows.Forms.Label
    Friend WithEvents lbl_nr_primke As System.Windows.Forms.Label
    Friend WithEvents lbl_nr_inventure As System.Windows.Forms.Label
    Friend WithEvents lbl_nr_izdatnica As System.Windows.Forms.Label
    Friend WithEvents btn_CANCEL As System.Windows.Forms.Button
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    ''' <summary>
    ''' BackgroundWorker raises DoWork on a thread-pool thread, so controls such as the progress
    ''' labels are safe to update only from ProgressChanged or RunWorkerCompleted.
    ''' </summary>
    Friend WithEvents bw_main As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbl_sub_description As System.Windows.Forms.Label

    'main variables
    Public Calc_BrojDana As Integer

    ''' <summary>
    ''' Integer fields start at 0 and Boolean fields at False, so every count, offset, counter and
    ''' flag below begins zeroed or off.
    ''' </summary>
    Public NrOf_OTPIS As Integer
    Public NrOf_IZDATNICA As Integer
    Public NrOf_INVENTURA As Integer

    Public Offset_OTPIS As Integer
    Public Offset_IZDATNICA As Integer
    Public Offset_INVENTURA As Integer

    Public Use_OTPIS As Boolean
    Public Use_IZDATNICA As Boolean
    Public Use_INVENTURA As Boolean

    Public Use_PRIMKA As Boolean

    'counters
    Public Counter_PRIMKE As Integer
    Public Counter_IZDATNICA As Integer
    Public Counter_INVENTURA As Integer
    Public Counter_OTPIS As Integer

    Public SelDay_START As DateTime
    Public SelDay_END As DateTime

    Public CurDate As DateTime
    Public DateEnd As DateTime

    Public ErrorNr As Integer

    ''' <summary>
    ''' Frm_Parent stays Nothing until a caller assigns it.
    ''' </summary>
    Public Frm_Parent As frm_pub_M_A_I_N

    Public CurrentMode As Integer

    ''' <summary>
    ''' DBobj likewise stays Nothing until a caller assigns it.
    ''' </summary>
    Public DBobj As cls_db

End Class
