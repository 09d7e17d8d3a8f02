' Presents a menu of three reports and a cancel button, and routes each button click by its name
' to a StartOption method. Each of those methods asks for a date range, or a day and a time,
' through selection forms, and turns the input into exact bounds. It then queries the database
' directly, or hands the arguments to a wait form identified by a numeric mode, and finally opens
' the result form or an error box. Escape and Cancel close the dialog with DialogResult Cancel.
' Failures in form setup and events are written to the error log under numeric codes, while
' failures while building a report are shown to the user.
Option Strict Off
Option Explicit On

Public Class Frm_Custom_Belnerio_MAIN

    ''' <summary>
    ''' InitializeComponent must run first because Display_GUI styles the buttons it creates. An
    ''' exception is logged and not rethrown, so the caller still receives the form, possibly
    ''' unstyled.
    ''' </summary>
    Sub New()
        Try
            InitializeComponent()

            Call Display_GUI()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("340081900" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_cust_BELNERIO_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                ' Setting DialogResult on a modally shown form closes it, so Escape acts like the
                ' Cancel button.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("340081901" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            'For backcolor setting
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_FIN_IZVJ_BEZ_CIGARETA)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_IZVJ_CIGARETE)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_SLAD_BEZ_CIGARETA)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("340081903" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_IZVJ_CIGARETE.Click, UltraButton_SLAD_BEZ_CIGARETA.Click, UltraButton_FIN_IZVJ_BEZ_CIGARETA.Click, UltraButton_Cancel.Click
        Try
            Dim Btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' Dispatch depends on the designer Name of each button, so renaming a button without
            ' changing its Case leaves its click doing nothing.
            Select Case Btn.Name
                Case "UltraButton_FIN_IZVJ_BEZ_CIGARETA"
                    Call Me.StartOption_FIN_IZVJ_BEZ_CIGARETA()
                Case "UltraButton_IZVJ_CIGARETE"
                    Call Me.StartOption_IZVJ_CIGARETE()
                Case "UltraButton_SLAD_BEZ_CIGARETA"
                    Call Me.StartOption_SKLADISTE()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("340081904" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_FIN_IZVJ_BEZ_CIGARETA()
        Try
            ' The period form is held outside this class, and its DialogResult and selected days
            ' are read only after ShowDialog returns.
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim DateFrom As Date
                Dim DateTo As Date

                DateFrom = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                DateTo = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                'ovako provjerava
                DateFrom = New Date(DateFrom.Year, DateFrom.Month, DateFrom.Day, 0, 0, 0)
                DateTo = New Date(DateTo.Year, DateTo.Month, DateTo.Day, 23, 59, 59)

                ' Unlike the other two reports, this query runs directly on the UI thread without
                ' a wait form.
                Dim ObjIZV_BEZ_CIG As cls_custom_Belnerio_FIN_IZVJ_BEZ_CIGARETA = var_DatabaseObject.DBase_Custom_BELNERIO_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA_BEZ_CIGARETA(DateFrom, DateTo, mod_custom_BELNERIO_GRUPA_ARTIKALA_CIGARETE_ID)

                Dim FRM As New Frm_Custom_Belnerio_IZVJESTAJ_FIN_BEZ_CIGARETA
                FRM.SetData_FINANC_PO_VRSTAMA_PLACANJA(ObjIZV_BEZ_CIG)
                FRM.ShowDialog()
            End If

        Catch ex As Exception
            ' Report errors are shown in a message box instead of being logged.
            Dim frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
        End Try
    End Sub

    Public Sub StartOption_IZVJ_CIGARETE()
        Try
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim DateFrom As Date
                Dim DateTo As Date

                DateFrom = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                DateTo = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                'ovako provjerava
                DateFrom = New Date(DateFrom.Year, DateFrom.Month, DateFrom.Day, 0, 0, 0)
                DateTo = New Date(DateTo.Year, DateTo.Month, DateTo.Day, 23, 59, 59)

                Dim ObjIZVJ_CIG As New cls_custom_Belnerio_IZVJ_CIGARETE
                ObjIZVJ_CIG.DateStart = DateFrom
                ObjIZVJ_CIG.DateEnd = DateTo
                ObjIZVJ_CIG.Grupa_Artikala_ID_CIGARETE = mod_custom_BELNERIO_GRUPA_ARTIKALA_CIGARETE_ID

                ' Mode 1 tells the wait form which job to run with ArgumentObj_1. Afterwards it
                ' exposes either ResObj or a non-empty Var_ErrorDescription.
                Dim Frm As New Frm_Custom_Belnerio_WAIT(1, "IZVJEŠTAJ GRUPA ARTIKALA (CIGARETE)")
                Frm.ArgumentObj_1 = ObjIZVJ_CIG
                Frm.ShowDialog()

                ' Repaints this menu after the wait dialog closes, before the result or error form
                ' opens over it.
                Me.Refresh()
                Call Application.DoEvents()

                ' An empty error description is treated as success, and only then is ResObj read
                ' and cast to the report class.
                If Frm.Var_ErrorDescription = "" Then
                    Dim Obj As cls_custom_Belnerio_IZVJ_CIGARETE
                    Obj = Frm.ResObj
                    Dim FRM_X As New Frm_Custom_Belnerio_IZVJESTAJ_CIGARETE
                    FRM_X.SetData(Obj)
                    FRM_X.ShowDialog()
                Else
                    Dim FRM_X As New frm_Pub_MESSAGEBOX(Frm.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                    FRM_X.ShowDialog()
                End If
                ' The wait form is disposed only after its result and error have been read,
                ' because closing a form opened with ShowDialog does not dispose it.
                Frm.Dispose()
            End If

        Catch ex As Exception
            Dim frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
        End Try
    End Sub

    Public Sub StartOption_SKLADISTE()
        Try
            memFrm_Izvj_SelectDay.ShowDialog()
            If memFrm_Izvj_SelectDay.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim var_SelectedDate As Date = memFrm_Izvj_SelectDay.var_SelectedDay
                Dim FORMT As New frm_Pub_SELECT_TIME
                ' The time picker is prefilled with the current hour and minute, and the chosen
                ' date is passed as dd.MM.yyyy text.
                FORMT.SetData(str_frmQueryTime_STANJE_SKLADISTA, str_frmQueryTime_SELECTED_DATE, var_SelectedDate.ToString("dd.MM.yyyy"), Now.Hour, Now.Minute)
                FORMT.ShowDialog()

                If FORMT.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' The start is a fixed date of 1 Jan 2000. The end combines the chosen day
                    ' with the picked hour and minute, so 12 Jun at 18:45 gives 12 Jun 18:45:00.
                    Dim DateFrom As DateTime = New DateTime(2000, 1, 1, 0, 0, 0)
                    Dim DateTo As DateTime = New DateTime(var_SelectedDate.Year, var_SelectedDate.Month, var_SelectedDate.Day, FORMT.var_Selected_HOUR, FORMT.var_Selected_MINUTE, 0)

                    ' Mode 2 takes two arguments, the start and end moments, in place of a single
                    ' report object.
                    Dim Frm As New Frm_Custom_Belnerio_WAIT(2, str_UC_Admin_WaitMsg_STANJE_SKLADISTA)
                    Frm.ArgumentObj_1 = DateFrom
                    Frm.ArgumentObj_2 = DateTo
                    Frm.ShowDialog()

                    Me.Refresh()
                    Call Application.DoEvents()

                    If Frm.Var_ErrorDescription = "" Then
                        Dim Obj As cls_sklad_REPORT_Stanje_Detaljno
                        Obj = Frm.ResObj

                        Dim FRM_X As New frm_Skladiste_Report_SKLADISTE_DETALJNO
                        FRM_X.SetData(Obj, Enum_SkladVrijeme.POVIJEST_STANJA)
                        FRM_X.ShowDialog()
                    Else
                        Dim FRM_X As New frm_Pub_MESSAGEBOX(Frm.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                        FRM_X.ShowDialog()
                    End If
                    Frm.Dispose()
                End If
            End If

        Catch ex As Exception
            Dim frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
        End Try
    End Sub

End Class
