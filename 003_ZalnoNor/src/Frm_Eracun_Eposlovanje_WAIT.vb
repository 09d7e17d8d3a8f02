''' <summary>
''' Runs one e-invoice operation on a background worker behind a wait dialog and reports the outcome
''' through DialogResult. The action value passed to the constructor picks both the caption text and
''' the worker routine. The caller must set ArgumentObj_1 before the form loads, and reads ResObj or
''' m_bw_ErrMess afterwards. Load starts the worker, and DoWork dispatches to one Subwork routine
''' that casts ArgumentObj_1 and stores its result in ResObj. RunWorkerCompleted then allows closing
''' and sets OK or Abort, and until then any attempt to close the form is cancelled.
''' </summary>
Public Class Frm_Eracun_Eposlovanje_WAIT

    ''' <summary>
    ''' Set once in the constructor. SetAllStaticStrings and DoWork both switch on it. A value that
    ''' matches no case keeps the designer caption, runs nothing, and ends with OK and ResObj left
    ''' Nothing.
    ''' </summary>
    Public enum_IndexAction As mod_eracun_eposlovanje_1.Enum_E_RACUN_WAIT_Wait
    ''' <summary>
    ''' Input whose type depends on the action: an Integer document ID for status and XML, a list
    ''' object for the list actions, or cls_main_RACUN for both sends. The connection check ignores
    ''' it.
    ''' </summary>
    Public ArgumentObj_1 As Object
    ''' <summary>
    ''' Filled by the Subwork routine only when it finishes without throwing.
    ''' </summary>
    Public ResObj As Object
    ''' <summary>
    ''' An empty string means success; otherwise it holds the message of the exception caught in
    ''' DoWork.
    ''' </summary>
    Public m_bw_ErrMess As String = ""

    ''' <summary>
    ''' Only RunWorkerCompleted sets this, so the form cannot close while work is still running.
    ''' </summary>
    Private FormCloseOK As Boolean = False
    Private ThreadSleep_Milisec As Integer = 200

    Public Sub New(ByVal in_Enum_Wait As mod_eracun_eposlovanje_1.Enum_E_RACUN_WAIT_Wait)
        Try
            Call InitializeComponent()

            enum_IndexAction = in_Enum_Wait

            ' Must come after InitializeComponent because it writes to lbl_main.
            Call SetAllStaticStrings()

        Catch ex As Exception
            ' Construction errors are logged and swallowed, so the form can still open with a
            ' default caption.
            Call mod_log_ErrorFileWrite("4500760200" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub Frm_Eracun_Eposlovanje_WAIT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' The Handles clauses require bw_main to be declared WithEvents, so this assignment
            ' attaches DoWork and RunWorkerCompleted before the start call.
            bw_main = New System.ComponentModel.BackgroundWorker
            ' The worker starts as soon as the form loads, so ArgumentObj_1 has to be assigned
            ' before the form is shown.
            bw_main.RunWorkerAsync()


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4500760201" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub Frm_Eracun_Eposlovanje_WAIT_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Blocks closing by the user while the worker runs; the close triggered by setting
            ' DialogResult passes once FormCloseOK is True.
            If Not FormCloseOK Then e.Cancel = True

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4500760202" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try

            Select Case enum_IndexAction

                Case mod_eracun_eposlovanje_1.Enum_E_RACUN_WAIT_Wait.EPOSLOVANJE_STATUS_RACUNA
                    Me.Text = frm_EPoslovanje_Wait_LblMain_STATUS_RACUNA
                    lbl_main.Text = frm_EPoslovanje_Wait_LblMain_STATUS_RACUNA

                Case mod_eracun_eposlovanje_1.Enum_E_RACUN_WAIT_Wait.EPOSLOVANJE_LISTA_RACUNA_ULAZNI
                    Me.Text = frm_EPoslovanje_Wait_LblMain_LISTA_ULAZNIH_RACUNA
                    lbl_main.Text = frm_EPoslovanje_Wait_LblMain_LISTA_ULAZNIH_RACUNA

                Case mod_eracun_eposlovanje_1.Enum_E_RACUN_WAIT_Wait.EPOSLOVANJE_LISTA_RACUNA_IZLAZNI
                    Me.Text = frm_EPoslovanje_Wait_LblMain_LISTA_IZLAZNIH_RACUNA
                    lbl_main.Text = frm_EPoslovanje_Wait_LblMain_LISTA_IZLAZNIH_RACUNA

                Case mod_eracun_eposlovanje_1.Enum_E_RACUN_WAIT_Wait.EPOSLOVANJE_PROVJERA_VEZE
                    Me.Text = frm_EPoslovanje_Wait_LblMain_PROVJERA_VEZE
                    lbl_main.Text = frm_EPoslovanje_Wait_LblMain_PROVJERA_VEZE

                Case mod_eracun_eposlovanje_1.Enum_E_RACUN_WAIT_Wait.EPOSLOVANJE_SLANJE_RACUNA
                    Me.Text = frm_EPoslovanje_Wait_LblMain_SLANJE_RACUNA
                    lbl_main.Text = frm_EPoslovanje_Wait_LblMain_SLANJE_RACUNA

                Case mod_eracun_eposlovanje_1.Enum_E_RACUN_WAIT_Wait.EPOSLOVANJE_RACUN_GET_XML
                    Me.Text = frm_EPoslovanje_Wait_LblMain_GET_XML
                    lbl_main.Text = frm_EPoslovanje_Wait_LblMain_GET_XML

                ' Both send actions show the same caption text.
                Case mod_eracun_eposlovanje_1.Enum_E_RACUN_WAIT_Wait.MER_SLANJE_RACUNA
                    Me.Text = frm_EPoslovanje_Wait_LblMain_SLANJE_RACUNA
                    lbl_main.Text = frm_EPoslovanje_Wait_LblMain_SLANJE_RACUNA

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4500760203" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub bw_main_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        Try
            ' Waits 200 ms before the call.
            System.Threading.Thread.Sleep(ThreadSleep_Milisec)

            Select Case enum_IndexAction

                Case mod_eracun_eposlovanje_1.Enum_E_RACUN_WAIT_Wait.EPOSLOVANJE_STATUS_RACUNA
                    Call bw_main_Subwork_EPOSLOVANJE_STATUS_RACUNA()
                Case mod_eracun_eposlovanje_1.Enum_E_RACUN_WAIT_Wait.EPOSLOVANJE_LISTA_RACUNA_ULAZNI
                    Call bw_main_Subwork_EPOSLOVANJE_LISTA_ULAZNIH_RACUNA()
                Case mod_eracun_eposlovanje_1.Enum_E_RACUN_WAIT_Wait.EPOSLOVANJE_LISTA_RACUNA_IZLAZNI
                    Call bw_main_Subwork_EPOSLOVANJE_LISTA_IZLAZNIH_RACUNA()
                Case mod_eracun_eposlovanje_1.Enum_E_RACUN_WAIT_Wait.EPOSLOVANJE_PROVJERA_VEZE
                    Call bw_main_Subwork_EPOSLOVANJE_PROVJERA_VEZE()
                Case mod_eracun_eposlovanje_1.Enum_E_RACUN_WAIT_Wait.EPOSLOVANJE_SLANJE_RACUNA
                    Call bw_main_Subwork_EPOSLOVANJE_RACUN_SEND()
                Case mod_eracun_eposlovanje_1.Enum_E_RACUN_WAIT_Wait.EPOSLOVANJE_RACUN_GET_XML
                    Call bw_main_Subwork_EPOSLOVANJE_RACUN_GET_XML()
                Case mod_eracun_eposlovanje_1.Enum_E_RACUN_WAIT_Wait.MER_SLANJE_RACUNA
                    Call bw_main_Subwork_MER_RACUN_SEND()
            End Select


        Catch ex As Exception
            ' Errors are caught here rather than through e.Error, and only the message is kept;
            ' RunWorkerCompleted tests this string.
            m_bw_ErrMess = ex.Message
        End Try
    End Sub

    Private Sub bw_main_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try
            ' Must come before DialogResult, because setting DialogResult begins the close that
            ' FormClosing would otherwise cancel.
            FormCloseOK = True

            If m_bw_ErrMess = "" Then
                DialogResult = Windows.Forms.DialogResult.OK
            Else
                DialogResult = Windows.Forms.DialogResult.Abort
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4500760204" & vbCrLf & ex.ToString)
        End Try
    End Sub


    Public Sub bw_main_Subwork_EPOSLOVANJE_LISTA_ULAZNIH_RACUNA()
        ' Implicit conversion from Object: an argument of the wrong type throws inside the worker
        ' and ends in Abort.
        Dim doc_list_input As cls_eracun_eposlovanje_Lista_Racuni_Ulazni = ArgumentObj_1

        doc_list_input = mod_eracun_eposlovanje_1.mod_ERacun_EPoslovanje_DOCUMENT_LIST_INCOMING(doc_list_input)

        ResObj = doc_list_input
    End Sub
    Public Sub bw_main_Subwork_EPOSLOVANJE_LISTA_IZLAZNIH_RACUNA()
        Dim doc_list_output As cls_eracun_eposlovanje_Lista_Racuni_Izlazni = ArgumentObj_1

        doc_list_output = mod_eracun_eposlovanje_1.mod_ERacun_EPoslovanje_DOCUMENT_LIST_OUTGOING(doc_list_output)

        ResObj = doc_list_output
    End Sub
    Public Sub bw_main_Subwork_EPOSLOVANJE_PROVJERA_VEZE()
        Dim doc_ping As cls_eracun_eposlovanje_Racun_Ping = mod_eracun_eposlovanje_1.mod_ERacun_EPoslovanje_PING()
        ResObj = doc_ping
    End Sub

    Public Sub bw_main_Subwork_EPOSLOVANJE_STATUS_RACUNA()
        ' An argument that cannot convert to Integer throws here and is reported through
        ' m_bw_ErrMess.
        Dim docID As Integer = ArgumentObj_1
        Dim doc_status As cls_eracun_eposlovanje_Racun_Status = mod_eracun_eposlovanje_1.mod_ERacun_EPoslovanje_DOCUMENT_STATUS(docID)
        ResObj = doc_status
    End Sub

    Public Sub bw_main_Subwork_EPOSLOVANJE_RACUN_SEND()
        Dim main_doc As cls_main_RACUN = ArgumentObj_1
        main_doc = mod_eracun_eposlovanje_1.mod_ERacun_EPoslovanje_DOCUMENT_SEND(main_doc)
        ResObj = main_doc
    End Sub
    Public Sub bw_main_Subwork_EPOSLOVANJE_RACUN_GET_XML()
        Dim docID As Integer = ArgumentObj_1
        Dim doc_xml As String = mod_eracun_eposlovanje_1.mod_ERacun_EPoslovanje_DOCUMENT_GET_XML(docID)

        Dim XMLDoc As New System.Xml.XmlDocument
        ' With no resolver, LoadXml does not fetch external DTDs or entities referenced by the
        ' returned XML.
        XMLDoc.XmlResolver = Nothing
        ' Malformed XML throws an XmlException, which ends in Abort with ResObj unset.
        XMLDoc.LoadXml(doc_xml)

        Dim PrimkaExt As cls_sklad_PRIMKA_EXT_Item = mod_XML_ExternaPrimka.mod_Object_To_Object_Get_PRIMKA_EXTERNAL_From_XML_UBL_21(XMLDoc)

        ' The converted item, not the raw XML string, is returned to the caller.
        ResObj = PrimkaExt
    End Sub

    Public Sub bw_main_Subwork_MER_RACUN_SEND()
        Dim main_doc As cls_main_RACUN = ArgumentObj_1
        ' Uses a different module from the other send action, but takes and returns the same
        ' invoice type.
        main_doc = mod_ERACUN_MOJ_E_RACUN.ERacun_Send_MOJ_E_RACUN(main_doc)
        ResObj = main_doc
    End Sub

End Class
