''' <summary>
''' Plain data holders mirror the element names of a UBL-style invoice and keep every value as text;
''' the root class holds header fields plus one supplier, customer, payment, tax-total and
''' monetary-total object and lists of document allowances/charges and invoice lines. Nested objects
''' and lists are created with their owner, so a new invoice can be filled in without null checks
''' and its lists start empty. Only the invoice line has logic: its four helpers scan the line-level
''' allowance/charge list, pick the first entry whose ChargeIndicator reads "FALSE" (allowance) or
''' "TRUE" (charge), ignoring case, and turn one of its text amounts into a Double with
''' mod_eracun_ubl_XML_Convert_STRING_TO_DOUBLE.
''' </summary>
Public Class cls_Eracun_UBL21
    Public var_U_SUSTAVU_PDV As Boolean, var_Email_SUPPLIER As String, var_Email_CUSTOMER As String

    Public var_CustomizationID As String
    Public var_ProfileID As String

    Public var_ID As String
    Public var_IssueDate As String 'Datum izdavanja
    Public var_IssueTime As String 'Vrijeme generiranja dokumenta
    Public var_DueDate As String 'Datum dospijeća
    Public var_InvoiceTypeCode As String
    Public var_Note_1 As String
    Public var_Note_2 As String 'Opaska
    Public var_TaxPointDate As String
    Public var_DocumentCurrencyCode As String
    Public var_TaxCurrencyCode As String

    Public var_Obj_ACCOUNTING_SUPPLIER_PARTY As New cls_Eracun_UBL21_Sub_ACCOUNTING_SUPPLIER_PARTY
    Public var_Obj_ACCOUNTING_CUSTOMER_PARTY As New cls_Eracun_UBL21_Sub_ACCOUNTING_CUSTOMER_PARTY

    Public var_Obj_PAYMENT_MEANS As New cls_Eracun_UBL21_Sub_PAYMENT_MEANS
    ''' <summary>
    ''' Allowances and charges for the whole document; the line helpers read only each line's own
    ''' list, never this one.
    ''' </summary>
    Public var_Obj_ALLOWANCE_CHARGE_List As New List(Of cls_Eracun_UBL21_Sub_ALLOWANCE_CHARGE)
    Public var_Obj_TAX_TOTAL As New cls_Eracun_UBL21_Sub_TAX_TOTAL
    Public var_Obj_LEGAL_MONETARY_TOTAL As New cls_Eracun_UBL21_Sub_LEGAL_MONETARY_TOTAL
    Public var_Obj_INVOICE_LINE_List As New List(Of cls_Eracun_UBL21_Sub_INVOICE_LINE)

End Class

Public Class cls_Eracun_UBL21_Sub_ACCOUNTING_SUPPLIER_PARTY
    Public v_EndpointID As String
    Public v_PartyIdentification As String
    Public v_PartyName As String
    Public v_PostalAddress_StreetName As String
    Public v_PostalAddress_CityName As String
    Public v_PostalAddress_PostalZone As String
    Public v_PostalAddress_Country_IdentificationCode As String
    Public v_PartyTaxScheme_CompanyID As String
    Public v_PartyTaxScheme_TaxScheme_ID As String
    Public v_PartyLegalEntity_RegistrationName As String
End Class

Public Class cls_Eracun_UBL21_Sub_ACCOUNTING_CUSTOMER_PARTY
    Public v_EndpointID As String
    Public v_PartyIdentification As String
    Public v_PartyName As String
    Public v_PostalAddress_StreetName As String
    Public v_PostalAddress_CityName As String
    Public v_PostalAddress_PostalZone As String
    Public v_PostalAddress_Country_IdentificationCode As String
    Public v_PartyTaxScheme_CompanyID As String
    Public v_PartyTaxScheme_TaxScheme_ID As String
    Public v_PartyLegalEntity_RegistrationName As String
    Public v_PartyLegalEntity_CompanyID As String
End Class

Public Class cls_Eracun_UBL21_Sub_PAYMENT_MEANS
    Public var_PaymentMeansCode As String
    Public var_InstructionNote As String
    Public var_PayeeFinancialAccount_ID As String
End Class

Public Class cls_Eracun_UBL21_Sub_ALLOWANCE_CHARGE
    Public var_ChargeIndicator As String
    Public var_AllowanceChargeReason As String
    Public var_MultiplierFactorNumeric As String
    Public var_Amount As String
    Public var_BaseAmount As String
    Public var_TaxCategory_ID As String
    Public var_TaxCategory_Percent As String
    Public var_TaxCategory_TaxExemptionReason As String
    Public var_TaxCategory_TaxScheme_ID As String
End Class


Public Class cls_Eracun_UBL21_Sub_TAX_TOTAL
    Public var_TaxAmount As String
    ''' <summary>
    ''' The subtotal list starts empty; var_TaxAmount is stored separately and is not computed from
    ''' the subtotals here.
    ''' </summary>
    Public TaXSubTotal_List As New List(Of cls_Eracun_UBL21_Sub_TAX_TOTAL_SUB)
End Class

Public Class cls_Eracun_UBL21_Sub_TAX_TOTAL_SUB ' OVO JE JEDNA STAVKA U LISTI
    Public var_TaxableAmount As String
    Public var_TaxAmount As String
    Public var_TaxCategory_ID As String
    Public var_TaxCategory_Percent As String
    Public var_TaxCategory_TaxExemptionReason As String
    Public var_TaxCategory_TaxScheme_ID As String
End Class

