' Builds a UBL Invoice XML document from one sale object of type cls_main_RACUN. It appends
' literal markup to a StringBuilder in a fixed order: extensions, header, references, attachments,
' supplier, customer, delivery, payment, document-level charges, tax total, monetary totals, and
' then one InvoiceLine per item row. At the end it parses the text into an XmlDocument, so a bad
' fragment or bad data makes LoadXml throw. That error, and any failed file read, is rethrown as a
' plain Exception with a prefixed message. The module-level Var_Config_ fields are shared state,
' and three of them are overwritten from the input at the start of every call. Two helpers are
' used on the way: one turns markup-breaking characters in free text into hyphens, and one maps
' local unit names to unit codes.
Imports System.IO
Imports System.Xml
Public Module mod_eracun_XML

    ''' <summary>
    ''' When False, the invoice embeds its own PDF rendering as an attachment. When True, that
    ''' attachment is left out.
    ''' </summary>
    Public var_IS_DEVELOPMENT_MODE As Boolean = False
    ''' <summary>
    ''' When True, each line's ar_sifra goes out as a BuyersItemIdentification. The line code must
    ''' also be non-empty.
    ''' </summary>
    Public Var_Config_ERACUN_STAVKA_SHOW_SIFRA As Boolean = False
    ''' <summary>
    ''' Written into every currencyID attribute and into DocumentCurrencyCode, so all amounts in the
    ''' document share this one currency.
    ''' </summary>
    Public Var_Config_ERACUN_VALUTA_ISO As String = "EUR"

  ''' <summary>
  ''' Exemption reason used when the seller is not in the VAT system. It appears in the extension
  ''' subtotal and in each type-1 line's tax category, and it is inserted as is.
  ''' </summary>
  Public Var_Config_NIJE_U_PDVU_TEXT As String = "SUBJEKT NIJE U SUSTAVU PDVa TEMELJEM ČL.90 ST.1 ZAKONA O PDVu"
  ''' <summary>
  ''' Supplier country code. When the seller is VAT-registered, it is also prefixed to the OIB to
  ''' form the supplier's tax CompanyID.
  ''' </summary>
  Public Var_Config_COMPANY_COUNTRY_CODE As String = "HR"

  ''' <summary>
  ''' These three fields are reassigned from inObj at the start of every build, so any value set on
  ''' them beforehand does not survive a call.
  ''' </summary>
  Public Var_Config_POZIV_NA_BROJ As String = ""
  Public Var_Config_KUPAC_SIFRA_POSLOVNE_JEDINICE As String = ""
  Public Var_Config_BROJ_NARUDZBENICE As String = ""

  ''' <summary>
  ''' Customer country code. It is always prefixed to the customer OIB in the customer
  ''' PartyTaxScheme.
  ''' </summary>
  Public Var_Config_KUPAC_COUNTRY_CODE As String = "HR"

  ''' <summary>
  ''' When non-empty, this text is written after sanitizing as the supplier's CompanyLegalForm.
  ''' </summary>
  Public Var_Config_STATIC_TEXT_FOOTER As String = ""


  ''' <summary>
  ''' Returns the finished invoice as a parsed XmlDocument. Several totals are read straight from
  ''' inObj rather than recomputed from its tables, so those totals must already agree with
  ''' PDV_DTable_POREZNA_STOPA, PNP_DTable, PDV_DTable_NEOPOREZIVO, PDV_DTable_PROLAZNA_STAVKA and
  ''' StavkeRacunaDTable_Fisk2. Values appended without sanitizing or escaping must not contain &lt;
  ''' or &amp;, or the final LoadXml fails and the call throws.
  ''' </summary>
  Public Function mod_eracun_Get_XML_FISKALIZACIJA_2(inObj As cls_main_RACUN) As XmlDocument
    Try

      ' The VAT status is read once here. It decides the extension subtotals, the supplier tax
      ' scheme, the TaxTotal subtotals and every line's tax category.
      Dim bUSTAVUPDVa As Boolean = inObj.U_Sustavu_PDVa
      Var_Config_POZIV_NA_BROJ = inObj.Racun_Full_Nr
            Var_Config_KUPAC_SIFRA_POSLOVNE_JEDINICE = inObj.Fisk2_SIFRA_POSLOVNE_JEDINICE
      Var_Config_BROJ_NARUDZBENICE = inObj.Fisk2_BROJ_NARUDZBENICE

      Dim iCount As Integer
      ' Holds the rate as a whole number for the "HR:PDVnn" category name. CInt rounds rather than
      ' truncates, so 25.0 gives 25.
      Dim pdv_mjera As Integer = 0

      Dim iRowCount As Integer
      Dim strText As String = ""

      ' Scratch values for percent, base and amount. They are reused by the VAT-rate loops and the
      ' PNP loops, and each loop iteration overwrites them before use.
      Dim P_pdv_postotak As Double = 0
      Dim P_pdv_osnovica As Double = 0
      Dim P_pdv_iznos As Double = 0

      Dim strXML As String = ""
      ' Whitespace inside the appended literals is only indentation. It becomes insignificant text
      ' between elements when the string is parsed.
      Dim sbXML As New System.Text.StringBuilder

      sbXML.Append("<?xml version=""1.0"" encoding=""UTF-8""?>")
      ' The root declares the UBL namespaces plus the cct, ext, hrextac, p3, sac and sig prefixes
      ' used further down. The default namespace is the Invoice-2 schema namespace.
      sbXML.Append("<Invoice xmlns=""urn:oasis:names:specification:ubl:schema:xsd:Invoice-2"" " &
                             "xmlns:cac=""urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2"" " &
                             "xmlns:cbc=""urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2""")

      sbXML.Append(" xmlns:cct=""urn:un:unece:uncefact:data:specification:CoreComponentTypeSchemaModule:2"" " &
                                 "xmlns:ext=""urn:oasis:names:specification:ubl:schema:xsd:CommonExtensionComponents-2"" " &
                                 "xmlns:hrextac=""urn:hzn.hr:schema:xsd:HRExtensionAggregateComponents-1""")

      sbXML.Append(" xmlns:p3=""urn:oasis:names:specification:ubl:schema:xsd:UnqualifiedDataTypes-2"" " &
                                "xmlns:sac=""urn:oasis:names:specification:ubl:schema:xsd:SignatureAggregateComponents-2"" " &
                                "xmlns:sig=""urn:oasis:names:specification:ubl:schema:xsd:CommonSignatureComponents-2""")

      sbXML.Append(" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" " &
                           "xsi:schemaLocation=""urn:oasis:names:specification:ubl:schema:xsd:Invoice-2 ../xsd/ubl/maindoc/UBL-CreditNote-2.1.xsd"">")

            ' bPNP is True exactly when Total_PNP is non-zero. PNP_DTable is only read when this
            ' flag is set, so rows in that table with a zero total are ignored.
            Dim bPNP As Boolean = False

            If inObj.Total_PNP <> 0 Then
                bPNP = True
            Else
                bPNP = False
            End If
            ' UBLExtensions is always written, because the signature extension further down is
            ' unconditional. The HR data extension inside it is optional.
            sbXML.Append("<ext:UBLExtensions>")

      ' The HR data extension is written when any of five conditions holds: payment-on-collection
      ' config, PNP, seller outside VAT, non-zero non-taxable base, or non-zero pass-through base.
      ' A VAT-registered seller with only standard-rate items and the config flag off gets no HR
      ' data extension at all.
      If varConfig_FISKALIZACIJA.v_Placanje_Po_Naknadi = True Or bPNP = True Or bUSTAVUPDVa = False Or inObj.Total_Osnovica_NEOPOREZIVO <> 0 Or inObj.Total_Osnovica_PROLAZNA_STAVKA <> 0 Then

        sbXML.Append("    <ext:UBLExtension>")
        sbXML.Append("        <ext:ExtensionContent>")
        ' This element redeclares the hrextac prefix with a different namespace URI from the one
        ' on the root. Elements with that prefix inside this block belong to the inner URI.
        sbXML.Append("            <hrextac:HRFISK20Data xmlns:hrextac=""urn:mfin.gov.hr:schema:xsd:HRExtensionAggregateComponents-1"">")

        ' If the payment-on-collection flag is the only condition that holds, the block carries
        ' just this element and no HRTaxTotal.
        If varConfig_FISKALIZACIJA.v_Placanje_Po_Naknadi = True Then
          sbXML.Append("            <hrextac:HRObracunPDVPoNaplati>Obračun po naplaćenoj naknadi</hrextac:HRObracunPDVPoNaplati>")
        End If

        ' These are the same conditions as above minus the config flag. HRTaxTotal and
        ' HRLegalMonetaryTotal are written together or not at all.
        If bPNP = True Or bUSTAVUPDVa = False Or inObj.Total_Osnovica_NEOPOREZIVO <> 0 Or inObj.Total_Osnovica_PROLAZNA_STAVKA <> 0 Then
          sbXML.Append("                <hrextac:HRTaxTotal>")
                    ' The overall tax amount is taken from Total_PDV as stored, not summed from
                    ' the subtotals that follow.
                    sbXML.Append("                    <cbc:TaxAmount currencyID=""" & Var_Config_ERACUN_VALUTA_ISO & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(inObj.Total_PDV) & "</cbc:TaxAmount>")

          ' A VAT-registered seller gets one standard-rate (S) subtotal per row of
          ' PDV_DTable_POREZNA_STOPA. For example, a row with gpdv_postotak 25, gpdv_osnovica 100
          ' and PDV 25 gives TaxableAmount 100, TaxAmount 25, Name HR:PDV25 and Percent 25.
          If bUSTAVUPDVa = True Then
                        iCount = inObj.PDV_DTable_POREZNA_STOPA.Rows.Count

            For iRowCount = 0 To iCount - 1

              P_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.PDV_DTable_POREZNA_STOPA.Rows(iRowCount).Item("gpdv_postotak"))
              P_pdv_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.PDV_DTable_POREZNA_STOPA.Rows(iRowCount).Item("gpdv_osnovica"))
              P_pdv_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.PDV_DTable_POREZNA_STOPA.Rows(iRowCount).Item("PDV"))
              pdv_mjera = CInt(P_pdv_postotak)

              sbXML.Append("                    <hrextac:HRTaxSubtotal>")
              sbXML.Append("                        <cbc:TaxableAmount currencyID = """ & Var_Config_ERACUN_VALUTA_ISO & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(P_pdv_osnovica) & "</cbc:TaxableAmount> ")
              sbXML.Append("                        <cbc:TaxAmount currencyID=""" & Var_Config_ERACUN_VALUTA_ISO & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(P_pdv_iznos) & "</cbc:TaxAmount>")
              sbXML.Append("                        <hrextac:HRTaxCategory> ")
              sbXML.Append("                            <cbc:ID>S</cbc:ID>")
              sbXML.Append("                            <cbc:Name>HR:PDV" & pdv_mjera.ToString() & "</cbc:Name>")
              sbXML.Append("                            <cbc:Percent>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(P_pdv_postotak) & "</cbc:Percent>")
              sbXML.Append("                            <hrextac:HRTaxScheme> ")
              sbXML.Append("                                <cbc:ID>VAT</cbc:ID> ")
              sbXML.Append("                            </hrextac:HRTaxScheme>")
              sbXML.Append("                        </hrextac:HRTaxCategory>")
              sbXML.Append("                    </hrextac:HRTaxSubtotal>")

            Next
          Else
            ' A seller outside VAT gets a single exempt (E) subtotal whose base is the whole
            ' Total_Osnovica. Its tax is 0 and its reason is the fixed not-in-VAT text.
            sbXML.Append("                    <hrextac:HRTaxSubtotal>")
                        sbXML.Append("                        <cbc:TaxableAmount currencyID = """ & Var_Config_ERACUN_VALUTA_ISO & """ >" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(inObj.Total_Osnovica) & "</cbc:TaxableAmount> ")
                        sbXML.Append("                        <cbc:TaxAmount currencyID = """ & Var_Config_ERACUN_VALUTA_ISO & """ >0</cbc:TaxAmount> ")
            sbXML.Append("                        <hrextac:HRTaxCategory> ")
            sbXML.Append("                            <cbc:ID>E</cbc:ID> ")
            sbXML.Append("                            <cbc:Name>HR:E</cbc:Name> ")
            sbXML.Append("                            <cbc:Percent>0</cbc:Percent> ")
            sbXML.Append("                            <cbc:TaxExemptionReason>" & Var_Config_NIJE_U_PDVU_TEXT & "</cbc:TaxExemptionReason> ")
            sbXML.Append("                            <hrextac:HRTaxScheme> ")
            sbXML.Append("                                <cbc:ID>VAT</cbc:ID> ")
            sbXML.Append("                            </hrextac:HRTaxScheme>")
            sbXML.Append("                        </hrextac:HRTaxCategory>")
            sbXML.Append("                    </hrextac:HRTaxSubtotal>")
          End If

          ' One subtotal is written per PNP row, with category O and scheme LOC. TaxableAmount is
          ' filled from the row's PNP column and TaxAmount is 0.
          If bPNP = True Then

            iCount = inObj.PNP_DTable.Rows.Count

            If iCount <> 0 Then
              P_pdv_iznos = 0

              For iRowCount = 0 To iCount - 1

                P_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.PNP_DTable.Rows(iRowCount).Item("gpnp_postotak"))
                P_pdv_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.PNP_DTable.Rows(iRowCount).Item("gpnp_osnovica"))
                P_pdv_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.PNP_DTable.Rows(iRowCount).Item("PNP"))

                sbXML.Append("                    <hrextac:HRTaxSubtotal>")
                sbXML.Append("                        <cbc:TaxableAmount currencyID = """ & Var_Config_ERACUN_VALUTA_ISO & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(P_pdv_iznos) & "</cbc:TaxableAmount> ")
                sbXML.Append("                        <cbc:TaxAmount currencyID=""" & Var_Config_ERACUN_VALUTA_ISO & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(0) & "</cbc:TaxAmount>")
                sbXML.Append("                        <hrextac:HRTaxCategory> ")
                sbXML.Append("                            <cbc:ID>O</cbc:ID>")
                sbXML.Append("                            <cbc:Name>HR:PP</cbc:Name>")
                sbXML.Append("                            <cbc:Percent>0</cbc:Percent>")
                        sbXML.Append("        <cbc:TaxExemptionReason>Porez na potrošnju</cbc:TaxExemptionReason>")
                        sbXML.Append("                            <hrextac:HRTaxScheme> ")
                sbXML.Append("                            <cbc:ID>LOC</cbc:ID> ")
                sbXML.Append("                            </hrextac:HRTaxScheme>")
                sbXML.Append("                        </hrextac:HRTaxCategory>")
                sbXML.Append("                    </hrextac:HRTaxSubtotal>")

              Next
            End If
          End If


          ' Each non-taxable row becomes its own E subtotal. The row's base is the TaxableAmount
          ' and the row's text is the exemption reason.
          If inObj.PDV_DTable_NEOPOREZIVO.Rows.Count <> 0 Then

            For Each obj As DataRow In inObj.PDV_DTable_NEOPOREZIVO.Rows

              P_pdv_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(obj.Item("gpdv_osnovica"))
              strText = mod_convert_data_DB_To_APP_Get_TEXT(obj.Item("gpdv_text_porezne_obveze"))

              sbXML.Append("                    <hrextac:HRTaxSubtotal>")
                            sbXML.Append("                        <cbc:TaxableAmount currencyID = """ & Var_Config_ERACUN_VALUTA_ISO & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(P_pdv_osnovica) & "</cbc:TaxableAmount> ")
              sbXML.Append("                    <cbc:TaxAmount currencyID=""" & Var_Config_ERACUN_VALUTA_ISO & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(0) & "</cbc:TaxAmount>")
              sbXML.Append("                    <hrextac:HRTaxCategory> ")

              sbXML.Append("                    <cbc:ID>E</cbc:ID>")
              sbXML.Append("                    <cbc:Name>HR:E</cbc:Name>")
              sbXML.Append("                        <cbc:Percent>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(0) & "</cbc:Percent>")
              ' SecurityElement.Escape turns the five XML special characters into entities. The
              ' row text is kept intact here, unlike the hyphen replacement used for names.
              sbXML.Append("                    <cbc:TaxExemptionReason>" & System.Security.SecurityElement.Escape(strText) & "</cbc:TaxExemptionReason>")


              sbXML.Append("                            <hrextac:HRTaxScheme> ")
              sbXML.Append("                                <cbc:ID>VAT</cbc:ID> ")
              sbXML.Append("                            </hrextac:HRTaxScheme>")
              sbXML.Append("                        </hrextac:HRTaxCategory>")
              sbXML.Append("                    </hrextac:HRTaxSubtotal>")
            Next
          End If


          ' Each pass-through row becomes its own subtotal with category O, name HR:O and scheme
          ' OTH. The zero tax and escaped row text follow the same pattern as the non-taxable
          ' rows.
          If inObj.PDV_DTable_PROLAZNA_STAVKA.Rows.Count <> 0 Then

            For Each obj As DataRow In inObj.PDV_DTable_PROLAZNA_STAVKA.Rows

              P_pdv_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(obj.Item("gpdv_osnovica"))
              strText = mod_convert_data_DB_To_APP_Get_TEXT(obj.Item("gpdv_text_porezne_obveze"))

              sbXML.Append("                    <hrextac:HRTaxSubtotal>")
              sbXML.Append("                        <cbc:TaxableAmount currencyID = """ & Var_Config_ERACUN_VALUTA_ISO & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(P_pdv_osnovica) & "</cbc:TaxableAmount> ")
              sbXML.Append("                    <cbc:TaxAmount currencyID=""" & Var_Config_ERACUN_VALUTA_ISO & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(0) & "</cbc:TaxAmount>")
              sbXML.Append("                    <hrextac:HRTaxCategory> ")

              sbXML.Append("                    <cbc:ID>O</cbc:ID>")
              sbXML.Append("                    <cbc:Name>HR:O</cbc:Name>")
              sbXML.Append("                        <cbc:Percent>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(0) & "</cbc:Percent>")
              sbXML.Append("                    <cbc:TaxExemptionReason>" & System.Security.SecurityElement.Escape(strText) & "</cbc:TaxExemptionReason>")


              sbXML.Append("                            <hrextac:HRTaxScheme> ")
              sbXML.Append("                                <cbc:ID>OTH</cbc:ID> ")
              sbXML.Append("                            </hrextac:HRTaxScheme>")
              sbXML.Append("                        </hrextac:HRTaxCategory>")
              sbXML.Append("                    </hrextac:HRTaxSubtotal>")
            Next
          End If

          '---HRLegalMonetaryTotal
          sbXML.Append("                </hrextac:HRTaxTotal>")
          ' The extension totals split the base two ways. For base 100, non-taxable 20, PNP 3 and
          ' pass-through 10, TaxExclusiveAmount is 120 and OutOfScopeOfVATAmount is 13.
          sbXML.Append("                <hrextac:HRLegalMonetaryTotal>")
                    sbXML.Append("                    <cbc:TaxExclusiveAmount currencyID=""" & Var_Config_ERACUN_VALUTA_ISO & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(inObj.Total_Osnovica + inObj.Total_Osnovica_NEOPOREZIVO) & "</cbc:TaxExclusiveAmount>")
                    sbXML.Append("<hrextac:OutOfScopeOfVATAmount currencyID=""" & Var_Config_ERACUN_VALUTA_ISO & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(inObj.Total_PNP + inObj.Total_Osnovica_PROLAZNA_STAVKA) & "</hrextac:OutOfScopeOfVATAmount>")
          sbXML.Append("                </hrextac:HRLegalMonetaryTotal>")

        End If


        ' These closing tags sit inside the outer If, so they pair with the three opening tags
        ' written at its start.
        sbXML.Append("            </hrextac:HRFISK20Data>")
        sbXML.Append("        </ext:ExtensionContent>")
        sbXML.Append("    </ext:UBLExtension>")

      End If

      ' The signature extension is always appended last in UBLExtensions, holding an empty
      ' SignatureInformation element.
      sbXML.Append("    <ext:UBLExtension>")
      sbXML.Append("        <ext:ExtensionContent>")
      sbXML.Append("        <sig:UBLDocumentSignatures>")
      sbXML.Append("            <sac:SignatureInformation/>")
      sbXML.Append("        </sig:UBLDocumentSignatures>")
      sbXML.Append("        </ext:ExtensionContent>")
      sbXML.Append("    </ext:UBLExtension>")

      sbXML.Append("</ext:UBLExtensions>")

      ' CustomizationID is a constant. ProfileID and the invoice ID are inserted as is from inObj.
      sbXML.Append("<cbc:CustomizationID>urn:cen.eu:en16931:2017#compliant#urn:mfin.gov.hr:cius-2025:1.0#conformant#urn:mfin.gov.hr:ext-2025:1.0</cbc:CustomizationID>")
      sbXML.Append("<cbc:ProfileID>" & inObj.Fisk2_POSLOVNI_PROCES & "</cbc:ProfileID>")
      sbXML.Append("<cbc:ID>" & inObj.Racun_Full_Nr & "</cbc:ID>")

      ' Issue date and time both come from the single Nadnevak_Vrijeme value, formatted by the two
      ' converter helpers.
      sbXML.Append("<cbc:IssueDate>" & mod_eracun_ubl_XML_Convert_DATE_TO_STRING(inObj.Nadnevak_Vrijeme) & "</cbc:IssueDate>")
      sbXML.Append("<cbc:IssueTime>" & mod_eracun_ubl_XML_Convert_TIME_TO_STRING(inObj.Nadnevak_Vrijeme) & "</cbc:IssueTime>")


      ' Year 1 is the default DateTime, meaning no due date was set. In that case the invoice day
      ' Nadnevak_Dan is used, so an unset due date makes DueDate equal the issue day.
      If inObj.Nadnevak_Dospijece.Year <> 1 Then
        sbXML.Append("<cbc:DueDate>" & mod_eracun_ubl_XML_Convert_DATE_TO_STRING(inObj.Nadnevak_Dospijece) & "</cbc:DueDate>")
      Else
        sbXML.Append("<cbc:DueDate>" & mod_eracun_ubl_XML_Convert_DATE_TO_STRING(inObj.Nadnevak_Dan) & "</cbc:DueDate>")
      End If

      ' The type code is fixed at 380 for every document, including storno documents marked "S".
      sbXML.Append("<cbc:InvoiceTypeCode>380</cbc:InvoiceTypeCode>")

      ' The note is written only when non-empty. The sanitizer turns characters such as / or &
      ' into hyphens, so "A/B" is sent as "A-B".
      If inObj.Napomena <> "" Then
        sbXML.Append("<cbc:Note>" & mod_eracun_Remove_Illegal_XML_Characters(inObj.Napomena) & "</cbc:Note>")
      End If

      sbXML.Append("<cbc:DocumentCurrencyCode>" & Var_Config_ERACUN_VALUTA_ISO & "</cbc:DocumentCurrencyCode>")

      ' This reads the field just copied from inObj.Fisk2_BROJ_NARUDZBENICE, so it reflects the
      ' current invoice.
      If Var_Config_BROJ_NARUDZBENICE <> "" Then

        sbXML.Append("<cac:OrderReference>")
                sbXML.Append("   <cbc:ID>" & mod_eracun_Remove_Illegal_XML_Characters(Var_Config_BROJ_NARUDZBENICE) & "</cbc:ID>")
                sbXML.Append("</cac:OrderReference>  ")

            End If


            ' A storno document references its source invoice only when a source id other than -1
            ' is present. The number comes from inObj, and the issue date comes from the source
            ' record loaded from the database.
            If inObj.Fisk_storno_sign = "S" Then
                If inObj.Fisk_racun_source_id <> -1 Then
                    ' The loaded record's Nadnevak_Dan is read right away. A lookup that yields
                    ' Nothing would throw there, and the outer Catch would wrap it.
                    Dim objInvoice As cls_main_RACUN = var_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(inObj.Fisk_racun_source_id)
                    sbXML.Append("<cac:BillingReference>")
                    sbXML.Append("    <cac:InvoiceDocumentReference>")
                    sbXML.Append("        <cbc:ID>" & inObj.Fisk_racun_source_full_nr & "</cbc:ID>")
                    sbXML.Append("        <cbc:IssueDate>" & mod_eracun_ubl_XML_Convert_DATE_TO_STRING(objInvoice.Nadnevak_Dan) & "</cbc:IssueDate>")
                    sbXML.Append("    </cac:InvoiceDocumentReference>")
                    sbXML.Append("</cac:BillingReference>")
                End If
            End If

            ' Outside development mode, the invoice embeds its own PDF as base64 text produced by
            ' the conversion helper. The ID and file name are both based on Racun_Full_Nr.
            If var_IS_DEVELOPMENT_MODE = False Then
                sbXML.Append("<cac:AdditionalDocumentReference>")
                sbXML.Append("    <cbc:ID>" & inObj.Racun_Full_Nr & "</cbc:ID>")
                sbXML.Append("    <cbc:DocumentDescription>Račun</cbc:DocumentDescription>")
                sbXML.Append("    <cac:Attachment> ")
                ' The base64 text is appended straight after the opening tag and the closing tag
                ' follows on the next append. Only the whitespace between them separates the two.
                sbXML.Append("        <cbc:EmbeddedDocumentBinaryObject mimeCode=""application/pdf"" filename=""" & inObj.Racun_Full_Nr & ".pdf"">" & mod_eracun_ubl_XML_Convert_RACUN_PDF_TO_BASE64_STRING(inObj))
                sbXML.Append("        </cbc:EmbeddedDocumentBinaryObject>")
                sbXML.Append("    </cac:Attachment> ")
                sbXML.Append("</cac:AdditionalDocumentReference>")
            End If


            ' Up to three extra PDFs are attached from file paths, each whenever its path is
            ' non-empty. File.ReadAllBytes throws for a missing or locked file, and that aborts
            ' the whole build through the Catch.
            If inObj.Fisk2_Add_Doc_PDF_Link_1 <> "" Then

                ''''POMOCNI DOKUMENT 1''''''
                Dim strString As String = Convert.ToBase64String(File.ReadAllBytes(inObj.Fisk2_Add_Doc_PDF_Link_1))
                ' The escaped file name is used as ID, as description and, with ".pdf" appended,
                ' as the filename attribute.
                Dim strFileName As String = System.Security.SecurityElement.Escape(mod_FILESYSTEM.modFile_GetFileNameFromFullPath(inObj.Fisk2_Add_Doc_PDF_Link_1))
                sbXML.Append("<cac:AdditionalDocumentReference>")
                sbXML.Append(" <cbc:ID>" & strFileName & "</cbc:ID>")
                sbXML.Append("<cbc:DocumentDescription>" & strFileName & "</cbc:DocumentDescription>")
                sbXML.Append(" <cac:Attachment> ")
                sbXML.Append(" <cbc:EmbeddedDocumentBinaryObject mimeCode=""application/pdf"" filename=""" & strFileName & ".pdf"">" & strString)
                sbXML.Append("</cbc:EmbeddedDocumentBinaryObject>")
                sbXML.Append("</cac:Attachment> ")
                sbXML.Append("</cac:AdditionalDocumentReference>")
            End If


            ' This is the same attachment block as the first, for the second path.
            If inObj.Fisk2_Add_Doc_PDF_Link_2 <> "" Then

                ''''POMOCNI DOKUMENT 2''''''
                Dim strString As String = Convert.ToBase64String(File.ReadAllBytes(inObj.Fisk2_Add_Doc_PDF_Link_2))
                Dim strFileName As String = System.Security.SecurityElement.Escape(mod_FILESYSTEM.modFile_GetFileNameFromFullPath(inObj.Fisk2_Add_Doc_PDF_Link_2))
                sbXML.Append("<cac:AdditionalDocumentReference>")
                sbXML.Append(" <cbc:ID>" & strFileName & "</cbc:ID>")
                sbXML.Append("<cbc:DocumentDescription>" & strFileName & "</cbc:DocumentDescription>")
                sbXML.Append(" <cac:Attachment> ")
                sbXML.Append(" <cbc:EmbeddedDocumentBinaryObject mimeCode=""application/pdf"" filename=""" & strFileName & ".pdf"">" & strString)
                sbXML.Append("</cbc:EmbeddedDocumentBinaryObject>")
                sbXML.Append("</cac:Attachment> ")
                sbXML.Append("</cac:AdditionalDocumentReference>")
            End If

            ' This is the same attachment block again, for the third path.
            If inObj.Fisk2_Add_Doc_PDF_Link_3 <> "" Then

                ''''POMOCNI DOKUMENT 3''''''
                Dim strString As String = Convert.ToBase64String(File.ReadAllBytes(inObj.Fisk2_Add_Doc_PDF_Link_3))
                Dim strFileName As String = System.Security.SecurityElement.Escape(mod_FILESYSTEM.modFile_GetFileNameFromFullPath(inObj.Fisk2_Add_Doc_PDF_Link_3))
                sbXML.Append("<cac:AdditionalDocumentReference>")
                sbXML.Append(" <cbc:ID>" & strFileName & "</cbc:ID>")
                sbXML.Append("<cbc:DocumentDescription>" & strFileName & "</cbc:DocumentDescription>")
                sbXML.Append(" <cac:Attachment> ")
                sbXML.Append(" <cbc:EmbeddedDocumentBinaryObject mimeCode=""application/pdf"" filename=""" & strFileName & ".pdf"">" & strString)
                sbXML.Append("</cbc:EmbeddedDocumentBinaryObject>")
                sbXML.Append("</cac:Attachment> ")
                sbXML.Append("</cac:AdditionalDocumentReference>")
            End If

            ' Supplier data comes from the license configuration, not from inObj. The OIB is the
            ' EndpointID with scheme 9934 and is repeated as "9934:" plus the OIB in
            ' PartyIdentification.
            sbXML.Append("<cac:AccountingSupplierParty>")
      sbXML.Append("    <cac:Party>")
            sbXML.Append("        <cbc:EndpointID schemeID = ""9934"" >" & varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB & "</cbc:EndpointID>")
            sbXML.Append("        <cac:PartyIdentification>")
      sbXML.Append("            <cbc:ID>9934:" & varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB & "</cbc:ID>")
      sbXML.Append("        </cac:PartyIdentification>")
      sbXML.Append("        <cac:PartyName>")
      sbXML.Append("            <cbc:Name>" & mod_eracun_Remove_Illegal_XML_Characters(varConfig_LICENCE_WORK.str_CONFIG_CompanyName) & "</cbc:Name>")
      sbXML.Append("        </cac:PartyName>")
      sbXML.Append("        <cac:PostalAddress>")
      ' StreetName joins the street name and number with a space. AddressLine adds ", postal code
      ' city", and the joined text is sanitized, so a number like "5/1" becomes "5-1".
      sbXML.Append("            <cbc:StreetName>" & mod_eracun_Remove_Illegal_XML_Characters(varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Name & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Broj) & "</cbc:StreetName>")
      sbXML.Append("            <cbc:CityName>" & mod_eracun_Remove_Illegal_XML_Characters(varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_Name) & "</cbc:CityName>")
      sbXML.Append("            <cbc:PostalZone>" & mod_eracun_Remove_Illegal_XML_Characters((varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_PostanskiBroj).ToString()) & "</cbc:PostalZone>")
      sbXML.Append("            <cac:AddressLine>")
      sbXML.Append("                <cbc:Line>" & mod_eracun_Remove_Illegal_XML_Characters(varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Name & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Broj & ", " & varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_PostanskiBroj.ToString() & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_Name) & "</cbc:Line>")
      sbXML.Append("            </cac:AddressLine>")
      sbXML.Append("            <cac:Country>")
      sbXML.Append("                <cbc:IdentificationCode>" & Var_Config_COMPANY_COUNTRY_CODE & "</cbc:IdentificationCode>")
      sbXML.Append("            </cac:Country>")
      sbXML.Append("        </cac:PostalAddress>")
      sbXML.Append("        <cac:PartyTaxScheme>")

      ' A VAT-registered supplier's tax CompanyID is the country code followed by the OIB, under
      ' scheme VAT. Otherwise it is the bare OIB under scheme FRE.
      If bUSTAVUPDVa = True Then
                sbXML.Append("            <cbc:CompanyID>" & Var_Config_COMPANY_COUNTRY_CODE & varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB & "</cbc:CompanyID> ")
      Else
        sbXML.Append("            <cbc:CompanyID>" & varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB & "</cbc:CompanyID> ")
      End If

      sbXML.Append("            <cac:TaxScheme> ")

      If bUSTAVUPDVa = True Then
        sbXML.Append("                <cbc:ID>VAT</cbc:ID> ")
      Else
        sbXML.Append("                <cbc:ID>FRE</cbc:ID> ")
      End If


      sbXML.Append("            </cac:TaxScheme>")
      sbXML.Append("        </cac:PartyTaxScheme>")

      sbXML.Append("            <cac:PartyLegalEntity>")
      sbXML.Append("            <cbc:RegistrationName>" & mod_eracun_Remove_Illegal_XML_Characters(varConfig_LICENCE_WORK.str_CONFIG_CompanyName) & "</cbc:RegistrationName>")
      sbXML.Append("            <cbc:CompanyID>" & varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB & "</cbc:CompanyID>")
      ' CompanyLegalForm is written only when the footer text is set. The legal-entity block
      ' otherwise holds only the name and OIB.
      If Var_Config_STATIC_TEXT_FOOTER <> "" Then
        sbXML.Append("    <cbc:CompanyLegalForm>" & mod_eracun_Remove_Illegal_XML_Characters(Var_Config_STATIC_TEXT_FOOTER) & "</cbc:CompanyLegalForm>")
      End If

      sbXML.Append("        </cac:PartyLegalEntity>")


      ' Contact name comes from Konobar_Name after sanitizing. SellerContact takes Konobar_OIB and
      ' Konobar_Oznaka as is.
      sbXML.Append("        <cac:Contact>")
      sbXML.Append("            <cbc:Name>" & mod_eracun_Remove_Illegal_XML_Characters(inObj.Konobar_Name) & "</cbc:Name>")
            sbXML.Append("        </cac:Contact>")
            sbXML.Append("    </cac:Party>")
            sbXML.Append("    <cac:SellerContact>")
            sbXML.Append("        <cbc:ID>" & inObj.Konobar_OIB & "</cbc:ID>")
            sbXML.Append("        <cbc:Name>" & inObj.Konobar_Oznaka & "</cbc:Name>")
            sbXML.Append("    </cac:SellerContact>")
            sbXML.Append("</cac:AccountingSupplierParty>")

      ' Customer data comes from the Racun_Tvrtka_ fields of inObj. The customer OIB is the
      ' EndpointID with scheme 9934.
      sbXML.Append("<cac:AccountingCustomerParty>")
      sbXML.Append("    <cac:Party>")
            sbXML.Append("        <cbc:EndpointID schemeID = ""9934"" >" & inObj.Racun_Tvrtka_OIB & "</cbc:EndpointID>")


            ' With no business-unit code, the identifier is "9934:" plus the OIB. With a code set,
            ' for example OIB X and code U1, it becomes "9934:X::HR99:U1".
            If Var_Config_KUPAC_SIFRA_POSLOVNE_JEDINICE = "" Then
                sbXML.Append("        <cac:PartyIdentification>")
                sbXML.Append("            <cbc:ID>9934:" & inObj.Racun_Tvrtka_OIB & "</cbc:ID>")
                sbXML.Append("        </cac:PartyIdentification>")
            Else
                sbXML.Append("        <cac:PartyIdentification>")
                sbXML.Append("            <cbc:ID>9934:" & inObj.Racun_Tvrtka_OIB & "::HR99:" & mod_eracun_Remove_Illegal_XML_Characters(Var_Config_KUPAC_SIFRA_POSLOVNE_JEDINICE) & "</cbc:ID>")
                sbXML.Append("        </cac:PartyIdentification>")
            End If

      sbXML.Append("        <cac:PartyName>")
            sbXML.Append("            <cbc:Name>" & mod_eracun_Remove_Illegal_XML_Characters(inObj.Racun_Tvrtka_Name) & "</cbc:Name>")
      sbXML.Append("        </cac:PartyName>")
      sbXML.Append("        <cac:PostalAddress>")
            sbXML.Append("            <cbc:StreetName>" & mod_eracun_Remove_Illegal_XML_Characters(inObj.Racun_Tvrtka_Address_Name & " " & inObj.Racun_Tvrtka_Address_Number) & "</cbc:StreetName>")
            sbXML.Append("            <cbc:CityName>" & mod_eracun_Remove_Illegal_XML_Characters(inObj.Racun_Tvrtka_Mjesto_Name) & "</cbc:CityName>")
            sbXML.Append("            <cbc:PostalZone>" & mod_eracun_Remove_Illegal_XML_Characters(inObj.Racun_Tvrtka_Mjesto_PostanskiBroj) & "</cbc:PostalZone>")
      sbXML.Append("            <cac:AddressLine>")
            sbXML.Append("                <cbc:Line>" & mod_eracun_Remove_Illegal_XML_Characters(inObj.Racun_Tvrtka_Address_Name & " " & inObj.Racun_Tvrtka_Address_Number & ", " & inObj.Racun_Tvrtka_Mjesto_PostanskiBroj & " " & inObj.Racun_Tvrtka_Mjesto_Name) & "</cbc:Line>")
            sbXML.Append("            </cac:AddressLine>")
            sbXML.Append("            <cac:Country>")
            sbXML.Append("                <cbc:IdentificationCode>" & Var_Config_KUPAC_COUNTRY_CODE & "</cbc:IdentificationCode>")
            sbXML.Append("            </cac:Country>")
            sbXML.Append("        </cac:PostalAddress>")

            sbXML.Append("        <cac:PartyTaxScheme>")
            ' The customer tax entry always uses the country code plus OIB under scheme VAT,
            ' whatever the customer's own VAT status.
            sbXML.Append("            <cbc:CompanyID>" & Var_Config_KUPAC_COUNTRY_CODE & inObj.Racun_Tvrtka_OIB & "</cbc:CompanyID> ")
            sbXML.Append("            <cac:TaxScheme> ")
            sbXML.Append("                <cbc:ID>VAT</cbc:ID> ")
            sbXML.Append("            </cac:TaxScheme>")
            sbXML.Append("        </cac:PartyTaxScheme>")

            sbXML.Append("        <cac:PartyLegalEntity>")
            sbXML.Append("            <cbc:RegistrationName>" & mod_eracun_Remove_Illegal_XML_Characters(inObj.Racun_Tvrtka_Name) & "</cbc:RegistrationName>")
            sbXML.Append("            <cbc:CompanyID>" & inObj.Racun_Tvrtka_OIB & "</cbc:CompanyID>")
            sbXML.Append("        </cac:PartyLegalEntity>")

      ' Contact is written only if a contact name or an email exists, and each child only when its
      ' own value is non-empty. An empty Contact element is never produced.
      If inObj.Racun_Tvrtka_Kontakt_Osoba <> "" Or inObj.Racun_Tvrtka_Email <> "" Then

        sbXML.Append("        <cac:Contact>")

        If inObj.Racun_Tvrtka_Kontakt_Osoba <> "" Then
          sbXML.Append("            <cbc:Name>" & mod_eracun_Remove_Illegal_XML_Characters(inObj.Racun_Tvrtka_Kontakt_Osoba) & "</cbc:Name>")
        End If

        If inObj.Racun_Tvrtka_Email <> "" Then
          sbXML.Append("            <cbc:ElectronicMail>" & mod_eracun_Remove_Illegal_XML_Characters(inObj.Racun_Tvrtka_Email) & "</cbc:ElectronicMail>")
        End If

        sbXML.Append("        </cac:Contact>")
      End If

      sbXML.Append("    </cac:Party>")
      sbXML.Append("</cac:AccountingCustomerParty>")

      ' Delivery is written only when a delivery date was set. Year 1 is again treated as unset.
      If inObj.Nadnevak_Isporuke.Year <> 1 Then

        sbXML.Append("<cac:Delivery>")

        sbXML.Append("    <cbc:ActualDeliveryDate>" & mod_eracun_ubl_XML_Convert_DATE_TO_STRING(inObj.Nadnevak_Isporuke) & "</cbc:ActualDeliveryDate>")

        sbXML.Append("</cac:Delivery>")

      End If

      ' Payment means code 30 is fixed. PaymentID is "HR00 " followed by the invoice number copied
      ' into Var_Config_POZIV_NA_BROJ at the start of the call.
      sbXML.Append("<cac:PaymentMeans>")
      sbXML.Append("    <cbc:PaymentMeansCode>30</cbc:PaymentMeansCode>")
      sbXML.Append("    <cbc:InstructionNote>Plaćanje po računu " & inObj.Racun_Full_Nr & "</cbc:InstructionNote>")
      sbXML.Append("    <cbc:PaymentID>HR00 " & Var_Config_POZIV_NA_BROJ & "</cbc:PaymentID>")
      sbXML.Append("    <cac:PayeeFinancialAccount>")
      sbXML.Append("        <cbc:ID>" & varConfig_LICENCE_WORK.str_CONFIG_CompanyIBAN & "</cbc:ID>")
      sbXML.Append("    </cac:PayeeFinancialAccount>")
      sbXML.Append("</cac:PaymentMeans>")


      ' Each PNP row becomes a document-level charge with reason HR:PP. Here it is classed E under
      ' scheme VAT, while the HR extension classes it O under LOC.
      If bPNP = True Then

        iCount = inObj.PNP_DTable.Rows.Count

        If iCount <> 0 Then

          For iRowCount = 0 To iCount - 1

            P_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.PNP_DTable.Rows(iRowCount).Item("gpnp_postotak"))
            P_pdv_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.PNP_DTable.Rows(iRowCount).Item("gpnp_osnovica"))
            P_pdv_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.PNP_DTable.Rows(iRowCount).Item("PNP"))


            sbXML.Append("<cac:AllowanceCharge>")
            sbXML.Append("    <cbc:ChargeIndicator>true</cbc:ChargeIndicator>")
            sbXML.Append("    <cbc:AllowanceChargeReason>HR:PP</cbc:AllowanceChargeReason>")
            ' The multiplier is the raw percentage from gpnp_postotak, written unscaled. Line
            ' discounts below, by contrast, are divided by 100.
            sbXML.Append("    <cbc:MultiplierFactorNumeric>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(P_pdv_postotak) & "</cbc:MultiplierFactorNumeric>")
            sbXML.Append("    <cbc:Amount currencyID=""" & Var_Config_ERACUN_VALUTA_ISO & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(P_pdv_iznos) & "</cbc:Amount>")
            sbXML.Append("    <cbc:BaseAmount currencyID=""" & Var_Config_ERACUN_VALUTA_ISO & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(P_pdv_osnovica) & "</cbc:BaseAmount>")
            sbXML.Append("    <cac:TaxCategory>")
            sbXML.Append("        <cbc:ID>E</cbc:ID>")
            sbXML.Append("        <cbc:Name>HR:PP</cbc:Name>")
            sbXML.Append("        <cbc:Percent>0</cbc:Percent>")
            sbXML.Append("        <cbc:TaxExemptionReason>Porez na potrošnju</cbc:TaxExemptionReason>")
            sbXML.Append("        <cac:TaxScheme>")
            sbXML.Append("            <cbc:ID>VAT</cbc:ID>")
            sbXML.Append("        </cac:TaxScheme>")
            sbXML.Append("    </cac:TaxCategory>")
            sbXML.Append("</cac:AllowanceCharge>")
          Next
        End If
      End If

      ' Each pass-through row becomes a document-level charge whose Amount is its base. Its
      ' escaped text serves as both charge reason and exemption reason.
      If inObj.PDV_DTable_PROLAZNA_STAVKA.Rows.Count <> 0 Then

        For Each obj As DataRow In inObj.PDV_DTable_PROLAZNA_STAVKA.Rows

          P_pdv_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(obj.Item("gpdv_osnovica"))
          ' The text is escaped once here and reused in two elements, so the ampersand entities
          ' are not doubled.
          strText = System.Security.SecurityElement.Escape(mod_convert_data_DB_To_APP_Get_TEXT(obj.Item("gpdv_text_porezne_obveze")))


          sbXML.Append("<cac:AllowanceCharge>")
          sbXML.Append("    <cbc:ChargeIndicator>true</cbc:ChargeIndicator>")
          sbXML.Append("    <cbc:AllowanceChargeReason>" & strText & "</cbc:AllowanceChargeReason>")
          sbXML.Append("    <cbc:Amount currencyID=""" & Var_Config_ERACUN_VALUTA_ISO & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(P_pdv_osnovica) & "</cbc:Amount>")
          sbXML.Append("    <cac:TaxCategory> ")
          sbXML.Append("        <cbc:ID>E</cbc:ID> ")
          sbXML.Append("        <cbc:Name>HR:O</cbc:Name>")
          sbXML.Append("        <cbc:Percent>0</cbc:Percent> ")
          sbXML.Append("        <cbc:TaxExemptionReason>" & strText & "</cbc:TaxExemptionReason> ")
          sbXML.Append("        <cac:TaxScheme> ")
          sbXML.Append("             <cbc:ID>VAT</cbc:ID> ")
          sbXML.Append("        </cac:TaxScheme> ")
                    sbXML.Append("    </cac:TaxCategory> ")
                    sbXML.Append("</cac:AllowanceCharge> ")
        Next
      End If


      ' The standard TaxTotal again uses Total_PDV as stored for its TaxAmount.
      sbXML.Append("<cac:TaxTotal>")
            sbXML.Append("<cbc:TaxAmount currencyID=""" & Var_Config_ERACUN_VALUTA_ISO & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(inObj.Total_PDV) & "</cbc:TaxAmount>")

      ' Standard-rate subtotals mirror those in the HR extension but carry no Name element. They
      ' are written only for VAT-registered sellers with rate rows.
      If bUSTAVUPDVa = True Then

                iCount = inObj.PDV_DTable_POREZNA_STOPA.Rows.Count

                If iCount <> 0 Then

                    For iRowCount = 0 To iCount - 1

                        P_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.PDV_DTable_POREZNA_STOPA.Rows(iRowCount).Item("gpdv_postotak"))
                        P_pdv_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.PDV_DTable_POREZNA_STOPA.Rows(iRowCount).Item("gpdv_osnovica"))
                        P_pdv_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.PDV_DTable_POREZNA_STOPA.Rows(iRowCount).Item("PDV"))

                        sbXML.Append("    <cac:TaxSubtotal>")
                        sbXML.Append("        <cbc:TaxableAmount currencyID = """ & Var_Config_ERACUN_VALUTA_ISO & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(P_pdv_osnovica) & "</cbc:TaxableAmount> ")
                        sbXML.Append("        <cbc:TaxAmount currencyID=""" & Var_Config_ERACUN_VALUTA_ISO & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(P_pdv_iznos) & "</cbc:TaxAmount>")
                        sbXML.Append("        <cac:TaxCategory> ")
                        sbXML.Append("            <cbc:ID>S</cbc:ID>")
                        sbXML.Append("            <cbc:Percent>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(P_pdv_postotak) & "</cbc:Percent>")
                        sbXML.Append("            <cac:TaxScheme> ")
                        sbXML.Append("                <cbc:ID>VAT</cbc:ID> ")
                        sbXML.Append("            </cac:TaxScheme>")
                        sbXML.Append("        </cac:TaxCategory> ")
                        sbXML.Append("    </cac:TaxSubtotal>")

                    Next
                End If
            End If

            ' The base of the single combined exempt subtotal is built as the sum of PNP,
            ' non-taxable and pass-through bases. A seller outside VAT also adds Total_Osnovica;
            ' with base 100 and pass-through 10 that gives 110.
            Dim dTotalPDV_PROLAZNA_STAVKA As Double = inObj.Total_PNP + inObj.Total_Osnovica_NEOPOREZIVO + inObj.Total_Osnovica_PROLAZNA_STAVKA
            Dim strTekstPROLAZNA_STAVKA As String = ""

            ' Reason fragments are joined with four-space separators. Trim and the later Replace
            ' turn them into comma separators.
            If bUSTAVUPDVa = False Then
                strTekstPROLAZNA_STAVKA = strTekstPROLAZNA_STAVKA & "    Obveznik nije u sustavu PDV-a, PDV nije obračunat na temelju članka 90. stavka 1. Zakona o PDV-u"
                dTotalPDV_PROLAZNA_STAVKA = dTotalPDV_PROLAZNA_STAVKA + inObj.Total_Osnovica
            End If


            ' The PNP reason sentence is appended once per PNP row, so two PNP rows put the
            ' sentence in the reason twice.
            If bPNP = True Then

                iCount = inObj.PNP_DTable.Rows.Count

                If iCount <> 0 Then

                    For iRowCount = 0 To iCount - 1


                        P_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.PNP_DTable.Rows(iRowCount).Item("gpnp_postotak"))
                        P_pdv_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.PNP_DTable.Rows(iRowCount).Item("gpnp_osnovica"))
                        P_pdv_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.PNP_DTable.Rows(iRowCount).Item("PNP"))


                        strTekstPROLAZNA_STAVKA = strTekstPROLAZNA_STAVKA & "    Oslobođeno poreza prema Zakonu o PDVu, članak 40. stavak 3."

                    Next
                End If
            End If

            ' Pass-through row texts are added to the combined reason before the non-taxable row
            ' texts.
            If inObj.PDV_DTable_PROLAZNA_STAVKA.Rows.Count <> 0 Then

                For Each obj As DataRow In inObj.PDV_DTable_PROLAZNA_STAVKA.Rows

                    strText = mod_convert_data_DB_To_APP_Get_TEXT(obj.Item("gpdv_text_porezne_obveze"))

                    strTekstPROLAZNA_STAVKA = strTekstPROLAZNA_STAVKA & "    " & strText


                Next
            End If

            If inObj.PDV_DTable_NEOPOREZIVO.Rows.Count <> 0 Then

                For Each obj As DataRow In inObj.PDV_DTable_NEOPOREZIVO.Rows

                    strText = mod_convert_data_DB_To_APP_Get_TEXT(obj.Item("gpdv_text_porezne_obveze"))

                    strTekstPROLAZNA_STAVKA = strTekstPROLAZNA_STAVKA & "    " & strText


                Next
            End If
            ' After Trim, the remaining four-space runs become ", ", so "    A    B" ends as "A,
            ' B". A four-space run inside a row's own text also becomes ", ".
            strTekstPROLAZNA_STAVKA = strTekstPROLAZNA_STAVKA.Trim()
            strTekstPROLAZNA_STAVKA = strTekstPROLAZNA_STAVKA.Replace("    ", ", ")


            ' If the combined base is zero, no exempt subtotal is written and the assembled reason
            ' text is discarded.
            If dTotalPDV_PROLAZNA_STAVKA <> 0 Then

                sbXML.Append("    <cac:TaxSubtotal>")
                sbXML.Append("        <cbc:TaxableAmount currencyID = """ & Var_Config_ERACUN_VALUTA_ISO & """ >" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(dTotalPDV_PROLAZNA_STAVKA) & "</cbc:TaxableAmount>")
                sbXML.Append("        <cbc:TaxAmount currencyID = """ & Var_Config_ERACUN_VALUTA_ISO & """ >0</cbc:TaxAmount>")
                sbXML.Append("        <cac:TaxCategory>")
                sbXML.Append("            <cbc:ID>E</cbc:ID>")
                sbXML.Append("            <cbc:Percent>0</cbc:Percent>")
                sbXML.Append("            <cbc:TaxExemptionReason>" & System.Security.SecurityElement.Escape(strTekstPROLAZNA_STAVKA) & "</cbc:TaxExemptionReason>")
                sbXML.Append("            <cac:TaxScheme>")
                sbXML.Append("                <cbc:ID>VAT</cbc:ID> ")
                sbXML.Append("            </cac:TaxScheme>")
                sbXML.Append("        </cac:TaxCategory>")
                sbXML.Append("    </cac:TaxSubtotal>")

            End If

            If bUSTAVUPDVa = False Then
                strTekstPROLAZNA_STAVKA = strTekstPROLAZNA_STAVKA & "    Obveznik nije u sustavu PDV-a, PDV nije obračunat na temelju članka 90. stavka 1. Zakona o PDV-u"
                dTotalPDV_PROLAZNA_STAVKA = dTotalPDV_PROLAZNA_STAVKA + inObj.Total_Osnovica
            End If


            sbXML.Append("</cac:TaxTotal> ")


            ' For base 100, non-taxable 20, PNP 3 and pass-through 10, LineExtensionAmount is 120
            ' and TaxExclusiveAmount is 133. TaxExclusiveAmount thus equals LineExtensionAmount
            ' plus ChargeTotalAmount.
            sbXML.Append(" <cac:LegalMonetaryTotal>")
            sbXML.Append(" <cbc:LineExtensionAmount currencyID = """ & Var_Config_ERACUN_VALUTA_ISO & """ >" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(inObj.Total_Osnovica + inObj.Total_Osnovica_NEOPOREZIVO) & "</cbc:LineExtensionAmount> ")
            sbXML.Append(" <cbc:TaxExclusiveAmount currencyID=""" & Var_Config_ERACUN_VALUTA_ISO & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(inObj.Total_Osnovica + inObj.Total_PNP + inObj.Total_Osnovica_PROLAZNA_STAVKA + inObj.Total_Osnovica_NEOPOREZIVO) & "</cbc:TaxExclusiveAmount>")
            ' Both TaxInclusiveAmount and PayableAmount come from Total_Ukupno, since
            ' AllowanceTotalAmount and PrepaidAmount are fixed at 0.
            sbXML.Append(" <cbc:TaxInclusiveAmount currencyID = """ & Var_Config_ERACUN_VALUTA_ISO & """ >" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(inObj.Total_Ukupno) & "</cbc:TaxInclusiveAmount> ")
      sbXML.Append(" <cbc:AllowanceTotalAmount currencyID=""" & Var_Config_ERACUN_VALUTA_ISO & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(0) & "</cbc:AllowanceTotalAmount>")
      ' ChargeTotalAmount matches the sum of the document-level PNP and pass-through charges
      ' written above.
      sbXML.Append(" <cbc:ChargeTotalAmount currencyID=""" & Var_Config_ERACUN_VALUTA_ISO & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(inObj.Total_PNP + inObj.Total_Osnovica_PROLAZNA_STAVKA) & "</cbc:ChargeTotalAmount>")
      sbXML.Append(" <cbc:PrepaidAmount currencyID = """ & Var_Config_ERACUN_VALUTA_ISO & """ >" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(0) & "</cbc:PrepaidAmount>")
            sbXML.Append(" <cbc:PayableAmount currencyID = """ & Var_Config_ERACUN_VALUTA_ISO & """ >" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(inObj.Total_Ukupno) & "</cbc:PayableAmount> ")
      sbXML.Append("</cac:LegalMonetaryTotal>")

      ' One InvoiceLine is written per row of StavkeRacunaDTable_Fisk2. The row count is re-read
      ' into the shared iCount, whose earlier values are no longer needed.
      iCount = inObj.StavkeRacunaDTable_Fisk2.Rows.Count

      Dim Original_PLU_Code As Boolean = False

      Dim P_sellers_sifra As String = ""
      Dim P_ar_sifra As String = ""
      Dim P_ar_kpd_sifra As String = ""
      Dim P_ar_barcode As String = ""
      Dim P_ar_jmj As String = ""
      Dim P_ar_jmj_code As String = ""
      Dim P_quantity As Double = 0
      Dim P_rs_popust As Double = 0
      Dim P_rs_narudzba_napomena As String = ""
      Dim P_gpdv_postotak As Double = 0
      Dim pdv_type As Integer = 0
      Dim P_naziv As String = ""
      Dim P_gpdv_text As String = ""
      Dim P_barcode As String = ""
      Dim P_cijena_VPC As Double = 0
      Dim P_iznos_VPC As Double = 0
      Dim P_iznos_VPC_bez_popusta As Double = 0


      For iRowCount = 0 To iCount - 1

        '-----[ Dim Temp Variable ]---------------
        P_ar_sifra = mod_convert_data_DB_To_APP_Get_TEXT(inObj.StavkeRacunaDTable_Fisk2.Rows(iRowCount).Item("ar_sifra"))
        P_ar_kpd_sifra = mod_convert_data_DB_To_APP_Get_TEXT(inObj.StavkeRacunaDTable_Fisk2.Rows(iRowCount).Item("ar_kpd_sifra"))
        P_ar_barcode = mod_convert_data_DB_To_APP_Get_TEXT(inObj.StavkeRacunaDTable_Fisk2.Rows(iRowCount).Item("ar_barcode"))
        P_ar_jmj = mod_convert_data_DB_To_APP_Get_TEXT(inObj.StavkeRacunaDTable_Fisk2.Rows(iRowCount).Item("ar_jmj"))
        ' The unit text is mapped to a unit code, which is then used for both InvoicedQuantity and
        ' the price BaseQuantity.
        P_ar_jmj_code = mod_eracun_XML_Get_QUANITY_CODE(P_ar_jmj)
        P_quantity = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.StavkeRacunaDTable_Fisk2.Rows(iRowCount).Item("rs_kolicina"))
        P_rs_popust = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.StavkeRacunaDTable_Fisk2.Rows(iRowCount).Item("rs_popust"))
        P_gpdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.StavkeRacunaDTable_Fisk2.Rows(iRowCount).Item("gpdv_postotak"))
        pdv_type = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.StavkeRacunaDTable_Fisk2.Rows(iRowCount).Item("gpdv_type"))
        P_gpdv_text = mod_convert_data_DB_To_APP_Get_TEXT(inObj.StavkeRacunaDTable_Fisk2.Rows(iRowCount).Item("gpdv_text_porezne_obveze"))

        P_barcode = mod_convert_data_DB_To_APP_Get_TEXT(inObj.StavkeRacunaDTable_Fisk2.Rows(iRowCount).Item("ar_barcode"))
        P_naziv = mod_convert_data_DB_To_APP_Get_TEXT(inObj.StavkeRacunaDTable_Fisk2.Rows(iRowCount).Item("ar_naziv"))
        P_rs_narudzba_napomena = mod_convert_data_DB_To_APP_Get_TEXT(inObj.StavkeRacunaDTable_Fisk2.Rows(iRowCount).Item("rs_narudzba_napomena"))


        ' The line amount with discount, the amount without discount and the unit price are net
        ' values read from the row. They are not recomputed from quantity.
        P_cijena_VPC = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.StavkeRacunaDTable_Fisk2.Rows(iRowCount).Item("rs_cijena_VPC"))
        P_iznos_VPC = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.StavkeRacunaDTable_Fisk2.Rows(iRowCount).Item("rs_iznos_VPC"))
        P_iznos_VPC_bez_popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.StavkeRacunaDTable_Fisk2.Rows(iRowCount).Item("rs_iznos_VPC_bez_popusta"))
        '-------------

        P_naziv = mod_eracun_Remove_Illegal_XML_Characters(P_naziv)
        ' Name and note are hyphen-sanitized. Code, barcode and tax text are entity-escaped below,
        ' so they keep characters such as & as entities.
        P_rs_narudzba_napomena = mod_eracun_Remove_Illegal_XML_Characters(P_rs_narudzba_napomena)
        P_ar_sifra = System.Security.SecurityElement.Escape(P_ar_sifra)
        P_ar_barcode = System.Security.SecurityElement.Escape(P_ar_barcode)
        P_gpdv_text = System.Security.SecurityElement.Escape(P_gpdv_text)


        ' Lines of tax type 4 are sent with a zero line amount and zero unit price, and take the
        ' HR:O tax category further down.
        If pdv_type = 4 Then
            P_iznos_VPC = 0
            P_cijena_VPC = 0
        End If

        Original_PLU_Code = True

        sbXML.Append("<cac:InvoiceLine>")

        ' Line IDs are 1-based and follow table order.
        sbXML.Append(" <cbc:ID>" & (iRowCount + 1).ToString() & "</cbc:ID>")

        sbXML.Append(" <cbc:InvoicedQuantity unitCode = """ & P_ar_jmj_code & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(P_quantity) & "</cbc:InvoicedQuantity> ")

        sbXML.Append(" <cbc:LineExtensionAmount currencyID=""" & Var_Config_ERACUN_VALUTA_ISO & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(P_iznos_VPC) & "</cbc:LineExtensionAmount>")

        ' A non-zero discount adds a line allowance. For rs_popust 10, an amount before discount
        ' of 50 and an amount after discount of 45, the factor is 0.1, Amount is 5 and BaseAmount
        ' is 50.
        If P_rs_popust <> 0 Then
          sbXML.Append("<cac:AllowanceCharge>")
          sbXML.Append("<cbc:ChargeIndicator>false</cbc:ChargeIndicator>")
          sbXML.Append("<cbc:AllowanceChargeReason>POPUST</cbc:AllowanceChargeReason> ")
          sbXML.Append("<cbc:MultiplierFactorNumeric>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(P_rs_popust / 100) & "</cbc:MultiplierFactorNumeric>")
                    sbXML.Append("<cbc:Amount currencyID =""" & Var_Config_ERACUN_VALUTA_ISO & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(P_iznos_VPC_bez_popusta - P_iznos_VPC) & "</cbc:Amount>")
                    sbXML.Append("<cbc:BaseAmount currencyID=""" & Var_Config_ERACUN_VALUTA_ISO & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(P_iznos_VPC_bez_popusta) & "</cbc:BaseAmount>")
                    sbXML.Append("</cac:AllowanceCharge>")
        End If

        sbXML.Append(" <cac:Item> ")

        ' The order note becomes the item Description only when the configuration flag is on and
        ' the note is non-empty.
        If mod_CONFIGURATION.varConfig_EXT_SUSTAVI_ERACUN_POSTAVKE.var_CONFIG_ERacun_OPIS_STAVKE_U_XML = True Then
          If P_rs_narudzba_napomena <> "" Then
            sbXML.Append("<cbc:Description>" & P_rs_narudzba_napomena & "</cbc:Description>")
          End If
        End If

        sbXML.Append(" <cbc:Name>" & P_naziv & "</cbc:Name>")

        If Var_Config_ERACUN_STAVKA_SHOW_SIFRA = True Then

          If P_ar_sifra <> "" Then
            sbXML.Append("<cac:BuyersItemIdentification>")
            sbXML.Append("<cbc:ID schemeID =""0141"">" & P_ar_sifra & "</cbc:ID>")
            sbXML.Append("</cac:BuyersItemIdentification>")
          End If

        End If

          If P_sellers_sifra <> "" Then
            sbXML.Append("<cac:SellersItemIdentification>")
            sbXML.Append("<cbc:ID schemeID =""0141"">" & P_sellers_sifra & "</cbc:ID>")
            sbXML.Append("</cac:SellersItemIdentification>")
          End If

          ' The barcode, when present, goes out as StandardItemIdentification with scheme 0141.
          If P_ar_barcode <> "" Then
            sbXML.Append("<cac:StandardItemIdentification>")
            sbXML.Append("<cbc:ID schemeID =""0141"">" & P_ar_barcode & "</cbc:ID>")
            sbXML.Append("</cac:StandardItemIdentification>")
          End If

          ' The KPD code, when present, is written as a classification code with listID "CG".
          If P_ar_kpd_sifra <> "" Then
            sbXML.Append("<cac:CommodityClassification>")
            sbXML.Append("<cbc:ItemClassificationCode listID=""CG"" >" & P_ar_kpd_sifra & "</cbc:ItemClassificationCode>")
            sbXML.Append("</cac:CommodityClassification>")
          End If


        ' Tax type 1 is standard-rated: it gets category S with the row's percent when the seller
        ' is in VAT, and E with the fixed not-in-VAT reason otherwise.
        If pdv_type = 1 Then

          If bUSTAVUPDVa = True Then

            sbXML.Append("<cac:ClassifiedTaxCategory>")
            sbXML.Append("    <cbc:ID>S</cbc:ID> ")
            sbXML.Append("    <cbc:Percent>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(P_gpdv_postotak) & "</cbc:Percent> ")
            sbXML.Append("    <cac:TaxScheme> ")
            sbXML.Append("        <cbc:ID>VAT</cbc:ID> ")
            sbXML.Append("    </cac:TaxScheme>")
            sbXML.Append("</cac:ClassifiedTaxCategory>")

          Else

            sbXML.Append("<cac:ClassifiedTaxCategory>")
            sbXML.Append("    <cbc:ID>E</cbc:ID> ")
            sbXML.Append("    <cbc:Name>HR:E</cbc:Name> ")
            sbXML.Append("    <cbc:Percent>0.00</cbc:Percent> ")
            sbXML.Append("    <cbc:TaxExemptionReason>" & Var_Config_NIJE_U_PDVU_TEXT & "</cbc:TaxExemptionReason> ")
            sbXML.Append("    <cac:TaxScheme> ")
            sbXML.Append("      <cbc:ID>VAT</cbc:ID> ")
            sbXML.Append("    </cac:TaxScheme>")
            sbXML.Append("</cac:ClassifiedTaxCategory>")
          End If

        Else

          ' Other tax types are exempt (E) with the row's own escaped reason text. Type 4 differs
          ' only in the name HR:O instead of HR:E.
          If pdv_type <> 4 Then

            sbXML.Append("<cac:ClassifiedTaxCategory>")
            sbXML.Append("    <cbc:ID>E</cbc:ID> ")
            sbXML.Append("    <cbc:Name>HR:E</cbc:Name> ")
            sbXML.Append("    <cbc:Percent>0.00</cbc:Percent> ")
            sbXML.Append("    <cbc:TaxExemptionReason>" & P_gpdv_text & "</cbc:TaxExemptionReason> ")
            sbXML.Append("    <cac:TaxScheme> ")
            sbXML.Append("      <cbc:ID>VAT</cbc:ID> ")
            sbXML.Append("    </cac:TaxScheme>")
            sbXML.Append("</cac:ClassifiedTaxCategory>")

          Else

            sbXML.Append("<cac:ClassifiedTaxCategory>")
            sbXML.Append("    <cbc:ID>E</cbc:ID> ")
            sbXML.Append("    <cbc:Name>HR:O</cbc:Name> ")
            sbXML.Append("    <cbc:Percent>0.00</cbc:Percent> ")
            sbXML.Append("    <cbc:TaxExemptionReason>" & P_gpdv_text & "</cbc:TaxExemptionReason> ")
            sbXML.Append("    <cac:TaxScheme> ")
            sbXML.Append("      <cbc:ID>VAT</cbc:ID> ")
            sbXML.Append("    </cac:TaxScheme>")
            sbXML.Append("</cac:ClassifiedTaxCategory>")

          End If

        End If

        sbXML.Append("  </cac:Item>")

        ' The price is the unit net price per one unit, using the same unit code as the quantity.
        sbXML.Append("    <cac:Price>")
        sbXML.Append("        <cbc:PriceAmount currencyID=""" & Var_Config_ERACUN_VALUTA_ISO & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(P_cijena_VPC) & "</cbc:PriceAmount>")
        sbXML.Append("        <cbc:BaseQuantity unitCode=""" & P_ar_jmj_code & """>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(1) & "</cbc:BaseQuantity>")
        sbXML.Append("    </cac:Price>")
        sbXML.Append("</cac:InvoiceLine>")

      Next
      ' The closing root tag ends the string. From here the markup is complete and ready to parse.
      sbXML.Append("   </Invoice>")

      Dim xmlElement As New XmlDocument
      ' LoadXml is the only well-formedness check on the assembled text. An unescaped < or & in
      ' inserted data throws here.
      xmlElement.LoadXml(sbXML.ToString())
      Return xmlElement

    Catch ex As Exception
            ' Every failure leaves the function through this path, so callers only see an
            ' Exception whose message is prefixed with the inner message.
            Throw New Exception("Greška GetXML!  Greška: " & ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Replaces \ / &lt; &gt; # ' and &amp; with "-". For example, "A&amp;B/C" becomes "A-B-C". A
    ''' Nothing input makes Replace throw; the error is logged and "" is returned instead.
    ''' </summary>
    Public Function mod_eracun_Remove_Illegal_XML_Characters(in_string As String) As String
        Try


            Dim strString As String
            strString = in_string

            strString = strString.Replace("\", "-") 'BACKSLASH...DA NE NAPRAVI PROĐE NIZ U BAZU 
            strString = strString.Replace("/", "-")
            strString = strString.Replace("<", "-")
            strString = strString.Replace(">", "-")
            strString = strString.Replace("#", "-")
            strString = strString.Replace("'", "-")
            strString = strString.Replace("&", "-")

            Return strString

        Catch ex As Exception
            ' The numeric string identifies this spot in the error log. The empty return lets the
            ' invoice build carry on with a blank value.
            mod_log_ErrorFileWrite("55019034" & vbCrLf & ex.ToString())
            Return ""
        End Try
    End Function


    ''' <summary>
    ''' Maps a local unit name to a unit code. Dots and commas are removed, the text is trimmed and
    ''' uppercased, so "kom." and " KOM " both give H87.
    ''' </summary>
    Public Function mod_eracun_XML_Get_QUANITY_CODE(sJedMjere As String) As String

        sJedMjere = sJedMjere.Replace(".", "")
        sJedMjere = sJedMjere.Replace(",", "")
        sJedMjere = sJedMjere.Trim

        Dim jedmjer_code As String = ""

        ' Matching is exact after normalization. "M2" gives MTK, but "M 2" matches no case.
        Select Case sJedMjere.ToUpper
            Case "KOM"
                jedmjer_code = "H87"
            Case "KG"
                jedmjer_code = "KGM"
            Case "KM"
                jedmjer_code = "KMT"
            Case "M"
                jedmjer_code = "MTR"
            Case "L"
                jedmjer_code = "LTR"
            Case "LIT"
                jedmjer_code = "LTR"
            Case "TONA"
                jedmjer_code = "TNE"
            Case "M2"
                jedmjer_code = "MTK"
            Case "M3"
                jedmjer_code = "MTQ"
            Case "SAT"
                jedmjer_code = "HUR"
            Case "DAN"
                jedmjer_code = "DAY"
            Case "MJESEC"
                jedmjer_code = "MON"
            Case "GODINA"
                jedmjer_code = "ANN"
            ' Any unit not listed, including an empty string, falls back to H87, the same code as
            ' KOM.
            Case Else
                jedmjer_code = "H87"
        End Select

        Return jedmjer_code

    End Function


End Module
