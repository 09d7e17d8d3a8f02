' Saves the database settings passed to the administrator control and shows their current business
' year on a label; SetCurrentDBSettings stores the object first, then calls
' DisplayCurrentDBSettings.
Imports System.Data.SqlClient

Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl


    Public Sub SetCurrentDBSettings(ByVal InDBsettings As cls_settings_dbase)
        Try

            var_OriginalDBSettings = InDBsettings
            Call DisplayCurrentDBSettings(InDBsettings)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("90103" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub DisplayCurrentDBSettings(ByVal InDBsettings As cls_settings_dbase)
        Try
            ' Passing Nothing throws here; the error is logged under code 90104, not 90103, and
            ' the label keeps its previous text.
            lbl_BUSS_year.Text = InDBsettings.CurrentBussinessYear

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("90104" & vbNewLine & ex.ToString)
        End Try

    End Sub

  End Class
