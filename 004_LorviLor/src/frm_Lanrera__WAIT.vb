Imports System.IO
Imports LorviLor.mod_enums
''' <summary>
''' Modal wait dialog that runs one server request on a background worker. enum_IndexDBAction must
''' be set before the form loads, because the worker reads it once at start. Results come back only
''' through ResObj, m_bw_ErrMess and DialogResult.
''' </summary>
Public Class frm_Lanrera__WAIT
    'ovo je generalni FORM koji čeka na rezultat ili uspjeh neke baze sa servera. on sam poziva sve 
    'potrebne funkcije u bg worker-u te se blokira prilikom pisanja ili čitanja sa servera...
    'odnosno, samo javlja GUI user-u odredjene poruke o stanju ...

    Public enum_IndexDBAction As Enum_DB_Wait
    ''' <summary>
    ''' Holds the result on success: the trimmed "ECHO_OK" string for the server test, or the filled
    ''' cls_lanrera_* object for the partner requests. It is left unchanged when an error is
    ''' reported.
    ''' </summary>
    Public ResObj As Object

    ''' <summary>
    ''' Empty string means success. Any non-empty value, whether a mapped server error or an
    ''' exception message from DoWork, makes the completion handler return Abort.
    ''' </summary>
    Public m_bw_ErrMess As String = ""
    ''' <summary>
    ''' Gate for FormClosing. It stays False until the worker completes, so the dialog cannot be
    ''' closed while a request is in flight.
    ''' </summary>
    Private FormCloseOK As Boolean = False
    ''' <summary>
    ''' Delay in milliseconds before the network work begins, and zero skips the sleep. The
    ''' constructor sets it to 100.
    ''' </summary>
    Dim SleepMiliSec As Integer = 0

    'sockets
    Private var_enc As System.Text.Encoding = System.Text.Encoding.Unicode
    ''' <summary>
    ''' Receive buffer for the partner data requests. 4194304 bytes is 4 × 1024 × 1024, which the
    ''' UTF-16 decoder turns into at most 2097152 characters.
    ''' </summary>
    Private var_ByteArray_Length_REST As Integer = 4194304 'definirana velicina od 4 MB
    ''' <summary>
    ''' Receive buffer for the echo test: 256 bytes, which is at most 128 UTF-16 characters.
    ''' </summary>
    Private var_ByteArray_Length_ECHO As Integer = 256 

    ''' <summary>
    ''' Sets the startup delay and applies the colours and message text. A failure here is only
    ''' logged, so the form still opens.
    ''' </summary>
    Public Sub New()
        Try
            Me.InitializeComponent()

            SleepMiliSec = 100

            Call Display_GUI()
            Call SetAllStaticStrings()
        Catch ex As Exception
            mod_log_ErrorFileWrite("1200300" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Lanrera__WAIT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'pokreni bg worker s izvršenjem
            Me.bw_main = New System.ComponentModel.BackgroundWorker
            ' A new BackgroundWorker is assigned to the event-bound field, so the Handles clauses
            ' hook its DoWork and RunWorkerCompleted. It starts as the form loads, which is why
            ' DoWork first sleeps so the window can paint.
            Me.bw_main.RunWorkerAsync()
        Catch ex As Exception
            mod_log_ErrorFileWrite("5435012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Lanrera__WAIT_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Cancels every close attempt, including the window's close button, until
            ' RunWorkerCompleted has set FormCloseOK.
            If Me.FormCloseOK = True Then
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("16456782" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' The caption and the label both show the same text from str_Lanrera_FrmWait_MESSAGE.
    ''' </summary>
    Sub SetAllStaticStrings()
        Try
            'text elemenata forme
            Me.Text = str_Lanrera_FrmWait_MESSAGE
            Me.lbl_main.Text = str_Lanrera_FrmWait_MESSAGE
        Catch ex As Exception
            mod_log_ErrorFileWrite("1200300" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            'određivanje boje forme
            Me.BackColor = Color.FromArgb(255, 203, 1)
            Me.lbl_main.ForeColor = Color.Black
        Catch ex As Exception
            mod_log_ErrorFileWrite("1200305" & vbNewLine & ex.ToString)
        End Try
    End Sub


    'ovisno o indexu poziva dobru funkciju
    Private Sub bw_main_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        ' Runs on a worker thread, so the sub-work methods touch no controls. They report back
        ' only by writing ResObj and m_bw_ErrMess.
        Try
            ' Gives the UI thread time to paint the dialog before the blocking socket calls start.
            If Me.SleepMiliSec <> 0 Then
                'pričekaj da se gui prikaže
                Threading.Thread.Sleep(Me.SleepMiliSec)
            End If

            'ovisno o indexu poziva izvršenje 
            Select Case Me.enum_IndexDBAction
                ' At most one request runs per dialog. An enum value not listed here does nothing,
                ' and the dialog then ends with OK and ResObj unchanged.
                Case Enum_DB_Wait.TEST_SERVER
                    Call Me.bw_main_Subwork_TEST_SERVER()
                Case Enum_DB_Wait.PARTNER_DOSTAVNA_MJESTA
                    Call Me.bw_main_Subwork_PARTNER_DOSTAVNA_MJESTA()
                Case Enum_DB_Wait.PARTNER_IOS
                    Call Me.bw_main_Subwork_PARTNER_IOS()
                Case Enum_DB_Wait.PARTNER_FAKTURE
                    Call bw_main_Subwork_PARTNER_FAKTURE()
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("1200305" & vbNewLine & ex.ToString)
            ' Exceptions from connect, read or FILL_ALL are logged and turned into the error text.
            ' The dialog then ends with Abort and the worker still completes normally.
            Me.m_bw_ErrMess = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Runs after DoWork finishes. FormCloseOK must be set before DialogResult, because assigning
    ''' DialogResult on a modal form raises FormClosing, which would otherwise cancel the close.
    ''' </summary>
    Private Sub bw_main_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try
            'ovime control daje signal dialogu da je gotovo
            Me.FormCloseOK = True

            ' Example: a reply of "RET_ERROR_BPOS_USER" leaves a non-empty message, so the result
            ' is Abort. A reply of "ECHO_OK" leaves it empty and gives OK.
            If Me.m_bw_ErrMess = "" Then
                'sve uredu
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Abort
            End If
         Catch ex As Exception
            mod_log_ErrorFileWrite("10004563323" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------------------------------
    'IMPLEMENTACIJA DOHVATA POJEDINE INFO!!!!
    Public Sub bw_main_Subwork_TEST_SERVER()
        ' Connectivity check that sends the plain text ECHO with no credentials and expects the
        ' exact reply ECHO_OK.
        Dim msg As String

        msg = "ECHO"

        Dim client As New System.Net.Sockets.TcpClient 'Create a TcpClient with no arguments, 
        Dim NetStrm As IO.Stream

        client.Connect(mod_config.PubVar_TCP_SERVER_HOST, mod_config.PubVar_TCP_SERVER_PORT)
        'As soon as the connection is accepted the application will proceed.
        NetStrm = client.GetStream

        ' Unicode here is UTF-16 little-endian at two bytes per character, so "ECHO" goes out as 8
        ' bytes. Replies are decoded with the same encoding.
        Dim data As Byte() = Me.var_enc.GetBytes(msg)
        NetStrm.Write(data, 0, data.Length)

        ' New arrays are zero-filled, so bytes the single Read leaves unwritten decode to NUL
        ' characters that are stripped below.
        Dim data_RES As Byte() = New Byte(var_ByteArray_Length_ECHO - 1) {}
        'blokirajuće čitanje 
        Dim res As Integer = NetStrm.Read(data_RES, 0, Me.var_ByteArray_Length_ECHO)
        ' The whole 256-byte buffer is decoded, not just the res bytes actually read, hence the
        ' NUL cleanup.
        Dim responseData As String = New String(var_enc.GetChars(data_RES))

        client.Close()

        ' Removes the NUL padding, then Trim drops surrounding whitespace so the exact-match cases
        ' below can succeed.
        Dim responseData_SHORT = responseData.Replace(vbNullChar, "").Trim()
        'ova služi samo za odgovor...
        Select Case responseData_SHORT
            Case "ECHO_OK"
                Me.ResObj = responseData_SHORT
            Case "RET_ERROR_BPOS_UNKNOWN_SERVICE"
                Me.m_bw_ErrMess = "TESTIRANJE SERVERA NIJE USPJEŠNO ZAVRŠENO. NEPOZNATI SERVIS!"
            Case "RET_ERROR_BPOS_SYSTEM"
                Dim res_str() As String = responseData_SHORT.Split("#")
                Dim detail_err As String = res_str(1)

                Me.m_bw_ErrMess = "TESTIRANJE SERVERA NIJE USPJEŠNO ZAVRŠENO. SISTEMSKA GREŠKA NA ZALNONOR SERVERU!" & vbNewLine & detail_err
            Case Else
                Me.m_bw_ErrMess = "TESTIRANJE SERVERA NIJE USPJEŠNO ZAVRŠENO. NEPOZNATA GREŠKA!"
        End Select
    End Sub
    ''' <summary>
    ''' Requests delivery locations with five '#'-separated fields: the fixed tag, the action name,
    ''' the company OIB from the licence config, then PubVar_TCP_SERVER_USER and
    ''' PubVar_TCP_SERVER_SIFRA. An example is
    ''' LANRERA#DOSTAVNA_MJESTA#&lt;oib&gt;#&lt;user&gt;#&lt;sifra&gt;.
    ''' </summary>
    Public Sub bw_main_Subwork_PARTNER_DOSTAVNA_MJESTA()
        'ova ce mogla biti jako dugacka zbog velicine paketa-alokacije
        Dim DATA_OUT As String = "LANRERA#DOSTAVNA_MJESTA#" & mod_config.PubVar_varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB & "#" & mod_config.PubVar_TCP_SERVER_USER & "#" & mod_config.PubVar_TCP_SERVER_SIFRA


        Dim client As New System.Net.Sockets.TcpClient 'Create a TcpClient with no arguments, 
        Dim NetStrm As IO.Stream

        client.Connect(mod_config.PubVar_TCP_SERVER_HOST, mod_config.PubVar_TCP_SERVER_PORT)
        'As soon as the connection is accepted the application will proceed.
        NetStrm = client.GetStream

        Dim data As Byte() = Me.var_enc.GetBytes(DATA_OUT)
        NetStrm.Write(data, 0, data.Length)

        'kod slanja poruke, pročitaj ulaz i javi user-u

        Dim data_RES() As Byte = New Byte(Me.var_ByteArray_Length_REST - 1) {}
        'blokirajuće čitanje 

        Dim res As Integer = NetStrm.Read(data_RES, 0, Me.var_ByteArray_Length_REST)

        ' Decodes the full 4 MB buffer into up to 2097152 characters. Everything after the
        ' received bytes is NUL padding.
        Dim responseData As String = New String(var_enc.GetChars(data_RES))
        client.Close()

        Dim responseData_SHORT = responseData.Replace(vbNullChar, "").Trim()

        ' Prefix checks come first because the success reply and two error replies carry a payload
        ' after '#'. Only the remaining codes are matched as whole strings.
        If responseData_SHORT.StartsWith("RET_OK#") = True Then
            ' "RET_OK#" is seven characters long, so a reply of RET_OK#abc leaves just abc for
            ' FILL_ALL to parse.
            responseData_SHORT = responseData_SHORT.Remove(0, 7)
            Dim obj_PARTNER_DOSTAVNA_MJESTA As New cls_lanrera_PARTNER_DOSTAVNA_MJESTA
            obj_PARTNER_DOSTAVNA_MJESTA.FILL_ALL(responseData_SHORT)
            Me.ResObj = obj_PARTNER_DOSTAVNA_MJESTA

        ElseIf responseData_SHORT.StartsWith("RET_ERROR_LANRERA#") = True Then
            ' The detail is the text between the first and second '#'. For example,
            ' RET_ERROR_LANRERA#A#B yields A.
            Dim res_str() As String = responseData_SHORT.Split("#")
            Dim detail_err As String = res_str(1)

            Me.m_bw_ErrMess = "SLANJE PORUKE NIJE DOZVOLJENO. GREŠKA NA LANRERA SERVERU!" & vbNewLine & detail_err
        ElseIf responseData_SHORT.StartsWith("RET_ERROR_BPOS_SYSTEM#") = True Then
            Dim res_str() As String = responseData_SHORT.Split("#")
            Dim detail_err As String = res_str(1)
            Me.m_bw_ErrMess = "SLANJE PORUKE NIJE DOZVOLJENO. SISTEMSKA GREŠKA NA ZALNONOR SERVERU!" & vbNewLine & detail_err
        Else
            ' Replies with no '#' payload are compared whole. Anything unrecognised, including an
            ' empty reply, gets the generic unknown-error text.
            Select Case responseData_SHORT

                Case "RET_ERROR_BPOS_USER"
                    Me.m_bw_ErrMess = "SLANJE PORUKE NIJE DOZVOLJENO. NEPOZNATI KORISNIK!"
                Case "RET_ERROR_BPOS_UNKNOWN_ACTION"
                    Me.m_bw_ErrMess = "SLANJE PORUKE NIJE DOZVOLJENO. NEPOZNATA AKCIJA!"
                Case "RET_ERROR_BPOS_UNKNOWN_SERVICE"
                    Me.m_bw_ErrMess = "SLANJE PORUKE NIJE DOZVOLJENO. NEPOZNATI SERVIS!"
                Case Else
                    Me.m_bw_ErrMess = "SLANJE PORUKE NIJE USPJEŠNO ZAVRŠENO. NEPOZNATA GREŠKA!"
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Uses the same exchange and reply handling as the delivery-location request, with the action
    ''' PARTNER_IOS and the payload parsed into cls_lanrera_PARTNER_IOS.
    ''' </summary>
    Public Sub bw_main_Subwork_PARTNER_IOS()
        'ova ce mogla biti jako dugacka zbog velicine paketa-alokacije
        Dim DATA_OUT As String = "LANRERA#PARTNER_IOS#" & mod_config.PubVar_varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB & "#" & mod_config.PubVar_TCP_SERVER_USER & "#" & mod_config.PubVar_TCP_SERVER_SIFRA

        Dim client As New System.Net.Sockets.TcpClient 'Create a TcpClient with no arguments, 
        Dim NetStrm As IO.Stream

        client.Connect(mod_config.PubVar_TCP_SERVER_HOST, mod_config.PubVar_TCP_SERVER_PORT)
        'As soon as the connection is accepted the application will proceed.
        NetStrm = client.GetStream

        Dim data As Byte() = Me.var_enc.GetBytes(DATA_OUT)
        NetStrm.Write(data, 0, data.Length)

        'kod slanja poruke, pročitaj ulaz i javi user-u

        Dim data_RES() As Byte = New Byte(Me.var_ByteArray_Length_REST - 1) {}
        'blokirajuće čitanje 

        Dim res As Integer = NetStrm.Read(data_RES, 0, Me.var_ByteArray_Length_REST)

        Dim responseData As String = New String(var_enc.GetChars(data_RES))
        client.Close()

        Dim responseData_SHORT = responseData.Replace(vbNullChar, "").Trim()

        ' The payload after the seven-character RET_OK# prefix goes to FILL_ALL. The filled object
        ' becomes ResObj only if parsing raises nothing.
        If responseData_SHORT.StartsWith("RET_OK#") = True Then
            responseData_SHORT = responseData_SHORT.Remove(0, 7)
            Dim obj_PARTNER_IOS As New cls_lanrera_PARTNER_IOS
            obj_PARTNER_IOS.FILL_ALL(responseData_SHORT)
            Me.ResObj = obj_PARTNER_IOS

        ElseIf responseData_SHORT.StartsWith("RET_ERROR_LANRERA#") = True Then
            Dim res_str() As String = responseData_SHORT.Split("#")
            Dim detail_err As String = res_str(1)

            Me.m_bw_ErrMess = "SLANJE PORUKE NIJE DOZVOLJENO. GREŠKA NA LANRERA SERVERU!" & vbNewLine & detail_err
        ElseIf responseData_SHORT.StartsWith("RET_ERROR_BPOS_SYSTEM#") = True Then
            Dim res_str() As String = responseData_SHORT.Split("#")
            Dim detail_err As String = res_str(1)
            Me.m_bw_ErrMess = "SLANJE PORUKE NIJE DOZVOLJENO. SISTEMSKA GREŠKA NA ZALNONOR SERVERU!" & vbNewLine & detail_err
        Else
            Select Case responseData_SHORT

                Case "RET_ERROR_BPOS_USER"
                    Me.m_bw_ErrMess = "SLANJE PORUKE NIJE DOZVOLJENO. NEPOZNATI KORISNIK!"
                Case "RET_ERROR_BPOS_UNKNOWN_ACTION"
                    Me.m_bw_ErrMess = "SLANJE PORUKE NIJE DOZVOLJENO. NEPOZNATA AKCIJA!"
                Case "RET_ERROR_BPOS_UNKNOWN_SERVICE"
                    Me.m_bw_ErrMess = "SLANJE PORUKE NIJE DOZVOLJENO. NEPOZNATI SERVIS!"
                Case Else
                    Me.m_bw_ErrMess = "SLANJE PORUKE NIJE USPJEŠNO ZAVRŠENO. NEPOZNATA GREŠKA!"
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Uses the same protocol with the action FAKTURE. Here the connection opens before the request
    ''' string is built, which does not change what is sent.
    ''' </summary>
    Public Sub bw_main_Subwork_PARTNER_FAKTURE()
        Dim client As New System.Net.Sockets.TcpClient 'Create a TcpClient with no arguments, 
        ' A failed connect throws straight out to DoWork, whose handler turns it into m_bw_ErrMess
        ' and an Abort result.
        client.Connect(mod_config.PubVar_TCP_SERVER_HOST, mod_config.PubVar_TCP_SERVER_PORT)

        Dim DATA_OUT As String

        'As soon as the connection is accepted the application will proceed.
        'Retrieve a reference to the network I/O stream from the TcpClient object.
        DATA_OUT = "LANRERA#FAKTURE#" & mod_config.PubVar_varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB & "#" & mod_config.PubVar_TCP_SERVER_USER & "#" & mod_config.PubVar_TCP_SERVER_SIFRA

        Dim NetStrm As IO.Stream = client.GetStream

        Dim data As Byte() = Me.var_enc.GetBytes(DATA_OUT)
        NetStrm.Write(data, 0, data.Length)
        'kod slanja poruke, pročitaj ulaz i javi user-u

        Dim data_RES() As Byte = New Byte(Me.var_ByteArray_Length_REST - 1) {}
        'blokirajuće čitanje 
        Dim res As Integer = NetStrm.Read(data_RES, 0, Me.var_ByteArray_Length_REST)
        Dim responseData As String = New String(var_enc.GetChars(data_RES))

        client.Close()

        Dim responseData_SHORT = responseData.Replace(vbNullChar, "").Trim()

        ' Error prefixes and whole-string codes map to the same messages as the other partner
        ' requests, so all three report failures alike.
        If responseData_SHORT.StartsWith("RET_OK#") = True Then
            responseData_SHORT = responseData_SHORT.Remove(0, 7)
            Dim obj_PARTNER_FAKTURE As New cls_lanrera_PARTNER_FAKTURE
            obj_PARTNER_FAKTURE.FILL_ALL(responseData_SHORT)
            Me.ResObj = obj_PARTNER_FAKTURE

        ElseIf responseData_SHORT.StartsWith("RET_ERROR_LANRERA#") = True Then
            Dim res_str() As String = responseData_SHORT.Split("#")
            Dim detail_err As String = res_str(1)

            Me.m_bw_ErrMess = "SLANJE PORUKE NIJE DOZVOLJENO. GREŠKA NA LANRERA SERVERU!" & vbNewLine & detail_err
        ElseIf responseData_SHORT.StartsWith("RET_ERROR_BPOS_SYSTEM#") = True Then
            Dim res_str() As String = responseData_SHORT.Split("#")
            Dim detail_err As String = res_str(1)
            Me.m_bw_ErrMess = "SLANJE PORUKE NIJE DOZVOLJENO. SISTEMSKA GREŠKA NA ZALNONOR SERVERU!" & vbNewLine & detail_err
        Else
            Select Case responseData_SHORT

                Case "RET_ERROR_BPOS_USER"
                    Me.m_bw_ErrMess = "SLANJE PORUKE NIJE DOZVOLJENO. NEPOZNATI KORISNIK!"
                Case "RET_ERROR_BPOS_UNKNOWN_ACTION"
                    Me.m_bw_ErrMess = "SLANJE PORUKE NIJE DOZVOLJENO. NEPOZNATA AKCIJA!"
                Case "RET_ERROR_BPOS_UNKNOWN_SERVICE"
                    Me.m_bw_ErrMess = "SLANJE PORUKE NIJE DOZVOLJENO. NEPOZNATI SERVIS!"
                Case Else
                    Me.m_bw_ErrMess = "SLANJE PORUKE NIJE USPJEŠNO ZAVRŠENO. NEPOZNATA GREŠKA!"
            End Select
        End If
    End Sub

End Class
