' Initializes the administrator control in one pass: it clears the status labels, sets static
' texts and button focus behaviour, and builds the toolbar dropdowns from configuration. It then
' runs each panel's resize logic and shows the GUI in the normal view. When the licensed user type
' is not BLAGAJNA, it blanks and hides the four settings labels.
Imports Infragistics.Win.UltraWinEditors
Imports System.Collections.Generic 'Dictionary
Imports Newtonsoft.Json
Imports System.Drawing.Text
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

#Region "MAIN"

#Region "MAIN INIT"
    Public Sub MAIN_INIT_____A_L_L()
        Try
            Me.lbl_time.Text = ""
            Me.lbl_nefiskal_racuni_info.Text = ""
            Me.lbl_nefiskal_napojnice_info.Text = ""

            SetAllStaticStrings()
            SetAllButtons_ACCEPT_FOCUS()

            MainToolBar_Set_DropDownButtonsToolItems_BasedOnConfig()

            ' The resize handlers are called directly with Nothing for sender and event args, so
            ' the layout is computed once before display.
            panel_back_1_Resize(Nothing, Nothing)
            GroupBox_OsnovniPodaci_Resize(Nothing, Nothing)
            GroupBox_Pregledi_Resize(Nothing, Nothing)
            GroupBox_Izvjestaji_Resize(Nothing, Nothing)
            GroupBox_Skladiste_Resize(Nothing, Nothing)
            GroupBox_Management_Resize(Nothing, Nothing)
            GroupBox_Servis_Resize(Nothing, Nothing)
            Panel_Bottom_Resize(Nothing, Nothing)

            Display_GUI()

            SetView_NORMAL()

            ' For BLAGAJNA the four settings labels keep their existing text and visibility.
            If Not mod_CONFIGURATION.varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
                Me.lbl_fiskalizacija_settings.Text = ""
                Me.lbl_certifikat_settings.Text = ""
                Me.lbl_nap_posl_prostor_settings.Text = ""
                Me.lbl_nap_uredaj_settings.Text = ""

                Me.lbl_fiskalizacija_settings.Visible = False
                Me.lbl_certifikat_settings.Visible = False
                Me.lbl_nap_posl_prostor_settings.Visible = False
                Me.lbl_nap_uredaj_settings.Visible = False
            End If

        Catch ex As Exception
            ' The error is logged with code 90100 and swallowed, so a failure leaves
            ' initialization partly done and the caller sees no exception.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("90100" & vbNewLine & ex.ToString)
        End Try

    End Sub


#End Region

   
#End Region

#Region "EVENTS"


#End Region

End Class
