' Sets up a filter form for a receipt list query: a date range plus text box and ID label pairs
' for waiter, payment method, company, person, table, register, item, discount, tip and
' fiscalization. The constructor creates the controls, seeds the dates, clears the pairs and then
' applies language captions, so all later steps depend on InitializeComponent running first. Each
' method catches its own exceptions and writes them to the error log under its own numeric code
' instead of rethrowing.
Imports System.Math
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Drawing.Imaging
Imports Infragistics.Excel

Partial Public Class frm_Pregledi_RACUN_List_Special_Query
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A failure anywhere in this block is only logged, so the form can still open with some steps
    ''' skipped.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            UltraCalCombo_Datum_START.Value = Now
            ' The end date defaults to seven days after the start, e.g. a start on the 3rd gives
            ' an end on the 10th, both with the current time of day.
            UltraCalCombo_Datum_END.Value = Now.AddDays(7)

            Display_GUI()
            ResetAllLabelaAndTextBoxes()

            '#################################################################################
            SetAllStaticStrings()


            ' Add any initialization after the InitializeComponent() call.
        Catch ex As Exception
            mod_log_ErrorFileWrite("338455000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_adminPreg_FilterSelect_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Escape first checks both date combos: if either calendar is dropped down the handler
            ' returns without cancelling, otherwise setting DialogResult to Cancel closes the
            ' dialog.
            If e.KeyCode = Keys.Escape Then
                '###################################################################################
                'ZATVORI CALENDAR AKO JE OTVOREN
                If UltraCalCombo_Datum_START.DroppedDown = True Then Exit Sub
                If UltraCalCombo_Datum_END.DroppedDown = True Then Exit Sub
                '###################################################################################
                'ISLKLJUCI FORMU
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F10 Then        'KALKULATOR
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then        'KALENDAR
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.F9 Then         'OK
                ' F9 reuses the OK button handler with Nothing for sender and args, so that
                ' handler must not rely on either.
                UltraButton_OK_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("338455003" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Each filter keeps a visible text box and a label holding its ID; both are blanked together
    ''' so no old ID is left behind an empty text.
    ''' </summary>
    Public Sub ResetAllLabelaAndTextBoxes()
        Try

            txt_konobar.Text = ""
            lbl_konobar_ID.Text = ""

            txt_placanje.Text = ""
            lbl_nacin_placanja_ID.Text = ""

            txt_tvrtka.Text = ""
            lbl_tvrtka_ID.Text = ""

            txt_osoba.Text = ""
            lbl_narucitelj_ID.Text = ""

            ';_'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


            txt_stol.Text = ""
            txt_kasa.Text = ""

            lbl_stol_ID.Text = ""
            lbl_kasa_ID.Text = ""

            ';_'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            txt_artikal.Text = ""
            lbl_artikal_ID.Text = ""

            ';_'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            txt_popust.Text = ""
            lbl_popust_ID.Text = ""

            txt_napojnica.Text = ""
            lbl_napojnica_ID.Text = ""

            txt_fiskalizacija.Text = ""
            lbl_fiskalizacija_ID.Text = ""


        Catch ex As Exception
            mod_log_ErrorFileWrite("338455004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Captions are copied from module-level language strings, so the form shows whatever language
    ''' those strings hold when this runs.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            'mod_LANGUAGE
            Me.Text = frmPregFilter_Caption
            lbl_description.Text = frmPregFilter_Description

            lbl_stat2_time.Text = str_PT_POCETNI_DAN
            lbl_stat3_time.Text = str_PT_ZAVRSNI_DAN

            lbl_stat1_konobar.Text = str_PT_KONOBAR
            lbl_stat1_nacin_placanja.Text = str_PT_PLACANJE
            lbl_stat1_tvrtka.Text = str_PT_TVRTKA
            lbl_stat1_narucitelj.Text = str_PT_OSOBA
            lbl_stat1_stol.Text = str_PT_STOL

            lbl_stat1_kasa.Text = str_PT_KASA
            lbl_stat1_artikal.Text = str_PT_ARTIKAL

            lbl_stat1_popust.Text = str_PT_POPUST

            lbl_stat1_napojnica.Text = str_PT_NAPOJNICA
            lbl_stat1_fiskalizacija.Text = str_PT_FISKALIZACIJA

            lab_F_options_1.Text = frmPregFilter_F_Option_CalendarText_1
            lab_F_options_2.Text = frmPregFilter_F_Option_CalendarText_2

        Catch ex As Exception
            mod_log_ErrorFileWrite("338455005" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
