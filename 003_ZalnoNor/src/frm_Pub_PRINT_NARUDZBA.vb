' Shows a price and a status caption while a worker thread sends an order, an order message or a
' test page to the configured POS printers, then sets DialogResult to OK. The caller builds the
' form with a price, calls SetPrintObjectAndIndex and then shows it. Load starts the worker, so
' the object and the index must be set before the form loads. Each print branch walks the
' PrintersList rows and PrinterInfoArrayList by the same index and matches printers by
' issuing-location ID. Each match goes to a new cls_print_PRINTER_POS.
Imports System.Threading

Public Class frm_Pub_PRINT_NARUDZBA

    Public Thread_STARTPRINT_AND_EXIT As Thread
    ''' <summary>
    ''' Pause in milliseconds after printing before the result is set, so 1000 keeps the status
    ''' visible for one second.
    ''' </summary>
    Public Thread_PrintWait As Integer = 1000

    ''' <summary>
    ''' Chosen through SetPrintObjectAndIndex; START_PRINT______M_A_I_N dispatches on it.
    ''' </summary>
    Public enum_PrintObjIndex As mod_CONSTANTS.Enum_PrintIndex
    ''' <summary>
    ''' Cast by each print method to the type its index expects: cls_man_NARUDZBA_Full for orders
    ''' and cls_man_NARUDZBA_Poruka for messages. The test print never reads it.
    ''' </summary>
    Public PrintObj As Object

    ''' <summary>
    ''' A price of -1 means no price, so the label is emptied and hidden. Other values use
    ''' "####,##0.00" in the current culture; with comma grouping, 1234.5 shows as "1,234.50".
    ''' </summary>
    Public Sub New(ByVal Price As Double)
        Try
            InitializeComponent()
            If Price <> -1 Then
                lbl_price.Text = Price.ToString("####,##0.00")
            Else
                lbl_price.Text = ""
                lbl_price.Visible = False
            End If
            Display_GUI()
            SetAllStaticStrings()
        Catch ex As Exception
            mod_log_ErrorFileWrite("745000" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub frm_PUBLIC_print_narudzba_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Printing runs off the UI thread so the form can paint while printer calls block.
            Thread_STARTPRINT_AND_EXIT = New Thread(AddressOf START_PRINT______M_A_I_N)
            Thread_STARTPRINT_AND_EXIT.Start()
        Catch ex As Exception
            mod_log_ErrorFileWrite("745001" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub frm_PUBLIC_print_narudzba_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Every key press is marked handled while the print runs.
        e.Handled = True
    End Sub

    Public Sub SetAllStaticStrings()
        Text = str_frmPrint_NAR_Caption
        lbl_stat1.Text = str_frmPrint_NAR_Caption
    End Sub

    Public Sub SetPrintObjectAndIndex(ByVal inObject As Object, ByVal PrintIndex As Enum_PrintIndex)
        Try
            enum_PrintObjIndex = PrintIndex
            PrintObj = inObject
        Catch ex As Exception
            mod_log_ErrorFileWrite("74345003" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            BackColor = ObjSkin_FORMS.Print_POS_Narudzba_BackColor
            lbl_price.ForeColor = ObjSkin_FORMS.Print_POS_Narudzba_ForeColor
            lbl_stat1.ForeColor = ObjSkin_FORMS.Print_POS_Narudzba_ForeColor
        Catch ex As Exception
            mod_log_ErrorFileWrite("564332323" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub START_PRINT______M_A_I_N()
        Try
            ' An index with no case here prints nothing, but the form still waits and gets its
            ' result.
            Select Case enum_PrintObjIndex
                Case Enum_PrintIndex.PRINT_MANAG_NARUDZBA
                    StartOption_PRINT_NAR_NARUDZBA_MAIN()
                Case Enum_PrintIndex.PRINT_MANAG_NARUDZBA_PORUKA
                    StartOption_PRINT_NAR_NARUDZBA_PORUKA()
                Case Enum_PrintIndex.PRINT___T_E_S_T
                    StartOption_PRINT_NAR___T_E_S_T()
            End Select
            ' The sleep runs on the worker thread, so the UI stays responsive during the pause.
            Threading.Thread.Sleep(Thread_PrintWait)
            SetDialogResultOK()
        Catch ex As Exception
            ' The result is set even after an error, so a caller waiting on the dialog is not left
            ' hanging.
            SetDialogResultOK()
        End Try
    End Sub

    Private Sub SetDialogResultOK()
        ' Called from the worker thread, so the method re-posts itself to the UI thread without
        ' blocking. If the form's handle is already gone, BeginInvoke throws
        ' InvalidOperationException, which is ignored.
        If InvokeRequired Then
            Try
                BeginInvoke(New System.Windows.Forms.MethodInvoker(AddressOf SetDialogResultOK))
            Catch ex As InvalidOperationException
                ' The form is already closed.
            End Try
        Else
            DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

    Public Sub StartOption_PRINT_NAR_NARUDZBA_MAIN()
        Try
            ' The item-by-item format sends each article as its own print; any other format sends
            ' one print per matched order entry.
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FORMAT_ISPISA = Enum_PrintIntervencije.StavkaPoStavka Then
                StartOption_PRINT_NAR_NARUDZBA_POSEBNO_STAVKE()
            Else
                StartOption_PRINT_NAR_NARUDZBA()
            End If

            ' Copies come on top of the first pass. For example, BROJ_KOPIJA = 2 gives three
            ' passes over all printers. A negative value makes the loop run zero times.
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_BROJ_KOPIJA <> 0 Then
                For q As Integer = 1 To varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_BROJ_KOPIJA
                    If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FORMAT_ISPISA = Enum_PrintIntervencije.StavkaPoStavka Then
                        StartOption_PRINT_NAR_NARUDZBA_POSEBNO_STAVKE()
                    Else
                        StartOption_PRINT_NAR_NARUDZBA()
                    End If
                Next
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("430070700" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT_NAR_NARUDZBA()
        Try
            ' The implicit cast throws if PrintObj is not an order object; the error is caught and
            ' logged below.
            Dim NarudzbaObj As cls_man_NARUDZBA_Full = PrintObj
            ' ovdje necemo voditi racuna o format_ispisa
            Dim PrinterCount As Integer = varConfig_PRINTER_NARUDZBE.PrintersList.Rows.Count
            Dim p, n As Integer
            Dim ObjPrint As cls_print_PRINTER_POS
            Dim ObjPrinterInfo As cls_settings_printer_pos_racun
            Dim obj_MJIZDAVANJA_ID As Integer
            Dim NarudzbaCount As Integer
            ' PrintersList rows and PrinterInfoArrayList are read with the same index p, so they
            ' must share order and length.
            For p = 0 To PrinterCount - 1
                obj_MJIZDAVANJA_ID = mod_convert_data_DB_To_APP_Get_INTEGER(varConfig_PRINTER_NARUDZBE.PrintersList.Rows(p).Item("MjIzdavanja_ID"))
                ObjPrinterInfo = varConfig_PRINTER_NARUDZBE.PrinterInfoArrayList(p)
                NarudzbaCount = NarudzbaObj.NarudzbaList.Count
                For n = 0 To NarudzbaCount - 1
                    ' Exit For stops at the first order entry whose location matches this printer,
                    ' so each printer gets at most one entry per pass. A row whose location is -1
                    ' never matches.
                    If NarudzbaObj.NarudzbaList(n).MjestoIzdavanja_ID = obj_MJIZDAVANJA_ID And obj_MJIZDAVANJA_ID <> -1 Then
                        ObjPrint = New cls_print_PRINTER_POS(ObjPrinterInfo)
                        ObjPrint.StartOption_MAIN_PRINT(Enum_PrintIndex.PRINT_MANAG_NARUDZBA, NarudzbaObj, n, Nothing)
                        Exit For
                    End If
                Next
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite("430070700" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT_NAR_NARUDZBA_POSEBNO_STAVKE()
        Try
            ' Same printer and location matching as StartOption_PRINT_NAR_NARUDZBA, but the
            ' matched entry is split into articles.
            Dim NarudzbaObj As cls_man_NARUDZBA_Full = PrintObj
            ' ovdje necemo voditi racuna o format_ispisa
            Dim PrinterCount As Integer = varConfig_PRINTER_NARUDZBE.PrintersList.Rows.Count
            Dim p, n, a As Integer
            Dim ObjPrint As cls_print_PRINTER_POS
            Dim ObjPrinterInfo As cls_settings_printer_pos_racun
            Dim obj_MJIZDAVANJA_ID As Integer
            Dim NarudzbaCount As Integer
            Dim ArticleCount As Integer
            For p = 0 To PrinterCount - 1
                obj_MJIZDAVANJA_ID = mod_convert_data_DB_To_APP_Get_INTEGER(varConfig_PRINTER_NARUDZBE.PrintersList.Rows(p).Item("MjIzdavanja_ID"))
                ObjPrinterInfo = varConfig_PRINTER_NARUDZBE.PrinterInfoArrayList(p)
                NarudzbaCount = NarudzbaObj.NarudzbaList.Count
                For n = 0 To NarudzbaCount - 1
                    If NarudzbaObj.NarudzbaList(n).MjestoIzdavanja_ID = obj_MJIZDAVANJA_ID And obj_MJIZDAVANJA_ID <> -1 Then
                        ' One print job goes out per article row, passing row index a. An entry
                        ' with three article rows gives three separate slips on that printer.
                        ArticleCount = NarudzbaObj.NarudzbaList(n).ArticleDTable.Rows.Count
                        For a = 0 To ArticleCount - 1
                            ObjPrint = New cls_print_PRINTER_POS(ObjPrinterInfo)
                            ObjPrint.StartOption_MAIN_PRINT(Enum_PrintIndex.PRINT_MANAG_NARUDZBA_STAVKA, NarudzbaObj, n, a)

                        Next
                        Exit For
                    End If
                Next
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite("430070700" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT_NAR_NARUDZBA_PORUKA()
        Try
            ' Throws if PrintObj is not a message object; the error is logged with its own code.
            Dim PorukaObj As cls_man_NARUDZBA_Poruka = PrintObj
            ' The message is saved to the text log before printing, so it is kept even when no
            ' printer matches.
            mod_Log_Narudzba_Poruka_SAVE_TO_TXT(PorukaObj)
            ' ovdje necemo voditi racuna o format_ispisa
            Dim p As Integer
            Dim PrinterCount As Integer = varConfig_PRINTER_NARUDZBE.PrintersList.Rows.Count
            Dim ObjPrint As cls_print_PRINTER_POS
            Dim ObjPrinterInfo As cls_settings_printer_pos_racun
            Dim MJ_IZDAVANJA_ID As Integer
            For p = 0 To PrinterCount - 1
                MJ_IZDAVANJA_ID = mod_convert_data_DB_To_APP_Get_INTEGER(varConfig_PRINTER_NARUDZBE.PrintersList.Rows(p).Item("MjIzdavanja_ID"))
                ' Only the first printer whose location equals the message's location prints it,
                ' and the loop stops there.
                If MJ_IZDAVANJA_ID = PorukaObj.MjIzdavanjaID Then
                    ObjPrinterInfo = varConfig_PRINTER_NARUDZBE.PrinterInfoArrayList(p)
                    ObjPrint = New cls_print_PRINTER_POS(ObjPrinterInfo)
                    ObjPrint.StartOption_MAIN_PRINT(Enum_PrintIndex.PRINT_MANAG_NARUDZBA_PORUKA, PorukaObj, Nothing, Nothing)
                    Exit For
                End If
            Next

        Catch ex As Exception
            mod_log_ErrorFileWrite("430070702" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT_NAR___T_E_S_T()
        Try
            Dim p As Integer
            Dim PrinterCount As Integer = varConfig_PRINTER_NARUDZBE.PrintersList.Rows.Count
            Dim ObjPrint As cls_print_PRINTER_POS
            Dim ObjPrinterInfo As cls_settings_printer_pos_racun
            ' The test goes to every configured printer with no location filter. Each printer
            ' receives its own settings object as the thing to print.
            For p = 0 To PrinterCount - 1
                ObjPrinterInfo = varConfig_PRINTER_NARUDZBE.PrinterInfoArrayList(p)
                ObjPrint = New cls_print_PRINTER_POS(ObjPrinterInfo)
                ObjPrint.StartOption_MAIN_PRINT(Enum_PrintIndex.PRINT___T_E_S_T, ObjPrinterInfo, Nothing, Nothing)
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite("430070703" & vbCrLf & ex.ToString)
        End Try
    End Sub


End Class
