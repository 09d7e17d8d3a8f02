''' <summary>
''' Shows a one-record report dialog with a date, a name and a formatted total taken from a
''' cls_izvj_Kon_NARUDZBE_KONOBAR object. The constructor first applies the skin styling and then
''' the localized label texts, and the caller must pass the data through SetData before showing the
''' form. The form closes through DialogResult: Escape gives Cancel and the button gives OK. Every
''' routine catches its own exceptions and writes them to the error log with a distinct numeric
''' code, so failures never reach the caller.
''' </summary>
Public Class frm_Konobar_IZVJ_NARUDZBE_KONOBAR

    ''' <summary>
    ''' Stays Nothing until SetData runs, and is replaced on each later call.
    ''' </summary>
    Public CurrentObj As cls_izvj_Kon_NARUDZBE_KONOBAR

    Public Sub New()

        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Call Display_GUI()

            ' Both setup calls touch designer-created controls, so they must follow
            ' InitializeComponent. If Display_GUI throws, the catch skips the localized texts as
            ' well.
            Call SetAllStaticStrings()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3803800" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub frm_Konobar_IZVJ_NARUDZBE_KONOBAR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        '###################################
        Try
            '###################################

            If e.KeyCode = Keys.F10 Then
                ' F10 and F11 open shared form instances from mod_STARTUP modally, so this dialog
                ' waits until they close.
                Call mod_STARTUP.memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                Call mod_STARTUP.memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.Escape Then
                ' Setting DialogResult on a modally shown form closes it, so Escape ends the
                ' dialog with Cancel.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
            '###################################

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3803801" & vbNewLine & ex.ToString)
        End Try
        '###################################

    End Sub

    ''' <summary>
    ''' Despite its name, this button closes the dialog with OK rather than Cancel, so callers
    ''' checking for Cancel only see Escape.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click

        '###################################
        Try
            '###################################

            Me.DialogResult = Windows.Forms.DialogResult.OK
            '###########################
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3803802" & vbNewLine & ex.ToString)
        End Try
        '###################################

    End Sub

    ''' <summary>
    ''' If inObj is Nothing, the first member access throws and the error is logged. CurrentObj is
    ''' still assigned, but the labels keep their previous text.
    ''' </summary>
    Sub SetData(ByVal inObj As cls_izvj_Kon_NARUDZBE_KONOBAR)

        '###################################
        Try
            '###################################

            Me.CurrentObj = inObj

            ' The date renders as day.month.year with zero padding, for example day 5 of month 3
            ' shows as 05.03 followed by the four-digit year.
            Me.lbl_nadnevak.Text = CurrentObj.var_NADNEVAK.ToString("dd.MM.yyyy")

            Me.lbl_konobar.Text = CurrentObj.var_KONOBAR_NAME

            ' The pattern groups thousands and forces two decimals, so 1234.5 becomes 1,234.50
            ' under a culture using comma grouping, and 0 becomes 0.00.
            Me.lbl_ukupno.Text = CurrentObj.var_UKUPNO.ToString("####,##0.00")

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3803803" & vbNewLine & ex.ToString)
        End Try
        '###################################

    End Sub

    ''' <summary>
    ''' Captions come from two language modules, so changing the language there changes these labels
    ''' on the next construction.
    ''' </summary>
    Sub SetAllStaticStrings()

        '###################################
        Try
            '############################################################################

            Me.Text = mod_LANGUAGE_NEW.frm_Kon_Nar_FinIzvj_Konobar_Headline
            Me.lbl_main.Text = mod_LANGUAGE_NEW.frm_Kon_Nar_FinIzvj_Konobar_Headline


            '#############

            Me.lbl_Stat_1.Text = mod_LANGUAGE.str_PT_KONOBAR
            Me.lbl_Stat_2.Text = mod_LANGUAGE.str_PT_UKUPNO
            Me.lbl_Stat_3.Text = mod_LANGUAGE.str_PT_NADNEVAK
            Me.lab_F_options.Text = mod_LANGUAGE_NEW.frm_Kon_Nar_FinIzvj_Konobar_Foptions
            '############################################################################
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3803804" & vbNewLine & ex.ToString)
        End Try
        '###################################

    End Sub

    ''' <summary>
    ''' Colours and fonts come from shared skin settings, with one styling helper per label role.
    ''' </summary>
    Private Sub Display_GUI()

        '##############################################################################################
        Try
            '##############################################################################################

            Me.BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor

            '############################################################
            '############################################################

            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_nadnevak)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_konobar)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_ukupno)

            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat_1)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat_2)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat_3)


            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options)

            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            '##########################################################################

            If mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC Then

                ' For the PC program type, the button is hidden and the F-key hint label is shown
                ' instead, so closing then relies on Escape. Any other type shows the button and
                ' hides the hint.
                Me.UltraButton_Cancel.Visible = False
                Me.lab_F_options.Visible = True

            Else

                Me.UltraButton_Cancel.Visible = True
                Me.lab_F_options.Visible = False

            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3803805" & vbNewLine & ex.ToString)
        End Try
        '###################################

    End Sub

End Class
