' Declares the designer half of a Windows form that shows a progress bar, header and percentage
' labels, one status label per data category, and start, cancel and exit buttons. A
' BackgroundWorker field lets long work run off the UI thread. Because the controls are declared
' WithEvents, handlers elsewhere in the partial class can attach to them through Handles clauses.
' The class also holds a parent-form reference, a cancel flag, an error number and one DataTable
' per category, so the steps of a run can share state. Dispose releases the designer container
' before the base form is disposed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_TestPodaci_BAZA_STANDARD
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer added no container-held components, so the
        ' check avoids a null dereference; when disposing is False the call comes from
        ' finalization, and managed objects must not be touched then.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's window handle and child controls are
        ' released even when there is no component container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ProgressBarMain As System.Windows.Forms.ProgressBar
    Friend WithEvents btn_START As System.Windows.Forms.Button
    Friend WithEvents btn_EXIT As System.Windows.Forms.Button
    Friend WithEvents lbl_progress_main As System.Windows.Forms.Label
    Friend WithEvents lbl_progress_percent As System.Windows.Forms.Label
    ''' <summary>
    ''' BackgroundWorker raises ProgressChanged and RunWorkerCompleted on the thread that started
    ''' it, so the progress labels can be updated from those handlers; DoWork itself must not touch
    ''' controls.
    ''' </summary>
    Friend WithEvents bw_main As System.ComponentModel.BackgroundWorker
    Friend WithEvents lbl_progress_header As System.Windows.Forms.Label
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents Label_header As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_KASE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_GRUPE_PDV As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_GRUPE_ARTIKALA As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_GRUPE_PNP As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_UDALJENE_LOK As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_LOK_ISPORUKE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_GRUPE_TOUCH As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_GRUPE_SIROVINA As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_SIROVINE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_ARTIKLI As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_STOLOVI As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_OSOBE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_DOBAVLJACI As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_TVRTKE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_KONOBARI As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_TERASE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_NAPOMENE_ARTIKLI As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_NAPOMENE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_TOUCH_ARTIKLI As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_NORMATIVI As System.Windows.Forms.Label
    Friend WithEvents lbl_progress_STAT As System.Windows.Forms.Label
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_NARUDZBE_SLIJEDOVI As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_SMJENE As System.Windows.Forms.Label
    Friend WithEvents lbl_headline As System.Windows.Forms.Label

    ''' <summary>
    ''' Being Public, this field is Nothing until some caller assigns it, so any use must expect
    ''' that it may be empty.
    ''' </summary>
    Public Frm_Parent As frm_pub_M_A_I_N ' parent public form

    Private IsCanceled As Boolean               ' da li je forma pozvala metodu btn_cancel kojom smo zaustavili test procedure

    ''' <summary>
    ''' An Integer field starts at 0 until code assigns it.
    ''' </summary>
    Public ErrorNr As Integer                   ' šifra eventualne greške




    ' GLOBAL DATATABLES - da uzmem samo ID polja i generiram podatke ! ...
    Private Dtable_KASE As DataTable
    ''' <summary>
    ''' Like every field in this block, this table is Nothing until it is assigned, so it must be
    ''' filled before it is read.
    ''' </summary>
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
