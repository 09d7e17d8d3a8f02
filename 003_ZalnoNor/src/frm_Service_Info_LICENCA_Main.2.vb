' Sets up a licence information dialog whose behaviour depends on the mode passed to its
' constructor. The constructor fills label and button captions from the language modules, displays
' the GUI, then switches the form into a read-only view or an edit view. The closing and key
' handlers later branch on that stored mode, so it is the state the whole form shares. In
' read-only mode closing simply yields Cancel and only F7 and F12 act; in any other mode only F2
' and F6 act, and closing asks for confirmation unless a flag says to skip the question. Each
' method catches every exception and writes it to the error log with its own numeric prefix
' instead of rethrowing it.
Partial Public Class frm_Service_Info_LICENCA_Main
    Inherits System.Windows.Forms.Form

    Public Sub New(ByVal in_enum_FormMode As mod_CONSTANTS.Enum_DialogMode)
        Try
            InitializeComponent()

            ' The mode must be stored before the view is chosen below, because that choice and the
            ' later Closing and KeyDown handlers all branch on it.
            Me.enum_FormMode = in_enum_FormMode

            ' Captions are set only after InitializeComponent has created the controls; setting
            ' them earlier would fail on controls that do not exist yet.
            Me.SetAllStaticStrings()

#Region "GUI"
            Me.Display_GUI()
