''' <summary>
''' Modal dialog that reads one weight from a serial scale for a named item. Loading the form
''' enables two timers. The send tick opens the COM port using the cls_settings_vaga object and may
''' write the configured query text. The read tick drains the port buffer, strips control
''' characters, parses the weight and shows it. Whether a tick succeeds or throws, it stops both
''' timers, sets FormCloseOK and closes the dialog with DialogResult OK; until then, any attempt to
''' close is cancelled. Callers check read_Data_KOLICINA and ErrorText afterwards to tell a reading
''' from a failure.
''' </summary>
Public Class frm_Konobar_VAGA

    Private FormCloseOK As Boolean = False
    Private Obj_Vaga_Config As cls_settings_vaga

    Public ErrorText As String = ""

    Public read_Data_Raw As String = ""
    Public read_Data_Trimmed As String = ""
    ''' <summary>
    ''' Stays -1 unless a reading parses; any value not above zero is shown as "?" and treated as no
    ''' reading.
    ''' </summary>
    Public read_Data_KOLICINA As Double = -1

    Public Sub New(in_VagaConfig_Obj As cls_settings_vaga, Artikal_Name As String)

        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Obj_Vaga_Config = in_VagaConfig_Obj

            Call Display_GUI()
            Call SetAllStaticStrings()

            Me.lbl_artikal.Text = Artikal_Name
            Me.lbl_kolicina.Text = ""

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("9540089000" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub frm_vaga_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            Timer_Read.Enabled = True
            Timer_Send.Enabled = True

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("9540089001" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub frm_vaga_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Try

            ' Blocks user closing, such as the close box or Alt+F4, until a timer tick has
            ' finished and set FormCloseOK.
            If FormCloseOK = False Then
                e.Cancel = True
                Exit Sub
            End If

            ' Errors while closing the port are swallowed so the form can still close.
            Try
                If MySerialPort.IsOpen Then
                    MySerialPort.Close()
                End If
            Catch ex As Exception
            End Try

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("9540089002" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub SetAllStaticStrings()

        Try

            Me.Text = frm_Konobar_Vaga_Caption

            Me.lbl_main.Text = frm_Konobar_Vaga_MainLabel
            Me.lbl_stat_1.Text = str_PT_ARTIKAL
            Me.lbl_stat_2.Text = str_PT_KOLICINA

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("9540089003" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub Display_GUI()

        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_1)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_2)
            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)

            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_artikal)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_kolicina)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("9540089004" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub Timer_Send_Tick(sender As Object, e As EventArgs) Handles Timer_Send.Tick

        Try

            ' Disabled first so the tick runs only once; a second Open on the already open port
            ' would throw.
            Timer_Send.Enabled = False

            MySerialPort.PortName = "COM" & Obj_Vaga_Config.com_port_NUMBER.ToString
            MySerialPort.BaudRate = Obj_Vaga_Config.com_port_SPEED
            MySerialPort.DataBits = Obj_Vaga_Config.com_port_DATA_BITS
            MySerialPort.StopBits = IO.Ports.StopBits.One
            MySerialPort.Parity = IO.Ports.Parity.None
            MySerialPort.Open()

            ' With an empty sending_TEXT nothing is written, and the port is only opened for the
            ' read timer.
            If Obj_Vaga_Config.sending_TEXT = "" Then
                'ok
            Else

                If Obj_Vaga_Config.sending_USE_WRITE_LINE = True Then
                    MySerialPort.WriteLine(Obj_Vaga_Config.sending_TEXT)
                Else
                    MySerialPort.Write(Obj_Vaga_Config.sending_TEXT)
                End If

                ' Sends an extra CR LF; in WriteLine mode the port's NewLine is also appended
                ' after it.
                If Obj_Vaga_Config.sending_USE_ENTER = True Then
                    If Obj_Vaga_Config.sending_USE_WRITE_LINE = True Then
                        MySerialPort.WriteLine(vbNewLine)
                    Else
                        MySerialPort.Write(vbNewLine)
                    End If
                End If

            End If

        Catch ex As Exception
            Timer_Send.Enabled = False
            Timer_Read.Enabled = False
            ' The dialog still closes with OK, so ErrorText is the only sign of failure here, and
            ' read_Data_KOLICINA keeps its earlier value.
            ErrorText = "ERROR TIMER SEND - " & ex.Message
            FormCloseOK = True
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End Try

    End Sub

    Private Sub Timer_Read_Tick(sender As Object, e As EventArgs) Handles Timer_Read.Tick

        Try

            read_Data_Raw = ""

            ' Drains, in one pass, only what is already buffered; once BytesToRead reaches 0,
            ' later bytes are not waited for.
            While True

                Dim iBytes As Integer = MySerialPort.BytesToRead

                If iBytes = 0 Then
                    Exit While
                Else
                    Dim arrByte(iBytes) As Byte

                    MySerialPort.Read(arrByte, 0, iBytes)
                    read_Data_Raw = read_Data_Raw & System.Text.Encoding.ASCII.GetString(arrByte, 0, arrByte.Length)

                End If

            End While

            ' Removing control characters such as CR and LF before trimming leaves only the
            ' printable reading for Get_Kolicina.
            read_Data_Trimmed = Me.StripControlChars(read_Data_Raw)
            read_Data_Trimmed = read_Data_Trimmed.Trim()

            read_Data_KOLICINA = Get_Kolicina(read_Data_Trimmed)

            Timer_Send.Enabled = False
            Timer_Read.Enabled = False

            If read_Data_KOLICINA > 0 Then
                ' Shows three decimals, e.g. 1.25 is displayed as 1.250.
                Me.lbl_kolicina.Text = read_Data_KOLICINA.ToString("####,###0.000")
            Else
                Me.lbl_kolicina.Text = "?"
            End If

            Me.lbl_kolicina.Refresh()
            ' Refresh and DoEvents paint the value before the blocking Sleep below.
            System.Windows.Forms.Application.DoEvents()

            If read_Data_KOLICINA > 0 Then
                ' One beep for a valid weight, three beeps when no weight was read.
                If Obj_Vaga_Config.Zvucni_Signal = True Then mod_Audio_PLAY_BEEP_X_1()
            Else
                If Obj_Vaga_Config.Zvucni_Signal = True Then mod_Audio_PLAY_BEEP_X_3()
            End If

            ' Blocks the UI thread for one second so the result stays visible before the dialog
            ' closes.
            System.Threading.Thread.Sleep(1000)

            ErrorText = ""
            FormCloseOK = True
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            Timer_Send.Enabled = False
            Timer_Read.Enabled = False
            ErrorText = "ERROR TIMER RECEIVE - " & ex.Message
            FormCloseOK = True
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End Try

    End Sub

    Private Function StripControlChars(source As String) As String

        Dim output As New System.Text.StringBuilder(source.Length)
        Dim i As Int32

        For i = 0 To source.Length - 1
            If Char.IsControl(source, i) = False Then
                output.Append(source.Chars(i))
            End If
        Next

        Return output.ToString

    End Function

    ''' <summary>
    ''' Parses text like "1.250KG". The part before the first K is split at the dot, and the digits
    ''' after the dot are the decimal fraction: 1 + 250/1000 = 1.25. A missing dot or a non-numeric part
    ''' returns -1.
    ''' </summary>
    Private Function Get_Kolicina(in_text As String) As Double

        Try

            Dim str_1 As String = in_text.ToUpper

            Dim arr_str_all() As String = str_1.Split("K")

            Dim str_kolicina As String = arr_str_all(0)

            Dim arr_str_splt_1() As String = str_kolicina.Split(".")

            Dim int_1, int_2 As Integer

            int_1 = CInt(arr_str_splt_1(0))

            int_2 = CInt(arr_str_splt_1(1))

            ' The divisor follows the number of fraction digits, so leading zeros count: "2.050"
            ' gives 2 + 50/1000 = 2.05.
            Dim vag_kol As Double = int_1 + (int_2 / (10 ^ arr_str_splt_1(1).Trim().Length))
            vag_kol = mod_public_ROUND_DOUBLE(vag_kol, 3)

            Return vag_kol

        Catch ex As Exception
            Return -1
        End Try

    End Function


End Class
