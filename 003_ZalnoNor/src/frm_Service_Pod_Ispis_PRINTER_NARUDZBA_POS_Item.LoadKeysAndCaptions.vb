' Sets up a dialog for configuring an order printer: the constructor builds the controls, fills
' their captions, and keeps the printer list and issuing-location table passed in by the caller.
' It also loads the COM-speed and printer-interface lookup tables. On load, focus goes to the
' issuing-location name box, and Escape or F9 cancel or confirm from the keyboard. Each handler
' catches any exception and logs it with its own numeric code instead of rethrowing.
Imports Infragistics.Win.UltraWinGrid


Partial Public Class frm_Service_Pod_Ispis_PRINTER_NARUDZBA_POS_Item
    Inherits System.Windows.Forms.Form

#Region "init_istuceMetode"

    Public Sub New(in_PrintersList As cls_osn__LIST, ByVal in_MjIzdavanjaDTable As DataTable)
        Try
            InitializeComponent()
            Display_GUI()
            SetAllStaticStrings()

            lbl_printer_description.Text = ""

            Printers_List = in_PrintersList
            MJESTO_IZDAVANJA_dtable = in_MjIzdavanjaDTable

            ComSpeed_DTable = mod_DATATABLE_GET_DATA.mod_datatables_get_COM_SPEED()
            PrinterTarget_DTable = mod_DATATABLE_GET_DATA.mod_datatables_get_PRINTER_INTERFACE_OSTALO()

            txt_SpecCharCorrection.Text = str_N
        Catch ex As Exception
            ' The error is logged, not rethrown, so the caller still gets a form that may be only
            ' partly initialized.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8190900" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_Service_Podesavanje_Tiskaci_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Try
            'Set Focus
            txt_mjesto_izdavanja_name.Select()
            txt_mjesto_izdavanja_name.Focus()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8190901" & vbNewLine & ex.ToString)
        End Try

    End Sub
    Private Sub frm_Service_Podesavanje_Tiskaci_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                ' When the form is shown modally, setting DialogResult closes it and returns
                ' Cancel to the caller.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F9 Then
                ' Reuses the OK button's handler so F9 follows the same path as a click; both
                ' arguments are Nothing, so that handler must not rely on sender or e.
                UltraButton_OK_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8190902" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Sub SetAllStaticStrings()
        Try


            Me.Text = str_Podes_Tiskaci_Nar_Caption_GLAVNI_TISKAC

            GroupBoxMain.Text = str_Podes_Tiskaci_Nar_Gbox_Main_GLAVNI_TISKAC

            lbl_description.Text = str_Podes_Tiskaci_Nar_MainLabel
            lbl_stat_00.Text = str_PT_LOKACIJA_ISPORUKE
            lbl_stat_01.Text = str_PT_SUCELJE
            lbl_stat_2.Text = str_PT_BROJ_PORTA
            lbl_stat_3.Text = str_PT_TIP_PISACA
            lbl_stat_4.Text = str_PT_OPIS
            lbl_stat_5.Text = str_PT_BRZINA_PORTA
            lbl_stat_6.Text = str_PT_KASNJENJE_MS
            lbl_stat_7.Text = str_PT_KODNA_STRANICA
            lbl_stat_8.Text = str_PT_KOREKCIJA_SLOVA
            lbl_stat_10.Text = str_PT_BROJ_ZAVRSNIH_PRAZNIH_REDOVA
            lbl_stat_11.Text = str_PT_FONT_NORMAL
            ' All three size labels share one caption, each paired with the font label beside it.
            lbl_stat_12.Text = str_PT_VELICINA_FONTA
            lbl_stat_13.Text = str_PT_FONT_BOLD_1
            lbl_stat_14.Text = str_PT_VELICINA_FONTA
            lbl_stat_15.Text = str_PT_FONT_BOLD_2
            lbl_stat_16.Text = str_PT_VELICINA_FONTA
            lbl_stat_17.Text = str_PT_NAZIV_PISACA

            lbl_stat_19.Text = str_Podes_Tiskaci_Description_PaperSize
            lbl_stat_20.Text = str_PT_LIJEVA_MARGINA
            lbl_stat_21.Text = str_PT_SIRINA_TRAKE

            btn_SpecCharCorrection_DA.Text = str_Btn_DA
            btn_SpecCharCorrection_NE.Text = str_Btn_NE

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8190903" & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region 'init_istuceMetode

End Class
