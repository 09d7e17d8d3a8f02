''' <summary>
''' Creates the main form and runs the message loop on it, showing any escaping exception in a
''' dialog.
''' </summary>
Module mod_startup

  Sub main()

    Try

      Dim frm As BribeFen.frm_pub_M_A_I_N
      frm = New BribeFen.frm_pub_M_A_I_N

      Application.Run(frm)

    Catch ex As Exception
      MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

  End Sub

End Module
