Imports System.Data.SqlClient
''' <summary>
''' Talks to a remote price-list service over SOAP. Group and article DataTables are reduced to one
''' shared column set and flattened into marker-separated text. That text goes into a hand-built
''' envelope, which is character-substituted and posted over HTTP. The text of the reply's single
''' result element is returned.
''' </summary>
Public Module mod_CJENIK_ONLINE

#Region " ***** MASTER_DISTRIBUTION_QR_CODE_CJENIK_SYNCH_SPA ***** "

    ''' <summary>
    ''' The send routine passes this base address to the address helper. The namespace and the three
    ''' SOAPAction values below repeat its path, so a host change has to be made in all of them.
    ''' </summary>
    Public v_master_dist_WEB_SERVICE_HOST As String = "http://qrmenu-host.example/bpos_cjenik/BPOS_Master_WS_QR_Cjenik_V7.asmx"

    Public v_master_dist_WEB_SERVICE_Namespace As String = "http://qrmenu-host.example/bpos_cjenik/"

    ''' <summary>
    ''' Each function name becomes the request element inside soap:Body. Each public call reads the
    ''' reply from an element with the same name plus "Result", such as WS_BPOS_TEST_V7Result, and
    ''' that name is hard-coded there.
    ''' </summary>
    Public v_master_dist_WEB_SERVICE_FUNCTION_Test As String = "WS_BPOS_TEST_V7"
    Public v_master_dist_WEB_SERVICE_FUNCTION_Test_User As String = "WS_BPOS_TEST_USER_V7"
    Public v_master_dist_WEB_SERVICE_FUNCTION_Update_Cjenik As String = "WS_BPOS_UPDATE_CJENIK_V7"

    ''' <summary>
    ''' Sent as the SOAPAction header. Each value is the namespace followed by the matching function
    ''' name, so these must change together with the fields above.
    ''' </summary>
    Public v_master_dist_SoapAction_TEST As String = "http://qrmenu-host.example/bpos_cjenik/WS_BPOS_TEST_V7"
    Public v_master_dist_SoapAction_TEST_USER As String = "http://qrmenu-host.example/bpos_cjenik/WS_BPOS_TEST_USER_V7"
    Public v_master_dist_SoapAction_UPDATE_CJENIK As String = "http://qrmenu-host.example/bpos_cjenik/WS_BPOS_UPDATE_CJENIK_V7"


    ''' <summary>
    ''' Separators of the flat price-list text: #SUB# goes between the fields of one record and
    ''' #MAIN# between records.
    ''' </summary>
    Public var_QR_Cjenik_Splitter_Sub As String = "#SUB#"
    Public var_QR_Cjenik_Splitter_Main As String = "#MAIN#"


    ''' <summary>
    ''' Sends a fixed word to the service and returns whatever text comes back in its result
    ''' element. No licence ID or password is sent.
    ''' </summary>
    Public Function mod_master_qrcode_cjenik_MASTER_Get_Query_Result_WebService_TEST_CONNECTION() As String

        Dim varQuery As String = "BPOS_SERVICE_TEST"


        Dim myXmlDocument As Xml.XmlDocument = mod_master_qrcode_cjenik_MASTER_Get_Query_XML_TEST_CONNECTION(varQuery)

        'POZIV WEB SERVICE-------------------------------------------------------------------------------
        Dim XDocument_result_OBJECT As Xml.XmlDocument

        XDocument_result_OBJECT = mod_qr_kod_cjenik_master_api_SOAP_MESSAGE_SEND(myXmlDocument, v_master_dist_WEB_SERVICE_HOST, v_master_dist_SoapAction_TEST)

        'PROCITAJ ODGOVOR - -------------------------------------------------------------------------
        Dim outPutResult As String = XDocument_result_OBJECT.GetElementsByTagName("WS_BPOS_TEST_V7Result").Item(0).InnerText

        Return outPutResult


    End Function

    ''' <summary>
    ''' Sends the licence ID and password and returns the raw text of the result element. The caller
    ''' decides what that text means.
    ''' </summary>
    Public Function mod_master_qrcode_cjenik_MASTER_Get_Query_Result_WebService_TEST_USER(ByVal in_lic_ID As Integer, ByVal in_password As String) As String

        Dim myXmlDocument As Xml.XmlDocument = mod_master_qrcode_cjenik_MASTER_Get_Query_XML_TEST_USER(in_lic_ID, in_password)

        'POZIV WEB SERVICE-------------------------------------------------------------------------------
        Dim XDocument_result_OBJECT As Xml.XmlDocument
        XDocument_result_OBJECT = mod_qr_kod_cjenik_master_api_SOAP_MESSAGE_SEND(myXmlDocument, v_master_dist_WEB_SERVICE_HOST, v_master_dist_SoapAction_TEST_USER)

        'PROCITAJ ODGOVOR - -------------------------------------------------------------------------
        Dim outPutResult As String = XDocument_result_OBJECT.GetElementsByTagName("WS_BPOS_TEST_USER_V7Result").Item(0).InnerText

        Return outPutResult


    End Function


    ''' <summary>
    ''' Sends the licence, the password and every listed field of in_obj in one request. A Nothing
    ''' in_obj throws NullReferenceException while the envelope is being built.
    ''' </summary>
    Public Function mod_master_qrcode_cjenik_MASTER_Get_Query_Result_WebService_UPDATE_CJENIK(ByVal in_lic_ID As Integer, ByVal in_password As String, ByVal in_obj As cls_rest_QRCODE_CJENIK) As String


        Dim myXmlDocument As Xml.XmlDocument = mod_master_qrcode_cjenik_MASTER_Get_Query_XML_UPDATE_CJENIK(in_lic_ID, in_password, in_obj)

        'POZIV WEB SERVICE-------------------------------------------------------------------------------
        Dim XDocument_result_OBJECT As Xml.XmlDocument
        XDocument_result_OBJECT = mod_qr_kod_cjenik_master_api_SOAP_MESSAGE_SEND(myXmlDocument, v_master_dist_WEB_SERVICE_HOST, v_master_dist_SoapAction_UPDATE_CJENIK)

        'PROCITAJ ODGOVOR - -------------------------------------------------------------------------
        Dim outPutResult As String = XDocument_result_OBJECT.GetElementsByTagName("WS_BPOS_UPDATE_CJENIK_V7Result").Item(0).InnerText

        Return outPutResult

    End Function

    ''' <summary>
    ''' In_Sifra is appended raw, without CDATA, so a &lt; in it would make LoadXml fail. The only
    ''' caller passes a fixed plain word.
    ''' </summary>
    Private Function mod_master_qrcode_cjenik_MASTER_Get_Query_XML_TEST_CONNECTION(ByVal In_Sifra As String) As Xml.XmlDocument

        Dim StringBuilderXML As New Text.StringBuilder("")


        StringBuilderXML.Append("<?xml version=""1.0"" encoding=""utf-8""?>")

        ' The soap prefix is bound to the SOAP 1.1 envelope namespace, which pairs with the
        ' text/xml content type and the SOAPAction header set when sending.
        StringBuilderXML.Append("<soap:Envelope xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/"">")

        StringBuilderXML.Append("<soap:Body>")

        ' A default namespace on the operation element puts it and all its unprefixed children in
        ' the service namespace.
        StringBuilderXML.Append("<" & v_master_dist_WEB_SERVICE_FUNCTION_Test & " xmlns=""" & v_master_dist_WEB_SERVICE_Namespace & """>")

        StringBuilderXML.Append("<inText>" & In_Sifra & "</inText>")

        StringBuilderXML.Append("</" & v_master_dist_WEB_SERVICE_FUNCTION_Test & ">")

        StringBuilderXML.Append("</soap:Body>")
        StringBuilderXML.Append("</soap:Envelope>")

        Dim myXmlDocument As New System.Xml.XmlDocument()
        ' Substitution runs over the whole envelope text before parsing. LoadXml throws
        ' XmlException if the result is not well formed.
        Dim messageTextFORMAT As String = mod_qr_kod_cjenik_master_api_TEXT_FORMAT_FOR_WEB_SERVICE(StringBuilderXML.ToString())
        myXmlDocument.LoadXml(messageTextFORMAT)

        Return myXmlDocument

    End Function

    Private Function mod_master_qrcode_cjenik_MASTER_Get_Query_XML_TEST_USER(ByVal in_lic_ID As Integer, ByVal in_password As String) As Xml.XmlDocument

        Dim StringBuilderXML As New Text.StringBuilder("")

        StringBuilderXML.Append("<?xml version=""1.0"" encoding=""utf-8""?>")

        StringBuilderXML.Append("<soap:Envelope xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/"">")

        StringBuilderXML.Append("<soap:Body>")

        StringBuilderXML.Append("<" & v_master_dist_WEB_SERVICE_FUNCTION_Test_User & " xmlns=""" & v_master_dist_WEB_SERVICE_Namespace & """>")

        ' An Integer joined with & becomes plain digits with no group separators, e.g. 1234
        ' becomes "1234".
        StringBuilderXML.Append("<in_licence_ID>" & in_lic_ID & "</in_licence_ID>")
        ' The password travels in CDATA, so characters like < survive parsing. It still passes
        ' through substitution: "ž" reaches the service as "chrsm_z" and "&" as "CHR_A". This
        ' element is named in_password_ID, but the update request uses in_password.
        StringBuilderXML.Append("<in_password_ID>" & mod_qr_kod_cjenik_XML_CDATA(in_password) & "</in_password_ID>")


        StringBuilderXML.Append("</" & v_master_dist_WEB_SERVICE_FUNCTION_Test_User & ">")

        StringBuilderXML.Append("</soap:Body>")
        StringBuilderXML.Append("</soap:Envelope>")


        Dim myXmlDocument As New System.Xml.XmlDocument()
        Dim messageTextFORMAT As String = mod_qr_kod_cjenik_master_api_TEXT_FORMAT_FOR_WEB_SERVICE(StringBuilderXML.ToString())
        myXmlDocument.LoadXml(messageTextFORMAT)

        Return myXmlDocument

    End Function

    Private Function mod_master_qrcode_cjenik_MASTER_Get_Query_XML_UPDATE_CJENIK(ByVal in_lic_ID As Integer, ByVal in_password As String, ByVal in_obj As cls_rest_QRCODE_CJENIK) As Xml.XmlDocument

        Dim StringBuilderXML As New Text.StringBuilder("")

        StringBuilderXML.Append("<?xml version=""1.0"" encoding=""utf-8""?>")

        StringBuilderXML.Append("<soap:Envelope xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/"">")

        StringBuilderXML.Append("<soap:Body>")

        StringBuilderXML.Append("<" & v_master_dist_WEB_SERVICE_FUNCTION_Update_Cjenik & " xmlns=""" & v_master_dist_WEB_SERVICE_Namespace & """>")

        StringBuilderXML.Append("<in_licence_ID>" & in_lic_ID.ToString() & "</in_licence_ID>")
        StringBuilderXML.Append("<in_password>" & mod_qr_kod_cjenik_XML_CDATA(in_password) & "</in_password>")

        ' The nested elements of in_Obj appear in this fixed order. Each text field goes through
        ' the CDATA helper, which turns Nothing into an empty element.
        StringBuilderXML.Append("<in_Obj>")

        ' var_Object_Type is the only object field appended without CDATA.
        StringBuilderXML.Append("<var_Object_Type>" & in_obj.var_Object_Type & "</var_Object_Type>")

        StringBuilderXML.Append("<var_Object_Name>" & mod_qr_kod_cjenik_XML_CDATA(in_obj.var_Object_Name) & "</var_Object_Name>")

        StringBuilderXML.Append("<var_Object_Address_Name>" & mod_qr_kod_cjenik_XML_CDATA(in_obj.var_Object_Address_Name) & "</var_Object_Address_Name>")
        StringBuilderXML.Append("<var_Object_Address_Number>" & mod_qr_kod_cjenik_XML_CDATA(in_obj.var_Object_Address_Number) & "</var_Object_Address_Number>")

        StringBuilderXML.Append("<var_Object_Place_Name>" & mod_qr_kod_cjenik_XML_CDATA(in_obj.var_Object_Place_Name) & "</var_Object_Place_Name>")
        StringBuilderXML.Append("<var_Object_Place_PostanskiBroj>" & mod_qr_kod_cjenik_XML_CDATA(in_obj.var_Object_Place_PostanskiBroj) & "</var_Object_Place_PostanskiBroj>")

        StringBuilderXML.Append("<var_Tvrtka_Name>" & mod_qr_kod_cjenik_XML_CDATA(in_obj.var_Tvrtka_Name) & "</var_Tvrtka_Name>")

        StringBuilderXML.Append("<var_Tvrtka_Address_Name>" & mod_qr_kod_cjenik_XML_CDATA(in_obj.var_Tvrtka_Address_Name) & "</var_Tvrtka_Address_Name>")
        StringBuilderXML.Append("<var_Tvrtka_Address_Number>" & mod_qr_kod_cjenik_XML_CDATA(in_obj.var_Tvrtka_Address_Number) & "</var_Tvrtka_Address_Number>")

        StringBuilderXML.Append("<var_Tvrtka_Place_Name>" & mod_qr_kod_cjenik_XML_CDATA(in_obj.var_Tvrtka_Place_Name) & "</var_Tvrtka_Place_Name>")
        StringBuilderXML.Append("<var_Tvrtka_Place_PostanskiBroj>" & mod_qr_kod_cjenik_XML_CDATA(in_obj.var_Tvrtka_Place_PostanskiBroj) & "</var_Tvrtka_Place_PostanskiBroj>")


        StringBuilderXML.Append("<var_Tvrtka_OIB>" & mod_qr_kod_cjenik_XML_CDATA(in_obj.var_Tvrtka_OIB) & "</var_Tvrtka_OIB>")


        ' Group and article text is wrapped in CDATA like the other fields, so < or > in names
        ' stays intact. The substitution step still rewrites & and Croatian letters inside it.
        StringBuilderXML.Append("<var_in_Grupe_Full_Text>" & mod_qr_kod_cjenik_XML_CDATA(in_obj.var_in_Grupe_Full_Text) & "</var_in_Grupe_Full_Text>")
        StringBuilderXML.Append("<var_in_Artikli_Full_Text>" & mod_qr_kod_cjenik_XML_CDATA(in_obj.var_in_Artikli_Full_Text) & "</var_in_Artikli_Full_Text>")


        StringBuilderXML.Append("</in_Obj>")

        StringBuilderXML.Append("</" & v_master_dist_WEB_SERVICE_FUNCTION_Update_Cjenik & ">")

        StringBuilderXML.Append("</soap:Body>")
        StringBuilderXML.Append("</soap:Envelope>")


        Dim myXmlDocument As New System.Xml.XmlDocument()
        Dim messageTextFORMAT As String = mod_qr_kod_cjenik_master_api_TEXT_FORMAT_FOR_WEB_SERVICE(StringBuilderXML.ToString())
        myXmlDocument.LoadXml(messageTextFORMAT)

        Return myXmlDocument

    End Function

    ''' <summary>
    ''' Copies only ga_id_pk and ga_name into a new two-column table with fixed types, one output
    ''' row per input row. A missing source column throws ArgumentException.
    ''' </summary>
    Public Function mod_qr_kod_cjenik_Get_Ugostiteljstvo_GRUPA_ARTIKALA_DataTable(ByVal in_DTable As DataTable) As DataTable

        Dim out_datatable As New DataTable

        out_datatable.Columns.Add("ga_id_pk", Type.GetType("System.Int32"))
        out_datatable.Columns.Add("ga_name", Type.GetType("System.String"))

        For Each in_row As DataRow In in_DTable.Rows

            Dim out_row = out_datatable.NewRow

            ' The value is converted into the Int32 column, and one that cannot convert throws.
            ' DBNull is kept, because new columns allow nulls by default.
            out_row("ga_id_pk") = in_row("ga_id_pk")
            out_row("ga_name") = in_row("ga_name")

            out_datatable.Rows.Add(out_row)

        Next

        Return out_datatable

    End Function

    ''' <summary>
    ''' Builds the eight-column article table that both branches share. It keeps only rows whose
    ''' ar_is_active converts to True, so the output can be shorter than the input.
    ''' </summary>
    Public Function mod_qr_kod_cjenik_Get_Ugostiteljstvo_ARTIKALI_DataTable(ByVal in_DTable As DataTable) As DataTable

        Dim out_datatable As New DataTable

        out_datatable.Columns.Add("ar_id_pk", Type.GetType("System.Int32"))
        out_datatable.Columns.Add("ar_sifra", Type.GetType("System.Int32"))
        out_datatable.Columns.Add("ar_naziv", Type.GetType("System.String"))
        out_datatable.Columns.Add("ar_jmj", Type.GetType("System.String"))
        out_datatable.Columns.Add("ar_cijena", Type.GetType("System.Double"))
        out_datatable.Columns.Add("ar_cijena_popust", Type.GetType("System.Double"))
        out_datatable.Columns.Add("ar_description", Type.GetType("System.String"))
        out_datatable.Columns.Add("ar_grupa_fk", Type.GetType("System.Int32"))

        Dim var_is_active As Boolean

        For Each in_row As DataRow In in_DTable.Rows

            ' The conversion helper decides how DBNull or other raw values map to a Boolean. Only
            ' a True result copies the row.
            var_is_active = mod_convert_data_DB_To_APP_Get_BOOLEAN(in_row("ar_is_active"))

            If var_is_active = True Then

                Dim out_row = out_datatable.NewRow

                out_row("ar_id_pk") = in_row("ar_id_pk")
                out_row("ar_sifra") = in_row("ar_sifra")
                out_row("ar_naziv") = in_row("ar_naziv")
                out_row("ar_jmj") = in_row("ar_jmj")
                out_row("ar_cijena") = in_row("ar_cijena")
                out_row("ar_cijena_popust") = in_row("ar_cijena_popust")
                out_row("ar_description") = in_row("ar_description")
                out_row("ar_grupa_fk") = in_row("ar_grupa_fk")

                out_datatable.Rows.Add(out_row)

            End If

        Next

        Return out_datatable

    End Function

    ''' <summary>
    ''' Retail counterpart of the hospitality group table. The output columns are the same, but the
    ''' group ID comes from SIMU_ID.
    ''' </summary>
    Public Function mod_qr_kod_cjenik_Get_Maloprodaja_GRUPA_ARTIKALA_DataTable(ByVal in_DTable As DataTable) As DataTable

        Dim out_datatable As New DataTable

        out_datatable.Columns.Add("ga_id_pk", Type.GetType("System.Int32"))
        out_datatable.Columns.Add("ga_name", Type.GetType("System.String"))

        For Each in_row As DataRow In in_DTable.Rows

            Dim out_row = out_datatable.NewRow

            ' SIMU_ID here pairs with ar_grupa_fk_SIMU in the retail article table. So article
            ' group keys match the group IDs in the output, just as ga_id_pk and ar_grupa_fk do in
            ' the hospitality tables.
            out_row("ga_id_pk") = in_row("SIMU_ID")
            out_row("ga_name") = in_row("ga_name")

            out_datatable.Rows.Add(out_row)

        Next

        Return out_datatable

    End Function

    ''' <summary>
    ''' Retail articles map onto the same schema as hospitality ones, so the FULL_TEXT functions
    ''' handle both without branching.
    ''' </summary>
    Public Function mod_qr_kod_cjenik_Get_Maloprodaja_ARTIKALI_DataTable(ByVal in_DTable As DataTable) As DataTable

        Dim out_datatable As New DataTable

        out_datatable.Columns.Add("ar_id_pk", Type.GetType("System.Int32"))
        out_datatable.Columns.Add("ar_sifra", Type.GetType("System.Int32"))
        out_datatable.Columns.Add("ar_naziv", Type.GetType("System.String"))
        out_datatable.Columns.Add("ar_jmj", Type.GetType("System.String"))
        out_datatable.Columns.Add("ar_cijena", Type.GetType("System.Double"))
        out_datatable.Columns.Add("ar_cijena_popust", Type.GetType("System.Double"))
        out_datatable.Columns.Add("ar_description", Type.GetType("System.String"))
        out_datatable.Columns.Add("ar_grupa_fk", Type.GetType("System.Int32"))

        Dim var_is_active As Boolean

        For Each in_row As DataRow In in_DTable.Rows


            var_is_active = mod_convert_data_DB_To_APP_Get_BOOLEAN(in_row("ar_is_active"))

            If var_is_active = True Then

                Dim out_row = out_datatable.NewRow

                out_row("ar_id_pk") = in_row("ar_id_pk")
                out_row("ar_sifra") = in_row("ar_sifra")
                out_row("ar_naziv") = in_row("ar_naziv")
                out_row("ar_jmj") = in_row("ar_jmj")
                ' ar_cijena_mpc_1 fills the regular price and ar_cijena_mpc_2 the discounted one.
                out_row("ar_cijena") = in_row("ar_cijena_mpc_1")
                out_row("ar_cijena_popust") = in_row("ar_cijena_mpc_2")
                out_row("ar_description") = in_row("ar_description")
                out_row("ar_grupa_fk") = in_row("ar_grupa_fk_SIMU")

                out_datatable.Rows.Add(out_row)

            End If

        Next

        Return out_datatable

    End Function

    ''' <summary>
    ''' Flattens the group table to text. Each row becomes "id#SUB#name" and rows are joined by
    ''' #MAIN#, so rows (1, Pića) and (2, Hrana) give "1#SUB#Pića#MAIN#2#SUB#Hrana". An empty table
    ''' gives an empty string.
    ''' </summary>
    Public Function mod_qr_kod_cjenik_Get_Grupe_Artikala_FULL_TEXT_From_DATATABLE(ByVal in_DTable As DataTable) As String

        Dim StringBuilderXML As New Text.StringBuilder

        Dim var_ID As Integer
        Dim var_name As String

        Dim var_First_Row As Boolean = True

        For Each in_row As DataRow In in_DTable.Rows


            ' The separator is written before every row except the first, so the text neither
            ' starts nor ends with #MAIN#.
            If var_First_Row <> True Then

                StringBuilderXML.Append(var_QR_Cjenik_Splitter_Main)


            End If

            var_ID = mod_convert_data_DB_To_APP_Get_INTEGER(in_row("ga_id_pk"))
            var_name = mod_convert_data_DB_To_APP_Get_TEXT(in_row("ga_name"))

            ' Nothing escapes a name that itself contains #SUB# or #MAIN#. The record structure
            ' relies on no value containing either marker.
            StringBuilderXML.Append(var_ID & var_QR_Cjenik_Splitter_Sub & var_name)

            var_First_Row = False

        Next

        Dim OutRead As String = StringBuilderXML.ToString

        Return OutRead

    End Function

    ''' <summary>
    ''' Flattens articles into eight #SUB#-separated fields per record, with #MAIN# between records.
    ''' The field order is id, code, name, unit, price, discount price, description, group.
    ''' </summary>
    Public Function mod_qr_kod_cjenik_Get_Artikli_FULL_TEXT_From_DATATABLE(ByVal in_DTable As DataTable) As String

        Dim StringBuilderXML As New Text.StringBuilder

        Dim var_ar_id_pk As Integer
        Dim var_ar_sifra As Integer
        Dim var_ar_naziv As String
        Dim var_ar_jmj As String
        Dim var_ar_cijena As Double
        Dim var_ar_cijena_popust As Double
        Dim var_ar_description As String
        ' Declared String, so the Integer from the converter is stored as its digits (7 becomes
        ' "7"). The output text is the same as it would be for an Integer.
        Dim var_ar_grupa_fk As String

        Dim var_First_Row As Boolean = True

        For Each in_row As DataRow In in_DTable.Rows

            If var_First_Row <> True Then

                StringBuilderXML.Append(var_QR_Cjenik_Splitter_Main)

            End If

            var_ar_id_pk = mod_convert_data_DB_To_APP_Get_INTEGER(in_row("ar_id_pk"))
            var_ar_sifra = mod_convert_data_DB_To_APP_Get_INTEGER(in_row("ar_sifra"))
            var_ar_naziv = mod_convert_data_DB_To_APP_Get_TEXT(in_row("ar_naziv"))
            var_ar_jmj = mod_convert_data_DB_To_APP_Get_TEXT(in_row("ar_jmj"))

            var_ar_cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(in_row("ar_cijena"))
            var_ar_cijena_popust = mod_convert_data_DB_To_APP_Get_DOUBLE(in_row("ar_cijena_popust"))

            var_ar_description = mod_convert_data_DB_To_APP_Get_TEXT(in_row("ar_description"))
            var_ar_grupa_fk = mod_convert_data_DB_To_APP_Get_INTEGER(in_row("ar_grupa_fk"))

            ' The Doubles are turned into text by & using the current culture: 1.5 appears as
            ' "1,5" under a Croatian culture and as "1.5" under an invariant one. Take id 5, code
            ' 101, "Kava", "kom", 1.5, 1.2, an empty description and group 2. Under the invariant
            ' culture these give "5#SUB#101#SUB#Kava#SUB#kom#SUB#1.5#SUB#1.2#SUB##SUB#2".
            StringBuilderXML.Append(var_ar_id_pk & var_QR_Cjenik_Splitter_Sub & var_ar_sifra & var_QR_Cjenik_Splitter_Sub & var_ar_naziv & var_QR_Cjenik_Splitter_Sub & var_ar_jmj & var_QR_Cjenik_Splitter_Sub & var_ar_cijena & var_QR_Cjenik_Splitter_Sub & var_ar_cijena_popust & var_QR_Cjenik_Splitter_Sub & var_ar_description & var_QR_Cjenik_Splitter_Sub & var_ar_grupa_fk)

            var_First_Row = False

        Next

        Dim OutRead As String = StringBuilderXML.ToString

        Return OutRead

    End Function

    ''' <summary>
    ''' Rewrites š đ č ć ž and their capitals into ASCII tokens, and &amp; into CHR_A, across the
    ''' whole envelope text. The tags and namespaces built here hold none of these characters, so
    ''' only data text changes. For example, "Čaj &amp; kava" becomes "CHR_WCaj CHR_A kava".
    ''' </summary>
    Private Function mod_qr_kod_cjenik_master_api_TEXT_FORMAT_FOR_WEB_SERVICE(ByVal inText As String) As String

        Try


            Dim tmpRead As String

            tmpRead = inText

            tmpRead = tmpRead.Replace("š", "chrsm_s")
            tmpRead = tmpRead.Replace("đ", "chrsm_d")
            tmpRead = tmpRead.Replace("č", "chrsm_wc")
            tmpRead = tmpRead.Replace("ć", "chrsm_c")
            tmpRead = tmpRead.Replace("ž", "chrsm_z")

            tmpRead = tmpRead.Replace("Š", "CHR_S")
            tmpRead = tmpRead.Replace("Đ", "CHR_D")
            tmpRead = tmpRead.Replace("Č", "CHR_WC")
            tmpRead = tmpRead.Replace("Ć", "CHR_C")
            tmpRead = tmpRead.Replace("Ž", "CHR_Z")

            ' Every & is replaced before LoadXml, so a bare & in data cannot make the XML
            ' malformed, and no value reaches the service as an entity such as &amp;.
            tmpRead = tmpRead.Replace("&", "CHR_A")

            Return tmpRead

        Catch ex As Exception

            ' An empty string here makes the caller's LoadXml throw XmlException, so the failure
            ' still surfaces there.
            Return ""

        End Try

    End Function

    ''' <summary>
    ''' Posts the envelope and returns the parsed reply. A WebException that carries a response body
    ''' becomes an Exception holding the SOAP faultstring, if there is one. A WebException without a
    ''' body becomes one holding the status and message. Other exceptions, such as an XmlException
    ''' from an unparsable reply, propagate unchanged.
    ''' </summary>
    Private Function mod_qr_kod_cjenik_master_api_SOAP_MESSAGE_SEND(ByVal soapMessage As Xml.XmlDocument, ByVal v_HOST As String, ByVal SoapActionURL As String) As Xml.XmlDocument

        Dim Final_Result As New Xml.XmlDocument

        Try

            Dim soapHttpRequest As Net.HttpWebRequest
            ' The host constant goes through mod_service_Get_WEB_ADDRESS together with
            ' str_QR_CJENIK_SETTING_WEB_ADDRESS. The Uri constructor throws UriFormatException if
            ' the result is not an absolute address.
            Dim soapApiUri As Uri = New Uri(mod_service_Get_WEB_ADDRESS(v_HOST, str_QR_CJENIK_SETTING_WEB_ADDRESS))


            soapHttpRequest = Net.HttpWebRequest.Create(soapApiUri)


            ' If Create returns Nothing, the empty Final_Result is returned and the caller's
            ' result lookup then throws.
            If (soapHttpRequest IsNot Nothing) Then
                'Send the soap request
                soapHttpRequest.ContentType = "text/xml"
                soapHttpRequest.Method = "POST"
                soapHttpRequest.Headers.Add("SOAPAction", SoapActionURL)

                ' InnerXml re-serializes the document, including its declaration. ContentLength
                ' takes the UTF-8 byte count, not the character count, so a remaining "é" counts
                ' as 2.
                Dim messageBody As Byte() = System.Text.Encoding.UTF8.GetBytes(soapMessage.InnerXml)
                ' HTTP/1.0 cannot send a chunked body, so ContentLength has to be set, and it must
                ' be set before GetRequestStream is called.
                soapHttpRequest.ProtocolVersion = Net.HttpVersion.Version10
                soapHttpRequest.ContentLength = messageBody.Length


                'POŠALJI SOAP REQUEST
                Using soapRequestStream As System.IO.Stream = soapHttpRequest.GetRequestStream()
                    ' Closing the request stream through Using, before GetResponse, finishes the
                    ' upload.
                    soapRequestStream.Write(messageBody, 0, messageBody.Length)
                End Using


                'DOHVAT RESPONSE
                Using soapResponse As Net.WebResponse = soapHttpRequest.GetResponse()


                    'Receive the soap response
                    If (soapResponse IsNot Nothing) Then

                        Dim soapResponseStream As System.IO.Stream

                        soapResponseStream = soapResponse.GetResponseStream()

                        ' The reply is read as UTF-8, whatever charset the server declares.
                        Dim enc As Text.Encoding = Text.Encoding.GetEncoding("utf-8")

                        Dim soapResult As String
                        Using reader As System.IO.StreamReader = New System.IO.StreamReader(soapResponseStream, enc)

                            soapResult = reader.ReadToEnd()
                        End Using

                        Dim SOAPResponseXML As New Xml.XmlDocument
                        ' With no resolver, the parser fetches no external DTD or entity that the
                        ' reply refers to.
                        SOAPResponseXML.XmlResolver = Nothing
                        SOAPResponseXML.LoadXml(soapResult)


                        Final_Result = SOAPResponseXML

                    Else
                        Throw New Exception("Greška u primanju povratne poruke.")

                    End If
                End Using
            End If


        Catch ex As Net.WebException

            ' HttpWebRequest raises WebException for HTTP error statuses too, so a SOAP fault sent
            ' with status 500 arrives here with a readable body.
            Dim errorResponse As Net.WebResponse = ex.Response

            If (errorResponse IsNot Nothing) Then

                Using soapErrResponseStream As System.IO.Stream = errorResponse.GetResponseStream()
                    Dim soapErrReader As System.IO.StreamReader = New System.IO.StreamReader(soapErrResponseStream)
                    Dim soapErrResult As New Xml.XmlDocument
                    soapErrResult.XmlResolver = Nothing
                    ' If the error body is not XML, Load throws XmlException, and that replaces
                    ' the WebException.
                    soapErrResult.Load(soapErrReader)

                    Dim soapFaultNodes As Xml.XmlNodeList = soapErrResult.GetElementsByTagName("faultstring")
                    Dim soapFaultText As String = ex.Message
                    ' The first faultstring wins. Without one, the WebException message is used.
                    If soapFaultNodes.Count > 0 Then soapFaultText = soapFaultNodes.Item(0).InnerText
                    ' The original WebException is kept as InnerException here, unlike in the
                    ' no-response branch below.
                    Throw New Exception("Greška u SOAP odgovoru. - " & ex.Status & " - " & soapFaultText, ex)

                End Using
            Else
                ' Reached when no HTTP reply came back at all, as in a name-resolution or
                ' connection failure. This exception carries no InnerException.
                Throw New Exception("Greška u slanju SOAP poruke. - " & ex.Status & " - " & ex.Message)
            End If


        End Try

        Return Final_Result

    End Function

    ''' <summary>
    ''' Returns the inner text of the first direct child whose Name equals ElementName, or "" when
    ''' none matches. Name includes any prefix, so "soap:Body" and "Body" differ, and deeper
    ''' descendants are not searched.
    ''' </summary>
    Private Function mod_qr_kod_cjenik_master_api_XML_GetElementValue_Depth_1(ByRef in_NodeList As Xml.XmlNode, ByVal ElementName As String) As String
        Dim varReturn As String = ""

        For Each Node As Xml.XmlNode In in_NodeList.ChildNodes
            If Node.Name = ElementName Then
                varReturn = Node.InnerText
                Exit For
            End If
        Next

        Return varReturn
    End Function

    ''' <summary>
    ''' Nothing becomes an empty element body rather than an empty CDATA section.
    ''' </summary>
    Private Function mod_qr_kod_cjenik_XML_CDATA(ByVal inText As String) As String
        If inText Is Nothing Then Return ""
        ' A "]]>" inside the text would close the section early, so it is split across two
        ' sections. "a]]>b" becomes "<![CDATA[a]]]]><![CDATA[>b]]>", which parses back to "a]]>b".
        Return "<![CDATA[" & inText.Replace("]]>", "]]]]><![CDATA[>") & "]]>"
    End Function

#End Region

End Module
