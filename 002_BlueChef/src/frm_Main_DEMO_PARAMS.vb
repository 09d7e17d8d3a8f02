''' <summary>
''' A modal dialog for editing four shared integer settings, var_Demo_BROJ_NARUDZBI,
''' var_Demo_POSTOTAK_POPUNJENOSTI, var_Demo_BROJ_STAVKI_OD and var_Demo_BROJ_STAVKI_DO, using its
''' value labels as a working copy. The constructor styles the controls and sets the captions, but
''' it does not load any values. A caller must run Display_Current_Config before showing the form,
''' or the labels keep their designer text. Each value button opens a numeric prompt whose result is
''' clamped into a range. OK parses the labels back into the shared variables, while Cancel or
''' Escape closes the form without writing anything. Every method catches its own exceptions, logs
''' them with a distinct code and shows an error box instead of rethrowing.
''' </summary>
Public Class frm_Main_DEMO_PARAMS
    Public Sub New()
        Try
            InitializeComponent()
            Display_GUI()
            SetAllStaticStrings()
        Catch ex As Exception
            ' A failure during construction is reported here and not thrown, so the caller still
            ' gets a form, possibly only partly styled or captioned.
            Call mod_log_ErrorFileWrite("1404000" + vbNewLine + ex.ToString)
            Dim box As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            box.ShowDialog()
        End Try
    End Sub

#Region "Standard functons"
    Private Sub frm_DEMO_PARAMS_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    ' Setting DialogResult closes the modally shown form, and none of the shared
                    ' variables are written.
                    DialogResult = DialogResult.Cancel ' Handles escape
                Case Else

            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1404001" + vbNewLine + ex.ToString)
            Dim box As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            box.ShowDialog()
        End Try
    End Sub
    Private Sub SetAllStaticStrings()
        Try
            Me.Text = str_CAP_DEMO_POSTAVKE
            Me.lbl_main.Text = str_CAP_DEMO_POSTAVKE
            Me.lbl_stat_1.Text = str_PT_BROJ_KREIRANIH_DEMO_NARUDZBI
            Me.lbl_stat_2.Text = str_PT_BROJ_OBRADENIH_NARUDZBI
            Me.lbl_stat_3.Text = str_PT_BROJ_STAVKI_PO_NARUDZBI_OD
            Me.lbl_stat_4.Text = str_PT_BROJ_STAVKI_PO_NARUDZBI_DO
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1404002" + vbNewLine + ex.ToString)
            Dim box As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            box.ShowDialog()
        End Try
    End Sub
    Private Sub Display_GUI()
        Try
            Call SET_GUI_FORM_LABEL_HEADLINE(Me.lbl_main)
            Call SET_GUI_FORM_LABEL_STATIC(Me.lbl_stat_1)
            Call SET_GUI_FORM_LABEL_STATIC(Me.lbl_stat_2)
            Call SET_GUI_FORM_LABEL_STATIC(Me.lbl_stat_3)
            Call SET_GUI_FORM_LABEL_STATIC(Me.lbl_stat_4)
            Call SET_GUI_FORM_LABEL_MAIN(Me.lbl_broj_demo_narudzbi)
            Call SET_GUI_FORM_LABEL_MAIN(Me.lbl_broj_obradenih_narudzbi)
            Call SET_GUI_FORM_LABEL_MAIN(Me.lbl_broj_stavki_od)
            Call SET_GUI_FORM_LABEL_MAIN(Me.lbl_broj_stavki_do)
            Call SET_GUI_FORM_ULTRA_BUTTON(Me.btn_broj_demo_narudzbi)
            Call SET_GUI_FORM_ULTRA_BUTTON(Me.btn_broj_obradenih_narudzbi)
            Call SET_GUI_FORM_ULTRA_BUTTON(Me.btn_broj_stavki_od)
            Call SET_GUI_FORM_ULTRA_BUTTON(Me.btn_broj_stavki_do)
            Call SET_GUI_FORM_ULTRA_BUTTON(Me.UltraButton_Cancel)
            Call SET_GUI_FORM_ULTRA_BUTTON(Me.UltraButton_OK)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1404003" + vbNewLine + ex.ToString)
            Dim box As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            box.ShowDialog()
        End Try
    End Sub
