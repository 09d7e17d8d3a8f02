Module mod_startup
    <System.STAThreadAttribute()> _
    Public Sub main()
        ' Exceptions from creating the main form or from Application.Run are shown, and then main
        ' returns.
        Try
            Dim DummyMain As New frm_pub_M_A_I_N
            Application.Run(DummyMain)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Module
