Public Class uc_startup
    Public Sub New()

        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' The version string is appended after InitializeComponent, which replaces the
            ' designer text.
            LabelMain.Text = "Pritario POS utility V " + mod_public_variables.var_Pub_VERZIJA

        Catch ex As Exception

            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub
    
End Class