#End Region

    Public Sub Display_Current_Config()
        Try
            Me.lbl_broj_demo_narudzbi.Text = var_Demo_BROJ_NARUDZBI.ToString
            ' The second label shows var_Demo_POSTOTAK_POPUNJENOSTI, and StartOption_OK writes
            ' that label back to the same variable.
            Me.lbl_broj_obradenih_narudzbi.Text = var_Demo_POSTOTAK_POPUNJENOSTI.ToString
            Me.lbl_broj_stavki_od.Text = var_Demo_BROJ_STAVKI_OD.ToString
            Me.lbl_broj_stavki_do.Text = var_Demo_BROJ_STAVKI_DO.ToString
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1404004" + vbNewLine + ex.ToString)
            Dim box As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            box.ShowDialog()
        End Try
    End Sub

    Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) Handles _
                btn_broj_demo_narudzbi.Click,
                btn_broj_obradenih_narudzbi.Click,
                btn_broj_stavki_od.Click,
                btn_broj_stavki_do.Click,
                UltraButton_Cancel.Click,
                UltraButton_OK.Click
        Try
            ' One handler serves six buttons and dispatches on the control's Name string. A button
            ' renamed in the designer therefore matches no case and does nothing. A sender that is
            ' not an UltraButton fails this cast and ends in the catch block.
            Dim actControl As Infragistics.Win.Misc.UltraButton = sender
            Select Case actControl.Name
                Case "btn_broj_demo_narudzbi"
                    Call StartOption_INSERT_INTEGER(Me.lbl_broj_demo_narudzbi, 1, 100)
                Case "btn_broj_obradenih_narudzbi"
                    Call StartOption_INSERT_INTEGER(Me.lbl_broj_obradenih_narudzbi, 0, 100)
                Case "btn_broj_stavki_od"
                    ' The upper bound of the OD value is the current DO label, and the lower bound
                    ' of DO is the current OD label, which keeps OD no greater than DO. For
                    ' example, with DO at 10, entering 15 for OD stores 10.
                    Call StartOption_INSERT_INTEGER(Me.lbl_broj_stavki_od, 1, mod_convert_data_STRING_To_INTEGER(Me.lbl_broj_stavki_do.Text.Trim))
                Case "btn_broj_stavki_do"
                    Call StartOption_INSERT_INTEGER(Me.lbl_broj_stavki_do, mod_convert_data_STRING_To_INTEGER(Me.lbl_broj_stavki_od.Text.Trim), 50)
                Case "UltraButton_Cancel"
                    Call StartOption_CANCEL()
                Case "UltraButton_OK"
                    Call StartOption_OK()
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1404005" + vbNewLine + ex.ToString)
            Dim box As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            box.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Funkcija za unos u Labele
    ''' </summary>
    ''' <param name="in_Label"></param>
    ''' <param name="in_MIN_Val"></param>
    ''' <param name="in_MAX_Val"></param>
    ''' <remarks></remarks>
    Public Sub StartOption_INSERT_INTEGER(ByRef in_Label As Label, in_MIN_Val As Integer, in_MAX_Val As Integer)
        Try
            Dim actVal As Integer = mod_convert_data_STRING_To_INTEGER(in_Label.Text)
            ' The prompt is pre-filled with the label's current value and returns
            ' var_Enum_KEYBOARD_NR_CANCELED when the user cancels.
            Dim in_NR As Integer = CInt(mod_Input_INSERT_INTEGER(actVal, str_UNESITE_VRIJEDNOST_POSTAVKE, False))

            ' This test runs before clamping, so cancelling leaves the label unchanged. A typed
            ' value equal to the sentinel is also taken as a cancel.
            If in_NR = var_Enum_KEYBOARD_NR_CANCELED Then Exit Sub

            ' Out-of-range input is clamped rather than rejected. With bounds 1 to 100, an entry
            ' of 250 becomes 100 and an entry of 0 becomes 1.
            If in_NR < in_MIN_Val Then
                in_NR = in_MIN_Val
            ElseIf in_NR > in_MAX_Val Then
                in_NR = in_MAX_Val
            End If

            ' Return Value
            in_Label.Text = in_NR.ToString

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1404006" + vbNewLine + ex.ToString)
            Dim box As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            box.ShowDialog()
        End Try
    End Sub
    Public Sub StartOption_OK()
        Try
            ' The four assignments run in order. If a conversion throws partway through, the
            ' earlier variables are already updated, DialogResult is never set and the dialog
            ' stays open.
            var_Demo_BROJ_NARUDZBI = mod_convert_data_STRING_To_INTEGER(Me.lbl_broj_demo_narudzbi.Text.Trim)
            var_Demo_POSTOTAK_POPUNJENOSTI = mod_convert_data_STRING_To_INTEGER(Me.lbl_broj_obradenih_narudzbi.Text.Trim)
            var_Demo_BROJ_STAVKI_OD = mod_convert_data_STRING_To_INTEGER(Me.lbl_broj_stavki_od.Text.Trim)
            var_Demo_BROJ_STAVKI_DO = mod_convert_data_STRING_To_INTEGER(Me.lbl_broj_stavki_do.Text.Trim)

            ' OK is set only after all four values are committed, so a caller that sees OK can
            ' rely on the shared variables matching the labels.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1404007" + vbNewLine + ex.ToString)
            Dim box As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            box.ShowDialog()
        End Try
    End Sub
    Public Sub StartOption_CANCEL()
        Try
            ' Cancel discards every label edit because nothing is copied back to the shared
            ' variables.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1404008" + vbNewLine + ex.ToString)
            Dim box As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            box.ShowDialog()
        End Try
    End Sub
End Class
