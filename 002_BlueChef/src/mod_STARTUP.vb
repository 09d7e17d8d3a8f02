''' <summary>
''' Shows the splash form modally, then runs the message loop on the shared main form until it
''' closes. Any exception escaping either step is shown in an error message box before the program
''' ends.
''' </summary>
Module mod_STARTUP

    '*********************************************************************************************************************************
    ' Place for inicializing of global stuff
    '*********************************************************************************************************************************
    <STAThread()> _
    Public Sub main()
        Try
            ' Show splash screen
            Dim SPLASHFORM_MAIN As New frm_Main_SPLASHSCREEN
            SPLASHFORM_MAIN.ShowDialog()

            ' Initialize our app
            Application.Run(PubVar_FORM_MAIN)
        Catch ex As Exception
            ' Only the message text is shown; the exception type and stack are not.
            Dim l_OBJ_Message_box As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            l_OBJ_Message_box.ShowDialog()
        End Try

    End Sub

End Module
