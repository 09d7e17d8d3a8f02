''' <summary>
''' Turns a UBL 2.1 e-invoice XmlDocument into a cls_sklad_PRIMKA_EXT_Item holding header data,
''' supplier data, payment details, document totals and one DataTable row per invoice line. The
''' public function first rejects credit notes and documents without an Invoice element. It then
''' reads each section in a fixed order. In that order a later section can overwrite an earlier one
''' (supplier tax ID and name), or can fill a field only when it is still empty (document number).
''' The private helpers turn XML text into Boolean, Double and DateTime values and swallow parse
''' failures, returning False, 0 or the default DateTime instead of throwing. Elements are found by
''' qualified tag names with the exact cbc: and cac: prefixes, so matching depends on those
''' prefixes.
''' </summary>
Module mod_XML_ExternaPrimka

    Public Function mod_Object_To_Object_Get_PRIMKA_EXTERNAL_From_XML_UBL_21(in_XML_Document As Xml.XmlDocument) As cls_sklad_PRIMKA_EXT_Item
        Dim ulazna_primka_external As New cls_sklad_PRIMKA_EXT_Item
        ' These three values are set before any XML is read, so every returned object carries them
        ' whatever the document contains.
        ulazna_primka_external.ID = -1
        ulazna_primka_external.Source = "E-RACUN"
        ulazna_primka_external.Status = "NEOBRAĐENO"

        'PROVJERI DA LI JE RACUN ili KOREKCIJA RACUNA
        Dim Current_XML_CreditNote As Xml.XmlNode = in_XML_Document.GetElementsByTagName("CreditNote").Item(0)
        ' GetElementsByTagName matches the qualified element name anywhere in the document. A root
        ' named exactly CreditNote therefore stops the import here, before anything else is read,
        ' while a prefixed name such as one with a namespace prefix would not match.
        If Current_XML_CreditNote IsNot Nothing Then
            Throw New Exception("Greška u čitanju XML datoteke! Odabrana datoteka nije račun nego odobrenje ili korekcija računa!")
        End If


        'ZAGLAVLJE XML RACUNA
        Dim Current_XML_Invoice As Xml.XmlNode = in_XML_Document.GetElementsByTagName("Invoice").Item(0)
        ' Only the first Invoice element is used; without one the method throws and returns no
        ' object.
        If Current_XML_Invoice Is Nothing Then
            Throw New Exception("Greška u čitanju XML datoteke! Odabrana datoteka nije račun!")
        End If

        ' Date and time are collected separately during the header loop and combined only after
        ' it, because the two elements can appear in either order.
        Dim tmp_ID_ISSUE_DATE As String = ""
        Dim tmp_ID_ISSUE_TIME As String = ""
        ' Only direct children of Invoice are walked, so cbc:ID elements nested deeper, in
        ' parties, lines or references, never overwrite the invoice number.
        For Each Current_XML_child As Xml.XmlNode In Current_XML_Invoice
            Select Case Current_XML_child.Name
                Case "cbc:IssueDate"
                    tmp_ID_ISSUE_DATE = Current_XML_child.InnerText
                Case "cbc:IssueTime"
                    tmp_ID_ISSUE_TIME = Current_XML_child.InnerText

                Case "cbc:ID"
                    ulazna_primka_external.broj = Current_XML_child.InnerText
                Case "cbc:DueDate"  'datum dospijeca
                    ' An unparsable due date becomes the default DateTime rather than an error,
                    ' because XML_UBL21_Get_Date catches the failure.
                    ulazna_primka_external.datum_dospijeca = XML_UBL21_Get_Date(Current_XML_child.InnerText)

            End Select
        Next

        'OVO JE IMPORTANT 
        ulazna_primka_external.datum = XML_UBL21_Get_Date_Time(tmp_ID_ISSUE_DATE, tmp_ID_ISSUE_TIME)
        ' The issue timestamp built above also serves as posting and delivery date; a missing or
        ' unparsable IssueDate leaves all three at the default DateTime.
        ulazna_primka_external.datum_knjizenja = ulazna_primka_external.datum
        ulazna_primka_external.datum_isporuke = ulazna_primka_external.datum

        ' The search covers the whole document, so line-level cbc:Note elements count too. Each
        ' note, in document order, fills the first of note_1 to note_4 that still equals an empty
        ' string, and notes arriving after all four are filled are dropped.
        Dim All_notes As Xml.XmlNodeList = in_XML_Document.GetElementsByTagName("cbc:Note")
        For Each Current_XML_child As Xml.XmlNode In All_notes
            If ulazna_primka_external.note_1 = "" Then
                ulazna_primka_external.note_1 = Current_XML_child.InnerText
            ElseIf ulazna_primka_external.note_2 = "" Then
                ulazna_primka_external.note_2 = Current_XML_child.InnerText
            ElseIf ulazna_primka_external.note_3 = "" Then
                ulazna_primka_external.note_3 = Current_XML_child.InnerText
            ElseIf ulazna_primka_external.note_4 = "" Then
                ulazna_primka_external.note_4 = Current_XML_child.InnerText
            End If
        Next


        'DOBAVLJAC 
        Dim Current_XML_AccountingSupplierParty As Xml.XmlNode = in_XML_Document.GetElementsByTagName("cac:AccountingSupplierParty").Item(0)
        ' Supplier data is gathered in two stages: the first AccountingSupplierParty yields its
        ' Party and AccountingContact nodes, and the Party yields the legal entity, name and
        ' address nodes read afterwards. A missing node simply skips its stage.
        Dim Current_XML_Party As Xml.XmlNode = Nothing
        Dim Current_XML_PartyLegalEntity As Xml.XmlNode = Nothing
        Dim Current_XML_PartyName As Xml.XmlNode = Nothing
        Dim Current_XML_PostalAddress As Xml.XmlNode = Nothing
        Dim Current_XML_KONTAKT_PERSON As Xml.XmlNode = Nothing

        If Current_XML_AccountingSupplierParty IsNot Nothing Then
            For Each Current_XML_child As Xml.XmlNode In Current_XML_AccountingSupplierParty
                Select Case Current_XML_child.Name
                    Case "cac:Party"
                        Current_XML_Party = Current_XML_child
                    Case "cac:AccountingContact"
                        Current_XML_KONTAKT_PERSON = Current_XML_child
                End Select
            Next
        End If

        ' EndpointID is stored as dob_oib here, but it is overwritten when PartyLegalEntity holds
        ' a CompanyID, because that node is read after this loop.
        If Current_XML_Party IsNot Nothing Then
            For Each Current_XML_child As Xml.XmlNode In Current_XML_Party
                Select Case Current_XML_child.Name
                    Case "cbc:EndpointID"   '400GB2
                        ulazna_primka_external.dob_oib = Current_XML_child.InnerText
                    Case "cac:PartyLegalEntity" '  400GB2 1
                        Current_XML_PartyLegalEntity = Current_XML_child
                    Case "cac:PartyName"    '400GB2 1
                        Current_XML_PartyName = Current_XML_child
                    Case "cac:PostalAddress"    '  400GB2 [1..1]
                        Current_XML_PostalAddress = Current_XML_child
                End Select
            Next
        End If

        ' RegistrationName sets dob_naziv only provisionally; the PartyName block below runs later
        ' and replaces it with cbc:Name when that element is present.
        If Current_XML_PartyLegalEntity IsNot Nothing Then
            For Each Current_XML_child As Xml.XmlNode In Current_XML_PartyLegalEntity
                Select Case Current_XML_child.Name
                    Case "cbc:CompanyID"   '400GB2
                        ulazna_primka_external.dob_oib = Current_XML_child.InnerText
                    Case "cbc:RegistrationName"  '400GB2 1
                        ulazna_primka_external.dob_naziv = Current_XML_child.InnerText
                End Select
            Next
        End If

        If Current_XML_KONTAKT_PERSON IsNot Nothing Then
            For Each Current_XML_child As Xml.XmlNode In Current_XML_KONTAKT_PERSON
                Select Case Current_XML_child.Name
                    Case "cbc:Name" '400GB2 1
                        ulazna_primka_external.dob_kontakt_name = Current_XML_child.InnerText
                    Case "cbc:ElectronicMail" '400GB2 1
                        ulazna_primka_external.dob_kontakt_email = Current_XML_child.InnerText
                End Select
            Next
        End If


        ' Running after the legal-entity block gives PartyName precedence for dob_naziv, and the
        ' item code prefix further down is derived from that final name.
        If Current_XML_PartyName IsNot Nothing Then
            For Each Current_XML_child As Xml.XmlNode In Current_XML_PartyName
                Select Case Current_XML_child.Name
                    Case "cbc:Name"  '400GB2 1
                        ulazna_primka_external.dob_naziv = Current_XML_child.InnerText
                End Select
            Next
        End If

        ' Address parts are copied as text one by one; absent parts leave the corresponding fields
        ' untouched.
        If Current_XML_PostalAddress IsNot Nothing Then
            For Each Current_XML_child As Xml.XmlNode In Current_XML_PostalAddress
                Select Case Current_XML_child.Name
                    Case "cbc:StreetName"    '400GB2 [0..1]
                        ulazna_primka_external.dob_adresa_NAZIV = Current_XML_child.InnerText
                    Case "cbc:BuildingNumber" '400GB2 [0..1]
                        ulazna_primka_external.dob_adresa_BROJ = Current_XML_child.InnerText
                    Case "cbc:CityName"    '400GB2 [0..1]
                        ulazna_primka_external.dob_mjesto_NAZIV = Current_XML_child.InnerText
                    Case "cbc:PostalZone" '400GB2 [0..1]
                        ulazna_primka_external.dob_mjesto_CODE = Current_XML_child.InnerText
                End Select
            Next
        End If


        'cac:PaymentTerms PrepaidPaymentReferenceID
        Dim Current_XML_PaymentTerms As Xml.XmlNode = in_XML_Document.GetElementsByTagName("cac:PaymentTerms").Item(0)
        ' Only the first PaymentTerms element is read. Its PrepaidPaymentReferenceID becomes the
        ' document number only when broj is still empty after the header loop, so a non-empty
        ' header cbc:ID is kept; the Amount case assigns nothing.
        If Current_XML_PaymentTerms IsNot Nothing Then
            For Each Current_XML_child As Xml.XmlNode In Current_XML_PaymentTerms
                Select Case Current_XML_child.Name
                    Case "cbc:PrepaidPaymentReferenceID"    '400GB2 [0..n]
                        If ulazna_primka_external.broj = "" Then
                            ulazna_primka_external.broj = Current_XML_child.InnerText
                        End If
                    Case "cbc:Amount"   '400GB2 [0..1]   in invoice total
                End Select
            Next
        End If


        'cac:PayeeFinancialAccount
        Dim Current_XML_PayeeFinancialAccountt As Xml.XmlNode = in_XML_Document.GetElementsByTagName("cac:PayeeFinancialAccount").Item(0)
        ' The IBAN comes from the ID child of the first PayeeFinancialAccount found anywhere in
        ' the document.
        If Current_XML_PayeeFinancialAccountt IsNot Nothing Then
            For Each Current_XML_child As Xml.XmlNode In Current_XML_PayeeFinancialAccountt
                Select Case Current_XML_child.Name
                    Case "cbc:ID" '400GB2 1
                        ulazna_primka_external.dob_iban = Current_XML_child.InnerText
                End Select
            Next
        End If


        ' ==================== RACUN NOVA VARIJANTA ===================================
        Dim Current_XML_LegalMonetaryTotal As Xml.XmlNode = in_XML_Document.GetElementsByTagName("cac:LegalMonetaryTotal").Item(0)
        ' Only three totals are kept; the TaxExclusive, Prepaid and Payable cases assign nothing.
        If Current_XML_LegalMonetaryTotal IsNot Nothing Then
            For Each Current_XML_child As Xml.XmlNode In Current_XML_LegalMonetaryTotal
                Select Case Current_XML_child.Name
                    Case "cbc:LineExtensionAmount" '400GB2 1
                        ulazna_primka_external.Ukupno_VPC = XML_UBL21_Get_Double(Current_XML_child.InnerText)
                    Case "cbc:ChargeTotalAmount" '400GB2 1
                        ulazna_primka_external.Ukupno_POV_NAK = XML_UBL21_Get_Double(Current_XML_child.InnerText)
                    Case "cbc:TaxExclusiveAmount" '400GB2 1
                    Case "cbc:TaxInclusiveAmount" '400GB2 1
                        ulazna_primka_external.Ukupno_MPC = XML_UBL21_Get_Double(Current_XML_child.InnerText)
                    Case "cbc:PrepaidAmount" '400GB2 1
                    Case "cbc:PayableAmount" '400GB2 1
                End Select
            Next
            ' The tax total is derived, not read: TaxInclusiveAmount 125.00, ChargeTotalAmount 0
            ' and LineExtensionAmount 100.00 give 125.00 - 0 - 100.00 = 25.00. This runs only when
            ' LegalMonetaryTotal exists; otherwise Ukupno_PDV keeps whatever value the object
            ' started with.
            ulazna_primka_external.Ukupno_PDV = Math.Round(ulazna_primka_external.Ukupno_MPC - ulazna_primka_external.Ukupno_POV_NAK - ulazna_primka_external.Ukupno_VPC, 2)
        End If
        'UBL 2.1 end ----------------------------------------------------------------------------


        Dim ALL_XML_CreditNoteLines As Xml.XmlNodeList = in_XML_Document.GetElementsByTagName("cac:CreditNoteLine")
        ' Computed once, after supplier parsing has settled dob_naziv, and reused for every line
        ' to prefix the seller item code.
        Dim Sifra_Prefix As String = Get_Sifra_Prefix_EXTERNA_SIRVINA(ulazna_primka_external.dob_naziv)


        ' Each cac:InvoiceLine, in document order, becomes one row of Stavke_DTable; a document
        ' without lines adds no rows.
        Dim ALL_XML_InvoiceLines As Xml.XmlNodeList = in_XML_Document.GetElementsByTagName("cac:InvoiceLine")

        Dim tmp_barcode As String = ""
        Dim tmp_naziv As String = ""
        ' No element in the line loop changes the unit, so every row is stored with Kom.
        Dim tmp_jmj As String = "Kom"

        Dim tmp_sifra_dobavljaca As String = ""
        Dim tmp_EAN As String = ""
        Dim tmp_INST_EAN As String = ""

        Dim tmp_kolicina As Double = 0
        Dim tmp_price_Without_Taxes As Double = 0
        Dim tmp_price_Taxes As Double = 0
        Dim tmp_price_FINAL_Without_Taxes As Double = 0
        Dim tmp_price_FINAL As Double = 0

        Dim tmp_rabat_Percent As Double = 0
        Dim tmp_porez_Percent As Double = 0

        Dim tmp_price_VPC As Double = 0
        Dim tmp_price_POV_NAK As Double = 0

        Dim tmp_AllowanceCharge_Indicator As Boolean = False
        Dim tmp_AllowanceCharge_Indicator_Reason As String = ""
        Dim tmp_Allowance_BaseAmount As Double = 0
        Dim tmp_Allowance_amount As Double = 0
        Dim tmp_AllowanceCharge_Indicator_rabat_Percent As Double = 0
        Dim tmp_AllowanceCharge_Indicator_amount As Double = 0

        ' The resets below keep values from a previous line out of the current one when an element
        ' is missing. For example, a line with no tax Percent gets 0 rather than the prior line's
        ' rate.
        For Each XML_Credit_invoice As Xml.XmlNode In ALL_XML_InvoiceLines

            tmp_sifra_dobavljaca = ""
            tmp_EAN = ""

            tmp_naziv = ""
            tmp_jmj = "Kom"

            tmp_price_VPC = 0
            tmp_price_POV_NAK = 0

            tmp_kolicina = 0
            tmp_rabat_Percent = 0
            tmp_porez_Percent = 0

            tmp_price_FINAL_Without_Taxes = 0

            tmp_price_Taxes = 0
            tmp_AllowanceCharge_Indicator_amount = 0
            tmp_price_FINAL = 0

            For Each XML_Credit_line As Xml.XmlNode In XML_Credit_invoice
                Select Case XML_Credit_line.Name

                    Case "cbc:ID"   '400GB2 1
                    Case "cbc:Note" '400GB2 [0..n]
                    Case "cbc:InvoicedQuantity" '400GB2 1     "5"    "  330SN2 1   "6.000000"
                        tmp_kolicina = XML_UBL21_Get_Double(XML_Credit_line.InnerText)
                    ' The line's net amount drives every per-line money value computed after the
                    ' loop. PriceAmount is also read, but the stored unit price is recomputed from
                    ' this amount and the quantity.
                    Case "cbc:LineExtensionAmount" '400GB2 1   "5.85"   "  330SN2 1  "16.920000"
                        tmp_price_FINAL_Without_Taxes = XML_UBL21_Get_Double(XML_Credit_line.InnerText)
                    Case "cac:Item" '400GB2 1
                        For Each XML_Item_child As Xml.XmlNode In XML_Credit_line
                            Select Case XML_Item_child.Name
                                Case "cbc:Description" '  400GB2 [0..1]
                                    tmp_barcode = XML_Item_child.InnerText
                                Case "cbc:Name" '   400GB2 [0..1]
                                    tmp_naziv = XML_Item_child.InnerText
                                Case "cac:BuyersItemIdentification"
                                    For Each XML_Item_child_buyer As Xml.XmlNode In XML_Item_child
                                        Select Case XML_Item_child_buyer.Name
                                            Case "cbc:ID"
                                                tmp_INST_EAN = XML_Item_child_buyer.InnerText
                                        End Select
                                    Next
                                ' The seller's item code is later joined to Sifra_Prefix before it
                                ' is stored as pes_si_sifra.
                                Case "cac:SellersItemIdentification" '400GB2 [0..1]
                                    For Each XML_Item_child_Seller As Xml.XmlNode In XML_Item_child
                                        Select Case XML_Item_child_Seller.Name
                                            Case "cbc:ID"
                                                tmp_sifra_dobavljaca = XML_Item_child_Seller.InnerText
                                        End Select
                                    Next
                                ' The StandardItemIdentification ID is what ends up in the
                                ' pes_si_barcode column.
                                Case "cac:StandardItemIdentification"
                                    For Each XML_Item_child_StandardItemIdentification As Xml.XmlNode In XML_Item_child
                                        Select Case XML_Item_child_StandardItemIdentification.Name
                                            Case "cbc:ID"
                                                tmp_EAN = XML_Item_child_StandardItemIdentification.InnerText
                                        End Select
                                    Next
                                ' A missing Percent leaves the tax rate at 0, so the line is
                                ' treated as untaxed in the totals computed after the loop.
                                Case "cac:ClassifiedTaxCategory" '200GB1 [0..n]    "  400GB2 [0..1]"
                                    For Each XML_Item_child_ClassifiedTaxCategory As Xml.XmlNode In XML_Item_child
                                        Select Case XML_Item_child_ClassifiedTaxCategory.Name
                                            Case "cbc:ID"  '  400GB2 1    
                                            Case "cbc:Percent" '  400GB2 [0..1]    
                                                tmp_porez_Percent = XML_UBL21_Get_Double(XML_Item_child_ClassifiedTaxCategory.InnerText)
                                            Case "cacTaxScheme" '400GB2 1
                                        End Select
                                    Next
                            End Select
                        Next

                    Case "cac:Price" '400GB2 1
                        For Each XML_price_child As Xml.XmlNode In XML_Credit_line
                            Select Case XML_price_child.Name
                                Case "cbc:PriceAmount"   '  400GB2 1      "130.00000"
                                    tmp_price_Without_Taxes = XML_UBL21_Get_Double(XML_price_child.InnerText)
                                Case "cbc:BaseQuantity" '399BH2 1      "1.000000"
                            End Select
                        Next

                    ' ChargeIndicator is read in a separate first pass so the branch is known
                    ' before the other children are read, whatever their order. When one line has
                    ' several AllowanceCharge elements, later ones overwrite the values of earlier
                    ' ones.
                    Case "cac:AllowanceCharge" ' 400GB2 [0..n]
                        For Each XML_AllowanceCharge_child As Xml.XmlNode In XML_Credit_line
                            Select Case XML_AllowanceCharge_child.Name
                                Case "cbc:ChargeIndicator" '400GB2 1   "false"
                                    tmp_AllowanceCharge_Indicator = XML_UBL21_Get_Boolean(XML_AllowanceCharge_child.InnerText)
                            End Select
                        Next
                        ' A charge adds its Amount to the line's gross total, and its BaseAmount
                        ' becomes the per-item pes_si_pov_nak value.
                        If tmp_AllowanceCharge_Indicator = True Then
                            For Each XML_AllowanceCharge_child As Xml.XmlNode In XML_Credit_line
                                Select Case XML_AllowanceCharge_child.Name
                                    Case "cbc:AllowanceChargeReason" '  en-US] Promotional Item.    "  330SN5 1"Merry Christmas MPC(kn): 4.99 MPC(EUR): 8.30 OL: 0.009 PP: 0 PRV: 25 %""
                                        tmp_AllowanceCharge_Indicator_Reason = XML_AllowanceCharge_child.InnerText
                                    Case "cbc:MultiplierFactorNumeric" ' 330SN5 [0..1]  "0.030000"
                                        tmp_AllowanceCharge_Indicator_rabat_Percent = XML_UBL21_Get_Double(XML_AllowanceCharge_child.InnerText)
                                    Case "cbc:Amount" '400GB2 [0..1]   "1.79" "  330SN5 1 0.00000"
                                        tmp_AllowanceCharge_Indicator_amount = XML_UBL21_Get_Double(XML_AllowanceCharge_child.InnerText)

                                    Case "cbc:BaseAmount"  '330BH2 [0..1]        "  400GB2 1 5.78000"
                                        tmp_price_POV_NAK = XML_UBL21_Get_Double(XML_AllowanceCharge_child.InnerText)

                                End Select
                            Next
                        Else
                            ' An allowance reaches the row only through its
                            ' MultiplierFactorNumeric, which is stored as the rebate percent; the
                            ' totals after the loop are computed without it.
                            For Each XML_AllowanceCharge_child As Xml.XmlNode In XML_Credit_line
                                Select Case XML_AllowanceCharge_child.Name
                                    Case "cbc:AllowanceChargeReason" '  en-US] Promotional Item.    "  330SN5 1"Merry Christmas MPC(kn): 4.99 MPC(EUR): 8.30 OL: 0.009 PP: 0 PRV: 25 %""
                                        tmp_AllowanceCharge_Indicator_Reason = XML_AllowanceCharge_child.InnerText
                                    Case "cbc:MultiplierFactorNumeric" ' 330SN5 [0..1]  "0.030000"
                                        tmp_rabat_Percent = XML_UBL21_Get_Double(XML_AllowanceCharge_child.InnerText)
                                    Case "cbc:Amount" '400GB2 [0..1]   "1.79" "  330SN5 1 0.00000"
                                        tmp_Allowance_amount = XML_UBL21_Get_Double(XML_AllowanceCharge_child.InnerText)
                                    Case "cbc:BaseAmount"  '330BH2 [0..1]        "  400GB2 1 5.78000"
                                        tmp_Allowance_BaseAmount = XML_UBL21_Get_Double(XML_AllowanceCharge_child.InnerText)
                                End Select
                            Next
                        End If
                End Select
            Next

            ' Worked example with quantity 6, LineExtensionAmount 16.92, 25 percent tax and no
            ' charge: gross is 0 + 16.92 * 125 / 100 = 21.15, tax is 16.92 * 25 / 100 = 4.23 and
            ' the unit price is 16.92 / 6 = 2.82.
            tmp_price_FINAL = tmp_AllowanceCharge_Indicator_amount + tmp_price_FINAL_Without_Taxes * (100 + tmp_porez_Percent) / 100
            tmp_price_Taxes = tmp_price_FINAL_Without_Taxes * tmp_porez_Percent / 100

            ' Skipping a zero quantity avoids an infinite or NaN unit price; such a line keeps a
            ' unit price of 0.
            If tmp_kolicina <> 0 Then
                tmp_price_VPC = tmp_price_FINAL_Without_Taxes / tmp_kolicina
            End If

            ' Gross, tax and unit price go through mod_public_ROUND_DOUBLE with 2 as argument,
            ' while the net amount is stored as read.
            tmp_price_FINAL = mod_public_ROUND_DOUBLE(tmp_price_FINAL, 2)
            tmp_price_Taxes = mod_public_ROUND_DOUBLE(tmp_price_Taxes, 2)
            tmp_price_VPC = mod_public_ROUND_DOUBLE(tmp_price_VPC, 2)

            ' For example, prefix P and seller code A100 give P_A100; an empty seller code stays
            ' empty and gets no prefix.
            If tmp_sifra_dobavljaca <> "" Then
                tmp_sifra_dobavljaca = Sifra_Prefix & "_" & tmp_sifra_dobavljaca
            End If

            ' The row comes from Stavke_DTable.NewRow so it has that table's columns; it is added
            ' only after its columns are filled.
            Dim r As DataRow = ulazna_primka_external.Stavke_DTable.NewRow()

            ' Both key columns are written as DBNull, so the new row carries no key values.
            r.Item("pes_id_pk") = DBNull.Value
            r.Item("pes_pez_id_fk") = DBNull.Value
            ' Text values pass through mod_convert_data_APP_To_DB_Get_TEXT, while numeric values
            ' are stored directly.
            r.Item("pes_si_sifra") = mod_convert_data_APP_To_DB_Get_TEXT(tmp_sifra_dobavljaca)
            r.Item("pes_si_barcode") = mod_convert_data_APP_To_DB_Get_TEXT(tmp_EAN)
            r.Item("pes_si_naziv") = mod_convert_data_APP_To_DB_Get_TEXT(tmp_naziv)
            r.Item("pes_si_jmj") = mod_convert_data_APP_To_DB_Get_TEXT(tmp_jmj)

            r.Item("pes_si_cijena_vpc") = tmp_price_VPC
            r.Item("pes_si_pov_nak") = tmp_price_POV_NAK
            r.Item("pes_kolicina") = tmp_kolicina

            r.Item("pes_rabat_postotak") = tmp_rabat_Percent
            r.Item("pes_porez_postotak") = tmp_porez_Percent

            r.Item("pes_uk_VPC") = tmp_price_FINAL_Without_Taxes
            r.Item("pes_uk_PDV") = tmp_price_Taxes
            ' The charge Amount is stored as this line total, while pes_si_pov_nak holds the
            ' charge's BaseAmount.
            r.Item("pes_uk_POV_NAK") = tmp_AllowanceCharge_Indicator_amount
            r.Item("pes_uk_MPC") = tmp_price_FINAL

            ulazna_primka_external.Stavke_DTable.Rows.Add(r)

        Next

        ' The view is taken after every line has been added, so it reflects the complete item
        ' list.
        ulazna_primka_external.Stavke_DView = ulazna_primka_external.Stavke_DTable.DefaultView

        Return ulazna_primka_external
    End Function

    ''' <summary>
    ''' Only a case-insensitive TRUE yields True; any other text, including 1, gives False.
    ''' </summary>
    Private Function XML_UBL21_Get_Boolean(ByVal in_text As String) As Boolean
        If in_text.ToUpper = "TRUE" Then Return True
        Return False
    End Function

    Private Function XML_UBL21_Get_Double(in_text As String) As Double
        Try
            Dim locCurValue1 As Double
            ' The separator comes from the application's current culture, which TryParse without a
            ' provider also uses, so the rewritten text parses under that same culture.
            Dim tmp_dec_separator As String = System.Windows.Forms.Application.CurrentCulture.NumberFormat.NumberDecimalSeparator

            ' Both dot and comma are replaced with that separator: under a comma culture,
            ' 16.920000 becomes 16,920000 and parses to 16.92. A failed TryParse leaves 0 in the
            ' result, and any exception also returns 0.
            Double.TryParse(Replace(Replace(in_text, ".", tmp_dec_separator), ",", tmp_dec_separator), locCurValue1)
            Return locCurValue1
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Private Function XML_UBL21_Get_Date(in_text As String) As DateTime
        Try
            ' Only the exact yyyy-MM-dd form is accepted. Anything else is caught, and the
            ' function returns Nothing, which for DateTime is DateTime.MinValue.
            Dim tmp_Date_New As DateTime = DateTime.ParseExact(in_text, "yyyy-MM-dd", System.Globalization.DateTimeFormatInfo.InvariantInfo)
            Return tmp_Date_New
        Catch ex As Exception

        End Try
        Return Nothing
    End Function

    Private Function XML_UBL21_Get_Date_Time(in_text_date As String, in_text_time As String) As DateTime
        Try
            Dim tmp_Date_New As DateTime
            ' Time text such as 10:15:30.123+01:00 splits into 10, 15, 30.123+01 and 00. The first
            ' two characters of the first three parts give 10:15:30, dropping the fraction and the
            ' zone offset.
            Dim tmp_time As String() = in_text_time.Split(":"c)
            Dim tmp_hh_mm_ss As String = ""
            ' An empty or colon-free time gives a single part and keeps tmp_hh_mm_ss empty. A time
            ' with only two parts fails on the third index and falls to the catch.
            If tmp_time.Length <> 1 Then
                tmp_hh_mm_ss = tmp_time(0).Substring(0, 2) & ":" & tmp_time(1).Substring(0, 2) & ":" & tmp_time(2).Substring(0, 2)
            End If

            Dim time_date As String = in_text_date & " " & tmp_hh_mm_ss
            ' Trim removes the trailing space left when there is no time, so the date-only format
            ' below can match.
            time_date = time_date.Trim()
            ' The format is chosen by whether a time was extracted; any parse failure ends in the
            ' catch and returns DateTime.MinValue.
            If tmp_hh_mm_ss <> "" Then
                tmp_Date_New = DateTime.ParseExact(time_date, "yyyy-MM-dd HH:mm:ss", System.Globalization.DateTimeFormatInfo.InvariantInfo)
            Else
                tmp_Date_New = DateTime.ParseExact(time_date, "yyyy-MM-dd", System.Globalization.DateTimeFormatInfo.InvariantInfo)
            End If

            Return tmp_Date_New
        Catch ex As Exception
        End Try
        Return Nothing
    End Function

End Module
