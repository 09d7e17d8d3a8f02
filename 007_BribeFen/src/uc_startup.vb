Imports BribeFen.mod_public_variables

Public Class uc_startup

  ''' <summary>
  ''' Replaces the designer's fixed label text with the version held in var_Pub_VERZIJA.
  ''' </summary>
  Public Sub New()
    Try
      ' This call is required by the Windows Form Designer.
      Me.InitializeComponent()

      ' Add any initialization after the InitializeComponent() call.
      LabelMain.Text = "Pritario M POS utility V " & var_Pub_VERZIJA
    Catch ex As Exception
      MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

End Class
