''' <summary>
''' A modal progress dialog that unpacks a zip archive on a background worker and refuses to close
''' until that work has finished. The caller sets ArgumentObj_1 to the archive path and
''' ArgumentObj_2 to the output folder before calling ShowDialog. Load creates and starts the
''' worker, DoWork runs the extraction, and RunWorkerCompleted raises FormCloseOK and sets
''' DialogResult so the form can close. FormClosing cancels any close that comes before that flag is
''' set. The outcome is left in Var_ErrorDescription: empty on success, or the exception message on
''' failure, for the caller to read after ShowDialog returns.
''' </summary>
Public Class frm_Update_PROGRESS


    '===========================================================
    '===========================================================
    Private FormCloseOK As Boolean = False


    '===========================================================
    '===========================================================
    Private ThreadWaitMiliSec As Integer = 50


    '===========================================================
    '===========================================================
    Public ArgumentObj_1


    '===========================================================
    '===========================================================
    Public ArgumentObj_2


    '===========================================================
    '===========================================================
    Public Var_ErrorDescription As String


    '===========================================================
    '===========================================================
    Private Sub frm_UpdateProgress_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '===========================================================
            bw_main = New System.ComponentModel.BackgroundWorker
            ' The worker is created only when the form loads, so extraction begins as the dialog
            ' appears. Because the handlers use Handles clauses on a WithEvents field, assigning
            ' the new instance binds DoWork and RunWorkerCompleted to it.
            bw_main.RunWorkerAsync()
            '===========================================================
            '===========================================================
        Catch ex As Exception
            '=====
            '=====
        End Try
    End Sub


    '===========================================================
    '===========================================================
    Private Sub frm_UpdateProgress_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            '===========================================================
            If (Me.FormCloseOK = False) Then
                ' Blocks closing by the user, for example from the title bar, while extraction is
                ' still running.
                e.Cancel = True
            End If
            '===========================================================
            '===========================================================
        Catch ex As Exception
            '=====
            '=====
        End Try
    End Sub


    '===========================================================
    '===========================================================
    Private Sub bw_main_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        ' Cleared first, so an empty value after the worker ends means no exception occurred.
        Try
            '===========================================================
            Me.Var_ErrorDescription = ""
            '===========================================================
            Dim FileZipPath As String = Me.ArgumentObj_1
            ' Both arguments are untyped and converted to String here, so they must hold paths
            ' before ShowDialog starts the form.
            Dim OutputFolder As String = Me.ArgumentObj_2
            ' Extraction runs on the worker thread. A missing file, a bad archive or an entry
            ' outside the folder throws, and the exception's message is stored below.
            SharpZipLib_DECOMPRESS_ZIP_FILE(FileZipPath, OutputFolder)
            '===========================================================
            System.Threading.Thread.Sleep(300)
            '===========================================================
            '===========================================================
            '===========================================================
        Catch ex As Exception
            '=====
            Me.Var_ErrorDescription = ex.Message
            '=====
        End Try
    End Sub


    '===========================================================
    '===========================================================
    Private Sub bw_main_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        ' Runs after DoWork returns. Because DoWork catches its own exceptions, this runs after
        ' both success and failure.
        Try
            '===========================================================
            Me.FormCloseOK = True
            ' Must follow setting the flag. Setting DialogResult closes the modal form and raises
            ' FormClosing, which would cancel the close while FormCloseOK is still False.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            '===========================================================
            '===========================================================
        Catch ex As Exception
            '=====
            '=====
        End Try
    End Sub


End Class
