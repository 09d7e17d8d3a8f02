''' <summary>
''' Shows a small form, with an optional price, while a document is sent to a POS printer, then
''' closes the form on its own. The constructor applies the skin colours and keeps the printer
''' settings. SetPrintObjectAndIndex has to be called before the form loads, because Load starts a
''' background thread that reads the stored data and print index. That thread prints, waits, then
''' sets FormCloseOK and an OK DialogResult to close the form. Until then, the FormClosing handler
''' cancels every close attempt.
''' </summary>
Public Class frm_Pub_PRINT_POS
    Private Thread_STARTPRINT_AND_EXIT As Threading.Thread
    ''' <summary>
    ''' Delay in milliseconds that the worker thread waits after printing returns before it closes
    ''' the form.
    ''' </summary>
    Private Thread_PrintWait As Integer = 1000

    Private Var_PrintIndex As Enum_PrintIndex
    Private DataPrintObj As Object
    Private Cur_InfoObjPrint As cls_settings_printer_pos_racun
    Private FormCloseOK As Boolean = False

    Public Sub New(ByVal PrintInfoObj As cls_settings_printer_pos_racun, ByVal Price As Double)
        Try
            ' This call is required by the designer.
            InitializeComponent()
            '---------------------------------------
            Call Display_GUI()
            '-------------------
            ' Print obj
            Cur_InfoObjPrint = PrintInfoObj
            '-------------------
            '---------------------------------------
            ' Add any initialization after the InitializeComponent() call.
            Me.Text = str_frmPrint_POS_Caption
            lbl_stat1.Text = str_frmPrint_POS_Caption

            ' A price of -1 hides the label. Other values use group separators and two decimals,
            ' so 1234.5 shows as 1,234.50, with separators taken from the current culture.
            If Price <> -1 Then
                lbl_price.Text = Price.ToString("####,##0.00")
            Else
                lbl_price.Text = ""
                lbl_price.Visible = False
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("74345000" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_Print_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            '--------------------------------------------
            Thread_STARTPRINT_AND_EXIT = New Threading.Thread(AddressOf START_PRINT_AND_EXIT)
            Thread_STARTPRINT_AND_EXIT.Start()
            '--------------------------------------------
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("74345001" & vbNewLine & ex.ToString)
        End Try

    End Sub
    Private Sub frm_PUBLIC_print_POS_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only START_PRINT_AND_EXIT sets the flag, so no user or system close succeeds before
        ' printing finishes.
        If FormCloseOK = False Then
            e.Cancel = True
        End If
    End Sub
    Private Sub Display_GUI()
        Try
            '-----------------
            Me.BackColor = ObjSkin_FORMS.Print_POS_BackColor

            lbl_price.ForeColor = ObjSkin_FORMS.Print_POS_ForeColor

            lbl_stat1.ForeColor = ObjSkin_FORMS.Print_POS_ForeColor
            '-------------------
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("74345002" & vbNewLine & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' If this is not called before Load, the thread prints with the default index and a Nothing
    ''' data object.
    ''' </summary>
    Public Sub SetPrintObjectAndIndex(ByVal inObject As Object, ByVal PrintIndex As Enum_PrintIndex)
        Try
            '----------------------------------------
            Var_PrintIndex = PrintIndex
            DataPrintObj = inObject
            '----------------------------------------
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("74345003" & vbNewLine & ex.ToString)
        End Try

    End Sub
    Public Sub START_PRINT_AND_EXIT()
        Try
            '----------------------------------------
            Dim Var_ObjPrintPOS As New cls_print_PRINTER_POS(Cur_InfoObjPrint)
            '-----------------------------
            Call Var_ObjPrintPOS.StartOption_MAIN_PRINT(Var_PrintIndex, DataPrintObj, Nothing, Nothing)
            '-----------------------------
            Call Threading.Thread.Sleep(Thread_PrintWait)
            '-------------
            FormCloseOK = True
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            '-------------
            '----------------------------------------
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("74345004" & vbNewLine & ex.ToString)
            '-------------
            FormCloseOK = True
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            '-------------
        End Try

    End Sub
End Class
