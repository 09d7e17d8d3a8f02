' Sets up the dialog for the Android printer. The constructor builds the controls, keeps the
' passed printer list and fills three lookup tables from module functions. On Load, the captions
' are set and the form switches to read-only mode. KeyDown then maps Escape, F6, F7 and F9 to
' actions, each gated by the current dialog mode. Every method catches its own exceptions and logs
' them with a distinct numeric code instead of rethrowing.
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frm_Service_Pod_And_ANDROID_PRINTER
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first because Display_GUI and the label reset below touch
    ''' designer-created controls. A failure anywhere is logged as 1244300 and swallowed, so the
    ''' form can still open with the tables unset.
    ''' </summary>
    Public Sub New(in_PrintersList As cls_osn__LIST)
        Try
            Me.InitializeComponent()
            Call Display_GUI()

            Me.lbl_printer_description.Text = ""

            Printers_List = in_PrintersList
            '--
            ComSpeed_DTable = mod_datatables_get_COM_SPEED()
            PrinterTarget_DTable = mod_datatables_get_PRINTER_INTERFACE_RACUN()
            Printers_Windows_DTable = mod_datatables_get_PRINTER_WINDOWS()
        Catch ex As Exception
            mod_log_ErrorFileWrite(1244300 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Captions are applied before the switch to read-only mode, and errors are logged as 1244301.
    ''' </summary>
    Private Sub frm_Service_Podesavanje_Tiskaci_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Call SetAllStaticStrings()
            Call setView_READONLY_MODE()
        Catch ex As Exception
            mod_log_ErrorFileWrite(1244301 & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Escape sets DialogResult to Cancel, which closes a modal form. F6 and F7 act only in
    ''' VIEW_READONLY, and F9 only in VIEW_EDIT, so each key is ignored in the other mode.
    ''' </summary>
    Private Sub frm_Service_Podesavanje_Tiskaci_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F6 Then                         ' Izmjena
                ' Calls the button handler directly with Nothing for both arguments, reusing the
                ' same path as a click.
                If Me.enum_FormMode = Enum_DialogMode.VIEW_READONLY Then UltraButton_Izmjena_Click(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.F7 Then
                If Me.enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                    ' Opens a modal print dialog for the current print object with the test index.
                    ' It is disposed explicitly because a form shown with ShowDialog is not
                    ' disposed when it closes.
                    Dim Print_Display As New frm_Pub_PRINT_POS(varConfig_PRINTER_ANDROID_POS, -1.0)
                    Print_Display.SetPrintObjectAndIndex(Me.CurPrintInfoObject, Enum_PrintIndex.PRINT___T_E_S_T)
                    Print_Display.ShowDialog()
                    Print_Display.Dispose()
                End If
            ElseIf e.KeyCode = Keys.F9 Then
                If Me.enum_FormMode = Enum_DialogMode.VIEW_EDIT Then UltraButton_OK_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite(1244302 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Captions come from two language modules. Labels 12, 14 and 16 all reuse the same font-size
    ''' string. Failures are logged as 1244303.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = mod_LANGUAGE_NEW.str_Podes_Tiskaci_Caption_GLAVNI_TISKAC_ANDROID
            Me.GroupBoxMain.Text = mod_LANGUAGE_NEW.str_Podes_Tiskaci_Caption_GLAVNI_TISKAC_ANDROID
            Me.lbl_description.Text = mod_LANGUAGE_NEW.str_Podes_Tiskaci_Android_MainLabel

            Me.lbl_stat_1.Text = mod_LANGUAGE.str_PT_SUCELJE
            Me.lbl_stat_2.Text = mod_LANGUAGE.str_PT_BROJ_PORTA
            Me.lbl_stat_3.Text = mod_LANGUAGE.str_PT_TIP_PISACA
            Me.lbl_stat_4.Text = mod_LANGUAGE.str_PT_OPIS
            Me.lbl_stat_5.Text = mod_LANGUAGE.str_PT_BRZINA_PORTA
            Me.lbl_stat_6.Text = mod_LANGUAGE.str_PT_KASNJENJE_MS
            Me.lbl_stat_7.Text = mod_LANGUAGE.str_PT_KODNA_STRANICA
            Me.lbl_stat_8.Text = mod_LANGUAGE.str_PT_KOREKCIJA_SLOVA
            Me.lbl_stat_9.Text = mod_LANGUAGE.str_PT_BROJ_ZAVRSNIH_PRAZNIH_REDOVA

            Me.lbl_stat_10.Text = mod_LANGUAGE.str_PT_NAZIV_PISACA
            Me.lbl_stat_11.Text = mod_LANGUAGE.str_PT_FONT_NORMAL
            Me.lbl_stat_12.Text = mod_LANGUAGE.str_PT_VELICINA_FONTA
            Me.lbl_stat_13.Text = mod_LANGUAGE.str_PT_FONT_BOLD_1
            Me.lbl_stat_14.Text = mod_LANGUAGE.str_PT_VELICINA_FONTA
            Me.lbl_stat_15.Text = mod_LANGUAGE.str_PT_FONT_BOLD_2
            Me.lbl_stat_16.Text = mod_LANGUAGE.str_PT_VELICINA_FONTA
            '-----------
            Me.lbl_stat_17.Text = mod_LANGUAGE.str_Podes_Tiskaci_Description_PaperSize
            Me.lbl_stat_18.Text = mod_LANGUAGE.str_PT_LIJEVA_MARGINA
            Me.lbl_stat_19.Text = mod_LANGUAGE.str_PT_SIRINA_TRAKE
            '-----------
            Me.btn_SpecCharCorrection_DA.Text = mod_LANGUAGE.str_Btn_DA
            Me.btn_SpecCharCorrection_NE.Text = mod_LANGUAGE.str_Btn_NE
            '------
            Me.UltraButton_Izmjena.Text = mod_LANGUAGE.str_Btn_IZMJENA
            Me.UltraButton_TestPrint.Text = mod_LANGUAGE.str_Btn_ISPIS_TEST_STRANICE
        Catch ex As Exception
            mod_log_ErrorFileWrite(1244303 & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