#End Region


            ' Any mode other than VIEW_READONLY gets the edit view, not only one particular edit
            ' value.
            If Me.enum_FormMode = mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY Then
                Me.SetView_READONLY()
            Else
                Me.SetView_EDIT()
            End If
        Catch ex As Exception
            ' A failure anywhere in construction is only logged, so the form is still created,
            ' possibly with some captions or the view not set.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56007600" & vbCrLf & ex.ToString())
        End Try
    End Sub

    Private Sub frm_Service_Info_Licenca_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try

            ' A read-only form closes without asking, and Cancel is set so the caller always gets
            ' the same result.
            If Me.enum_FormMode = mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Else
                ' When Flag_Exit_Without_Ask is True the close goes ahead without the question and
                ' keeps whatever DialogResult is already set.
                If Me.Flag_Exit_Without_Ask = False Then

                    Dim dig As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_lic_msgbox_ESCAPE_question, mod_CONSTANTS.Enum_MessageBox.MSG_QUESTION)
                    dig.ShowDialog()

                    ' OK from the question box means the user confirmed leaving, so the close goes
                    ' ahead with Cancel; any other answer keeps the form open by cancelling the
                    ' close event.
                    If dig.DialogResult = Windows.Forms.DialogResult.OK Then

                        Me.DialogResult = Windows.Forms.DialogResult.Cancel

                    Else
                        e.Cancel = True
                    End If
                End If
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56007601" & vbCrLf & ex.ToString())
        End Try
    End Sub

    Private Sub frm_Service_Info_Licenca_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Function keys are split by mode: F2 and F6 act only when not read-only, and F7 and
            ' F12 only when read-only, so each key does nothing in the other mode.
            Select Case e.KeyCode

                Case Keys.F2
                    If Me.enum_FormMode <> mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY Then
                        Me.StartOption_TESTNI_PODACI()
                    End If

                Case Keys.F6
                    If Me.enum_FormMode <> mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY Then
                        Me.StartOption_ONLINE_REGISTRACIJA()
                    End If

                Case Keys.F7
                    If Me.enum_FormMode = mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY Then
                        Me.StartOption_TISAK()
                    End If

                Case Keys.F12
                    If Me.enum_FormMode = mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY Then
                        Me.StartOption_IZMJENA()
                    End If

                Case Keys.Escape
                    ' Escape works in every mode; on a modally shown form, setting DialogResult
                    ' starts a close, so the Closing handler still asks for confirmation in edit
                    ' mode.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56007602" & vbCrLf & ex.ToString())
        End Try
    End Sub

    Private Sub SetAllStaticStrings()
        Try
            ' Captions come from two language modules, and one string can label matching fields in
            ' different groups, for example str_PT_POSTA labels both lbl_stat_1_4 and
            ' lbl_stat_2_3.
            Me.Text = mod_LANGUAGE.frm_lic_caption
            Me.lbl_stat_main_1.Text = mod_LANGUAGE.frm_lic_stat_main_1
            Me.lbl_stat_main_2.Text = mod_LANGUAGE.frm_lic_stat_main_2
            Me.lbl_stat_main_3.Text = mod_LANGUAGE.frm_lic_stat_main_3
            Me.lbl_stat_main_4.Text = mod_LANGUAGE.str_INACICA_PROGRAMA
            Me.lbl_stat_main_5.Text = mod_LANGUAGE_NEW.str_KORISNIK_PROGRAMA
            Me.lbl_stat_main_7.Text = mod_LANGUAGE_NEW.str_TIP_LICENCE
            Me.lbl_stat_main_8.Text = mod_LANGUAGE_NEW.str_PT_KONTAKT_PODACI
            Me.lbl_stat_main_9.Text = mod_LANGUAGE_NEW.str_PT_DETALJI_LICENCE
            Me.lbl_stat_main_10.Text = mod_LANGUAGE_NEW.str_STATUS_PROGRAMA

            '--- Objekt------------------------------------
            Me.lbl_stat_1_1.Text = mod_LANGUAGE.str_PT_TIP_OBJEKTA
            Me.lbl_stat_1_2.Text = mod_LANGUAGE.str_PT_NAZIV_OBJEKTA
            Me.lbl_stat_1_3.Text = mod_LANGUAGE_NEW.str_PT_ADRESA_NAZIV
            Me.lbl_stat_1_4.Text = mod_LANGUAGE_NEW.str_PT_POSTA
            Me.lbl_stat_1_5.Text = mod_LANGUAGE.str_PT_ADRESA_BROJ
            Me.lbl_stat_1_6.Text = mod_LANGUAGE_NEW.str_PT_MJESTO_NAZIV

            '--- Tvrtka------------------------------------
            Me.lbl_stat_2_1.Text = mod_LANGUAGE.str_PT_NAZIV_TVRTKE
            Me.lbl_stat_2_2.Text = mod_LANGUAGE_NEW.str_PT_ADRESA_NAZIV
            Me.lbl_stat_2_3.Text = mod_LANGUAGE_NEW.str_PT_POSTA
            Me.lbl_stat_2_4.Text = mod_LANGUAGE.str_PT_VLASNIK
            ' lbl_stat_2_5 and lbl_stat_2_7 are skipped in this group, so this method leaves any
            ' such labels untouched.
            Me.lbl_stat_2_6.Text = mod_LANGUAGE.str_PT_OIB
            Me.lbl_stat_2_8.Text = mod_LANGUAGE.str_PT_TEL
            Me.lbl_stat_2_9.Text = mod_LANGUAGE.str_PT_FAX
            Me.lbl_stat_2_10.Text = mod_LANGUAGE.str_PT_IBAN
            Me.lbl_stat_2_11.Text = mod_LANGUAGE.str_PT_ADRESA_BROJ
            Me.lbl_stat_2_12.Text = mod_LANGUAGE_NEW.str_PT_MJESTO_NAZIV

            '--- Mjesta------------------------------------
            Me.lbl_stat_3_2.Text = mod_LANGUAGE.str_PT_STOLOVI
            Me.lbl_stat_3_5.Text = mod_LANGUAGE.str_PT_NARUDZBA
            Me.lbl_stat_3_7.Text = mod_LANGUAGE.str_PT_SKLADISTE
            Me.lbl_stat_3_8.Text = mod_LANGUAGE.str_PT_ANDROID_SERVER

            '--- INFO Licence ------------------------------
            Me.lbl_stat_4_3.Text = mod_LANGUAGE.str_PT_DATUM_REGISTRACIJE
            Me.lbl_stat_4_9.Text = mod_LANGUAGE.str_PT_GLAVNI_HW_BROJ
            Me.lbl_stat_4_10.Text = mod_LANGUAGE.str_PT_IZRAC_HW_BROJ
            Me.lbl_stat_4_11.Text = mod_LANGUAGE.frm_lic_stat_main_6

            '-----------------------------------------------
            Me.lbl_stat_7_1.Text = mod_LANGUAGE_NEW.str_PT_POCETAK_LICENCE
            Me.lbl_stat_7_2.Text = mod_LANGUAGE_NEW.str_PT_KRAJ_LICENCE

            '-----------------------------------------------
            Me.lbl_stat_10_1.Text = mod_LANGUAGE_NEW.str_PT_DEMO_LICENCA

            '-----------------------------------------------
            Me.lbl_stat_8_5.Text = mod_LANGUAGE.str_PT_NAPOMENA

            '-----------------------------------------------
            Me.lbl_stat_9_1.Text = mod_LANGUAGE_NEW.str_PT_ADMINISTRATOR
            Me.lbl_stat_9_2.Text = mod_LANGUAGE_NEW.str_PT_ADMINISTRATOR_OIB
            Me.lbl_stat_9_3.Text = mod_LANGUAGE_NEW.str_PT_ID

            '-----------------------------------------------
            Me.lbl_stat_11_1.Text = mod_LANGUAGE.str_PT_KONTAKT_OSOBA
            Me.lbl_stat_11_2.Text = mod_LANGUAGE.str_PT_KONTAKT_MOBITEL
            Me.lbl_stat_11_3.Text = mod_LANGUAGE_NEW.str_PT_KONTAKT_EMAIL

            '--- BUTTONS
            Me.UltraButton_Tisak.Text = mod_LANGUAGE.str_Btn_ISPIS
            Me.UltraButton_OnlineReg.Text = mod_LANGUAGE_NEW.str_Btn_ONLINE_REGISTRACIJA
            Me.UltraButton_TestData.Text = mod_LANGUAGE_NEW.str_Btn_TESTNI_PODACI
            Me.UltraButton_Izmjena.Text = mod_LANGUAGE.str_Btn_IZMJENA

            '--- Footer label
            Me.lab_F_options.Text = ""

        Catch ex As Exception
            ' An exception stops at the first failing caption and leaves every later caption
            ' unset; it is logged here rather than passed on to the constructor.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56007603" & vbCrLf & ex.ToString())
        End Try
    End Sub

End Class
