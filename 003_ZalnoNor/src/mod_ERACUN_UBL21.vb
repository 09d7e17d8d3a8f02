''' <summary>
''' Turns a saved invoice (cls_main_RACUN) into a UBL 2.1 Invoice XML string, and reads such XML
''' back into the same object model. The validity check returns "" or a message for the first
''' missing customer address part, the customer OIB or the licence IBAN. The builder fills a
''' cls_Eracun_UBL21 from the invoice, its PNP, PDV and line DataTables, and the licence settings in
''' varConfig_LICENCE_WORK, and stores every figure as a two-decimal string. Its VAT flag then
''' steers both the tax breakdown the builder creates and the elements the writer emits. The writer
''' takes that object plus a Base64 PDF from the report helper at the end and joins the sections as
''' text in schema order. The reader walks an XmlDocument by prefixed element names through the
''' Depth_1 to Depth_4 lookups and keeps every value as raw text.
''' </summary>
Module mod_ERACUN_UBL21

    'VRACA PORUKU ZASTO RACUN NE MOZE VALJATI ZA ERACUN
    Public Function mod_e_racun_Default_RACUN_UGO_VALID_FOR_ERACUN(ByVal in_racun As cls_main_RACUN) As String

        ' An empty result means the invoice passed. The checks form an ElseIf chain, so only the
        ' first failing one is reported: an invoice that lacks both the street name and the OIB
        ' gets just the street message.
        Dim out As String = ""

        ' VB string equality treats Nothing as equal to "", so a field that was never filled
        ' counts as missing, just like an empty one. A field that holds only spaces is not "" and
        ' passes.
        If in_racun.Racun_Tvrtka_Address_Name = "" Then
            out = "Nije definirana adresa tvrtke!"
        ElseIf in_racun.Racun_Tvrtka_Address_Number = "" Then
            out = "Nije definiran broj adrese tvrtke!"
        ElseIf in_racun.Racun_Tvrtka_Mjesto_PostanskiBroj = "" Then
            out = "Nije definiran poštanski broj tvrtke!"
        ElseIf in_racun.Racun_Tvrtka_OIB = "" Then
            ' This is the OIB the builder puts into the customer EndpointID, PartyIdentification
            ' and both CompanyID values, so an empty one would empty all of those elements.
            out = "Nije definiran OIB tvrtke!"
        ElseIf varConfig_LICENCE_WORK.str_CONFIG_CompanyIBAN = "" Then
            out = "Nije definiran IBAN broj u licenci korisnika!"
        End If

        Return out

    End Function


    ''' <summary>
    ''' Builds the UBL object from a saved invoice. The supplier data comes from the licence
    ''' settings and the customer data from the invoice's company fields. in_Email_Supplier ends up
    ''' in the supplier AccountingContact.
    ''' </summary>
    Public Function mod_eracun_ubl_Get_ERACUN_UBL21_From_RACUN_ARCHIVE_UGO(ByVal inObj As cls_main_RACUN, ByVal in_Email_Supplier As String) As cls_Eracun_UBL21


        ' The code below writes straight into the sub-objects and adds to the lists of this new
        ' object. It therefore relies on cls_Eracun_UBL21 holding those parts from construction.
        Dim oUBL As New cls_Eracun_UBL21

        ' This flag decides the tax structure, the line categories and the optional header dates
        ' written later.
        oUBL.var_U_SUSTAVU_PDV = inObj.U_Sustavu_PDVa

        ' Both addresses are kept on the root object rather than on the party objects. The XML
        ' writer hands each one to its party section as the AccountingContact ElectronicMail.
        oUBL.var_Email_SUPPLIER = in_Email_Supplier
        oUBL.var_Email_CUSTOMER = inObj.Racun_Tvrtka_Email


        ' Fixed value. The reader copies whatever text the element holds and does not compare it
        ' to this.
        oUBL.var_CustomizationID = "urn:cen.eu:en16931:2017"
        ' Copied as stored with no default, so an empty Fisk2_POSLOVNI_PROCES gives an empty
        ' ProfileID element.
        oUBL.var_ProfileID = inObj.Fisk2_POSLOVNI_PROCES
        ' The writer reuses the invoice number as the AdditionalDocumentReference ID, and the PDF
        ' helper builds its file name from the same Racun_Full_Nr.
        oUBL.var_ID = inObj.Racun_Full_Nr
        ' Issue date and time both come from Nadnevak_Vrijeme. If that value is unset, IssueDate
        ' becomes "" while IssueTime becomes "00:00:00", and the writer still emits both elements.
        oUBL.var_IssueDate = mod_eracun_ubl_XML_Convert_DATE_TO_STRING(inObj.Nadnevak_Vrijeme)
        oUBL.var_IssueTime = mod_eracun_ubl_XML_Convert_TIME_TO_STRING(inObj.Nadnevak_Vrijeme)
        ' A Date field that was never set holds year 1. In that case the due date falls back to
        ' Nadnevak_Dan. If that one is also unset, the converter returns "" and the DueDate
        ' element is left out.
        If Not inObj.Nadnevak_Dospijece.Year = 1 Then
            oUBL.var_DueDate = mod_eracun_ubl_XML_Convert_DATE_TO_STRING(inObj.Nadnevak_Dospijece)
        Else
            oUBL.var_DueDate = mod_eracun_ubl_XML_Convert_DATE_TO_STRING(inObj.Nadnevak_Dan)
        End If
        ' 380 is the UNTDID 1001 code for a commercial invoice.
        oUBL.var_InvoiceTypeCode = "380"
        ' The writer passes both notes through SecurityElement.Escape and writes them even when
        ' empty. The reader does not read them back.
        oUBL.var_Note_1 = inObj.Napomena
        oUBL.var_Note_2 = inObj.Konobar_Name
        ' Same source as IssueDate, so the tax point always equals the issue date. The writer
        ' leaves it out for a supplier outside the VAT system.
        oUBL.var_TaxPointDate = mod_eracun_ubl_XML_Convert_DATE_TO_STRING(inObj.Nadnevak_Vrijeme)
        ' The codes are fixed here, but every amount element the writer emits hard-codes
        ' currencyID EUR. Changing these two values alone therefore does not change the amount
        ' attributes.
        oUBL.var_DocumentCurrencyCode = "EUR"
        oUBL.var_TaxCurrencyCode = "EUR"

        'supplier

        oUBL.var_Obj_ACCOUNTING_SUPPLIER_PARTY.v_EndpointID = varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB
        ' The "9934:" prefix matches the schemeID 9934 written on EndpointID.
        oUBL.var_Obj_ACCOUNTING_SUPPLIER_PARTY.v_PartyIdentification = "9934:" & varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB
        ' The supplier identity comes entirely from the licence settings and never from the
        ' invoice record.
        oUBL.var_Obj_ACCOUNTING_SUPPLIER_PARTY.v_PartyName = varConfig_LICENCE_WORK.str_CONFIG_CompanyName
        ' Street and house number are joined with one space and trimmed, so a missing part leaves
        ' no stray space. A name "Main" with an empty number gives "Main", and an empty name with
        ' number "5" gives "5".
        oUBL.var_Obj_ACCOUNTING_SUPPLIER_PARTY.v_PostalAddress_StreetName = (varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Name & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Broj).Trim
        oUBL.var_Obj_ACCOUNTING_SUPPLIER_PARTY.v_PostalAddress_CityName = varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_Name
        oUBL.var_Obj_ACCOUNTING_SUPPLIER_PARTY.v_PostalAddress_PostalZone = varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_PostanskiBroj
        ' Both parties get country code HR. No stored country is consulted.
        oUBL.var_Obj_ACCOUNTING_SUPPLIER_PARTY.v_PostalAddress_Country_IdentificationCode = "HR"
        ' The VAT CompanyID is the HR prefix followed by the OIB, for example "HR" and
        ' "12345678901" give "HR12345678901".
        oUBL.var_Obj_ACCOUNTING_SUPPLIER_PARTY.v_PartyTaxScheme_CompanyID = "HR" & varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB
        oUBL.var_Obj_ACCOUNTING_SUPPLIER_PARTY.v_PartyTaxScheme_TaxScheme_ID = "VAT"
        ' The registration name repeats the licence company name used for PartyName.
        oUBL.var_Obj_ACCOUNTING_SUPPLIER_PARTY.v_PartyLegalEntity_RegistrationName = varConfig_LICENCE_WORK.str_CONFIG_CompanyName

        'customer

        oUBL.var_Obj_ACCOUNTING_CUSTOMER_PARTY.v_EndpointID = inObj.Racun_Tvrtka_OIB
        ' When the customer has a Sifra, it is appended after "::HR99:" to the OIB identifier.
        If inObj.Racun_Tvrtka_Sifra = "" Then
            oUBL.var_Obj_ACCOUNTING_CUSTOMER_PARTY.v_PartyIdentification = "9934:" & inObj.Racun_Tvrtka_OIB
        Else
            oUBL.var_Obj_ACCOUNTING_CUSTOMER_PARTY.v_PartyIdentification = "9934:" & inObj.Racun_Tvrtka_OIB & "::HR99:" & inObj.Racun_Tvrtka_Sifra
        End If
        ' The writer escapes this name and the registration name below, so a customer name
        ' containing & is written as &amp;.
        oUBL.var_Obj_ACCOUNTING_CUSTOMER_PARTY.v_PartyName = inObj.Racun_Tvrtka_Name
        ' Joined and trimmed the same way as the supplier street.
        oUBL.var_Obj_ACCOUNTING_CUSTOMER_PARTY.v_PostalAddress_StreetName = (inObj.Racun_Tvrtka_Address_Name & " " & inObj.Racun_Tvrtka_Address_Number).Trim
        oUBL.var_Obj_ACCOUNTING_CUSTOMER_PARTY.v_PostalAddress_CityName = inObj.Racun_Tvrtka_Mjesto_Name
        oUBL.var_Obj_ACCOUNTING_CUSTOMER_PARTY.v_PostalAddress_PostalZone = inObj.Racun_Tvrtka_Mjesto_PostanskiBroj
        oUBL.var_Obj_ACCOUNTING_CUSTOMER_PARTY.v_PostalAddress_Country_IdentificationCode = "HR"
        oUBL.var_Obj_ACCOUNTING_CUSTOMER_PARTY.v_PartyTaxScheme_CompanyID = "HR" & inObj.Racun_Tvrtka_OIB
        oUBL.var_Obj_ACCOUNTING_CUSTOMER_PARTY.v_PartyTaxScheme_TaxScheme_ID = "VAT"
        oUBL.var_Obj_ACCOUNTING_CUSTOMER_PARTY.v_PartyLegalEntity_RegistrationName = inObj.Racun_Tvrtka_Name
        ' Here the legal-entity CompanyID is the bare OIB. For the supplier, the writer puts the
        ' EndpointID value in the same place instead.
        oUBL.var_Obj_ACCOUNTING_CUSTOMER_PARTY.v_PartyLegalEntity_CompanyID = inObj.Racun_Tvrtka_OIB

        'payment

        oUBL.var_Obj_PAYMENT_MEANS.var_PaymentMeansCode = 30
        ' The payment method name is written as InstructionNote just as it is stored.
        oUBL.var_Obj_PAYMENT_MEANS.var_InstructionNote = inObj.Racun_Placanje_Name
        ' The receiving account is the licence IBAN, which is the field the validity check
        ' requires.
        oUBL.var_Obj_PAYMENT_MEANS.var_PayeeFinancialAccount_ID = varConfig_LICENCE_WORK.str_CONFIG_CompanyIBAN


        '-------------------------------
        '-------------------------------
        '-------------------------------
        'SUMARNI ZAPISI

        If inObj.PNP_DTable.Rows.Count <> 0 Then
            ' Only row 0 of PNP_DTable is read, so further rows add nothing to this charge. The
            ' charge is added whenever the table has rows, inside or outside the VAT system.
            Dim gpnp_postotak As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.PNP_DTable.Rows(0).Item("gpnp_postotak"))
            Dim gpnp_osnovica As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.PNP_DTable.Rows(0).Item("gpnp_osnovica"))
            ' The charge amount comes from the column named PNP, while the rate and the base come
            ' from the gpnp_ columns.
            Dim gpnp_iznos As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.PNP_DTable.Rows(0).Item("PNP"))

            ' Goes into the document-level list, which the writer emits between PaymentMeans and
            ' TaxTotal.
            Dim oPNP As New cls_Eracun_UBL21_Sub_ALLOWANCE_CHARGE

            ' PNP is added to the document as a charge, not an allowance. Its tax category is
            ' exempt at 0%.
            oPNP.var_ChargeIndicator = "true"
            oPNP.var_AllowanceChargeReason = "POREZ NA POTROŠNJU"
            ' The rate is written with two decimals, for example 3 becomes "3.00".
            oPNP.var_MultiplierFactorNumeric = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(gpnp_postotak)
            oPNP.var_Amount = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(gpnp_iznos)
            oPNP.var_BaseAmount = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(gpnp_osnovica)
            oPNP.var_TaxCategory_ID = "E"
            oPNP.var_TaxCategory_Percent = "0"
            ' The document-level writer emits no TaxExemptionReason for allowances or charges, so
            ' this value stays in the object only.
            oPNP.var_TaxCategory_TaxExemptionReason = ""
            oPNP.var_TaxCategory_TaxScheme_ID = "VAT"


            oUBL.var_Obj_ALLOWANCE_CHARGE_List.Add(oPNP)

        End If


        ' The header tax amount is always Total_PDV, whichever branch below builds the subtotals.
        oUBL.var_Obj_TAX_TOTAL.var_TaxAmount = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(inObj.Total_PDV)

        ' The tax breakdown depends on the VAT status. Inside the VAT system there is one subtotal
        ' for PNP plus one per VAT rate row. Outside it there is a single exempt subtotal covering
        ' everything.
        If oUBL.var_U_SUSTAVU_PDV = True Then

            ' PNP is reported as its own exempt subtotal. Its taxable amount is the PNP total and
            ' its tax amount is 0.
            If Not inObj.Total_PNP = 0 Then
                Dim oPNP_TAX As New cls_Eracun_UBL21_Sub_TAX_TOTAL_SUB
                oPNP_TAX.var_TaxableAmount = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(inObj.Total_PNP)
                ' Written as the literal "0" rather than "0.00", because it does not go through
                ' the double converter. The same holds for the Percent two lines below.
                oPNP_TAX.var_TaxAmount = "0"
                oPNP_TAX.var_TaxCategory_ID = "E"
                oPNP_TAX.var_TaxCategory_Percent = "0"
                oPNP_TAX.var_TaxCategory_TaxExemptionReason = "Izuzeto od poreza po čl.33 st.3 Zakona o PDV-u"
                oPNP_TAX.var_TaxCategory_TaxScheme_ID = "VAT"

                ' Added before the VAT rows are processed, so within this branch it comes ahead of
                ' the per-rate subtotals.
                oUBL.var_Obj_TAX_TOTAL.TaXSubTotal_List.Add(oPNP_TAX)
            End If

            ' Each row of PDV_DTable becomes one subtotal, in table order. With no rows, TaxTotal
            ' carries only the PNP subtotal, or no subtotal at all when Total_PNP is 0.
            If inObj.PDV_DTable.Rows.Count <> 0 Then

                For Each rRow As DataRow In inObj.PDV_DTable.Rows

                    Dim gpdv_postotak As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(rRow("gpdv_postotak"))
                    Dim gpdv_osnovica As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(rRow("gpdv_osnovica"))
                    ' The tax amount comes from the column named PDV, while the rate and the base
                    ' come from the gpdv_ columns.
                    Dim gpdv_iznos As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(rRow("PDV"))

                    Dim oPDV_TAX As New cls_Eracun_UBL21_Sub_TAX_TOTAL_SUB
                    oPDV_TAX.var_TaxableAmount = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(gpdv_osnovica)
                    oPDV_TAX.var_TaxAmount = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(gpdv_iznos)

                    ' A zero VAT rate is reported as exempt ("E") with an exemption reason. Any
                    ' other rate is standard ("S") with no reason, because the writer drops the
                    ' reason for "S".
                    If Not gpdv_postotak = 0 Then
                        oPDV_TAX.var_TaxCategory_ID = "S"
                    Else
                        oPDV_TAX.var_TaxCategory_ID = "E"
                    End If
                    ' Percent is written for both categories, so a zero rate appears as "0.00" and
                    ' a rate of 25 as "25.00".
                    oPDV_TAX.var_TaxCategory_Percent = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(gpdv_postotak)
                    If Not gpdv_postotak = 0 Then
                        oPDV_TAX.var_TaxCategory_TaxExemptionReason = ""
                    Else
                        oPDV_TAX.var_TaxCategory_TaxExemptionReason = "Izuzeto od poreza po čl.33 st.3 Zakona o PDV-u"
                    End If

                    oPDV_TAX.var_TaxCategory_TaxScheme_ID = "VAT"

                    oUBL.var_Obj_TAX_TOTAL.TaXSubTotal_List.Add(oPDV_TAX)
                Next

            End If

        Else
            ' One subtotal covers the whole invoice in this branch, and PDV_DTable is not read
            ' here.
            Dim oTAX As New cls_Eracun_UBL21_Sub_TAX_TOTAL_SUB
            ' Outside the VAT system the taxable amount includes PNP, matching TaxExclusiveAmount
            ' below. Example: base 100.00 plus PNP 3.00 gives 103.00.
            oTAX.var_TaxableAmount = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(inObj.Total_Osnovica + inObj.Total_PNP)
            ' The tax amount and the percent go through the converter here, so they read "0.00",
            ' unlike the literal "0" in the PNP subtotal of the other branch.
            oTAX.var_TaxAmount = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(0)
            oTAX.var_TaxCategory_ID = "E"
            oTAX.var_TaxCategory_Percent = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(0)
            ' Fixed text. It is the only TaxExemptionReason the writer emits for a supplier
            ' outside the VAT system.
            oTAX.var_TaxCategory_TaxExemptionReason = "Ne podliježe oporezivanju po odredbi članka 90. stavka 2. aktualnog Zakona o porezu na dodanu vrijednost"
            oTAX.var_TaxCategory_TaxScheme_ID = "VAT"


            oUBL.var_Obj_TAX_TOTAL.TaXSubTotal_List.Add(oTAX)

        End If


        'legal monetary
        oUBL.var_Obj_LEGAL_MONETARY_TOTAL.var_LineExtensionAmount = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(inObj.Total_Osnovica)
        ' PNP is carried as a document charge, so it belongs in the amount before VAT: a base of
        ' 200.00 with PNP of 6.00 gives 206.00.
        oUBL.var_Obj_LEGAL_MONETARY_TOTAL.var_TaxExclusiveAmount = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(inObj.Total_Osnovica + inObj.Total_PNP)
        ' The gross total is taken as stored in Total_Ukupno and is not recomputed from the
        ' figures above.
        oUBL.var_Obj_LEGAL_MONETARY_TOTAL.var_TaxInclusiveAmount = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(inObj.Total_Ukupno)
        ' Line discounts are already inside the line bases, so no document-level allowance total
        ' is reported.
        oUBL.var_Obj_LEGAL_MONETARY_TOTAL.var_AllowanceTotalAmount = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(0)
        ' The charge total is Total_PNP, while the charge element itself takes its amount from the
        ' PNP column of PNP_DTable row 0. The two come from separate sources.
        oUBL.var_Obj_LEGAL_MONETARY_TOTAL.var_ChargeTotalAmount = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(inObj.Total_PNP)
        oUBL.var_Obj_LEGAL_MONETARY_TOTAL.var_PrepaidAmount = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(0)
        oUBL.var_Obj_LEGAL_MONETARY_TOTAL.var_PayableRoundingAmount = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(0)
        ' Payable equals the gross total because prepaid and rounding amounts are both fixed at 0.
        oUBL.var_Obj_LEGAL_MONETARY_TOTAL.var_PayableAmount = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(inObj.Total_Ukupno)

        'stavke
        Dim cTABLE As DataTable

        ' Each row of StavkeRacunaDTable becomes one InvoiceLine, in table order. An empty table
        ' gives no lines at all.
        cTABLE = inObj.StavkeRacunaDTable

        ' These working variables are declared once and overwritten on every row, so no row value
        ' carries over to the next. Only the two counters below accumulate.
        Dim ar_jmj As String
        Dim ar_barcode As String
        Dim ar_naziv As String
        Dim ar_iznos_osnovica As Double
        Dim ar_iznos_popust As Double
        Dim ar_iznos_izvoran As Double
        Dim ar_iznos_pnp As Double
        Dim ar_iznos_pdv As Double

        Dim ar_iznos_neto As Double
        Dim ar_iznos_bez_popusta_osnovica As Double
        Dim ar_iznos_bez_popusta_pdv As Double
        Dim ar_iznos_bez_popusta_pnp As Double
        Dim ar_iznos_bez_popusta_neto As Double
        Dim ar_popust As Double
        Dim ar_pdv_postotak As Double
        Dim ar_pnp_postotak As Double

        Dim ar_kolicina As Double
        Dim ar_cijena As Double

        ' 1-based line number. It also serves to recognise the last row.
        Dim iRBR As Integer = 0
        ' Running sum of the line bases already emitted. It is a Double despite its prefix and
        ' holds money rounded to two decimals.
        Dim iTOTAL_PROCESSED As Double = 0
        For Each rRow As DataRow In cTABLE.Rows
            ' Incremented first, so the first line gets ID 1 and the last row has iRBR equal to
            ' Rows.Count.
            iRBR = iRBR + 1
            ar_jmj = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(rRow.Item("ar_jmj"))
            ' Quantity, unit price and discount percentage of the row. The price is treated below
            ' as a gross figure that contains both VAT and PNP.
            ar_kolicina = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(rRow.Item("rs_kolicina"))
            ar_cijena = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(rRow.Item("rs_cijena"))
            ar_popust = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(rRow.Item("rs_popust"))
            ' rs_iznos is the stored line amount after the discount and rs_iznos_bez_popusta the
            ' same amount before it. The code below treats both as including VAT and PNP.
            ar_iznos_izvoran = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(rRow.Item("rs_iznos"))
            ar_iznos_bez_popusta_neto = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(rRow.Item("rs_iznos_bez_popusta"))
            ' Rates are percentages, for example 25 for 25 %. A row with both rates at 0 keeps its
            ' full amount as base, because both tax shares come out as 0.
            ar_pdv_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(rRow.Item("gpdv_postotak"))
            ar_pnp_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(rRow.Item("gpnp_postotak"))
            ' Stored VAT and PNP amounts of the row. They serve only to derive the discounted line
            ' base.
            ar_iznos_pnp = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(rRow.Item("rs_pnp"))
            ar_iznos_pdv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(rRow.Item("rs_pdv"))
            ' The barcode fills the item identifiers further down, and the name fills both Name
            ' and Description.
            ar_barcode = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(rRow.Item("ar_barcode"))
            ar_naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(rRow.Item("ar_naziv"))

            ar_iznos_popust = 0
            ar_iznos_neto = 0


            ' Line base taken from the stored row: discounted gross amount minus the stored VAT
            ' and PNP of that row. For the last row this value is replaced further down.
            ar_iznos_osnovica = ar_iznos_izvoran - ar_iznos_pdv - ar_iznos_pnp

            ' Splits a gross amount that includes both taxes into its parts. Each tax share is
            ' gross * rate / (100 + VAT rate + PNP rate). Example: gross 12.80, VAT 25, PNP 3
            ' gives VAT 12.80 * 25 / 128 = 2.50 and PNP 12.80 * 3 / 128 = 0.30.
            ar_iznos_bez_popusta_pdv = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(ar_iznos_bez_popusta_neto * ar_pdv_postotak / (100 + ar_pdv_postotak + ar_pnp_postotak), 2)
            ar_iznos_bez_popusta_pnp = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(ar_iznos_bez_popusta_neto * ar_pnp_postotak / (100 + ar_pdv_postotak + ar_pnp_postotak), 2)
            ' The base is whatever is left after both rounded tax shares are taken out, so base +
            ' VAT + PNP equals the gross exactly. Example: 12.80 - 2.50 - 0.30 = 10.00.
            ar_iznos_bez_popusta_osnovica = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(ar_iznos_bez_popusta_neto - ar_iznos_bez_popusta_pdv - ar_iznos_bez_popusta_pnp, 2)

            ' Same split applied to the unit price. ar_cijena_bez_pdv holds the VAT share of the
            ' price and ar_cijena_bez_pnp the PNP share. ar_cijena_osnovica, the remainder, is
            ' what goes into PriceAmount.
            Dim ar_cijena_bez_pdv As Double = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(ar_cijena * ar_pdv_postotak / (100 + ar_pdv_postotak + ar_pnp_postotak), 2)
            Dim ar_cijena_bez_pnp As Double = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(ar_cijena * ar_pnp_postotak / (100 + ar_pdv_postotak + ar_pnp_postotak), 2)
            Dim ar_cijena_osnovica As Double = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(ar_cijena - ar_cijena_bez_pdv - ar_cijena_bez_pnp, 2)

            ' Rounding guard for the last row. Its base is not taken from the row but set to
            ' Total_Osnovica minus the bases already emitted, so the line bases always add up to
            ' the invoice total. Example: three rows of 3.33 against a total of 10.00 give 3.33,
            ' 3.33 and 10.00 - 6.66 = 3.34.
            If iRBR = cTABLE.Rows.Count Then
                ' With a single row, this branch runs on the first pass. The line base then
                ' becomes the full Total_Osnovica, whatever the row's own amounts are.
                ar_iznos_osnovica = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(inObj.Total_Osnovica - iTOTAL_PROCESSED, 2)
            End If
            ' The running sum is rounded to two decimals on every step, so the last-row
            ' subtraction above works on the same rounded figures that were written.
            iTOTAL_PROCESSED = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(iTOTAL_PROCESSED + ar_iznos_osnovica, 2)

            Dim oINVOICE_LINE As New cls_Eracun_UBL21_Sub_INVOICE_LINE


            ' The line ID is the position in the table, not a stored row key.
            oINVOICE_LINE.var_ID = iRBR
            ' Left empty. The writer emits an empty Note element whatever this field holds.
            oINVOICE_LINE.var_Note = ""
            ' The quantity is written with two decimals, so 1.5 becomes "1.50" and 2 becomes
            ' "2.00".
            oINVOICE_LINE.var_InvoicedQuantity = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(ar_kolicina)
            ' The line amount is the discounted base without VAT and PNP, the same figure that is
            ' added into iTOTAL_PROCESSED.
            oINVOICE_LINE.var_LineExtensionAmount = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(ar_iznos_osnovica)

            ' A line-level allowance is written only when the row carries a non-zero discount
            ' percentage.
            If Not ar_popust = 0 Then
                Dim oA As New cls_Eracun_UBL21_Sub_ALLOWANCE_CHARGE
                ' "false" marks this entry as an allowance, the opposite of the PNP charge at
                ' document level.
                oA.var_ChargeIndicator = "false"
                oA.var_AllowanceChargeReason = "POPUST NA STAVKU"
                ' The discount percentage itself goes into MultiplierFactorNumeric, for example 10
                ' becomes "10.00".
                oA.var_MultiplierFactorNumeric = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(ar_popust)
                ' Discount amount is the undiscounted base minus the discounted line base.
                ' Example: 10.00 before the discount and 9.00 after gives an allowance of 1.00 on
                ' a base of 10.00.
                oA.var_Amount = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(ar_iznos_bez_popusta_osnovica - ar_iznos_osnovica)
                oA.var_BaseAmount = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(ar_iznos_bez_popusta_osnovica)

                ' On the last row ar_iznos_osnovica is the adjusted base, so any rounding
                ' difference shows up in this allowance amount: a base of 10.00 before the
                ' discount and an adjusted base of 8.99 give 1.01 instead of 1.00.
                oINVOICE_LINE.InvoiceLIne_ALLOWANCE_CHARGE_List.Add(oA)
            End If

            ' Name and Description carry the same text, and the writer escapes both.
            oINVOICE_LINE.var_Item_Description = ar_naziv
            oINVOICE_LINE.var_Item_Name = ar_naziv
            ' An empty barcode leaves the identifiers empty. The writer still emits the
            ' StandardItemIdentification element with schemeID 0141 and an empty ID.
            oINVOICE_LINE.var_Item_BuyersItemIdentification_ID = ar_barcode
            oINVOICE_LINE.var_Item_SellersItemIdentification_ID = ar_barcode
            oINVOICE_LINE.var_Item_StandardItemIdentification = ar_barcode
            ' Line tax category follows the VAT rate inside the VAT system. Outside it, every line
            ' is exempt at 0%.
            If oUBL.var_U_SUSTAVU_PDV Then

                If Not ar_pdv_postotak = 0 Then
                    oINVOICE_LINE.var_Item_ClassifiedTaxCategory_ID = "S"
                Else
                    oINVOICE_LINE.var_Item_ClassifiedTaxCategory_ID = "E"
                End If

                ' Percent is written for both S and E, for example 13 becomes "13.00" and 0
                ' becomes "0.00".
                oINVOICE_LINE.var_Item_ClassifiedTaxCategory_Percent = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(ar_pdv_postotak)
                oINVOICE_LINE.var_Item_ClassifiedTaxCategory_TaxScheme_ID = "VAT"


            Else
                oINVOICE_LINE.var_Item_ClassifiedTaxCategory_ID = "E"
                oINVOICE_LINE.var_Item_ClassifiedTaxCategory_Percent = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(0)
                oINVOICE_LINE.var_Item_ClassifiedTaxCategory_TaxScheme_ID = "VAT"

            End If

            ' The price is the net unit price from the split above, for example a gross 12.80 at
            ' VAT 25 and PNP 3 gives 10.00.
            oINVOICE_LINE.var_Price_PriceAmount = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(ar_cijena_osnovica)
            ' The base quantity is always 1, written "1.00", so PriceAmount applies to a single
            ' unit.
            oINVOICE_LINE.var_Price_BaseQuantity = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(1)

            ' Inside the VAT system every price gets a charge entry with amount 0. Its base is the
            ' net unit price.
            If oUBL.var_U_SUSTAVU_PDV Then
                Dim oA As New cls_Eracun_UBL21_Sub_ALLOWANCE_CHARGE
                ' "True" is lowercased when written, so the XML always reads "true".
                oA.var_ChargeIndicator = "True"
                ' With a zero amount the price stays as it is, and only BaseAmount repeats the net
                ' unit price.
                oA.var_Amount = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(0)
                oA.var_BaseAmount = mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(ar_cijena_osnovica)

                oINVOICE_LINE.var_Price_ALLOWANCE_CHARGE_List.Add(oA)
            End If


            oUBL.var_Obj_INVOICE_LINE_List.Add(oINVOICE_LINE)

        Next


        Return oUBL


    End Function


    ''' <summary>
    ''' The sections are appended in the order the UBL Invoice schema expects. Reordering these
    ''' calls breaks schema validation.
    ''' </summary>
    Public Function mod_eracun_ubl_Get_XML_From_ERACUN_UBL21(ByVal inObj As cls_Eracun_UBL21, ByVal in_Base64_String As String) As String

        ' The XML is built by plain text concatenation. Only the sections that call
        ' SecurityElement.Escape turn characters such as & or < into entities. All other values
        ' are inserted as they are.
        Dim XMLString As New System.Text.StringBuilder

        XMLString.AppendLine("<?xml version=""1.0"" encoding=""UTF-8""?>")
        ' Opening tag with all namespace declarations. Its closing tag is appended at the end of
        ' this function.
        XMLString.AppendLine(mod_eracun_ubl_XML_Create_INVOICE_TAG)
        ' The VAT flag is passed separately so that the header can leave out TaxPointDate and
        ' TaxCurrencyCode, and the lines can force Percent to 0.00, outside the VAT system.
        XMLString.AppendLine(mod_eracun_ubl_XML_Create_MAIN(inObj, inObj.var_U_SUSTAVU_PDV))
        ' The PDF reference is always written, even when the Base64 string is empty.
        XMLString.AppendLine(mod_eracun_ubl_XML_Create_ADDITIONAL_DOCUMENT_REFERENCE(inObj.var_ID, in_Base64_String))
        ' The contact name is passed as "", so both AccountingContact Name elements come out
        ' empty. The e-mail addresses come from the object.
        XMLString.AppendLine(mod_eracun_ubl_XML_Create_ACCOUNTING_SUPLIER_PARTY(inObj.var_Obj_ACCOUNTING_SUPPLIER_PARTY, inObj.var_U_SUSTAVU_PDV, "", inObj.var_Email_SUPPLIER))
        XMLString.AppendLine(mod_eracun_ubl_XML_Create_ACCOUNTING_CUSTOMER_PARTY(inObj.var_Obj_ACCOUNTING_CUSTOMER_PARTY, inObj.var_U_SUSTAVU_PDV, "", inObj.var_Email_CUSTOMER))
        XMLString.AppendLine(mod_eracun_ubl_XML_Create_PAYMENT_MEANS(inObj.var_Obj_PAYMENT_MEANS))
        ' An empty allowance list yields "". AppendLine still adds an empty line, which XML
        ' ignores between elements.
        XMLString.AppendLine(mod_eracun_ubl_XML_Create_ALOWANCE_CHARGE(inObj.var_Obj_ALLOWANCE_CHARGE_List))
        XMLString.AppendLine(mod_eracun_ubl_XML_Create_TAX_TOTAL(inObj.var_Obj_TAX_TOTAL))
        XMLString.AppendLine(mod_eracun_ubl_XML_Create_LEGAL_MONETARY_TOTAL(inObj.var_Obj_LEGAL_MONETARY_TOTAL))
        XMLString.AppendLine(mod_eracun_ubl_XML_Create_INVOICE_LINES(inObj.var_Obj_INVOICE_LINE_List, inObj.var_U_SUSTAVU_PDV))

        XMLString.AppendLine("</Invoice>")

        Return XMLString.ToString

    End Function

    ''' <summary>
    ''' The default namespace is Invoice-2, which is why the root element has no prefix and the
    ''' reader can find it by the bare name Invoice.
    ''' </summary>
    Private Function mod_eracun_ubl_XML_Create_INVOICE_TAG() As String

        Dim sTAG As New System.Text.StringBuilder
        sTAG.Append("<Invoice ")
        sTAG.Append("xmlns:sig=""urn:oasis:names:specification:ubl:schema:xsd:CommonSignatureComponents-2"" ")
        sTAG.Append("xmlns:sbc=""urn:oasis:names:specification:ubl:schema:xsd:SignatureBasicComponents-2"" ")
        sTAG.Append("xmlns:sac=""urn:oasis:names:specification:ubl:schema:xsd:SignatureAggregateComponents-2"" ")
        sTAG.Append("xmlns:ext=""urn:oasis:names:specification:ubl:schema:xsd:CommonExtensionComponents-2"" ")
        sTAG.Append("xmlns:cbc=""urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2"" ")
        sTAG.Append("xmlns:cac=""urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2"" ")
        sTAG.Append("xmlns=""urn:oasis:names:specification:ubl:schema:xsd:Invoice-2"">")
        sTAG.Append(vbCrLf)

        Return sTAG.ToString

    End Function

    Private Function mod_eracun_ubl_XML_Create_MAIN(ByVal inObj As cls_Eracun_UBL21, ByVal in_U_Sustavu_PDV As Boolean) As String

        Dim sMAIN As New System.Text.StringBuilder
        ' The header values are inserted unescaped, except for the two Notes below.
        sMAIN.AppendLine("<cbc:CustomizationID>" & inObj.var_CustomizationID & "</cbc:CustomizationID>")
        sMAIN.AppendLine("<cbc:ProfileID>" & inObj.var_ProfileID & "</cbc:ProfileID>")
        sMAIN.AppendLine("<cbc:ID>" & inObj.var_ID & "</cbc:ID>")
        sMAIN.AppendLine("<cbc:IssueDate>" & inObj.var_IssueDate & "</cbc:IssueDate>")
        sMAIN.AppendLine("<cbc:IssueTime>" & inObj.var_IssueTime & "</cbc:IssueTime>")
        ' DueDate is written only when a date string exists. The other header elements are always
        ' written, even when empty.
        If Not inObj.var_DueDate = "" Then sMAIN.AppendLine("<cbc:DueDate>" & inObj.var_DueDate & "</cbc:DueDate>")
        sMAIN.AppendLine("<cbc:InvoiceTypeCode>" & inObj.var_InvoiceTypeCode & "</cbc:InvoiceTypeCode>")
        sMAIN.AppendLine("<cbc:Note>" & System.Security.SecurityElement.Escape(inObj.var_Note_1) & "</cbc:Note>")
        sMAIN.AppendLine("<cbc:Note>" & System.Security.SecurityElement.Escape(inObj.var_Note_2) & "</cbc:Note>")
        ' TaxPointDate and TaxCurrencyCode are only written for a supplier inside the VAT system.
        If in_U_Sustavu_PDV Then sMAIN.AppendLine("<cbc:TaxPointDate>" & inObj.var_TaxPointDate & "</cbc:TaxPointDate>")
        sMAIN.AppendLine("<cbc:DocumentCurrencyCode>" & inObj.var_DocumentCurrencyCode & "</cbc:DocumentCurrencyCode>")
        If in_U_Sustavu_PDV Then sMAIN.AppendLine("<cbc:TaxCurrencyCode>" & inObj.var_TaxCurrencyCode & "</cbc:TaxCurrencyCode>")
        ' Empty placeholder elements, written on every invoice. The reader does not read any of
        ' them.
        sMAIN.AppendLine("<cbc:AccountingCost/>")
        sMAIN.AppendLine("<cbc:BuyerReference/>")
        sMAIN.AppendLine("<cac:OrderReference>")
        sMAIN.AppendLine("    <cbc:ID/>")
        sMAIN.AppendLine("</cac:OrderReference>")
        sMAIN.AppendLine("<cac:DespatchDocumentReference>")
        sMAIN.AppendLine("    <cbc:ID/>")
        sMAIN.AppendLine("</cac:DespatchDocumentReference>")
        sMAIN.AppendLine("<cac:ContractDocumentReference>")
        sMAIN.AppendLine("    <cbc:ID/>")
        sMAIN.AppendLine("</cac:ContractDocumentReference>")

        Return sMAIN.ToString()

    End Function


    ''' <summary>
    ''' Base64 text uses only letters, digits, +, / and =, so it can be placed inside the element
    ''' without escaping.
    ''' </summary>
    Private Function mod_eracun_ubl_XML_Create_ADDITIONAL_DOCUMENT_REFERENCE(ByVal in_BrojRacuna_String As String, ByVal in_Base64_String As String) As String

        Dim sMAIN As New System.Text.StringBuilder
        sMAIN.AppendLine("<cac:AdditionalDocumentReference>")
        ' The invoice number becomes the attachment ID, while the file name attribute is fixed as
        ' attachment.pdf.
        sMAIN.AppendLine("    <cbc:ID>" & in_BrojRacuna_String & "</cbc:ID>")
        sMAIN.AppendLine("    <cbc:DocumentType>application/pdf</cbc:DocumentType>")
        sMAIN.AppendLine("    <cac:Attachment>")
        sMAIN.AppendLine("<cbc:EmbeddedDocumentBinaryObject filename=""attachment.pdf"" mimeCode=""application/pdf"">" & in_Base64_String & "</cbc:EmbeddedDocumentBinaryObject>")
        sMAIN.AppendLine("    </cac:Attachment>")
        sMAIN.AppendLine("</cac:AdditionalDocumentReference>")

        Return sMAIN.ToString()

    End Function

    Private Function mod_eracun_ubl_XML_Create_ACCOUNTING_SUPLIER_PARTY(ByVal inObj As cls_Eracun_UBL21_Sub_ACCOUNTING_SUPPLIER_PARTY, ByVal in_U_Sustavu_PDV As Boolean, ByVal in_Contact_Name As String, ByVal in_Contact_Email As String) As String

        Dim sMAIN As New System.Text.StringBuilder
        sMAIN.AppendLine("<cac:AccountingSupplierParty>")
        sMAIN.AppendLine("    <cac:Party>")
        ' EndpointID and PartyIdentification both carry the licence OIB. The identification
        ' already holds the 9934: prefix that the builder set.
        sMAIN.AppendLine("        <cbc:EndpointID schemeID=""9934"">" & inObj.v_EndpointID & "</cbc:EndpointID>")
        sMAIN.AppendLine("        <cac:PartyIdentification>")
        sMAIN.AppendLine("            <cbc:ID>" & inObj.v_PartyIdentification & "</cbc:ID>")
        sMAIN.AppendLine("        </cac:PartyIdentification>")
        sMAIN.AppendLine("        <cac:PartyName>")
        sMAIN.AppendLine("            <cbc:Name>" & inObj.v_PartyName & "</cbc:Name>")
        sMAIN.AppendLine("        </cac:PartyName>")
        sMAIN.AppendLine("        <cac:PostalAddress>")
        sMAIN.AppendLine("            <cbc:StreetName>" & inObj.v_PostalAddress_StreetName & "</cbc:StreetName>")
        sMAIN.AppendLine("            <cbc:CityName>" & inObj.v_PostalAddress_CityName & "</cbc:CityName>")
        sMAIN.AppendLine("            <cbc:PostalZone>" & inObj.v_PostalAddress_PostalZone & "</cbc:PostalZone>")
        sMAIN.AppendLine("            <cac:Country>")
        sMAIN.AppendLine("                <cbc:IdentificationCode>" & inObj.v_PostalAddress_Country_IdentificationCode & "</cbc:IdentificationCode>")
        sMAIN.AppendLine("            </cac:Country>")
        sMAIN.AppendLine("        </cac:PostalAddress>")
        sMAIN.AppendLine("        <cac:PartyTaxScheme>")
        sMAIN.AppendLine("            <cbc:CompanyID>" & inObj.v_PartyTaxScheme_CompanyID & "</cbc:CompanyID>")
        sMAIN.AppendLine("            <cac:TaxScheme>")
        sMAIN.AppendLine("                <cbc:ID>" & inObj.v_PartyTaxScheme_TaxScheme_ID & "</cbc:ID>")
        sMAIN.AppendLine("            </cac:TaxScheme>")
        sMAIN.AppendLine("        </cac:PartyTaxScheme>")
        sMAIN.AppendLine("        <cac:PartyLegalEntity>")
        sMAIN.AppendLine("            <cbc:RegistrationName>" & inObj.v_PartyLegalEntity_RegistrationName & "</cbc:RegistrationName>")
        ' The supplier CompanyID is the endpoint value, the OIB from the licence, not a separate
        ' field.
        sMAIN.AppendLine("            <cbc:CompanyID>" & inObj.v_EndpointID & "</cbc:CompanyID>")
        sMAIN.AppendLine("        </cac:PartyLegalEntity>")
        sMAIN.AppendLine("    </cac:Party>")

        ' AccountingContact sits after Party inside AccountingSupplierParty. Its Name comes from
        ' in_Contact_Name, and its Note is always empty.
        sMAIN.AppendLine("   <cac:AccountingContact>")
        sMAIN.AppendLine("       <cbc:Name>" & in_Contact_Name & "</cbc:Name>")
        sMAIN.AppendLine("       <cbc:ElectronicMail>" & in_Contact_Email & "</cbc:ElectronicMail>")
        sMAIN.AppendLine("       <cbc:Note></cbc:Note>")
        sMAIN.AppendLine("   </cac:AccountingContact>")


        sMAIN.AppendLine("</cac:AccountingSupplierParty>")

        Return sMAIN.ToString()

    End Function

    Private Function mod_eracun_ubl_XML_Create_ACCOUNTING_CUSTOMER_PARTY(ByVal inObj As cls_Eracun_UBL21_Sub_ACCOUNTING_CUSTOMER_PARTY, ByVal in_U_Sustavu_PDV As Boolean, ByVal in_Contact_Name As String, ByVal in_Contact_Email As String) As String

        Dim sMAIN As New System.Text.StringBuilder
        sMAIN.AppendLine("<cac:AccountingCustomerParty>")
        sMAIN.AppendLine("    <cac:Party>")
        ' The spaces around = in the attribute are valid XML and do not change the value. The same
        ' spacing appears in many elements below.
        sMAIN.AppendLine("        <cbc:EndpointID schemeID = ""9934"">" & inObj.v_EndpointID & "</cbc:EndpointID>")
        sMAIN.AppendLine("        <cac:PartyIdentification>")
        sMAIN.AppendLine("            <cbc:ID>" & inObj.v_PartyIdentification & "</cbc:ID>")
        sMAIN.AppendLine("        </cac:PartyIdentification>")
        sMAIN.AppendLine("        <cac:PartyName>")
        sMAIN.AppendLine("            <cbc:Name>" & System.Security.SecurityElement.Escape(inObj.v_PartyName) & "</cbc:Name>")
        sMAIN.AppendLine("        </cac:PartyName>")
        sMAIN.AppendLine("        <cac:PostalAddress>")
        sMAIN.AppendLine("            <cbc:StreetName>" & inObj.v_PostalAddress_StreetName & "</cbc:StreetName>")
        sMAIN.AppendLine("            <cbc:CityName>" & inObj.v_PostalAddress_CityName & "</cbc:CityName>")
        sMAIN.AppendLine("            <cbc:PostalZone>" & inObj.v_PostalAddress_PostalZone & "</cbc:PostalZone>")
        sMAIN.AppendLine("            <cac:Country>")
        sMAIN.AppendLine("                <cbc:IdentificationCode>" & inObj.v_PostalAddress_Country_IdentificationCode & "</cbc:IdentificationCode>")
        sMAIN.AppendLine("            </cac:Country>")
        sMAIN.AppendLine("        </cac:PostalAddress>")
        sMAIN.AppendLine("        <cac:PartyTaxScheme>")
        sMAIN.AppendLine("            <cbc:CompanyID>" & inObj.v_PartyTaxScheme_CompanyID & "</cbc:CompanyID>")
        sMAIN.AppendLine("            <cac:TaxScheme>")
        sMAIN.AppendLine("                <cbc:ID>" & inObj.v_PartyTaxScheme_TaxScheme_ID & "</cbc:ID>")
        sMAIN.AppendLine("            </cac:TaxScheme>")
        sMAIN.AppendLine("        </cac:PartyTaxScheme>")
        sMAIN.AppendLine("        <cac:PartyLegalEntity>")
        sMAIN.AppendLine("            <cbc:RegistrationName>" & System.Security.SecurityElement.Escape(inObj.v_PartyLegalEntity_RegistrationName) & "</cbc:RegistrationName>")
        ' The customer CompanyID comes from its own field, which the builder fills with the bare
        ' OIB.
        sMAIN.AppendLine("            <cbc:CompanyID>" & inObj.v_PartyLegalEntity_CompanyID & "</cbc:CompanyID>")
        sMAIN.AppendLine("        </cac:PartyLegalEntity>")
        sMAIN.AppendLine("    </cac:Party>")

        ' Same contact block as for the supplier, carrying the customer e-mail.
        sMAIN.AppendLine("    <cac:AccountingContact>")
        sMAIN.AppendLine("       <cbc:Name>" & in_Contact_Name & "</cbc:Name>")
        sMAIN.AppendLine("       <cbc:ElectronicMail>" & in_Contact_Email & "</cbc:ElectronicMail>")
        sMAIN.AppendLine("       <cbc:Note></cbc:Note>")
        sMAIN.AppendLine("    </cac:AccountingContact>")

        sMAIN.AppendLine("</cac:AccountingCustomerParty>")

        Return sMAIN.ToString()

    End Function


    Private Function mod_eracun_ubl_XML_Create_PAYMENT_MEANS(ByVal inObj As cls_Eracun_UBL21_Sub_PAYMENT_MEANS) As String

        Dim sMAIN As New System.Text.StringBuilder
        sMAIN.AppendLine("<cac:PaymentMeans>")
        ' PaymentMeansCode and InstructionNote are inserted as they are. PaymentID is an empty
        ' placeholder every time.
        sMAIN.AppendLine("    <cbc:PaymentMeansCode>" & inObj.var_PaymentMeansCode & "</cbc:PaymentMeansCode>")
        sMAIN.AppendLine("    <cbc:InstructionNote>" & inObj.var_InstructionNote & "</cbc:InstructionNote>")
        sMAIN.AppendLine("    <cbc:PaymentID/>")
        sMAIN.AppendLine("    <cac:PayeeFinancialAccount>")
        sMAIN.AppendLine("        <cbc:ID>" & inObj.var_PayeeFinancialAccount_ID & "</cbc:ID>")
        sMAIN.AppendLine("    </cac:PayeeFinancialAccount>")
        sMAIN.AppendLine("</cac:PaymentMeans>")

        Return sMAIN.ToString

    End Function


    ''' <summary>
    ''' Writes one AllowanceCharge element per list entry, in list order. Unlike line-level entries,
    ''' each one carries a TaxCategory.
    ''' </summary>
    Private Function mod_eracun_ubl_XML_Create_ALOWANCE_CHARGE(ByVal inObj_LIST As List(Of cls_Eracun_UBL21_Sub_ALLOWANCE_CHARGE)) As String

        Dim sREZ As New System.Text.StringBuilder

        For Each inObj As cls_Eracun_UBL21_Sub_ALLOWANCE_CHARGE In inObj_LIST

            sREZ.AppendLine("<cac:AllowanceCharge>")
            ' ToLower turns any casing into the lowercase form that XML booleans require.
            sREZ.AppendLine("    <cbc:ChargeIndicator>" & inObj.var_ChargeIndicator.ToLower & "</cbc:ChargeIndicator>")
            sREZ.AppendLine("    <cbc:AllowanceChargeReason>" & inObj.var_AllowanceChargeReason & "</cbc:AllowanceChargeReason>")
            ' AllowanceChargeReason and MultiplierFactorNumeric are written even when they are
            ' empty.
            sREZ.AppendLine("    <cbc:MultiplierFactorNumeric>" & inObj.var_MultiplierFactorNumeric & "</cbc:MultiplierFactorNumeric>")
            sREZ.AppendLine("    <cbc:Amount currencyID = ""EUR"">" & inObj.var_Amount & "</cbc:Amount>")
            sREZ.AppendLine("    <cbc:BaseAmount currencyID = ""EUR"">" & inObj.var_BaseAmount & "</cbc:BaseAmount>")

            sREZ.AppendLine("    <cac:TaxCategory>")
            ' Here and on line items the category ID carries schemeID UN/ECE 5305. Inside
            ' TaxSubtotal it carries no schemeID.
            sREZ.AppendLine("        <cbc:ID schemeID = ""UN/ECE 5305"">" & inObj.var_TaxCategory_ID & "</cbc:ID>")
            sREZ.AppendLine("        <cbc:Percent>" & inObj.var_TaxCategory_Percent & "</cbc:Percent>")
            sREZ.AppendLine("        <cac:TaxScheme>")
            sREZ.AppendLine("            <cbc:ID>" & inObj.var_TaxCategory_TaxScheme_ID & "</cbc:ID>")
            sREZ.AppendLine("        </cac:TaxScheme>")
            sREZ.AppendLine("    </cac:TaxCategory>")
            sREZ.AppendLine("</cac:AllowanceCharge>")

        Next

        Return sREZ.ToString

    End Function


    ''' <summary>
    ''' Writes one TaxTotal that holds the header amount followed by each subtotal in list order.
    ''' </summary>
    Private Function mod_eracun_ubl_XML_Create_TAX_TOTAL(ByVal inObj As cls_Eracun_UBL21_Sub_TAX_TOTAL) As String

        Dim sREZ As New System.Text.StringBuilder

        sREZ.AppendLine("<cac:TaxTotal>")
        sREZ.AppendLine("    <cbc:TaxAmount currencyID = ""EUR"">" & inObj.var_TaxAmount & "</cbc:TaxAmount>")

        For Each inSub As cls_Eracun_UBL21_Sub_TAX_TOTAL_SUB In inObj.TaXSubTotal_List

            sREZ.AppendLine("    <cac:TaxSubtotal>")
            sREZ.AppendLine("        <cbc:TaxableAmount currencyID = ""EUR"">" & inSub.var_TaxableAmount & "</cbc:TaxableAmount>")
            sREZ.AppendLine("        <cbc:TaxAmount currencyID = ""EUR"">" & inSub.var_TaxAmount & "</cbc:TaxAmount>")
            sREZ.AppendLine("        <cac:TaxCategory>")
            ' The category ID is compared in upper case below, so "e" and "E" are handled alike.
            sREZ.AppendLine("            <cbc:ID>" & inSub.var_TaxCategory_ID & "</cbc:ID>")

            ' Category "O" gets no Percent element.
            If Not inSub.var_TaxCategory_ID.ToUpper = "O" Then
                sREZ.AppendLine("            <cbc:Percent>" & inSub.var_TaxCategory_Percent & "</cbc:Percent>")
            End If
            ' Every category other than "S" gets a TaxExemptionReason. That is why the "E"
            ' subtotals built above always set a reason text.
            If Not inSub.var_TaxCategory_ID.ToUpper = "S" Then
                sREZ.AppendLine("            <cbc:TaxExemptionReason>" & inSub.var_TaxCategory_TaxExemptionReason & "</cbc:TaxExemptionReason>")
            End If

            sREZ.AppendLine("            <cac:TaxScheme>")
            sREZ.AppendLine("                <cbc:ID>" & inSub.var_TaxCategory_TaxScheme_ID & "</cbc:ID>")
            sREZ.AppendLine("            </cac:TaxScheme>")
            sREZ.AppendLine("        </cac:TaxCategory>")
            sREZ.AppendLine("    </cac:TaxSubtotal>")

        Next

        sREZ.AppendLine("</cac:TaxTotal>")

        Return sREZ.ToString

    End Function


    ''' <summary>
    ''' Eight totals in a fixed order, each with currency EUR. The values are written exactly as the
    ''' builder formatted them.
    ''' </summary>
    Private Function mod_eracun_ubl_XML_Create_LEGAL_MONETARY_TOTAL(ByVal inObj As cls_Eracun_UBL21_Sub_LEGAL_MONETARY_TOTAL) As String

        Dim sREZ As New System.Text.StringBuilder

        sREZ.AppendLine("<cac:LegalMonetaryTotal>")
        sREZ.AppendLine("    <cbc:LineExtensionAmount currencyID = ""EUR"">" & inObj.var_LineExtensionAmount & "</cbc:LineExtensionAmount>")
        sREZ.AppendLine("    <cbc:TaxExclusiveAmount currencyID = ""EUR"">" & inObj.var_TaxExclusiveAmount & "</cbc:TaxExclusiveAmount>")
        sREZ.AppendLine("    <cbc:TaxInclusiveAmount currencyID = ""EUR"">" & inObj.var_TaxInclusiveAmount & "</cbc:TaxInclusiveAmount>")
        sREZ.AppendLine("    <cbc:AllowanceTotalAmount currencyID = ""EUR"">" & inObj.var_AllowanceTotalAmount & "</cbc:AllowanceTotalAmount>")
        sREZ.AppendLine("    <cbc:ChargeTotalAmount currencyID = ""EUR"">" & inObj.var_ChargeTotalAmount & "</cbc:ChargeTotalAmount>")
        sREZ.AppendLine("    <cbc:PrepaidAmount currencyID = ""EUR"">" & inObj.var_PrepaidAmount & "</cbc:PrepaidAmount>")
        sREZ.AppendLine("    <cbc:PayableRoundingAmount currencyID = ""EUR"">" & inObj.var_PayableRoundingAmount & "</cbc:PayableRoundingAmount>")
        sREZ.AppendLine("    <cbc:PayableAmount currencyID = ""EUR"">" & inObj.var_PayableAmount & "</cbc:PayableAmount>")
        sREZ.AppendLine("</cac:LegalMonetaryTotal>")

        Return sREZ.ToString

    End Function

    ''' <summary>
    ''' Writes one InvoiceLine per list entry. Within each, line allowances come before Item, and
    ''' price charges sit inside Price.
    ''' </summary>
    Private Function mod_eracun_ubl_XML_Create_INVOICE_LINES(ByVal inObj As List(Of cls_Eracun_UBL21_Sub_INVOICE_LINE), ByVal in_U_Sustavu_PDV As Boolean) As String

        Dim sREZ As New System.Text.StringBuilder

        For Each oLIST As cls_Eracun_UBL21_Sub_INVOICE_LINE In inObj

            sREZ.AppendLine("<cac:InvoiceLine>")

            ' The ID goes out as the builder set it: 1, 2, 3 and so on.
            sREZ.AppendLine("    <cbc:ID>" & oLIST.var_ID & "</cbc:ID>")
            ' Always an empty Note, whatever var_Note holds.
            sREZ.AppendLine("    <cbc:Note/>")
            ' Every line is written with unit code H87, whatever unit the row has.
            sREZ.AppendLine("    <cbc:InvoicedQuantity unitCode = ""H87"">" & oLIST.var_InvoicedQuantity & "</cbc:InvoicedQuantity>")
            sREZ.AppendLine("    <cbc:LineExtensionAmount currencyID = ""EUR"">" & oLIST.var_LineExtensionAmount & "</cbc:LineExtensionAmount>")

            ' Line-level allowances have no TaxCategory. The line's category is given once, in
            ' ClassifiedTaxCategory.
            For Each oSub_A As cls_Eracun_UBL21_Sub_ALLOWANCE_CHARGE In oLIST.InvoiceLIne_ALLOWANCE_CHARGE_List
                sREZ.AppendLine("    <cac:AllowanceCharge>")
                sREZ.AppendLine("        <cbc:ChargeIndicator>" & oSub_A.var_ChargeIndicator.ToLower & "</cbc:ChargeIndicator>")
                sREZ.AppendLine("        <cbc:AllowanceChargeReason>" & oSub_A.var_AllowanceChargeReason & "</cbc:AllowanceChargeReason>")
                sREZ.AppendLine("        <cbc:MultiplierFactorNumeric>" & oSub_A.var_MultiplierFactorNumeric & "</cbc:MultiplierFactorNumeric>")
                sREZ.AppendLine("        <cbc:Amount currencyID = ""EUR"">" & oSub_A.var_Amount & "</cbc:Amount>")
                sREZ.AppendLine("        <cbc:BaseAmount currencyID = ""EUR"">" & oSub_A.var_BaseAmount & "</cbc:BaseAmount>")
                sREZ.AppendLine("    </cac:AllowanceCharge>")
            Next

            sREZ.AppendLine("    <cac:Item>")
            ' Description and Name are escaped, so an item name containing < or & still gives
            ' well-formed XML.
            sREZ.AppendLine("        <cbc:Description>" & System.Security.SecurityElement.Escape(oLIST.var_Item_Description) & "</cbc:Description>")
            sREZ.AppendLine("        <cbc:Name>" & System.Security.SecurityElement.Escape(oLIST.var_Item_Name) & "</cbc:Name>")
            sREZ.AppendLine("        <cac:StandardItemIdentification>")
            ' The item identifier is written with schemeID 0141. An empty barcode gives an empty
            ' ID.
            sREZ.AppendLine("            <cbc:ID schemeID = ""0141"">" & oLIST.var_Item_StandardItemIdentification & "</cbc:ID>")
            sREZ.AppendLine("        </cac:StandardItemIdentification>")
            sREZ.AppendLine("        <cac:ClassifiedTaxCategory>")
            sREZ.AppendLine("            <cbc:ID schemeID = ""UN/ECE 5305"">" & oLIST.var_Item_ClassifiedTaxCategory_ID & "</cbc:ID>")
            ' Outside the VAT system Percent is written as 0.00, whatever the line object holds.
            If in_U_Sustavu_PDV Then
                sREZ.AppendLine("            <cbc:Percent>" & oLIST.var_Item_ClassifiedTaxCategory_Percent & "</cbc:Percent>")
            Else
                sREZ.AppendLine("            <cbc:Percent>" & mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(0) & "</cbc:Percent>")
            End If

            sREZ.AppendLine("            <cac:TaxScheme>")
            sREZ.AppendLine("                <cbc:ID>" & oLIST.var_Item_ClassifiedTaxCategory_TaxScheme_ID & "</cbc:ID>")
            sREZ.AppendLine("            </cac:TaxScheme>")
            sREZ.AppendLine("        </cac:ClassifiedTaxCategory>")
            sREZ.AppendLine("    </cac:Item>")

            sREZ.AppendLine("    <cac:Price>")
            sREZ.AppendLine("        <cbc:PriceAmount currencyID = ""EUR"">" & oLIST.var_Price_PriceAmount & "</cbc:PriceAmount>")
            sREZ.AppendLine("        <cbc:BaseQuantity>" & oLIST.var_Price_BaseQuantity & "</cbc:BaseQuantity>")

            ' Price charges carry only the indicator, amount and base, with no reason and no tax
            ' category.
            For Each oSub_A As cls_Eracun_UBL21_Sub_ALLOWANCE_CHARGE In oLIST.var_Price_ALLOWANCE_CHARGE_List
                sREZ.AppendLine("        <cac:AllowanceCharge>")
                sREZ.AppendLine("            <cbc:ChargeIndicator>" & oSub_A.var_ChargeIndicator.ToLower & "</cbc:ChargeIndicator>")
                sREZ.AppendLine("            <cbc:Amount currencyID = ""EUR"">" & oSub_A.var_Amount & "</cbc:Amount>")
                sREZ.AppendLine("            <cbc:BaseAmount currencyID = ""EUR"">" & oSub_A.var_BaseAmount & "</cbc:BaseAmount>")
                sREZ.AppendLine("        </cac:AllowanceCharge>")
            Next

            sREZ.AppendLine("    </cac:Price>")
            sREZ.AppendLine("</cac:InvoiceLine>")

        Next

        Return sREZ.ToString

    End Function


    'VRACA Eracun UBL21 OBJEKT IZ XML a
    Public Function mod_eracun_ubl_Get_ERACUN_UBL21_From_XML(ByVal in_XmlDocument As Xml.XmlDocument) As cls_Eracun_UBL21

        ' Every field is stored as the raw string from the XML, so amounts keep the dot-decimal
        ' form they had in the file.
        Dim oUBL As New cls_Eracun_UBL21

        ' GetElementsByTagName matches the qualified name. The reader therefore relies on the same
        ' prefixes this module writes: no prefix on Invoice, and cbc and cac elsewhere.
        Dim oListInvoice As Xml.XmlNodeList = in_XmlDocument.GetElementsByTagName("Invoice")
        ' If no Invoice element is found, oNODE is Nothing and the first lookup below throws.
        Dim oNODE As Xml.XmlNode = oListInvoice(0)
        ' Kept for the allowance charges, which are read after oNODE has been reused.
        Dim oINVOICE As Xml.XmlNode = oNODE

        ' Depth_1 searches only the direct children of Invoice, so cbc:ID here is the invoice
        ' number and not one of the nested IDs.
        oUBL.var_CustomizationID = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNODE, "cbc:CustomizationID")
        oUBL.var_ProfileID = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNODE, "cbc:ProfileID")
        oUBL.var_ID = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNODE, "cbc:ID")
        oUBL.var_IssueDate = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNODE, "cbc:IssueDate")
        oUBL.var_IssueTime = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNODE, "cbc:IssueTime")
        ' An absent element, such as DueDate or, outside the VAT system, TaxPointDate, comes back
        ' as "" and causes no error.
        oUBL.var_DueDate = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNODE, "cbc:DueDate")
        oUBL.var_InvoiceTypeCode = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNODE, "cbc:InvoiceTypeCode")
        oUBL.var_TaxPointDate = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNODE, "cbc:TaxPointDate")
        oUBL.var_DocumentCurrencyCode = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNODE, "cbc:DocumentCurrencyCode")
        oUBL.var_TaxCurrencyCode = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNODE, "cbc:TaxCurrencyCode")


        '--ACCOUNTING_SUPPLIER_PARTY
        oListInvoice = in_XmlDocument.GetElementsByTagName("cac:AccountingSupplierParty")
        ' Party is assumed to be the first child node. Whitespace nodes kept by a document loaded
        ' with PreserveWhitespace would shift this.
        oNODE = oListInvoice(0).ChildNodes.Item(0) 'Party

        Dim oACCOUNTING_SUPPLIER_PARTY As New cls_Eracun_UBL21_Sub_ACCOUNTING_SUPPLIER_PARTY

        ' Every party field is read relative to the Party node, one to three levels down.
        oACCOUNTING_SUPPLIER_PARTY.v_EndpointID = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNODE, "cbc:EndpointID")
        oACCOUNTING_SUPPLIER_PARTY.v_PartyIdentification = mod_eracun_ubl_XML_GetElementValue_Depth_2(oNODE, "cac:PartyIdentification", "cbc:ID")
        oACCOUNTING_SUPPLIER_PARTY.v_PartyName = mod_eracun_ubl_XML_GetElementValue_Depth_2(oNODE, "cac:PartyName", "cbc:Name")
        oACCOUNTING_SUPPLIER_PARTY.v_PostalAddress_StreetName = mod_eracun_ubl_XML_GetElementValue_Depth_2(oNODE, "cac:PostalAddress", "cbc:StreetName")
        oACCOUNTING_SUPPLIER_PARTY.v_PostalAddress_CityName = mod_eracun_ubl_XML_GetElementValue_Depth_2(oNODE, "cac:PostalAddress", "cbc:CityName")
        oACCOUNTING_SUPPLIER_PARTY.v_PostalAddress_PostalZone = mod_eracun_ubl_XML_GetElementValue_Depth_2(oNODE, "cac:PostalAddress", "cbc:PostalZone")
        oACCOUNTING_SUPPLIER_PARTY.v_PostalAddress_Country_IdentificationCode = mod_eracun_ubl_XML_GetElementValue_Depth_3(oNODE, "cac:PostalAddress", "cac:Country", "cbc:IdentificationCode")
        oACCOUNTING_SUPPLIER_PARTY.v_PartyLegalEntity_RegistrationName = mod_eracun_ubl_XML_GetElementValue_Depth_2(oNODE, "cac:PartyLegalEntity", "cbc:RegistrationName")
        oACCOUNTING_SUPPLIER_PARTY.v_PartyTaxScheme_CompanyID = mod_eracun_ubl_XML_GetElementValue_Depth_2(oNODE, "cac:PartyTaxScheme", "cbc:CompanyID")
        oACCOUNTING_SUPPLIER_PARTY.v_PartyTaxScheme_TaxScheme_ID = mod_eracun_ubl_XML_GetElementValue_Depth_3(oNODE, "cac:PartyTaxScheme", "cac:TaxScheme", "cbc:ID")


        '--
        oListInvoice = in_XmlDocument.GetElementsByTagName("cac:AccountingCustomerParty")
        ' Same first-child assumption as for the supplier party.
        oNODE = oListInvoice(0).ChildNodes.Item(0) 'Party

        Dim oACCOUNTING_CUSTOMER_PARTY As New cls_Eracun_UBL21_Sub_ACCOUNTING_CUSTOMER_PARTY

        '-----
        oACCOUNTING_CUSTOMER_PARTY.v_EndpointID = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNODE, "cbc:EndpointID")

        '-----
        oACCOUNTING_CUSTOMER_PARTY.v_PartyName = mod_eracun_ubl_XML_GetElementValue_Depth_2(oNODE, "cac:PartyName", "cbc:Name")
        oACCOUNTING_CUSTOMER_PARTY.v_PostalAddress_StreetName = mod_eracun_ubl_XML_GetElementValue_Depth_2(oNODE, "cac:PostalAddress", "cbc:StreetName")
        oACCOUNTING_CUSTOMER_PARTY.v_PostalAddress_CityName = mod_eracun_ubl_XML_GetElementValue_Depth_2(oNODE, "cac:PostalAddress", "cbc:CityName")
        oACCOUNTING_CUSTOMER_PARTY.v_PostalAddress_PostalZone = mod_eracun_ubl_XML_GetElementValue_Depth_2(oNODE, "cac:PostalAddress", "cbc:PostalZone")
        oACCOUNTING_CUSTOMER_PARTY.v_PostalAddress_Country_IdentificationCode = mod_eracun_ubl_XML_GetElementValue_Depth_3(oNODE, "cac:PostalAddress", "cac:Country", "cbc:IdentificationCode")
        oACCOUNTING_CUSTOMER_PARTY.v_PartyTaxScheme_CompanyID = mod_eracun_ubl_XML_GetElementValue_Depth_2(oNODE, "cac:PartyTaxScheme", "cbc:CompanyID")
        oACCOUNTING_CUSTOMER_PARTY.v_PartyTaxScheme_TaxScheme_ID = mod_eracun_ubl_XML_GetElementValue_Depth_3(oNODE, "cac:PartyTaxScheme", "cac:TaxScheme", "cbc:ID")
        oACCOUNTING_CUSTOMER_PARTY.v_PartyLegalEntity_CompanyID = mod_eracun_ubl_XML_GetElementValue_Depth_2(oNODE, "cac:PartyLegalEntity", "cbc:CompanyID")


        '--PAYMENT_MEANS
        oListInvoice = in_XmlDocument.GetElementsByTagName("cac:PaymentMeans")
        ' Only the first PaymentMeans element is read.
        oNODE = oListInvoice(0)

        Dim oPAYMENT_MEANS As New cls_Eracun_UBL21_Sub_PAYMENT_MEANS

        oPAYMENT_MEANS.var_PaymentMeansCode = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNODE, "cbc:PaymentMeansCode")
        oPAYMENT_MEANS.var_InstructionNote = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNODE, "cbc:InstructionNote")
        oPAYMENT_MEANS.var_PayeeFinancialAccount_ID = mod_eracun_ubl_XML_GetElementValue_Depth_2(oNODE, "cac:PayeeFinancialAccount", "cbc:ID")


        '--ALLOWANCE_CHARGE
        oListInvoice = oINVOICE.ChildNodes

        ' Walks only the direct children of Invoice. Entries nested inside InvoiceLine or Price,
        ' which GetElementsByTagName would also return, are therefore skipped here.
        Dim oALLOWANCE_CHARGE_List As New List(Of cls_Eracun_UBL21_Sub_ALLOWANCE_CHARGE)

        For Each [oN] As Xml.XmlNode In oListInvoice

            ' Name includes the prefix, so an element written with another prefix is not matched.
            If Not [oN].Name = "cac:AllowanceCharge" Then Continue For

            Dim oALLOWANCE_CHARGE As New cls_Eracun_UBL21_Sub_ALLOWANCE_CHARGE

            oALLOWANCE_CHARGE.var_ChargeIndicator = mod_eracun_ubl_XML_GetElementValue_Depth_1([oN], "cbc:ChargeIndicator")
            oALLOWANCE_CHARGE.var_AllowanceChargeReason = mod_eracun_ubl_XML_GetElementValue_Depth_1([oN], "cbc:AllowanceChargeReason")
            oALLOWANCE_CHARGE.var_MultiplierFactorNumeric = mod_eracun_ubl_XML_GetElementValue_Depth_1([oN], "cbc:MultiplierFactorNumeric")
            oALLOWANCE_CHARGE.var_Amount = mod_eracun_ubl_XML_GetElementValue_Depth_1([oN], "cbc:Amount")
            oALLOWANCE_CHARGE.var_BaseAmount = mod_eracun_ubl_XML_GetElementValue_Depth_1([oN], "cbc:BaseAmount")
            oALLOWANCE_CHARGE.var_TaxCategory_ID = mod_eracun_ubl_XML_GetElementValue_Depth_2([oN], "cac:TaxCategory", "cbc:ID")
            oALLOWANCE_CHARGE.var_TaxCategory_Percent = mod_eracun_ubl_XML_GetElementValue_Depth_2([oN], "cac:TaxCategory", "cbc:Percent")
            oALLOWANCE_CHARGE.var_TaxCategory_TaxExemptionReason = mod_eracun_ubl_XML_GetElementValue_Depth_2([oN], "cac:TaxCategory", "cbc:TaxExemptionReason")
            oALLOWANCE_CHARGE.var_TaxCategory_TaxScheme_ID = mod_eracun_ubl_XML_GetElementValue_Depth_3([oN], "cac:TaxCategory", "cac:TaxScheme", "cbc:ID")

            oALLOWANCE_CHARGE_List.Add(oALLOWANCE_CHARGE)

        Next

        'TAX_TOTAL
        oListInvoice = in_XmlDocument.GetElementsByTagName("cac:TaxTotal")
        ' Only the first TaxTotal element is read.
        oNODE = oListInvoice(0)

        Dim oTAX_TOTAL As New cls_Eracun_UBL21_Sub_TAX_TOTAL

        oTAX_TOTAL.var_TaxAmount = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNODE, "cbc:TaxAmount")

        ' Only direct children named cac:TaxSubtotal are read. The header TaxAmount was read
        ' separately above.
        For Each [oN] As Xml.XmlNode In oNODE.ChildNodes

            If [oN].Name = "cac:TaxSubtotal" Then

                Dim oSUB As New cls_Eracun_UBL21_Sub_TAX_TOTAL_SUB

                oSUB.var_TaxableAmount = mod_eracun_ubl_XML_GetElementValue_Depth_1([oN], "cbc:TaxableAmount")
                oSUB.var_TaxAmount = mod_eracun_ubl_XML_GetElementValue_Depth_1([oN], "cbc:TaxAmount")
                oSUB.var_TaxCategory_ID = mod_eracun_ubl_XML_GetElementValue_Depth_2([oN], "cac:TaxCategory", "cbc:ID")
                oSUB.var_TaxCategory_Percent = mod_eracun_ubl_XML_GetElementValue_Depth_2([oN], "cac:TaxCategory", "cbc:Percent")
                oSUB.var_TaxCategory_TaxExemptionReason = mod_eracun_ubl_XML_GetElementValue_Depth_2([oN], "cac:TaxCategory", "cbc:TaxExemptionReason")
                oSUB.var_TaxCategory_TaxScheme_ID = mod_eracun_ubl_XML_GetElementValue_Depth_3([oN], "cac:TaxCategory", "cac:TaxScheme", "cbc:ID")

                oTAX_TOTAL.TaXSubTotal_List.Add(oSUB)

            End If

        Next


        'LEGAL_MONETARY_TOTAL
        oListInvoice = in_XmlDocument.GetElementsByTagName("cac:LegalMonetaryTotal")
        ' First LegalMonetaryTotal. Each total is read as text.
        oNODE = oListInvoice(0)

        Dim oLEGAL_MONETARY_TOTAL As New cls_Eracun_UBL21_Sub_LEGAL_MONETARY_TOTAL

        oLEGAL_MONETARY_TOTAL.var_LineExtensionAmount = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNODE, "cbc:LineExtensionAmount")
        oLEGAL_MONETARY_TOTAL.var_TaxExclusiveAmount = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNODE, "cbc:TaxExclusiveAmount")
        oLEGAL_MONETARY_TOTAL.var_TaxInclusiveAmount = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNODE, "cbc:TaxInclusiveAmount")
        oLEGAL_MONETARY_TOTAL.var_AllowanceTotalAmount = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNODE, "cbc:AllowanceTotalAmount")
        oLEGAL_MONETARY_TOTAL.var_ChargeTotalAmount = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNODE, "cbc:ChargeTotalAmount")
        oLEGAL_MONETARY_TOTAL.var_PrepaidAmount = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNODE, "cbc:PrepaidAmount")
        oLEGAL_MONETARY_TOTAL.var_PayableRoundingAmount = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNODE, "cbc:PayableRoundingAmount")
        oLEGAL_MONETARY_TOTAL.var_PayableAmount = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNODE, "cbc:PayableAmount")

        'definicija
        Dim oINVOICE_LINE_List As New List(Of cls_Eracun_UBL21_Sub_INVOICE_LINE)
        Dim oINVOICE_LINE As cls_Eracun_UBL21_Sub_INVOICE_LINE

        '---
        oListInvoice = in_XmlDocument.GetElementsByTagName("cac:InvoiceLine")

        ' GetElementsByTagName returns matches from the whole document in document order, so the
        ' lines come back in the order they were written.
        For Each oN_LINE As Xml.XmlNode In oListInvoice

            oINVOICE_LINE = New cls_Eracun_UBL21_Sub_INVOICE_LINE

            ' ID, Note, quantity and amount are read as direct children of the line. A missing one
            ' gives "".
            oINVOICE_LINE.var_ID = mod_eracun_ubl_XML_GetElementValue_Depth_1(oN_LINE, "cbc:ID")
            oINVOICE_LINE.var_Note = mod_eracun_ubl_XML_GetElementValue_Depth_1(oN_LINE, "cbc:Note")
            oINVOICE_LINE.var_InvoicedQuantity = mod_eracun_ubl_XML_GetElementValue_Depth_1(oN_LINE, "cbc:InvoicedQuantity")
            oINVOICE_LINE.var_LineExtensionAmount = mod_eracun_ubl_XML_GetElementValue_Depth_1(oN_LINE, "cbc:LineExtensionAmount")

            '--ITEM---
            oINVOICE_LINE.var_Item_Description = mod_eracun_ubl_XML_GetElementValue_Depth_2(oN_LINE, "cac:Item", "cbc:Description")
            oINVOICE_LINE.var_Item_Name = mod_eracun_ubl_XML_GetElementValue_Depth_2(oN_LINE, "cac:Item", "cbc:Name")
            oINVOICE_LINE.var_Item_BuyersItemIdentification_ID = mod_eracun_ubl_XML_GetElementValue_Depth_3(oN_LINE, "cac:Item", "cac:BuyersItemIdentification", "cbc:ID")
            oINVOICE_LINE.var_Item_SellersItemIdentification_ID = mod_eracun_ubl_XML_GetElementValue_Depth_3(oN_LINE, "cac:Item", "cac:SellersItemIdentification", "cbc:ID")
            oINVOICE_LINE.var_Item_StandardItemIdentification = mod_eracun_ubl_XML_GetElementValue_Depth_3(oN_LINE, "cac:Item", "cac:StandardItemIdentification", "cbc:ID")
            oINVOICE_LINE.var_Item_ClassifiedTaxCategory_ID = mod_eracun_ubl_XML_GetElementValue_Depth_3(oN_LINE, "cac:Item", "cac:ClassifiedTaxCategory", "cbc:ID")
            oINVOICE_LINE.var_Item_ClassifiedTaxCategory_Percent = mod_eracun_ubl_XML_GetElementValue_Depth_3(oN_LINE, "cac:Item", "cac:ClassifiedTaxCategory", "cbc:Percent")
            ' The tax scheme ID sits four levels below the line, hence the Depth_4 lookup.
            oINVOICE_LINE.var_Item_ClassifiedTaxCategory_TaxScheme_ID = mod_eracun_ubl_XML_GetElementValue_Depth_4(oN_LINE, "cac:Item", "cac:ClassifiedTaxCategory", "cac:TaxScheme", "cbc:ID")

            '----
            For Each oNode_L As Xml.XmlNode In oN_LINE.ChildNodes

                If oNode_L.Name = "cac:AllowanceCharge" Then

                    Dim oSUB_ALLOWANCE_CHARGE As New cls_Eracun_UBL21_Sub_ALLOWANCE_CHARGE

                    oSUB_ALLOWANCE_CHARGE.var_ChargeIndicator = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNode_L, "cbc:ChargeIndicator")
                    oSUB_ALLOWANCE_CHARGE.var_AllowanceChargeReason = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNode_L, "cbc:AllowanceChargeReason")
                    oSUB_ALLOWANCE_CHARGE.var_MultiplierFactorNumeric = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNode_L, "cbc:MultiplierFactorNumeric")
                    oSUB_ALLOWANCE_CHARGE.var_Amount = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNode_L, "cbc:Amount")
                    oSUB_ALLOWANCE_CHARGE.var_BaseAmount = mod_eracun_ubl_XML_GetElementValue_Depth_1(oNode_L, "cbc:BaseAmount")
                    oINVOICE_LINE.InvoiceLIne_ALLOWANCE_CHARGE_List.Add(oSUB_ALLOWANCE_CHARGE)

                End If

            Next

            '--PRICE---
            oINVOICE_LINE.var_Price_PriceAmount = mod_eracun_ubl_XML_GetElementValue_Depth_2(oN_LINE, "cac:Price", "cbc:PriceAmount")
            oINVOICE_LINE.var_Price_BaseQuantity = mod_eracun_ubl_XML_GetElementValue_Depth_2(oN_LINE, "cac:Price", "cbc:BaseQuantity")


            ' Price-level charges only carry the indicator, amount and base, matching what the
            ' writer emits for them.
            For Each oNode_L As Xml.XmlNode In oN_LINE.ChildNodes

                If oNode_L.Name = "cac:Price" Then

                    For Each oCHILD_NODE As Xml.XmlNode In oNode_L.ChildNodes

                        If oCHILD_NODE.Name = "cac:AllowanceCharge" Then

                            Dim oSUB_ALLOWANCE_CHARGE As New cls_Eracun_UBL21_Sub_ALLOWANCE_CHARGE

                            oSUB_ALLOWANCE_CHARGE.var_ChargeIndicator = mod_eracun_ubl_XML_GetElementValue_Depth_1(oCHILD_NODE, "cbc:ChargeIndicator")
                            oSUB_ALLOWANCE_CHARGE.var_Amount = mod_eracun_ubl_XML_GetElementValue_Depth_1(oCHILD_NODE, "cbc:Amount")
                            oSUB_ALLOWANCE_CHARGE.var_BaseAmount = mod_eracun_ubl_XML_GetElementValue_Depth_1(oCHILD_NODE, "cbc:BaseAmount")

                            oINVOICE_LINE.var_Price_ALLOWANCE_CHARGE_List.Add(oSUB_ALLOWANCE_CHARGE)

                        End If

                    Next

                End If

            Next

            oINVOICE_LINE_List.Add(oINVOICE_LINE)

        Next

        'DODAVANJE
        oUBL.var_Obj_ACCOUNTING_SUPPLIER_PARTY = oACCOUNTING_SUPPLIER_PARTY
        oUBL.var_Obj_ACCOUNTING_CUSTOMER_PARTY = oACCOUNTING_CUSTOMER_PARTY
        oUBL.var_Obj_PAYMENT_MEANS = oPAYMENT_MEANS
        oUBL.var_Obj_ALLOWANCE_CHARGE_List = oALLOWANCE_CHARGE_List
        oUBL.var_Obj_TAX_TOTAL = oTAX_TOTAL

        oUBL.var_Obj_LEGAL_MONETARY_TOTAL = oLEGAL_MONETARY_TOTAL

        oUBL.var_Obj_INVOICE_LINE_List = oINVOICE_LINE_List

        '---
        Return oUBL

    End Function

    ''' <summary>
    ''' Returns the InnerText of the first direct child with that exact qualified name, or "" when
    ''' there is none. A missing element and an empty element look the same to the caller.
    ''' </summary>
    Public Function mod_eracun_ubl_XML_GetElementValue_Depth_1(ByRef in_NodeList As Xml.XmlNode, ByVal ElementName As String) As String

        Dim sVal As String = ""

        ' Only direct children are searched and the first match wins, so for a repeated element
        ' only the first copy is returned.
        For Each oNode As Xml.XmlNode In in_NodeList.ChildNodes
            If oNode.Name = ElementName Then
                ' InnerText joins the text of all descendants, so asking for a container element
                ' returns its nested values run together.
                sVal = oNode.InnerText
                Exit For
            End If
        Next

        Return sVal

    End Function

    ''' <summary>
    ''' Stops at the first match along the path. If the first-level element repeats, later copies
    ''' are only searched when earlier ones lack the second-level child.
    ''' </summary>
    Public Function mod_eracun_ubl_XML_GetElementValue_Depth_2(ByRef in_NodeList As Xml.XmlNode, ByVal ElementName_1 As String, ByVal ElementName_2 As String) As String

        Dim sVal As String = ""

        For Each oNode As Xml.XmlNode In in_NodeList.ChildNodes

            If oNode.Name = ElementName_1 Then

                ' Iterating an XmlNode walks its child nodes, so each level descends exactly one
                ' step.
                For Each oNode_2 As Xml.XmlNode In oNode

                    If oNode_2.Name = ElementName_2 Then
                        sVal = oNode_2.InnerText
                        Return sVal
                    End If

                Next
            End If

        Next

        Return sVal

    End Function

    ''' <summary>
    ''' Three-level version of the same first-match walk. It serves Country, TaxScheme and item
    ''' identification IDs.
    ''' </summary>
    Public Function mod_eracun_ubl_XML_GetElementValue_Depth_3(ByRef in_NodeList As Xml.XmlNode, ByVal ElementName_1 As String, ByVal ElementName_2 As String, ByVal ElementName_3 As String) As String

        Dim sVal As String = ""

        For Each oNode As Xml.XmlNode In in_NodeList.ChildNodes

            If oNode.Name = ElementName_1 Then

                For Each oNode_2 As Xml.XmlNode In oNode

                    If oNode_2.Name = ElementName_2 Then

                        For Each oNode_3 As Xml.XmlNode In oNode_2

                            If oNode_3.Name = ElementName_3 Then
                                sVal = oNode_3.InnerText
                                Return sVal
                            End If

                        Next

                    End If

                Next

            End If

        Next

        Return sVal

    End Function

    ''' <summary>
    ''' Four-level version. It serves the TaxScheme ID under an item's ClassifiedTaxCategory.
    ''' </summary>
    Public Function mod_eracun_ubl_XML_GetElementValue_Depth_4(ByRef in_NodeList As Xml.XmlNode, ByVal ElementName_1 As String, ByVal ElementName_2 As String, ByVal ElementName_3 As String, ByVal ElementName_4 As String) As String

        Dim sVal As String = ""

        For Each oNode As Xml.XmlNode In in_NodeList.ChildNodes

            If oNode.Name = ElementName_1 Then

                For Each oNode_2 As Xml.XmlNode In oNode

                    If oNode_2.Name = ElementName_2 Then

                        For Each oNode_3 As Xml.XmlNode In oNode_2

                            If oNode_3.Name = ElementName_3 Then

                                For Each oNode_4 As Xml.XmlNode In oNode_3

                                    If oNode_4.Name = ElementName_4 Then
                                        sVal = oNode_4.InnerText
                                        Return sVal
                                    End If

                                Next

                            End If

                        Next

                    End If

                Next

            End If

        Next

        Return sVal

    End Function

    ''' <summary>
    ''' Formats a date as a four-digit year, month and day joined by dashes, the form that the UBL
    ''' date elements take.
    ''' </summary>
    Public Function mod_eracun_ubl_XML_Convert_DATE_TO_STRING(ByVal data As Date) As String

        Dim sDate As String = Format(data, "yyyy-MM-dd")

        ' Year 1 is the unset Date value. It is turned into "" so callers can skip the element
        ' instead of writing 0001-01-01.
        If Not data.Year = 1 Then
            sDate = Format(data, "yyyy-MM-dd")
        Else
            sDate = ""
        End If

        Return sDate

    End Function

    Public Function mod_eracun_ubl_XML_Convert_TIME_TO_STRING(ByVal data As Date) As String

        ' 24-hour clock with seconds. An unset Date gives "00:00:00".
        Dim sTIME As String = Format(data, "HH:mm:ss")

        Return sTIME

    End Function

    ''' <summary>
    ''' Every amount, quantity, rate and percent the builder stores passes through here, except the
    ''' literal "0" values in the PNP subtotal, so they all share the two-decimal dot format.
    ''' </summary>
    Public Function mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(ByVal inVal As Double) As String

        Try

            ' Always two decimals with a dot separator, whatever the machine culture. Example: 2.5
            ' becomes "2.50". On failure the result is "".
            Dim zREZ As String = inVal.ToString("0.00", System.Globalization.CultureInfo.InvariantCulture)
            zREZ = zREZ.Replace(",", ".")

            Return zREZ

        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Splitting "" gives a one-element array, so the "" that DATE_TO_STRING returns for an unset
    ''' date cannot be fed back into this function.
    ''' </summary>
    Public Function mod_eracun_ubl_XML_Convert_STRING_TO_DATE(ByVal in_String_DATE As String) As DateTime

        ' Expects "yyyy-MM-dd". Each part is implicitly converted to Integer, and a malformed
        ' string throws here because nothing catches it.
        Dim a_Date() As String = in_String_DATE.Split("-")
        Dim dateFinal As New DateTime(a_Date(0), a_Date(1), a_Date(2))

        Return dateFinal

    End Function

    Public Function mod_eracun_ubl_XML_Convert_STRING_TO_DATETIME(ByVal in_String_DATE As String, ByVal in_String_TIME As String) As DateTime


        ' Any failure, such as a missing part or a month of 13, ends in the Catch below and does
        ' not reach the caller.
        Try

            Dim a_Date() As String = in_String_DATE.Split("-")
            ' The time is expected as hours and minutes separated by colons. A string such as "14"
            ' has no second part and ends in the Catch.
            Dim a_Time() As String = in_String_TIME.Split(":")

            ' Seconds are always set to 0 even if the time string has them. Example: "14:05:33"
            ' becomes 14:05:00.
            Dim dateFinal As New DateTime(a_Date(0), a_Date(1), a_Date(2), a_Time(0), a_Time(1), 0)

            Return dateFinal

        Catch ex As Exception

            ' For DateTime, Nothing is the year-1 default value, the same "unset" value the date
            ' converter above turns into "".
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' An empty string, which the XML lookups return for a missing element, cannot be converted and
    ''' throws. Nothing here catches it.
    ''' </summary>
    Public Function mod_eracun_ubl_XML_Convert_STRING_TO_DOUBLE(ByVal in_String As String) As Double

        ' The dot is swapped for a comma before the implicit conversion, which parses with the
        ' current culture. It therefore expects a culture with a comma as decimal separator.
        ' Example: "12.50" becomes "12,50".
        Dim sVal As Double = in_String.Replace(".", ",")

        Return sVal

    End Function

    ''' <summary>
    ''' Same culture rule as STRING_TO_DOUBLE, and the same exception on "".
    ''' </summary>
    Public Function mod_eracun_ubl_XML_Convert_STRING_TO_INTEGER(ByVal in_String As String) As Integer

        ' The value is parsed as Double and then implicitly converted to Integer, which rounds
        ' half to even. Example: "2.50" gives 2 and "3.50" gives 4.
        Dim sVal As Integer = CDbl(in_String.Replace(".", ","))

        Return sVal

    End Function


    ''' <summary>
    ''' Renders the invoice report to a PDF in the temp folder and returns the file contents as
    ''' Base64 for the embedded attachment.
    ''' </summary>
    Public Function mod_eracun_ubl_XML_Convert_RACUN_PDF_TO_BASE64_STRING(ByVal inObj As cls_main_RACUN) As String

        Dim Base64_String As String = ""

        'PDF BASE64 STRING

        Dim FileName_PDF_RACUN As String = app_directory & "\" & str_CONFIG_FILE_NAME_TempFolder & "Racun_" & inObj.Racun_Full_Nr.Replace("/", "-") & Now.ToString("_yyyy_MM_dd__HH_mm_ss") & ".pdf"
        Dim rpv_RACUN_PDF As New Microsoft.Reporting.WinForms.LocalReport

        '---PRIPREMA IZVJESCA
        Call CreateLocalReport(rpv_RACUN_PDF, inObj, Enum_PrintIndex.PRINT_PREGLEDI_TISAK_RACUNA_A4_FOR_ERACUN)
        '---

        Dim oNEW_PDF As New cls_rest_REPORT_TO_PDF

        ' The PDF must exist when this call returns, because it is read back on the next line.
        Call oNEW_PDF.PrintReport(rpv_RACUN_PDF, FileName_PDF_RACUN)

        ' The whole file is read into memory and encoded, and the encoded text is about a third
        ' larger than the file. The PDF stays in the temp folder afterwards.
        Base64_String = Convert.ToBase64String(System.IO.File.ReadAllBytes(FileName_PDF_RACUN))

        Return Base64_String

    End Function


End Module
