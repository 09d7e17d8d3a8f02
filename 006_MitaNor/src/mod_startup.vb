'===========================================================
' Start of the program: the main form frm_pub_MAIN, shown with ShowDialog.
'===========================================================
Module mod_startup

    <STAThread()> _
    Public Sub main()
        Dim frm As New frm_pub_MAIN
        frm.ShowDialog()
    End Sub

End Module
