Public Class frm_TestPodaci_GENERATOR_RACUNA_EDIT

#Region "DECLARE"

    Public CurrentGenerRacSettings_Obj As New cls_temp_generator_racuna_settings

#End Region

#Region "FUNCTION & SUB"

    ''' <summary>
    ''' Constructor forme.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' A failure is only shown in a message box; construction still completes with whatever
        ' values were set before it.
        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            NumericUpDown_Iznos.Value = 500
            DateTimePicker_START.Value = Now.AddDays(-7)
            DateTimePicker_END.Value = Now

            ' In every yes/no combo, index 0 is "DA" and index 1 is "NE".
            ComboBox_NaciniPlacanja.SelectedIndex = 1
            ComboBox_KombPlacanjePlacanja.SelectedIndex = 1
            ComboBox_Djelatnici.SelectedIndex = 1
            ComboBox_Kase.SelectedIndex = 1
            ComboBox_R1R2.SelectedIndex = 1
            ComboBox_Narucitelj.SelectedIndex = 1
            ComboBox_Popust.SelectedIndex = 1
            cmb_fisk_postotak_naknadno_prijavljenih_racuna.SelectedIndex = 0
            cmb_fisk_postotak_prijavljenih_paragon_racuna.SelectedIndex = 0

            ' SetAllValues overwrites every value set above, so these earlier assignments are not
            ' what the user sees.
            SetAllValues()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Popunjava sve vrijednosti forme na neke defaultne vrijednosti.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetAllValues()

        Try

            ComboBox_NaciniPlacanja.SelectedIndex = 0
            ComboBox_KombPlacanjePlacanja.SelectedIndex = 0
            ComboBox_Djelatnici.SelectedIndex = 0
            ComboBox_Kase.SelectedIndex = 0
            ComboBox_R1R2.SelectedIndex = 0
            ComboBox_Narucitelj.SelectedIndex = 0
            ComboBox_Popust.SelectedIndex = 0

            DateTimePicker_START.Value = New Date(Now.Year, 1, 1, 0, 0, 0)
            ' Both dates keep the time 00:00, so the end is the first moment of 31 December.
            DateTimePicker_END.Value = New Date(Now.Year, 12, 31, 0, 0, 0)

            ' Values must stay within the designer range of 10 to 1,000,000, or the setter throws
            ' and the catch below shows the message.
            NumericUpDown_Iznos.Value = 600
            NumericUpDown_MaxOdstupanje.Value = 300

            ' Index 4 selects "20" and index 2 selects "10" from the percentage list.
            cmb_fisk_postotak_naknadno_prijavljenih_racuna.SelectedIndex = 4
            cmb_fisk_postotak_prijavljenih_paragon_racuna.SelectedIndex = 2
            txt_oznaka_prostora.Text = "Pos1"
            txt_paragon_prefix.Text = "49007/032/"

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Sub rutina koja ovisno o tome da li je checkbox čekiran ili nije, ažurira vidljivost numeric up down-a.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ckbox_izdatnica_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbox_izdatnica.CheckedChanged

        Try

            ' Unchecking only hides the count; its value is kept.
            num_izdatnica.Visible = ckbox_izdatnica.Checked

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Sub rutina koja ovisno o tome da li je checkbox čekiran ili nije, ažurira vidljivost numeric up down-a.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ckbox_inventure_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbox_inventure.CheckedChanged

        Try

            num_inventure.Visible = ckbox_inventure.Checked

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Sub rutina koja ovisno o tome da li je checkbox čekiran ili nije, ažurira vidljivost numeric up down-a.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ckbox_zpc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbox_zpc.CheckedChanged

        Try

            num_zpc.Visible = ckbox_zpc.Checked

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Sub rutina koja služi kao on click za CANCEL botun.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn_CANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_CANCEL.Click

        ' On a modally shown dialog this closes the form, and ShowDialog returns Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    ''' <summary>
    ''' OK: the entered values go into CurrentGenerRacSettings_Obj ("DA", index 0, turns an option on;
    ''' a ticked document type is made the number of times its counter shows), the day count, totals
    ''' and document offsets are derived, and the form closes with OK.
    ''' </summary>
    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        Try
            With CurrentGenerRacSettings_Obj
                .IZNOS = NumericUpDown_Iznos.Value
                .MaxOdstupanje = NumericUpDown_MaxOdstupanje.Value
                .Nadnevak_START = DateTimePicker_START.Value
                .Nadnevak_END = DateTimePicker_END.Value
                .Use_NaciniPlacanja = (ComboBox_NaciniPlacanja.SelectedIndex = 0)
                .Use_KombPlacanja = (ComboBox_KombPlacanjePlacanja.SelectedIndex = 0)
                .Use_Djelatnici = (ComboBox_Djelatnici.SelectedIndex = 0)
                .Use_Kase = (ComboBox_Kase.SelectedIndex = 0)
                .Use_R1R2 = (ComboBox_R1R2.SelectedIndex = 0)
                .Use_Narucitelj = (ComboBox_Narucitelj.SelectedIndex = 0)
                .Use_Popust = (ComboBox_Popust.SelectedIndex = 0)
                .PostotakNaknadnoPrijavljenihRacuna = CInt(cmb_fisk_postotak_naknadno_prijavljenih_racuna.Text)
                .PostotakPrijavljenihParagonRacuna = CInt(cmb_fisk_postotak_prijavljenih_paragon_racuna.Text)
                .NazivPoslovnogProstora = txt_oznaka_prostora.Text
                .ParagonRacunPrefix = txt_paragon_prefix.Text
                .Use_PRIMKE = ckbox_primke.Checked
                .Use_IZDATNICA = ckbox_izdatnica.Checked
                .Use_INVENTURA = ckbox_inventure.Checked
                .Use_ZPC = ckbox_zpc.Checked
                .Counter_IZDATNICA = If(ckbox_izdatnica.Checked, CInt(num_izdatnica.Value), 0)
                .Counter_INVENTURA = If(ckbox_inventure.Checked, CInt(num_inventure.Value), 0)
                .Counter_ZPC1 = If(ckbox_zpc.Checked, CInt(num_zpc.Value), 0)
                .RecalculateOtherParams()
            End With
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
