' Shows a block of error text in a dialog. The constructor clears txt_error, setData fills it with
' the caller's text, and the exit button closes the dialog with OK. Call setData before ShowDialog
' so the text is there when the dialog opens.
Imports System.Data.SqlClient
Imports System.Windows.Forms

Public Class frm_pub_ERROR_WITH_DESCRIPTION

#Region "deklaracije varijabli"

#End Region
#Region "procedure POCETAK"

    Public Sub New()
        Try
            InitializeComponent()
            txt_error.Text = ""
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub setData(ByVal inText As String)
        Try
            txt_error.Text = inText
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region
#Region "procedure KRAJ"

    Private Sub btn_EXIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_EXIT.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
