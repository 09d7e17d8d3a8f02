' Read-only licence dialog that shows the premises and company details stored in a
' cls_settings_licence object, plus yes/no flags for the tables, orders and warehouse features.
' The constructor fixes caption text and skin styling, and the caller must then pass the licence
' object to SetData to fill in the values. Escape closes the dialog with Cancel, and the Cancel
' button closes it with OK. Each method catches its own exceptions and logs them with its own
' numeric code, so one failing step never stops the dialog from opening.
Option Explicit On
Option Strict On
Public Class frm_Service_Info_LICENCA_Work
    'OVO SE VIDI SAMO KADA JE LICENCA ISTEKLA
    Private CurObj As cls_settings_licence
    Public Sub New()
        ' The order matters: controls must exist before captions and skin colours can be set on
        ' them. A failure in either helper is logged inside that helper, so later steps still run.
        Try
            InitializeComponent()
            SetAllStaticStrings()
            Display_GUI()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56107600" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_Service_Info_Licenca_Work_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Setting DialogResult on a form shown with ShowDialog closes it and returns that
            ' value to the caller. Other keys are ignored.
            Select Case e.KeyCode
                Case Keys.Escape 'exit
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56107601" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub SetAllStaticStrings()
        Try
            ' The window title and the main heading share the same text.
            Me.Text = frm_lic_regInfo_REG_LICENCE_WORK
            lbl_main.Text = frm_lic_regInfo_REG_LICENCE_WORK

            lbl_stat_main_1.Text = frm_lic_stat_main_1
            lbl_stat_main_2.Text = frm_lic_stat_main_2
            lbl_stat_main_3.Text = frm_lic_stat_main_3
            'LABELE
            With Me
                lbl_stat_1_1.Text = str_PT_TIP_OBJEKTA
                lbl_stat_1_2.Text = str_PT_NAZIV_OBJEKTA
                lbl_stat_1_3.Text = str_PT_ADRESA_NAZIV
                lbl_stat_1_4.Text = str_PT_POSTA
                lbl_stat_1_5.Text = str_PT_ADRESA_BROJ
                lbl_stat_1_6.Text = str_PT_MJESTO_NAZIV

                lbl_stat_2_1.Text = str_PT_NAZIV_TVRTKE
                lbl_stat_2_2.Text = str_PT_ADRESA_NAZIV
                lbl_stat_2_3.Text = str_PT_POSTA
                lbl_stat_2_4.Text = str_PT_VLASNIK
                lbl_stat_2_6.Text = str_PT_OIB
                lbl_stat_2_8.Text = str_PT_TEL
                lbl_stat_2_9.Text = str_PT_FAX
                lbl_stat_2_10.Text = str_PT_IBAN
                lbl_stat_2_11.Text = str_PT_ADRESA_BROJ
                lbl_stat_2_12.Text = str_PT_MJESTO_NAZIV

                lbl_stat_3_2.Text = str_PT_STOLOVI
                lbl_stat_3_5.Text = str_PT_NARUDZBA
                lbl_stat_3_7.Text = str_PT_SKLADISTE

                lab_F_options.Text = frm_lic_Foption_EXIT_ONLY
            End With
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56107602" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetData(ByVal inObjLic As cls_settings_licence)
        Try
            ' If inObjLic is Nothing, the first flag check throws NullReferenceException, which is
            ' caught and logged, and every label keeps its previous text.
            CurObj = inObjLic
            With Me
                ' Each feature flag shows str_D with the OK colour or str_N with the error colour.
                ' These three labels get no styling call in Display_GUI, so these colours are the
                ' only ones set on them in this class.
                If CurObj.var_PROGRAM_USE_TABLES Then
                    .lbl_stolovi.Text = str_D
                    .lbl_stolovi.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                Else
                    .lbl_stolovi.Text = str_N
                    .lbl_stolovi.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                End If
                If CurObj.var_PROGRAM_USE_NARUDZBA Then
                    .lbl_narudzba.Text = str_D
                    .lbl_narudzba.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                Else
                    .lbl_narudzba.Text = str_N
                    .lbl_narudzba.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                End If
                If CurObj.var_PROGRAM_USE_SKLADISTE Then
                    .lbl_skladiste.Text = str_D
                    .lbl_skladiste.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                Else
                    .lbl_skladiste.Text = str_N
                    .lbl_skladiste.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                End If
                ' Labels treat a single & as an access-key marker and hide it, so it is doubled to
                ' show it literally: "Bar & Grill" becomes "Bar && Grill" and displays as "Bar &
                ' Grill". The other fields are assigned unchanged.
                .lbl_tip_objekta.Text = CurObj.str_CONFIG_ObjectType.Replace("&", "&&")
                .lbl_naziv_objekta.Text = CurObj.str_CONFIG_ObjectName.Replace("&", "&&")
                ' A Nothing string in any Replace call above throws, and the remaining labels
                ' below keep their old text.
                .lbl_adresa_objekta_naziv.Text = CurObj.str_CONFIG_ObjectAddress_Name
                .lbl_adresa_objekta_broj.Text = CurObj.str_CONFIG_ObjectAddress_Broj
                .lbl_postanski_broj_objekta.Text = CurObj.str_CONFIG_ObjectPlace_PostanskiBroj
                .lbl_mjesto_objekta.Text = CurObj.str_CONFIG_ObjectPlace_Name

                .lbl_naziv_tvrtke.Text = CurObj.str_CONFIG_CompanyName.Replace("&", "&&")
                .lbl_adresa_tvrtke_naziv.Text = CurObj.str_CONFIG_CompanyAddress_Name
                .lbl_adresa_tvrtke_broj.Text = CurObj.str_CONFIG_CompanyAddress_Broj
                .lbl_postanski_broj_tvrtke.Text = CurObj.str_CONFIG_CompanyPlace_PostanskiBroj
                .lbl_mjesto_tvrtke.Text = CurObj.str_CONFIG_CompanyPlace_Name
                .lbl_vlasnik.Text = CurObj.str_CONFIG_CompanyDirector
                .lbl_oib.Text = CurObj.str_CONFIG_CompanyOIB
                .lbl_IBAN.Text = CurObj.str_CONFIG_CompanyIBAN
                .lbl_tel.Text = CurObj.str_CONFIG_CompanyTel
                .lbl_fax.Text = CurObj.str_CONFIG_CompanyFax
            End With
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56107603" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The labels use three styling tiers: section headers, field captions and value labels. This
    ''' method is Public and only restyles, so calling it again leaves the data from SetData in
    ''' place.
    ''' </summary>
    Public Sub Display_GUI()
        Try
            'Me SKIN
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            'LABELE
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_main_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_main_2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_main_3)

            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_1_1)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_1_2)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_1_3)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_1_4)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_1_5)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_1_6)

            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_2_1)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_2_2)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_2_3)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_2_4)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_2_6)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_2_8)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_2_9)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_2_10)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_2_11)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_2_12)

            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_3_2)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_3_5)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_3_7)

            SET_GUI_FORMS_LABEL_MAIN(lbl_tip_objekta)
            SET_GUI_FORMS_LABEL_MAIN(lbl_naziv_objekta)
            SET_GUI_FORMS_LABEL_MAIN(lbl_adresa_objekta_naziv)
            SET_GUI_FORMS_LABEL_MAIN(lbl_adresa_objekta_broj)
            SET_GUI_FORMS_LABEL_MAIN(lbl_postanski_broj_objekta)
            SET_GUI_FORMS_LABEL_MAIN(lbl_mjesto_objekta)
            '-----------------------------------------------
            SET_GUI_FORMS_LABEL_MAIN(lbl_naziv_tvrtke)
            SET_GUI_FORMS_LABEL_MAIN(lbl_adresa_tvrtke_naziv)
            SET_GUI_FORMS_LABEL_MAIN(lbl_adresa_tvrtke_broj)
            SET_GUI_FORMS_LABEL_MAIN(lbl_postanski_broj_tvrtke)
            SET_GUI_FORMS_LABEL_MAIN(lbl_mjesto_tvrtke)

            SET_GUI_FORMS_LABEL_MAIN(lbl_vlasnik)
            SET_GUI_FORMS_LABEL_MAIN(lbl_oib)
            SET_GUI_FORMS_LABEL_MAIN(lbl_IBAN)
            SET_GUI_FORMS_LABEL_MAIN(lbl_tel)
            SET_GUI_FORMS_LABEL_MAIN(lbl_fax)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)
            'DUGMICI
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' On the PC program type the F-key hint label is shown instead of the on-screen
            ' button. Every other type gets a clickable Cancel button and no hint.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                lab_F_options.Visible = True
                UltraButton_Cancel.Visible = False
            Else
                lab_F_options.Visible = False
                UltraButton_Cancel.Visible = True
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56107604" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The handler picks the action by control name, so more buttons can be added to the Handles
    ''' clause with their own Case. A name with no matching Case does nothing.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            ' DirectCast throws InvalidCastException if the sender is not an UltraButton, and that
            ' exception is logged by the Catch below.
            Dim btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            Select Case btn.Name
                Case "UltraButton_Cancel"
                    ' The button returns OK while Escape returns Cancel, so the caller can tell
                    ' the two ways of closing apart.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56107605" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
