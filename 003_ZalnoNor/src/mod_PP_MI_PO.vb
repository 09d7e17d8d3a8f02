Imports System.IO

Module mod_PP_MI_PO
#Region "Declarations"
    ''' <summary>
    ''' Both entry points go through the one save step and so share this field. A folder picked
    ''' while saving for one taxpayer is offered next time for the other as well.
    ''' </summary>
    Dim mod_PP_MI_PO_InitDir As String = "C:\"
#End Region

    ''' <summary>
    ''' Entry point for the first fixed taxpayer. Any exception while building or saving is shown in
    ''' full (ex.ToString) in an error dialog and is not passed on to the caller.
    ''' </summary>
    Public Sub mod_PP_MI_PO_StartOption_SAVE_PP_MI_PO_XML_WELROBEX(inObj As cls_izvj_Fin_PREZ_NA_POTROSNJU)
        Try
            ' The whole XML text is built before any dialog opens. If the builder throws, no save
            ' dialog appears and the catch below reports the error.
            Dim text_XML As String = mod_PP_MI_PO_GetXML_Text_PPMIPO_WELROBEX(inObj)

            ' The save step gets the finished text and neither parses nor changes it.
            Call mod_PP_MI_PO_SubOption_SAVE_PP_MI_PO_XML(text_XML, inObj)

        Catch ex As Exception
            ' The save step wraps its own body in a catch-all, so exceptions that reach this
            ' handler come mainly from the builder call above.
            Dim msg As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            msg.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the other entry point, using the second taxpayer's fixed data.
    ''' </summary>
    Public Sub mod_PP_MI_PO_StartOption_SAVE_PP_MI_PO_XML_FERAL(inObj As cls_izvj_Fin_PREZ_NA_POTROSNJU)
        Try
            ' This differs from the first entry point only in which builder it calls. The save
            ' step and the error handling are the same.
            Dim text_XML As String = mod_PP_MI_PO_GetXML_Text_PPMIPO_FERAL(inObj)

            Call mod_PP_MI_PO_SubOption_SAVE_PP_MI_PO_XML(text_XML, inObj)

        Catch ex As Exception
            Dim msg As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            msg.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Shared save step for both taxpayers. It proposes a file name, asks for the path and writes
    ''' the XML text exactly as given.
    ''' </summary>
    Private Sub mod_PP_MI_PO_SubOption_SAVE_PP_MI_PO_XML(inXML As String, inObj As cls_izvj_Fin_PREZ_NA_POTROSNJU)
        Try
            ' A new dialog is created on each save, so no dialog state carries over between saves
            ' except the starting folder taken from the module field.
            Dim saveFileDialog1 As New SaveFileDialog()

            ' The filter string has the form "description|pattern". The dialog lists only this one
            ' entry, which matches files ending in .xml.
            saveFileDialog1.Filter = "Blue POS PP MI PO XML File(*.xml)|*.xml"
            saveFileDialog1.InitialDirectory = mod_PP_MI_PO_InitDir
            ' FilterIndex is 1-based, so 1 selects the single filter defined above.
            saveFileDialog1.FilterIndex = 1
            ' RestoreDirectory puts the process working directory back after the dialog closes, so
            ' picking a folder here does not change relative paths used elsewhere.
            saveFileDialog1.RestoreDirectory = True

            Dim savefile_name As String = ""
            ' The proposed name is PPMIPO_<company>_<start ddMMyyyy>_<end ddMMyyyy>.xml. Spaces
            ' are stripped afterwards, including those inside the company name.
            savefile_name += "PPMIPO_" & varConfig_LICENCE_WORK.str_CONFIG_CompanyName.Trim
            savefile_name += "_" & inObj.SelectedDay_Start.ToString("ddMMyyyy")
            savefile_name += "_" & inObj.SelectedDay_End.ToString("ddMMyyyy")
            savefile_name += ".xml"
            ' Replace removes only the plain space character. Tabs or other whitespace inside the
            ' company name stay in the proposed name.
            savefile_name = savefile_name.Replace(" ", "")
            ' The check runs on the finished name, after the prefix, both dates, the extension and
            ' the space removal have all been applied.
            savefile_name = mod_public_Check_And_CorrectFileName(savefile_name)

            ' The name is only a proposal. The user can edit the name or the folder, and all code
            ' after the dialog uses the returned FileName, not savefile_name.
            saveFileDialog1.FileName = savefile_name

            ' Cancelling the dialog skips writing and shows no message.
            If (saveFileDialog1.ShowDialog() = DialogResult.OK) Then
                ' This is kept in a module field, so the next save in the same run opens in the
                ' last used folder. It starts at "C:\" on each program start.
                mod_PP_MI_PO_InitDir = GetFileDirectoryFromFullPath(saveFileDialog1.FileName)

                ' The writer is declared outside the inner Try so that the Close step after it can
                ' reach it. It stays Nothing if the StreamWriter constructor throws.
                Dim writer As System.IO.StreamWriter = Nothing

                Try
                    ' The second argument turns append mode off. If the chosen file already
                    ' exists, its content is replaced by the XML. Encoding.Unicode writes UTF-16
                    ' little-endian with a byte order mark.
                    writer = New System.IO.StreamWriter(saveFileDialog1.FileName, False, System.Text.Encoding.Unicode)
                    ' The text is written in one call with nothing placed before it, so the file
                    ' has no XML declaration. XML readers can tell UTF-16 from the byte order
                    ' mark, and the non-ASCII letters in the fixed Croatian texts are stored
                    ' directly in that encoding.
                    writer.Write(inXML)

                    ' The confirmation is shown only after Write returns without an exception. A
                    ' failure goes to the catch below, which shows only the exception message.
                    Dim msg As New frm_Pub_MESSAGEBOX(frmExt_Racuni_MsgBox_DATOTEKA & " " & saveFileDialog1.FileName & " " & frmExt_Racuni_MsgBox_JE_USPJESNO_KREIRANA, Enum_MessageBox.MSG_INFO)
                    msg.ShowDialog()

                Catch ex As Exception
                    ' Only ex.Message is shown here, while the outer handlers show ex.ToString
                    ' with the stack trace. The folder field is updated before the write starts,
                    ' so a failed write still changes the starting folder for the next save.
                    Dim msg As New frm_Pub_MESSAGEBOX(frmExt_Racuni_MsgBox_ERROR_SAVING_FILE & " " & ex.Message, Enum_MessageBox.MSG_ERROR)
                    msg.ShowDialog()
                End Try

                Try
                    ' This runs after the write, whether it succeeded or failed. Close flushes the
                    ' writer's buffer and releases the file, and the empty Catch discards any
                    ' exception from this step without a message.
                    writer.Close()
                Catch
                End Try
            End If
        Catch ex As Exception
            ' This handler covers the dialog setup, the building of the proposed name and the
            ' folder extraction. Errors there are shown with the full exception text.
            Dim msg As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            msg.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Builds the return for one taxpayer whose details are the constants below. The FERAL builder
    ''' has identical markup, so any change to element names or order must be made in both. Values
    ''' are appended unescaped, so none of them may contain "&lt;" or "&amp;".
    ''' </summary>
    Private Function mod_PP_MI_PO_GetXML_Text_PPMIPO_WELROBEX(inObj As cls_izvj_Fin_PREZ_NA_POTROSNJU) As String
        ' This name goes only into the Autor metadata element. The taxpayer's own name in Obveznik
        ' comes from lcPIME and lcPREZIME.
        Dim lcNameSurname As String = "MARKO MARIĆ"

        Dim lcPIME As String = "IVANA"
        Dim lcPREZIME As String = "HORVAT"
        ' The OIB is written exactly as given. No length or check-digit test is made on it here.
        Dim lcOIB_OBVEZNIKA As String = "12345678901"
        Dim lcMJESTO_SJEDISTA As String = "PRIMJEROVO"
        Dim lcULICA_OBVEZNIKA As String = "ULICA PRIMJERA"
        Dim lcBROJ_OBVEZNIKA As String = "10"
        ' The branch code is written once, in Zaglavlje after Obveznik.
        Dim lcISPOSTAVA As String = "1111"
        Dim lcADRESANT As String = "Ministarstvo Financija, Porezna uprava, Zagreb"
        ' The municipality code and name appear only inside the single Obracun element.
        Dim lcSifraOpcineGrada As String = "11111"
        Dim lcNazivOpcineGrada As String = "PRIMJEROVO"
        ' This value is used only for BrojObjekata in the Obracun. The total UkBrojObjekata is a
        ' separate literal.
        Dim lcBrojObjekata As String = "1"
        ' The rate is only written out as text. The tax below comes from inObj.GrPica_PNP and is
        ' not computed from this rate and the base.
        Dim lcStopaPoreza As String = "3.00"

        ' Append returns the same builder instance, so assigning its result back to _sb changes
        ' nothing. The text simply grows in the order of the calls.
        Dim _sb As New System.Text.StringBuilder

        ' XML allows whitespace around the equals sign, so "verzijaSheme = " and the double space
        ' before xmlns still give well-formed attributes. The xmlns on the root sets the default
        ' namespace for every descendant that does not redeclare it.
        _sb = _sb.Append("<ObrazacPPMIPO verzijaSheme = ")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append("1.0")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append("  xmlns=")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append("http://e-porezna.porezna-uprava.hr/sheme/zahtjevi/ObrazacPPMIPO/v1-0")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append(">")
        _sb = _sb.Append(ControlChars.NewLine)

        ' This xmlns redeclares the default namespace. Metapodaci and every element inside it,
        ' down to Adresant, therefore belong to the Metapodaci namespace rather than to the root
        ' one.
        _sb = _sb.Append("<Metapodaci xmlns = ")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append("http://e-porezna.porezna-uprava.hr/sheme/Metapodaci/v2-0")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append(">")
        _sb = _sb.Append(ControlChars.NewLine)

        ' dc is an ordinary unprefixed attribute whose value is a Dublin Core term URI. It is not
        ' a namespace declaration, so Naslov stays in the Metapodaci namespace.
        _sb = _sb.Append("<Naslov dc = ")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append("http://purl.org/dc/elements/1.1/title")
        _sb = _sb.Append(ControlChars.Quote)
        ' This is a fixed Croatian title. Its non-ASCII letters are kept intact because the save
        ' step writes the text as UTF-16.
        _sb = _sb.Append(">Izvješće o obračunu poreza na potrošnju</Naslov>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Autor dc = ")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append("http://purl.org/dc/elements/1.1/creator")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append(">")
        _sb = _sb.Append(lcNameSurname)
        _sb = _sb.Append("</Autor>")
        _sb = _sb.Append(ControlChars.NewLine)

        ' Uses local time from Now, written without a time-zone offset.
        Dim lcDatumIzracuna As String = mod_PP_MI_PO_GetDate_String(Now)
        _sb = _sb.Append("<Datum dc = ")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append("http://purl.org/dc/elements/1.1/date")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append(" > ")
        _sb = _sb.Append(lcDatumIzracuna)
        _sb = _sb.Append("</Datum>")
        _sb = _sb.Append(ControlChars.NewLine)

        ' This attribute is written as dc= without spaces, unlike its neighbours. Both spellings
        ' give the same attribute.
        _sb = _sb.Append("<Format dc=")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append("http://purl.org/dc/elements/1.1/format")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append(">text/xml</Format>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Jezik dc = ")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append("http://purl.org/dc/elements/1.1/language")
        _sb = _sb.Append(ControlChars.Quote)
        ' The language code is a fixed literal and does not follow the culture of the machine
        ' running the program.
        _sb = _sb.Append(">hr-HR</Jezik>")
        _sb = _sb.Append(ControlChars.NewLine)

        ' A new GUID is made on every call, so saving the same period twice gives two different
        ' identifiers.
        Dim lcIDENTIFICATOR As String = System.Guid.NewGuid.ToString
        ' Guid.ToString with no format argument gives 36 characters: 32 lowercase hex digits in
        ' five groups separated by hyphens.
        _sb = _sb.Append("<Identifikator dc = ")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append("http://purl.org/dc/elements/1.1/identifier")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append(">")
        _sb = _sb.Append(lcIDENTIFICATOR)
        _sb = _sb.Append("</Identifikator>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Uskladjenost dc = ")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append("http://purl.org/dc/terms/conformsTo")
        _sb = _sb.Append(ControlChars.Quote)
        ' This names the same v1-0 form as the root namespace URI and verzijaSheme 1.0. A change
        ' of schema version means editing all three, in both builders.
        _sb = _sb.Append(">ObrazacPPMIPO-v1-0</Uskladjenost>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Tip dc = ")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append("http://purl.org/dc/elements/1.1/type")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append(">Elektronički obrazac</Tip>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Adresant>")
        _sb = _sb.Append(lcADRESANT)
        _sb = _sb.Append("</Adresant>")
        _sb = _sb.Append(ControlChars.NewLine)

        ' Closing Metapodaci ends the redeclared namespace. Zaglavlje and Tijelo, which follow,
        ' are back in the root's default namespace.
        _sb = _sb.Append("</Metapodaci>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Zaglavlje>")
        _sb = _sb.Append(ControlChars.NewLine)

        ' Period bounds are written as dates only; any time of day in SelectedDay_Start or
        ' SelectedDay_End is dropped.
        Dim lcDatumOd As String = mod_PP_MI_PO_GetDate_String_Short(inObj.SelectedDay_Start)
        ' Both period bounds are written as given, and their order is not compared here.
        Dim lcDatumDo As String = mod_PP_MI_PO_GetDate_String_Short(inObj.SelectedDay_End)

        _sb = _sb.Append("<Razdoblje>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<DatumOd>")
        _sb = _sb.Append(lcDatumOd)
        _sb = _sb.Append("</DatumOd>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<DatumDo>")
        _sb = _sb.Append(lcDatumDo)
        _sb = _sb.Append("</DatumDo>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("</Razdoblje>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Obveznik>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Ime>")
        _sb = _sb.Append(lcPIME)
        _sb = _sb.Append("</Ime>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Prezime>")
        _sb = _sb.Append(lcPREZIME)
        _sb = _sb.Append("</Prezime>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<OIB>")
        _sb = _sb.Append(lcOIB_OBVEZNIKA)
        _sb = _sb.Append("</OIB>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Adresa>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Mjesto>")
        _sb = _sb.Append(lcMJESTO_SJEDISTA)
        _sb = _sb.Append("</Mjesto>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Ulica>")
        _sb = _sb.Append(lcULICA_OBVEZNIKA)
        _sb = _sb.Append("</Ulica>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Broj>")
        _sb = _sb.Append(lcBROJ_OBVEZNIKA)
        _sb = _sb.Append("</Broj>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("</Adresa>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("</Obveznik>")
        _sb = _sb.Append(ControlChars.NewLine)

        ' Ispostava sits beside Obveznik inside Zaglavlje, not inside Obveznik.
        _sb = _sb.Append("<Ispostava>")
        _sb = _sb.Append(lcISPOSTAVA)
        _sb = _sb.Append("</Ispostava>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("</Zaglavlje>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Tijelo>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Obracuni>")
        _sb = _sb.Append(ControlChars.NewLine)

        ' This is the only calculation line for the whole period. RedniBroj below is the fixed
        ' ordinal 1 because no second line is ever written.
        _sb = _sb.Append("<Obracun>")
        _sb = _sb.Append(ControlChars.NewLine)

        ' Base and tax are formatted once and reused both for the single Obracun and for the
        ' totals. The totals are only correct while there is exactly one calculation line.
        Dim lcOsnovica As String = mod_PP_MI_PO_GetString_From_Double(inObj.GrPica_OSNOVICA)
        ' The tax is taken as the caller computed it, so Porez need not equal Osnovica times
        ' Stopa. For a base of 1000, the fixed rate implies 30, but whatever GrPica_PNP holds is
        ' written.
        Dim lcPorez As String = mod_PP_MI_PO_GetString_From_Double(inObj.GrPica_PNP)

        _sb = _sb.Append("<RedniBroj>")
        _sb = _sb.Append("1")
        _sb = _sb.Append("</RedniBroj>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<SifraOpcineGrada>")
        _sb = _sb.Append(lcSifraOpcineGrada)
        _sb = _sb.Append("</SifraOpcineGrada>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<NazivOpcineGrada>")
        _sb = _sb.Append(lcNazivOpcineGrada)
        _sb = _sb.Append("</NazivOpcineGrada>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<BrojObjekata>")
        _sb = _sb.Append(lcBrojObjekata)
        _sb = _sb.Append("</BrojObjekata>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Osnovica>")
        _sb = _sb.Append(lcOsnovica)
        _sb = _sb.Append("</Osnovica>")
        _sb = _sb.Append(ControlChars.NewLine)

        ' The rate is a literal, so its dot separator does not depend on the machine culture.
        _sb = _sb.Append("<Stopa>")
        _sb = _sb.Append(lcStopaPoreza)
        _sb = _sb.Append("</Stopa>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Porez>")
        _sb = _sb.Append(lcPorez)
        _sb = _sb.Append("</Porez>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("</Obracun>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("</Obracuni>")
        _sb = _sb.Append(ControlChars.NewLine)

        ' UkBrojObjekata, UkOsnovica and UkPorez are written on one line with no line breaks
        ' between them. This affects only the layout, since whitespace between elements carries no
        ' data here.
        _sb = _sb.Append("<ObracuniUkupno>")
        _sb = _sb.Append(ControlChars.NewLine)

        ' Fixed at 1 to match lcBrojObjekata and the single Obracun; these must change together.
        _sb = _sb.Append("<UkBrojObjekata>")
        _sb = _sb.Append("1")
        _sb = _sb.Append("</UkBrojObjekata>")

        _sb = _sb.Append("<UkOsnovica>")
        _sb = _sb.Append(lcOsnovica)
        _sb = _sb.Append("</UkOsnovica>")
        _sb = _sb.Append("<UkPorez>")
        _sb = _sb.Append(lcPorez)
        _sb = _sb.Append("</UkPorez>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("</ObracuniUkupno>")

        _sb = _sb.Append("</Tijelo>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("</ObrazacPPMIPO>")
        _sb = _sb.Append(ControlChars.NewLine)

        ' The builder returns only the element text, and the save step writes it unchanged, so
        ' nothing adds a declaration or encoding header.
        Return _sb.ToString
    End Function

    ''' <summary>
    ''' Same markup as the WELROBEX builder, filled with the second taxpayer's constants. Keep the
    ''' two builders in step.
    ''' </summary>
    Private Function mod_PP_MI_PO_GetXML_Text_PPMIPO_FERAL(inObj As cls_izvj_Fin_PREZ_NA_POTROSNJU) As String
        ' Only these local constants differ from the WELROBEX builder. The markup, the metadata
        ' texts and the fields read from inObj are the same.
        Dim lcNameSurname As String = "PETAR PERIĆ"

        Dim lcPIME As String = "LUKA"
        Dim lcPREZIME As String = "BABIĆ"
        Dim lcOIB_OBVEZNIKA As String = "10987654321"
        Dim lcMJESTO_SJEDISTA As String = "UZORAK"
        Dim lcULICA_OBVEZNIKA As String = "TRG UZORKA"
        Dim lcBROJ_OBVEZNIKA As String = "20"
        Dim lcISPOSTAVA As String = "2222"
        ' The authority text is the same as in the other builder.
        Dim lcADRESANT As String = "Ministarstvo Financija, Porezna uprava, Zagreb"
        Dim lcSifraOpcineGrada As String = "22222"
        Dim lcNazivOpcineGrada As String = "UZORAK"
        Dim lcBrojObjekata As String = "1"
        ' The rate is the same fixed text as in the other builder. It is again only written out
        ' and never used to compute the tax.
        Dim lcStopaPoreza As String = "3.00"

        Dim _sb As New System.Text.StringBuilder

        _sb = _sb.Append("<ObrazacPPMIPO verzijaSheme = ")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append("1.0")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append("  xmlns=")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append("http://e-porezna.porezna-uprava.hr/sheme/zahtjevi/ObrazacPPMIPO/v1-0")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append(">")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Metapodaci xmlns = ")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append("http://e-porezna.porezna-uprava.hr/sheme/Metapodaci/v2-0")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append(">")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Naslov dc = ")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append("http://purl.org/dc/elements/1.1/title")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append(">Izvješće o obračunu poreza na potrošnju</Naslov>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Autor dc = ")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append("http://purl.org/dc/elements/1.1/creator")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append(">")
        _sb = _sb.Append(lcNameSurname)
        _sb = _sb.Append("</Autor>")
        _sb = _sb.Append(ControlChars.NewLine)

        ' Now is read on each call, so Datum reflects when this builder runs, not the reported
        ' period.
        Dim lcDatumIzracuna As String = mod_PP_MI_PO_GetDate_String(Now)
        _sb = _sb.Append("<Datum dc = ")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append("http://purl.org/dc/elements/1.1/date")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append(" > ")
        _sb = _sb.Append(lcDatumIzracuna)
        _sb = _sb.Append("</Datum>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Format dc=")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append("http://purl.org/dc/elements/1.1/format")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append(">text/xml</Format>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Jezik dc = ")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append("http://purl.org/dc/elements/1.1/language")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append(">hr-HR</Jezik>")
        _sb = _sb.Append(ControlChars.NewLine)

        ' As in the other builder, a fresh GUID is made on every call.
        Dim lcIDENTIFICATOR As String = System.Guid.NewGuid.ToString
        _sb = _sb.Append("<Identifikator dc = ")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append("http://purl.org/dc/elements/1.1/identifier")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append(">")
        _sb = _sb.Append(lcIDENTIFICATOR)
        _sb = _sb.Append("</Identifikator>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Uskladjenost dc = ")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append("http://purl.org/dc/terms/conformsTo")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append(">ObrazacPPMIPO-v1-0</Uskladjenost>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Tip dc = ")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append("http://purl.org/dc/elements/1.1/type")
        _sb = _sb.Append(ControlChars.Quote)
        _sb = _sb.Append(">Elektronički obrazac</Tip>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Adresant>")
        _sb = _sb.Append(lcADRESANT)
        _sb = _sb.Append("</Adresant>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("</Metapodaci>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Zaglavlje>")
        _sb = _sb.Append(ControlChars.NewLine)

        ' The period bounds come from the same inObj fields as in the other builder. For one
        ' inObj, both taxpayers' returns carry identical dates.
        Dim lcDatumOd As String = mod_PP_MI_PO_GetDate_String_Short(inObj.SelectedDay_Start)
        Dim lcDatumDo As String = mod_PP_MI_PO_GetDate_String_Short(inObj.SelectedDay_End)

        _sb = _sb.Append("<Razdoblje>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<DatumOd>")
        _sb = _sb.Append(lcDatumOd)
        _sb = _sb.Append("</DatumOd>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<DatumDo>")
        _sb = _sb.Append(lcDatumDo)
        _sb = _sb.Append("</DatumDo>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("</Razdoblje>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Obveznik>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Ime>")
        _sb = _sb.Append(lcPIME)
        _sb = _sb.Append("</Ime>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Prezime>")
        _sb = _sb.Append(lcPREZIME)
        _sb = _sb.Append("</Prezime>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<OIB>")
        _sb = _sb.Append(lcOIB_OBVEZNIKA)
        _sb = _sb.Append("</OIB>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Adresa>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Mjesto>")
        _sb = _sb.Append(lcMJESTO_SJEDISTA)
        _sb = _sb.Append("</Mjesto>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Ulica>")
        _sb = _sb.Append(lcULICA_OBVEZNIKA)
        _sb = _sb.Append("</Ulica>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Broj>")
        _sb = _sb.Append(lcBROJ_OBVEZNIKA)
        _sb = _sb.Append("</Broj>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("</Adresa>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("</Obveznik>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Ispostava>")
        _sb = _sb.Append(lcISPOSTAVA)
        _sb = _sb.Append("</Ispostava>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("</Zaglavlje>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Tijelo>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Obracuni>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Obracun>")
        _sb = _sb.Append(ControlChars.NewLine)

        ' The base and tax come from the same inObj fields as in the other builder. Returns built
        ' from one inObj therefore carry identical amounts and differ only in the constants.
        Dim lcOsnovica As String = mod_PP_MI_PO_GetString_From_Double(inObj.GrPica_OSNOVICA)
        Dim lcPorez As String = mod_PP_MI_PO_GetString_From_Double(inObj.GrPica_PNP)

        _sb = _sb.Append("<RedniBroj>")
        _sb = _sb.Append("1")
        _sb = _sb.Append("</RedniBroj>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<SifraOpcineGrada>")
        _sb = _sb.Append(lcSifraOpcineGrada)
        _sb = _sb.Append("</SifraOpcineGrada>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<NazivOpcineGrada>")
        _sb = _sb.Append(lcNazivOpcineGrada)
        _sb = _sb.Append("</NazivOpcineGrada>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<BrojObjekata>")
        _sb = _sb.Append(lcBrojObjekata)
        _sb = _sb.Append("</BrojObjekata>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Osnovica>")
        _sb = _sb.Append(lcOsnovica)
        _sb = _sb.Append("</Osnovica>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Stopa>")
        _sb = _sb.Append(lcStopaPoreza)
        _sb = _sb.Append("</Stopa>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<Porez>")
        _sb = _sb.Append(lcPorez)
        _sb = _sb.Append("</Porez>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("</Obracun>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("</Obracuni>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("<ObracuniUkupno>")
        _sb = _sb.Append(ControlChars.NewLine)

        ' This is fixed at 1 to match lcBrojObjekata and the single Obracun, as in the other
        ' builder.
        _sb = _sb.Append("<UkBrojObjekata>")
        _sb = _sb.Append("1")
        _sb = _sb.Append("</UkBrojObjekata>")

        _sb = _sb.Append("<UkOsnovica>")
        _sb = _sb.Append(lcOsnovica)
        _sb = _sb.Append("</UkOsnovica>")
        _sb = _sb.Append("<UkPorez>")
        _sb = _sb.Append(lcPorez)
        _sb = _sb.Append("</UkPorez>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("</ObracuniUkupno>")

        _sb = _sb.Append("</Tijelo>")
        _sb = _sb.Append(ControlChars.NewLine)

        _sb = _sb.Append("</ObrazacPPMIPO>")
        _sb = _sb.Append(ControlChars.NewLine)

        Return _sb.ToString
    End Function

    ''' <summary>
    ''' Formats as yyyy-MM-ddTHH:mm:ss, using 24-hour time and padding each part below 10 to two
    ''' digits. The year is written without padding.
    ''' </summary>
    Private Function mod_PP_MI_PO_GetDate_String(inDate As Date) As String
        ' The date is built by concatenation rather than a format string, and each integer part
        ' turns into plain digits.
        Dim lcDate_String As String = ""

        ' &= always concatenates. With += and an Integer on the right, VB could try numeric
        ' addition and attempt to convert the empty string to a number.
        lcDate_String &= inDate.Year
        lcDate_String += "-"

        'MONTH
        Dim month As String = inDate.Month
        ' Month is converted implicitly from Integer to String, so a single-digit month such as 7
        ' becomes "07".
        If month.Length = 1 Then
            month = "0" & month
        End If

        'DAY
        Dim day As String = inDate.Day
        ' Day 3 becomes "03", while days 10 to 31 already have two digits and stay unchanged.
        If day.Length = 1 Then
            day = "0" & day
        End If

        'HOUR
        Dim hour As String = inDate.Hour
        ' Hour runs from 0 to 23, so 3 PM gives "15" and midnight gives "00" after padding.
        If hour.Length = 1 Then
            hour = "0" & hour
        End If

        'MINUTE
        Dim minute As String = inDate.Minute
        If minute.Length = 1 Then
            minute = "0" & minute
        End If

        'SECOND
        Dim second As String = inDate.Second
        If second.Length = 1 Then
            second = "0" & second
        End If

        ' The parts are appended only after all padding is done. For month 7, day 3 and 9:05:00,
        ' the result is the year followed by -07-03T09:05:00.
        lcDate_String += month
        lcDate_String += "-"

        lcDate_String += day
        lcDate_String += "T"

        lcDate_String += hour
        lcDate_String += ":"

        lcDate_String += minute
        lcDate_String += ":"

        ' No fractional seconds and no time-zone suffix follow the seconds.
        lcDate_String += second

        Return lcDate_String
    End Function

    ''' <summary>
    ''' Formats as yyyy-MM-dd with the same padding rules as the long form.
    ''' </summary>
    Private Function mod_PP_MI_PO_GetDate_String_Short(inDate As Date) As String
        ' This uses the same part-by-part padding as the long form but ends after the day.
        Dim lcDate_String As String = ""

        lcDate_String &= inDate.Year
        lcDate_String += "-"

        'MONTH
        Dim month As String = inDate.Month
        ' Month 12 stays "12" and month 1 becomes "01".
        If month.Length = 1 Then
            month = "0" & month
        End If

        'DAY
        Dim day As String = inDate.Day
        If day.Length = 1 Then
            day = "0" & day
        End If

        'HOUR
        Dim hour As String = inDate.Hour
        If hour.Length = 1 Then
            hour = "0" & hour
        End If

        ' For month 7 and day 3 the result is the year followed by -07-03, with no time part.
        lcDate_String += month
        lcDate_String += "-"

        lcDate_String += day

        Return lcDate_String
    End Function

    ''' <summary>
    ''' Both builders format the base and the tax through this one method. Changing the format here
    ''' changes Osnovica, Porez, UkOsnovica and UkPorez in both returns.
    ''' </summary>
    Private Function mod_PP_MI_PO_GetString_From_Double(inDouble As Double) As String
        ' Two decimals, dot separator, no grouping, whatever the machine culture: 0.5 becomes
        ' "0.50" and 1234.5 becomes "1234.50".
        Return mod_eracun_ubl_XML_Convert_DOUBLE_TO_STRING(inDouble)
    End Function
End Module