Public Class cls_Eracun_UBL21_Sub_LEGAL_MONETARY_TOTAL
    Public var_LineExtensionAmount As String
    Public var_TaxExclusiveAmount As String
    Public var_TaxInclusiveAmount As String
    Public var_AllowanceTotalAmount As String
    Public var_ChargeTotalAmount As String
    Public var_PrepaidAmount As String
    Public var_PayableRoundingAmount As String
    Public var_PayableAmount As String
End Class

Public Class cls_Eracun_UBL21_Sub_INVOICE_LINE
    Public var_ID As String
    Public var_Note As String
    Public var_InvoicedQuantity As String
    Public var_LineExtensionAmount As String
    ''' <summary>
    ''' Line-level allowances and charges; this is the only list the GetVal helpers below scan.
    ''' </summary>
    Public InvoiceLIne_ALLOWANCE_CHARGE_List As New List(Of cls_Eracun_UBL21_Sub_ALLOWANCE_CHARGE)
    Public var_Item_Description As String
    Public var_Item_Name As String
    Public var_Item_BuyersItemIdentification_ID As String
    ''' <summary>
    ''' Declared Object, unlike the string fields around it, so code reading it must convert the
    ''' value itself.
    ''' </summary>
    Public var_Item_SellersItemIdentification_ID As Object
    Public var_Item_StandardItemIdentification As String
    Public var_Item_ClassifiedTaxCategory_ID As String
    Public var_Item_ClassifiedTaxCategory_Percent As String
    Public var_Item_ClassifiedTaxCategory_TaxScheme_ID As String
    Public var_Price_PriceAmount As String
    Public var_Price_BaseQuantity As String
    ''' <summary>
    ''' Price-level allowances and charges are kept apart from the line list and are ignored by the
    ''' helpers.
    ''' </summary>
    Public var_Price_ALLOWANCE_CHARGE_List As New List(Of cls_Eracun_UBL21_Sub_ALLOWANCE_CHARGE)

    ''' <summary>
    ''' Returns the MultiplierFactorNumeric of the first allowance ("false" in any case), or 0 when
    ''' the list holds none; every entry checked must have a non-Nothing ChargeIndicator, since
    ''' ToUpper is called on it.
    ''' </summary>
    Public Function GetVal_POPUST_POSTOTAK() As Double
        GetVal_POPUST_POSTOTAK = 0
        For Each loopVar As cls_Eracun_UBL21_Sub_ALLOWANCE_CHARGE In Me.InvoiceLIne_ALLOWANCE_CHARGE_List
            If loopVar.var_ChargeIndicator.ToUpper = "FALSE" Then
                GetVal_POPUST_POSTOTAK = mod_eracun_ubl_XML_Convert_STRING_TO_DOUBLE(loopVar.var_MultiplierFactorNumeric)
                Exit For
            End If
        Next
    End Function
    ''' <summary>
    ''' -1 marks "no allowance found"; the line then falls back to var_LineExtensionAmount, e.g. an
    ''' empty list with LineExtensionAmount "50" gives the converted value of "50".
    ''' </summary>
    Public Function GetVal_UKUPNO_BEZ_POPUSTA() As Double
        GetVal_UKUPNO_BEZ_POPUSTA = -1
        For Each loopVar As cls_Eracun_UBL21_Sub_ALLOWANCE_CHARGE In Me.InvoiceLIne_ALLOWANCE_CHARGE_List
            If loopVar.var_ChargeIndicator.ToUpper = "FALSE" Then
                GetVal_UKUPNO_BEZ_POPUSTA = mod_eracun_ubl_XML_Convert_STRING_TO_DOUBLE(loopVar.var_BaseAmount)
                Exit For
            End If
        Next
        ' The fallback also fires if an allowance's BaseAmount itself converts to -1, because the
        ' sentinel and a real value can't be told apart.
        If GetVal_UKUPNO_BEZ_POPUSTA = -1 Then GetVal_UKUPNO_BEZ_POPUSTA = mod_eracun_ubl_XML_Convert_STRING_TO_DOUBLE(var_LineExtensionAmount)
    End Function
    ''' <summary>
    ''' Takes BaseAmount of the first charge ("true" in any case); 0 if no charge exists, and any
    ''' later charges in the list are ignored.
    ''' </summary>
    Public Function GetVal_POVRATNA_NAKNADA_JMJ() As Double
        GetVal_POVRATNA_NAKNADA_JMJ = 0
        For Each loopVar As cls_Eracun_UBL21_Sub_ALLOWANCE_CHARGE In Me.InvoiceLIne_ALLOWANCE_CHARGE_List
            If loopVar.var_ChargeIndicator.ToUpper = "TRUE" Then
                GetVal_POVRATNA_NAKNADA_JMJ = mod_eracun_ubl_XML_Convert_STRING_TO_DOUBLE(loopVar.var_BaseAmount)
                Exit For
            End If
        Next
    End Function
    ''' <summary>
    ''' Same scan as the per-unit helper but returns the charge's Amount instead of its BaseAmount,
    ''' so both values come from one and the same first charge.
    ''' </summary>
    Public Function GetVal_POVRATNA_NAKNADA_UKUPNO() As Double
        GetVal_POVRATNA_NAKNADA_UKUPNO = 0
        For Each loopVar As cls_Eracun_UBL21_Sub_ALLOWANCE_CHARGE In Me.InvoiceLIne_ALLOWANCE_CHARGE_List
            If loopVar.var_ChargeIndicator.ToUpper = "TRUE" Then
                GetVal_POVRATNA_NAKNADA_UKUPNO = mod_eracun_ubl_XML_Convert_STRING_TO_DOUBLE(loopVar.var_Amount)
                Exit For
            End If
        Next
    End Function

End Class
