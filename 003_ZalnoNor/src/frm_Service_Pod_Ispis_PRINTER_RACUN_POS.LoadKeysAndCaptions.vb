' Drives a receipt-printer settings dialog. The constructor builds the controls, keeps the passed
' printer list, and loads lookup tables for port speeds, printer interfaces and Windows printers.
' On load, captions are filled from string fields and the form enters read-only view. Key
' shortcuts mirror the buttons, but only in the matching mode: F6 starts editing, F7 prints a test
' page, F9 confirms edits, and Escape cancels. Each handler writes any exception to the error file
' with its own numeric code and does not rethrow, so a failure leaves the form in whatever state
' it had reached.
Imports System.IO.Ports
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frm_Service_Pod_Ispis_PRINTER_RACUN_POS
    Inherits System.Windows.Forms.Form

#Region "Constructors"

    ''' <summary>
    ''' InitializeComponent must run first, because Display_GUI and the label reset touch the
    ''' controls it creates. If any step throws, the later assignments are skipped, so Printers_List
    ''' or the tables stay unset and only code 1200300 is logged.
    ''' </summary>
    Public Sub New(ByVal in_PrintersList As cls_osn__LIST)

        Try
            InitializeComponent()
            Display_GUI()

            'FORM DESIGNER HAS ISSUE with TEXT
            lbl_printer_description.Text = ""
            '-------------------------------

            Printers_List = in_PrintersList

            ' The three tables are loaded once per dialog instance, before the Load event runs.
            ComSpeed_DTable = mod_DATATABLE_GET_DATA.mod_datatables_get_COM_SPEED()
            PrinterTarget_DTable = mod_DATATABLE_GET_DATA.mod_datatables_get_PRINTER_INTERFACE_RACUN()
            Printers_Windows_DTable = mod_DATATABLE_GET_DATA.mod_datatables_get_PRINTER_WINDOWS()

        Catch ex As Exception
            '#####################################################################################
            '1200300 - CATCH
            'frm_Service_Pod_Ispis_PRINTER_RACUN_POS ; Public Sub New ;
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1200300" & vbNewLine & ex.ToString)
            '#####################################################################################
        End Try

    End Sub

#End Region

#Region "EVENTS GUI"

    Private Sub frm_Service_Podesavanje_Tiskaci_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Captions are applied before read-only mode, so the form first appears fully labelled
            ' in view state.
            SetAllStaticStrings()
            setView_READONLY_MODE()

        Catch ex As Exception
            '#####################################################################################
            '1200301 - CATCH
            'frm_Service_Pod_Ispis_PRINTER_RACUN_POS ; frm_Service_Podesavanje_Tiskaci_Load ;
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1200301" & vbNewLine & ex.ToString)
            '#####################################################################################
        End Try

    End Sub

#End Region

#Region "EVENTS KEY"

    Private Sub frm_Service_Podesavanje_Tiskaci_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            ' Setting DialogResult closes the form when it was opened with ShowDialog and returns
            ' Cancel to the caller.
            If e.KeyCode = Keys.Escape Then

                Me.DialogResult = Windows.Forms.DialogResult.Cancel

            ElseIf e.KeyCode = Keys.F6 Then

                If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then

                    ' Calls the edit button handler directly with Nothing for both sender and
                    ' event args, so that handler must not rely on either. The mode check makes F6
                    ' do nothing while the form is already editing.
                    UltraButton_Izmjena_Click(Nothing, Nothing)

                End If

            ElseIf e.KeyCode = Keys.F7 Then

                If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then

                    ' The test print uses the POS printer configuration and the current print info
                    ' object. Dispose is needed because a form shown with ShowDialog is not
                    ' disposed when it closes.
                    Dim frm_test_print = New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
                    frm_test_print.SetPrintObjectAndIndex(CurPrintInfoObject, Enum_PrintIndex.PRINT___T_E_S_T)
                    frm_test_print.ShowDialog()
                    frm_test_print.Dispose()

                End If

            ElseIf e.KeyCode = Keys.F9 Then

                If enum_FormMode = Enum_DialogMode.VIEW_EDIT Then

                    ' F9 works only in edit mode and, like F6, passes Nothing for the sender and
                    ' event args.
                    UltraButton_OK_Click(Nothing, Nothing)

                End If

            End If

        Catch ex As Exception
            '#####################################################################################
            '1200302 - CATCH
            'frm_Service_Pod_Ispis_PRINTER_RACUN_POS ; frm_Service_Podesavanje_Tiskaci_KeyDown ;
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1200302" & vbNewLine & ex.ToString)
            '#####################################################################################
        End Try

    End Sub

#End Region

#Region "FUNCTIONS"

    ''' <summary>
    ''' The labels lbl_stat_12, 14 and 16 share one font-size caption, one after each font label. If
    ''' an assignment throws, the labels after it keep their designer text.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        Try

            Me.Text = str_Podes_Tiskaci_Caption_GLAVNI_TISKAC
            GroupBoxMain.Text = str_Podes_Tiskaci_Gbox_Main_GLAVNI_TISKAC
            lbl_description.Text = str_Podes_Tiskaci_MainLabel

            lbl_stat_1.Text = str_PT_SUCELJE
            lbl_stat_2.Text = str_PT_BROJ_PORTA
            lbl_stat_3.Text = str_PT_TIP_PISACA
            lbl_stat_4.Text = str_PT_OPIS
            lbl_stat_5.Text = str_PT_BRZINA_PORTA
            lbl_stat_6.Text = str_PT_KASNJENJE_MS
            lbl_stat_7.Text = str_PT_KODNA_STRANICA
            lbl_stat_8.Text = str_PT_KOREKCIJA_SLOVA
            lbl_stat_9.Text = str_PT_BROJ_ZAVRSNIH_PRAZNIH_REDOVA

            lbl_stat_10.Text = str_PT_NAZIV_PISACA
            lbl_stat_11.Text = str_PT_FONT_NORMAL
            lbl_stat_12.Text = str_PT_VELICINA_FONTA

            lbl_stat_13.Text = str_PT_FONT_BOLD_1
            lbl_stat_14.Text = str_PT_VELICINA_FONTA
            lbl_stat_15.Text = str_PT_FONT_BOLD_2
            lbl_stat_16.Text = str_PT_VELICINA_FONTA
            lbl_stat_17.Text = str_Podes_Tiskaci_Description_PaperSize
            lbl_stat_18.Text = str_PT_LIJEVA_MARGINA
            lbl_stat_19.Text = str_PT_SIRINA_TRAKE

            btn_SpecCharCorrection_DA.Text = str_Btn_DA
            btn_SpecCharCorrection_NE.Text = str_Btn_NE
            UltraButton_Izmjena.Text = str_Btn_IZMJENA
            UltraButton_TestPrint.Text = str_Btn_ISPIS_TEST_STRANICE

        Catch ex As Exception
            '#####################################################################################
            '1200303 - CATCH
            'frm_Service_Pod_Ispis_PRINTER_RACUN_POS ; SetAllStaticStrings ;
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1200303" & vbNewLine & ex.ToString)
            '#####################################################################################
        End Try

    End Sub

#End Region

End Class
