' Declares the designer-generated half of a Windows Forms form: labels, three buttons, a progress
' bar and a BackgroundWorker, plus the private state the form's other methods share. The field
' groups run in parallel by suffix, so a name such as KASE appears as a status label, a progress
' string and a DataTable. Dispose releases the designer's component container only during explicit
' disposal, then always defers to the base Form. None of the fields is initialised here, so each
' holds its type's default until assigned.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_TestPodaci_BAZA_PROSIRENA
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False on the finalizer path, where managed objects must not be touched.
        ' components stays Nothing when the designer added no non-visual components, so both
        ' checks are needed.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the Form still frees its window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Most of these status labels share a suffix with a str_progress_ string and a Dtable_ table
    ''' below, though a few names differ between the groups.
    ''' </summary>
    Friend WithEvents lbl_stat_SMJENE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_NARUDZBE_SLIJEDOVI As System.Windows.Forms.Label
    Friend WithEvents btn_EXIT As System.Windows.Forms.Button
    Friend WithEvents btn_START As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents lbl_progress_STAT As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_NAPOMENE_ARTIKLI As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_NAPOMENE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_TOUCH_ARTIKLI As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_NORMATIVI As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_SIROVINE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_ARTIKLI As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_STOLOVI As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_OSOBE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_DOBAVLJACI As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_TVRTKE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_KONOBARI As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_TERASE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_UDALJENE_LOK As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_LOK_ISPORUKE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_GRUPE_TOUCH As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_GRUPE_SIROVINA As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_GRUPE_ARTIKALA As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_GRUPE_PNP As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_GRUPE_PDV As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_KASE As System.Windows.Forms.Label
    Friend WithEvents Label_header As System.Windows.Forms.Label
    Friend WithEvents lbl_progress_header As System.Windows.Forms.Label
    Friend WithEvents lbl_progress_percent As System.Windows.Forms.Label
    Friend WithEvents lbl_progress_main As System.Windows.Forms.Label
    Friend WithEvents ProgressBarMain As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to the worker's events. DoWork runs on a thread-pool
    ''' thread and must not touch these controls directly. ProgressChanged and RunWorkerCompleted
    ''' are raised on the UI thread when the worker is started from it.
    ''' </summary>
    Friend WithEvents bw_main As System.ComponentModel.BackgroundWorker
    Friend WithEvents lbl_headline As System.Windows.Forms.Label

    ''' <summary>
    ''' Boolean fields default to False, so this stays False until set.
    ''' </summary>
    Private FormCloseOK As Boolean
    ''' <summary>
    ''' Public so the code that creates this form can assign it before showing it.
    ''' </summary>
    Public Frm_Parent As frm_pub_M_A_I_N

    ''' <summary>
    ''' Stays Nothing until assigned, so any use before that throws NullReferenceException.
    ''' </summary>
    Private RandomClass As Random
    Private oRes As cls_temp_progress
    Private ProgressWait_miliSec As Integer
    ''' <summary>
    ''' Starts False and is not reset here, so a second run must clear it explicitly.
    ''' </summary>
    Private IsCanceled As Boolean
    ''' <summary>
    ''' Public and defaults to 0, so callers can read it after the form has run.
    ''' </summary>
    Public ErrorNr As Integer
    ''' <summary>
    ''' These progress strings default to Nothing, not an empty string.
    ''' </summary>
    Private str_progress_KASE As String
    Private str_progress_GRUPE_PDV As String
    Private str_progress_GRUPE_PNP As String
    Private str_progress_GRUPE_ARTIKALA As String
    Private str_progress_GRUPE_SIROVINA As String
    Private str_progress_GRUPE_TOUCH_SCREEN As String
    Private str_progress_GRUPE_MJ_IZDAVANJA As String
    Private str_progress_GRUPE_MJ_OTPREME As String
    Private str_progress_TERASE As String
    Private str_progress_KONOBARI As String
    Private str_progress_TVRTKE As String
    Private str_progress_DOBAVLJACI As String
    Private str_progress_NARUCITELJI As String
    Private str_progress_STOLOVI As String
    Private str_progress_ARTIKLI As String
    Private str_progress_SIROVINE As String
    Private str_progress_NORMATIVI As String
    Private str_progress_GRUPE_TOUCH_SCREEN_ARTIKLI As String
    Private str_progress_NAPOMENE As String
    Private str_progress_NAPOMENE_ARTIKLI As String
    Private str_progress_NARUDZBE_SLIJEDOVI As String
    Private str_progress_SMJENE As String

    ''' <summary>
    ''' Color is a structure, so both fields hold Color.Empty until set.
    ''' </summary>
    Private foreColor_DISABLED As Color
    Private foreColor_ACTIVE As Color

    ''' <summary>
    ''' Every DataTable field starts as Nothing and must be created before rows are added or read.
    ''' </summary>
    Private Dtable_KASE As DataTable
    Private Dtable_GRUPE_PDV As DataTable
    Private Dtable_GRUPE_PNP As DataTable
    Private Dtable_GRUPE_ARTIKALA As DataTable
    Private Dtable_GRUPE_SIROVINA As DataTable
    Private Dtable_GRUPE_TOUCH_SCREEN As DataTable
    Private Dtable_MJESTA_IZDAVANJA As DataTable
    Private Dtable_MJESTA_OTPREME As DataTable
    Private Dtable_TERASE As DataTable
    Private Dtable_KONOBARI As DataTable
    Private Dtable_TVRTKE As DataTable
    Private Dtable_DOBAVLJACI As DataTable
    Private Dtable_NARUCITELJI As DataTable
    Private Dtable_STOLOVI As DataTable

    Private Dtable_ARTIKLI As DataTable
    Private Dtable_SIROVINE As DataTable
    Private Dtable_NORMATIVI As DataTable

    Private Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI As DataTable
    Private Dtable_NAPOMENE As DataTable
    Private Dtable_NAPOMENE_ARTIKLI As DataTable

    Private Dtable_NARUDZBE_SLIJEDOVI As DataTable
    Private Dtable_SMJENE As DataTable

End Class
