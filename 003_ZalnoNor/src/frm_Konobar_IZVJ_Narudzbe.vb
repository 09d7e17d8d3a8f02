' Shows a read-only order report summary as a modal dialog, giving the date and the total taken
' from a cls_izvj_Kon_NARUDZBE object. The constructor builds the controls, applies the shared
' skin styling and sets the captions. The caller then passes the report object to SetData. F10 and
' F11 open the shared calculator and calendar dialogs, and Escape or the button closes the form.
' Every method logs any exception to the error file under its own numeric code instead of
' rethrowing it.
Imports System.ComponentModel

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports ZalnoNor.mod_GUI_MAIN

Public Class frm_Konobar_IZVJ_NARUDZBE

    ''' <summary>
    ''' Holds the object from the last SetData call and stays Nothing until SetData runs.
    ''' </summary>
    Public CurrentObj As cls_izvj_Kon_NARUDZBE

    Sub New()

        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            Call Display_GUI()
            Call SetAllStaticStrings()


        Catch eX As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("3803700" & vbNewLine & eX.ToString)
        End Try
    End Sub


    Private Sub frm_Konobar_IZVJ_NARUDZBE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown


        Try

            If e.KeyCode = Keys.F10 Then
                Call ZalnoNor.mod_STARTUP.memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                Call ZalnoNor.mod_STARTUP.memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.Escape Then

                ' Setting DialogResult closes a modally shown form, so Escape returns Cancel to
                ' the caller.
                DialogResult = Windows.Forms.DialogResult.Cancel
            End If


        Catch eX As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("3803701" & vbNewLine & eX.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try

            ' Closes the dialog with OK, unlike Escape, which returns Cancel.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch eX As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("3803702" & vbNewLine & eX.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' If inObj is Nothing, the property reads throw and the error is logged, so the labels keep
    ''' their previous text.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_izvj_Kon_NARUDZBE)
        Try
            CurrentObj = inObj

            lbl_nadnevak.Text = CurrentObj.var_NADNEVAK.ToString("dd.MM.yyyy")
            ' The format groups thousands and always shows two decimals, so 1234.5 becomes
            ' 1,234.50 under a culture that uses comma grouping.
            lbl_ukupno.Text = CurrentObj.var_UKUPNO.ToString("####,##0.00")

        Catch eX As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("3803703" & vbNewLine & eX.ToString)
        End Try
    End Sub


    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frm_Kon_Nar_FinIzvj_Headline
            lbl_main.Text = frm_Kon_Nar_FinIzvj_Headline

            lbl_Stat_2.Text = str_PT_UKUPNO
            lbl_Stat_3.Text = str_PT_NADNEVAK


            lab_F_options.Text = frm_Kon_Nar_FinIzvj_Foptions
        Catch eX As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("3803704" & vbNewLine & eX.ToString)
        End Try
    End Sub


    Private Sub Display_GUI()
        Try


            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)

            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_nadnevak)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_ukupno)

            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_2)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_3)

            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' Only one of the two controls is visible: PC installs show the F-key hint label, and
            ' every other program type shows the close button instead.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Cancel.Visible = False
                lab_F_options.Visible = True
            Else
                UltraButton_Cancel.Visible = True
                lab_F_options.Visible = False
            End If
        Catch eX As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("3803705" & vbNewLine & eX.ToString)
        End Try
    End Sub

End Class
