Imports System.Xml

' =====================================================================================================
' Frm_Custom_Belnerio_ENSICO_LOYALITY_RF_ID: the loyalty-card dialog of the Belnerio build (written
' from its caller mod_custom_BELNERIO_ENSICO). The card is read (RF ID reader types its code and
' ENTER), the ENSICO casino service is asked about it (SOAP operation InitiateTransaction of the service whose
' address the caller hands in from the custom settings, v_Belnerio_Ensico_Uri -> var_CONFIG_ENSICO_URI;
' no address of its own), and the bill is paid with one of the two loyalty payment types the caller found.
' =====================================================================================================
''' <summary>
''' Returns DialogResult OK with var_input_RFID_CODE, var_output_PAY_TYPE_ID, var_INIT_RES_Discount and
''' resObj_INITIATE_TRANSACTION (the player) once the service accepted the card; Cancel otherwise.
''' </summary>
Public Class Frm_Custom_Belnerio_ENSICO_LOYALITY_RF_ID

#Region "DEFINIRANJE VARIJABLI ZA OVU FORMU"
    ''' <summary>The service's answer to InitiateTransaction.</summary>
    Public Class cls_ENSICO_INITIATE_TRANSACTION
        ''' <summary>
        ''' Filled only on success; PlayerName stays "" when the answer carries no player, and the
        ''' check routine treats that as an unknown card.
        ''' </summary>
        Public var_PlayerName As String = ""
        Public var_Discount As Double = 0
        ''' <summary>
        ''' Any non-empty text here means the card was not accepted; it holds a fault string, the
        ''' answer's ErrorMessage, the unknown-card caption or an exception message.
        ''' </summary>
        Public var_ErrorMessage As String = ""
        ''' <summary>
        ''' The raw answer body is kept even when parsing later fails, so it is available for
        ''' inspection.
        ''' </summary>
        Public var_XML_Response As String = ""
    End Class

    'INPUT (set by the caller)
    Public var_CONFIG_ENSICO_URI As String = ""
    ''' <summary>
    ''' Sent unchanged as the workStationName element of the request.
    ''' </summary>
    Public var_CONFIG_WorkStationName As String = ""
    ''' <summary>
    ''' A payment type ID of -1 means the caller found no such type; its button then never becomes
    ''' enabled and its F-key does nothing.
    ''' </summary>
    Public var_input_PAY_TYPE_REPREZENTACIJA_ID As Integer = -1
    Public var_input_PAY_TYPE_REPREZENTACIJA_NAME As String = ""
    Public var_input_PAY_TYPE_GOTOVINA_ID As Integer = -1
    Public var_input_PAY_TYPE_GOTOVINA_NAME As String = ""
    ''' <summary>
    ''' Sent as the amount element and shown in the total label.
    ''' </summary>
    Public var_input_BILL_TOTAL As Double = 0
    'OUTPUT
    Public var_input_RFID_CODE As String = ""
    ''' <summary>
    ''' Stays -1 unless a payment is chosen, which also closes the dialog with OK.
    ''' </summary>
    Public var_output_PAY_TYPE_ID As Integer = -1
    Public var_INIT_RES_Discount As Double = 0
    Public resObj_INITIATE_TRANSACTION As cls_ENSICO_INITIATE_TRANSACTION = Nothing

    ''' <summary>
    ''' Used both as the name of the body element and as the last part of the SOAPAction header.
    ''' </summary>
    Public var_ENSICO_OPERATION_INITIATE As String = "InitiateTransaction"
    ''' <summary>
    ''' Applied separately to the namespace lookup and to the call itself, so one check can wait for
    ''' about twice this long.
    ''' </summary>
    Public var_ENSICO_HTTP_TIMEOUT_MS As Integer = 30000

    ''' <summary>
    ''' These captions are assigned in Load, so a caller can replace any of them after construction
    ''' and before the dialog is shown.
    ''' </summary>
    Public str_Ensico_MainString As String = "LOYALITY KARTICA"
    Public str_Ensico_LblStat_Total As String = "Iznos računa:"
    Public str_Ensico_LblStat_RfID As String = "Kartica (RF ID):"
    Public str_Ensico_Btn_Provjera As String = "Provjera kartice"
    Public str_Ensico_Fopt As String = "ENTER - Provjera kartice    F1 - Loyality novc.    F2 - Loyality repr.    ESC - Izlaz"
    Public str_Ensico_Info_Ocitaj As String = "Očitajte Loyality karticu."
    Public str_Ensico_Info_Igrac As String = "Igrač:"
    Public str_Ensico_Info_Popust As String = "Popust:"
    Public str_Ensico_Msg_PraznaKartica As String = "Akcija nije dozvoljena! Kartica nije očitana."
    Public str_Ensico_Msg_NemaAdrese As String = "Akcija nije dozvoljena! Adresa ENSICO servisa nije definirana u postavkama."
    Public str_Ensico_Msg_KarticaNijeProvjerena As String = "Akcija nije dozvoljena! Kartica nije provjerena na ENSICO servisu."
    Public str_Ensico_Msg_GreskaServisa As String = "Greška ENSICO servisa:"
    Public str_Ensico_Msg_NepoznataKartica As String = "Kartica nije pronađena na ENSICO servisu."
#End Region

#Region "INIT"
    ''' <summary>
    ''' Errors during construction are only logged, not shown, so a failure here can leave a form
    ''' with missing styling.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            ' Styling must run after InitializeComponent, because it needs the controls to exist.
            Display_GUI()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1895000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main_description)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_Total)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_RfID)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_Info)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)
            SET_GUI_FORMS_TEXTBOX_KEYBOARD(txt_rfID_code)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Provjera)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_GOTOVINA)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_REPREZENTACIJA)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            ' The F-key hint is shown only for the PC program type; touch builds hide it.
            lab_F_options.Visible = (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1895001" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "EVENTI FORME"
    Private Sub Frm_Custom_Belnerio_ENSICO_LOYALITY_RF_ID_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Text = str_Ensico_MainString
            lbl_main_description.Text = str_Ensico_MainString
            lbl_Stat_Total.Text = str_Ensico_LblStat_Total
            lbl_Stat_RfID.Text = str_Ensico_LblStat_RfID
            ' The total is formatted with the current culture, so 1234.5 shows as 1,234.50 where a
            ' comma groups thousands.
            lbl_TOTAL.Text = var_input_BILL_TOTAL.ToString("####,##0.00")
            lbl_Info.Text = str_Ensico_Info_Ocitaj
            lab_F_options.Text = str_Ensico_Fopt
            UltraButton_Provjera.Text = str_Ensico_Btn_Provjera
            UltraButton_GOTOVINA.Text = var_input_PAY_TYPE_GOTOVINA_NAME
            UltraButton_REPREZENTACIJA.Text = var_input_PAY_TYPE_REPREZENTACIJA_NAME
            UltraButton_Cancel.Text = str_Btn_ODUSTANI
            ' Both payment buttons start disabled and are enabled only by a successful card check.
            UltraButton_GOTOVINA.Enabled = False
            UltraButton_REPREZENTACIJA.Enabled = False
            ' The focus goes to the code box so the reader's typed code and ENTER land there.
            txt_rfID_code.Focus()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1895002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Frm_Custom_Belnerio_ENSICO_LOYALITY_RF_ID_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    ' Suppressing the key stops ENTER from also reaching the focused control once
                    ' it has started the check.
                    e.SuppressKeyPress = True
                    StartOption_PROVJERA_KARTICE()
                Case Keys.F1
                    ' F1 and F2 call the payment routine even while its button is disabled, so
                    ' that routine repeats the accepted-card check itself.
                    StartOption_PLACANJE(var_input_PAY_TYPE_GOTOVINA_ID)
                Case Keys.F2
                    StartOption_PLACANJE(var_input_PAY_TYPE_REPREZENTACIJA_ID)
                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1895003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>A new card read drops the answer of the previous one.</summary>
    Private Sub txt_rfID_code_TextChanged(sender As Object, e As EventArgs) Handles txt_rfID_code.TextChanged
        ' Any edit to the code clears the earlier answer and disables payment, so a payment can't
        ' use the result of a different card.
        resObj_INITIATE_TRANSACTION = Nothing
        UltraButton_GOTOVINA.Enabled = False
        UltraButton_REPREZENTACIJA.Enabled = False
    End Sub

    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Provjera.Click, UltraButton_GOTOVINA.Click, UltraButton_REPREZENTACIJA.Click, UltraButton_Cancel.Click
        Try
            ' Dispatch is by control name; a sender that is not an UltraButton makes CType throw,
            ' and that error is only logged.
            Select Case CType(sender, Infragistics.Win.Misc.UltraButton).Name
                Case "UltraButton_Provjera" : StartOption_PROVJERA_KARTICE()
                Case "UltraButton_GOTOVINA" : StartOption_PLACANJE(var_input_PAY_TYPE_GOTOVINA_ID)
                Case "UltraButton_REPREZENTACIJA" : StartOption_PLACANJE(var_input_PAY_TYPE_REPREZENTACIJA_ID)
                Case "UltraButton_Cancel" : Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1895004" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "AKCIJE"
    ''' <summary>Asks the service about the card read; shows the player and the discount, or the error.</summary>
    Public Sub StartOption_PROVJERA_KARTICE()
        Dim v_code As String = txt_rfID_code.Text.Trim
        ' An empty or blank code is rejected before any network call.
        If v_code = "" Then
            Dim frmE As New frm_Pub_MESSAGEBOX(str_Ensico_Msg_PraznaKartica, Enum_MessageBox.MSG_ERROR)
            frmE.ShowDialog()
            Exit Sub
        End If
        ' A missing or blank address, or the text FALSE in any case, counts as no service
        ' configured.
        If var_CONFIG_ENSICO_URI Is Nothing OrElse var_CONFIG_ENSICO_URI.Trim = "" OrElse var_CONFIG_ENSICO_URI.Trim.ToUpper = "FALSE" Then
            Dim frmE As New frm_Pub_MESSAGEBOX(str_Ensico_Msg_NemaAdrese, Enum_MessageBox.MSG_ERROR)
            frmE.ShowDialog()
            Exit Sub
        End If

        ' The call runs on the UI thread, so the form doesn't respond until the service answers or
        ' the requests time out.
        Me.Cursor = Cursors.WaitCursor
        ' The web function catches its own exceptions and always returns an object, so the cursor
        ' reset below always runs.
        Dim v_res As cls_ENSICO_INITIATE_TRANSACTION = ENSICO_WebProcedure_INITIATE_TRANSACTION(var_CONFIG_ENSICO_URI.Trim, var_CONFIG_WorkStationName, v_code, var_input_BILL_TOTAL)
        Me.Cursor = Cursors.Default

        ' An unknown card also arrives here as an error text, so the payment buttons stay
        ' disabled.
        If v_res.var_ErrorMessage <> "" Then
            lbl_Info.Text = str_Ensico_Msg_GreskaServisa & " " & v_res.var_ErrorMessage
            Dim frmE As New frm_Pub_MESSAGEBOX(str_Ensico_Msg_GreskaServisa & " " & v_res.var_ErrorMessage, Enum_MessageBox.MSG_ERROR)
            frmE.ShowDialog()
            Exit Sub
        End If
        ' The outputs are set only after an accepted answer.
        resObj_INITIATE_TRANSACTION = v_res
        var_input_RFID_CODE = v_code
        var_INIT_RES_Discount = v_res.var_Discount
        ' The discount is shown as a percentage with two decimals, so 12.5 shows as 12.50 %.
        lbl_Info.Text = str_Ensico_Info_Igrac & " " & v_res.var_PlayerName & vbNewLine & str_Ensico_Info_Popust & " " & v_res.var_Discount.ToString("##0.00") & " %"
        UltraButton_GOTOVINA.Enabled = (var_input_PAY_TYPE_GOTOVINA_ID <> -1)
        UltraButton_REPREZENTACIJA.Enabled = (var_input_PAY_TYPE_REPREZENTACIJA_ID <> -1)
    End Sub

    ''' <summary>Closes with OK and the chosen payment type, once the card was accepted.</summary>
    Public Sub StartOption_PLACANJE(ByVal in_PayTypeID As Integer)
        ' Payment needs an accepted card; the answer is cleared whenever the code text changes.
        If resObj_INITIATE_TRANSACTION Is Nothing Then
            Dim frmE As New frm_Pub_MESSAGEBOX(str_Ensico_Msg_KarticaNijeProvjerena, Enum_MessageBox.MSG_ERROR)
            frmE.ShowDialog()
            Exit Sub
        End If
        ' A payment type the caller didn't find (-1) is ignored without a message.
        If in_PayTypeID = -1 Then Exit Sub
        var_output_PAY_TYPE_ID = in_PayTypeID
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
#End Region

#Region "ENSICO WEB SERVICE"
    ''' <summary>
    ''' SOAP 1.1 call of InitiateTransaction (workStationName, rfidCode, amount) on the service at in_URI (the
    ''' address of its WSDL or of the service; "?WSDL" is dropped). The namespace is the WSDL's targetNamespace
    ''' where the WSDL can be read, else http://tempuri.org/ (the .asmx default). The answer's PlayerName,
    ''' Discount and error texts (soap:Fault faultstring, ErrorMessage) are read by their element names.
    ''' </summary>
    Public Function ENSICO_WebProcedure_INITIATE_TRANSACTION(ByVal in_URI As String, ByVal in_WorkStation As String, ByVal in_RfIdCode As String, ByVal in_Amount As Double) As cls_ENSICO_INITIATE_TRANSACTION
        Dim ret As New cls_ENSICO_INITIATE_TRANSACTION
        Try
            Dim v_service_uri As String = in_URI
            ' Everything from the first ? on is dropped, so Service.asmx?WSDL becomes Service.asmx
            ' before ?WSDL is added back for the lookup.
            Dim q As Integer = v_service_uri.IndexOf("?")
            If q >= 0 Then v_service_uri = v_service_uri.Substring(0, q)
            ' The WSDL is fetched again on every check, which adds a second HTTP request to each
            ' one.
            Dim v_ns As String = ENSICO_Get_Namespace(v_service_uri & "?WSDL")
            Dim v_op As String = var_ENSICO_OPERATION_INITIATE

            ' With the invariant culture the amount always uses a dot, so 1234.5 is sent as
            ' 1234.50 whatever the regional settings.
            Dim inv As System.Globalization.CultureInfo = System.Globalization.CultureInfo.InvariantCulture
            ' The namespace, workstation and card code are escaped, so characters such as < or &
            ' in a card code can't break the XML.
            Dim body As String = "<?xml version=""1.0"" encoding=""utf-8""?>" &
                "<soap:Envelope xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/"">" &
                "<soap:Body><" & v_op & " xmlns=""" & System.Security.SecurityElement.Escape(v_ns) & """>" &
                "<workStationName>" & System.Security.SecurityElement.Escape(in_WorkStation) & "</workStationName>" &
                "<rfidCode>" & System.Security.SecurityElement.Escape(in_RfIdCode) & "</rfidCode>" &
                "<amount>" & in_Amount.ToString("0.00", inv) & "</amount>" &
                "</" & v_op & "></soap:Body></soap:Envelope>"

            Dim req As System.Net.HttpWebRequest = CType(System.Net.WebRequest.Create(v_service_uri), System.Net.HttpWebRequest)
            req.Method = "POST"
            req.ContentType = "text/xml; charset=utf-8"
            ' The SOAPAction is the namespace without trailing slashes, then / and the operation,
            ' in double quotes; a namespace N/ gives "N/InitiateTransaction".
            req.Headers.Add("SOAPAction", """" & v_ns.TrimEnd("/"c) & "/" & v_op & """")
            req.Timeout = var_ENSICO_HTTP_TIMEOUT_MS
            ' ContentLength must be the UTF-8 byte count, not the string length, because
            ' characters such as č take two bytes.
            Dim data As Byte() = System.Text.Encoding.UTF8.GetBytes(body)
            req.ContentLength = data.Length
            Using s As System.IO.Stream = req.GetRequestStream()
                s.Write(data, 0, data.Length)
            End Using

            Dim resp As System.Net.HttpWebResponse
            Try
                ' An HTTP error that still has a response body is read like a normal answer;
                ' failures with no response, such as a timeout, go to the outer catch.
                resp = CType(req.GetResponse(), System.Net.HttpWebResponse)
            Catch wex As System.Net.WebException When wex.Response IsNot Nothing
                ' A SOAP fault comes with HTTP 500: its text is read below.
                resp = CType(wex.Response, System.Net.HttpWebResponse)
            End Try
            Using sr As New System.IO.StreamReader(resp.GetResponseStream(), System.Text.Encoding.UTF8)
                ret.var_XML_Response = sr.ReadToEnd()
            End Using
            resp.Close()

            Dim doc As New XmlDocument
            ' A body that is not XML, for example an HTML error page, throws here and is returned
            ' as an error message.
            doc.LoadXml(ret.var_XML_Response)
            ' A SOAP fault string takes precedence; only when it is absent is an ErrorMessage
            ' element looked for.
            Dim v_fault As String = ENSICO_Get_ElementText(doc, "faultstring")
            If v_fault = "" Then v_fault = ENSICO_Get_ElementText(doc, "ErrorMessage")
            If v_fault <> "" Then
                ret.var_ErrorMessage = v_fault
                Return ret
            End If
            ret.var_PlayerName = ENSICO_Get_ElementText(doc, "PlayerName")
            Dim v_disc As String = ENSICO_Get_ElementText(doc, "Discount")
            ' A comma is turned into a dot first, so both 12,5 and 12.5 parse as 12.5; text that
            ' still isn't a number throws into the outer catch.
            If v_disc <> "" Then ret.var_Discount = Double.Parse(v_disc.Replace(",", "."), inv)
            ' An answer with no player name is treated as an unknown card even when a discount was
            ' read.
            If ret.var_PlayerName = "" Then ret.var_ErrorMessage = str_Ensico_Msg_NepoznataKartica
            Return ret
        Catch ex As Exception
            ' Every failure comes back as error text rather than an exception, so callers only
            ' need to test var_ErrorMessage.
            Call mod_log_ErrorFileWrite("1895010" & vbNewLine & ex.ToString)
            ret.var_ErrorMessage = ex.Message
            Return ret
        End Try
    End Function

    ''' <summary>The targetNamespace of the service's WSDL; http://tempuri.org/ when it can't be read.</summary>
    Private Function ENSICO_Get_Namespace(ByVal in_WSDL_URI As String) As String
        Try
            ' Any failure in the lookup (network, non-XML, missing root) falls through to the
            ' default namespace after logging.
            Dim req As System.Net.HttpWebRequest = CType(System.Net.WebRequest.Create(in_WSDL_URI), System.Net.HttpWebRequest)
            req.Timeout = var_ENSICO_HTTP_TIMEOUT_MS
            Using resp As System.Net.WebResponse = req.GetResponse()
                Dim doc As New XmlDocument
                doc.Load(resp.GetResponseStream())
                ' The namespace is read from the root element only.
                Dim ns As String = doc.DocumentElement.GetAttribute("targetNamespace")
                If ns <> "" Then Return ns
            End Using
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1895011" & vbNewLine & ex.ToString)
        End Try
        Return "http://tempuri.org/"
    End Function

    ''' <summary>Text of the first element with that local name (any namespace, any case); "" when none.</summary>
    Private Function ENSICO_Get_ElementText(ByVal in_Doc As XmlDocument, ByVal in_LocalName As String) As String
        ' The * wildcard returns every element in document order, so the first element with a
        ' matching name wins, whatever its namespace or case.
        For Each n As XmlNode In in_Doc.GetElementsByTagName("*")
            If String.Equals(n.LocalName, in_LocalName, StringComparison.OrdinalIgnoreCase) Then Return n.InnerText.Trim
        Next
        Return ""
    End Function
#End Region

End Class
