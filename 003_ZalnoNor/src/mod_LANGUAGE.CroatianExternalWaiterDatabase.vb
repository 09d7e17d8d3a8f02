' Holds the Croatian interface text for several groups of screens as public module-level String
' fields, plus four Subs that fill them: one for the export screens, one for the waiter screens,
' one for the database screens and one for database error messages. Every field declared here gets
' its text from exactly one of those Subs. No Sub reads any field, so the four can run in any
' order, and running one again writes the same text back. Until the matching Sub has run, a field
' still holds Nothing, the default for a String field, so anything that displays these texts
' depends on that Sub being called first. The fields are Public and writable, so a later
' assignment anywhere replaces the text for every reader.
Partial Public Module mod_LANGUAGE

#Region "JEZIK - GLOBALNE POSTAVKE SUSTAVA - HRVATSKI"

    '########################################################################################
    '#### Forma frmExt_Main.vb
    '########################################################################################
    Public frmExt_Main_Headline As String
    ''' <summary>
    ''' Filled, like the other three fields of this group, only by SetLanguage_CROATIAN_EXTERNAL;
    ''' reading it before that call yields Nothing rather than an empty string.
    ''' </summary>
    Public frmExt_Main_Description As String
    ''' <summary>
    ''' The text is a question ending in "?", so it suits a yes/no confirmation before leaving;
    ''' rewording it as a statement would break that reading.
    ''' </summary>
    Public frmExt_Main_MsgBox_EXIT_ASK As String
    ''' <summary>
    ''' The text is a full error sentence with an exclamation mark, so it can be shown as is, with
    ''' nothing appended.
    ''' </summary>
    Public frmExt_Main_MsgBox_ERROR_READING_CONFIG As String

    '########################################################################################
    '#### Forma frmExt_Artikli.vb
    '########################################################################################
    Public frmExt_Artikli_Headline As String
    ''' <summary>
    ''' The text ends in a colon with no number, so it reads as a label that a count follows; e.g.
    ''' "Broj artikala u listi:" then a space and 42 reads "Number of articles in the list: 42", and
    ''' the space has to be added by whoever joins them.
    ''' </summary>
    Public frmExt_Artikli_ArticleNr As String
    Public frmExt_Artikli_Title_Grid As String
    Public frmExt_Artikli_Title_XML As String
    ''' <summary>
    ''' Key hints are packed into one string and separated by four spaces. The keys it names (F5 to
    ''' save XML, ESC to exit) are only text; nothing here links them to real key handling, so a
    ''' change of keys has to be made in the text by hand.
    ''' </summary>
    Public frmExt_Artikli_Lbl_Foptions As String
    ''' <summary>
    ''' The text says saving stopped because the XML text is empty, so it fits the case where there
    ''' is nothing to write, not a write failure; that case has ERROR_SAVING_FILE.
    ''' </summary>
    Public frmExt_Artikli_MsgBox_LOG_EMPTY As String
    Public frmExt_Artikli_MsgBox_ERROR_SAVING_FILE As String
    ''' <summary>
    ''' DATOTEKA ("File") and JE_USPJESNO_KREIRANA ("was successfully created.") are the start and
    ''' end of one sentence with a gap between them. Neither carries a space at its edge, so joining
    ''' them around a file name needs a space on each side, e.g. "Datoteka" + " " + name + " " + "je
    ''' uspješno kreirana.".
    ''' </summary>
    Public frmExt_Artikli_MsgBox_DATOTEKA As String
    Public frmExt_Artikli_MsgBox_JE_USPJESNO_KREIRANA As String

    '########################################################################################
    '#### Forma frmExt_Racuni.vb
    '########################################################################################
    Public frmExt_Racuni_Headline As String
    ''' <summary>
    ''' The grid and XML titles mirror the article group's pair, but say "bills" (računa) instead of
    ''' "articles".
    ''' </summary>
    Public frmExt_Racuni_Title_Grid As String
    Public frmExt_Racuni_Title_XML As String
    ''' <summary>
    ''' The bill-export hints are split over two fields, _1 for function keys and _2 for ENTER, the
    ''' plus/minus keys and ESC, so each line stays short enough to be shown on its own.
    ''' </summary>
    Public frmExt_Racuni_Lbl_Foptions_1 As String
    Public frmExt_Racuni_Lbl_Foptions_2 As String
    ''' <summary>
    ''' These four texts match the article group's four word for word, but they are separate fields.
    ''' Editing one copy leaves the other unchanged, so both need the same edit if the texts are to
    ''' stay alike.
    ''' </summary>
    Public frmExt_Racuni_MsgBox_LOG_EMPTY As String
    Public frmExt_Racuni_MsgBox_ERROR_SAVING_FILE As String
    Public frmExt_Racuni_MsgBox_DATOTEKA As String
    Public frmExt_Racuni_MsgBox_JE_USPJESNO_KREIRANA As String

    ''' <summary>
    ''' Writes a fixed Croatian literal into each of the 22 export-screen fields declared above it
    ''' (4 main, 9 article, 9 bill). It takes no input, has no branches and reads no state, so a
    ''' repeat call just restores the same texts.
    ''' </summary>
    Public Sub SetLanguage_CROATIAN_EXTERNAL()
        ' Headlines here are written in capitals, while descriptions use sentence case; new texts
        ' for these groups follow the same split.
        frmExt_Main_Headline = "IZVOZ BLUE POS PODATAKA"
        ' The product name sits inside the literal, so renaming the product means editing every
        ' text that contains it, here and in the other Subs.
        frmExt_Main_Description = "Blue POS pruža opciju izvoza podataka za različite eksterne sustave."
        frmExt_Main_MsgBox_EXIT_ASK = "IZALAZ IZ BLUE POS IMPORT / EXPORT PROGRAMA?"
        frmExt_Main_MsgBox_ERROR_READING_CONFIG = "GREŠKA U ČITANJU KONFIGURACIJSKIH PODATAKA!"

        frmExt_Artikli_Headline = "LISTA ARTIKALA U BLUE POS SUSTAVU"
        frmExt_Artikli_ArticleNr = "Broj artikala u listi:"
        frmExt_Artikli_Title_Grid = "LISTA ARTIKALA U TABLICI"
        frmExt_Artikli_Title_XML = "LISTA ARTIKALA U XML DOKUMENTU"
        ' Four spaces separate the key hints, as in the other hint strings, so the hints line up
        ' when the text is shown on one line.
        frmExt_Artikli_Lbl_Foptions = "F5 - Snimi XML datoteku    ESC - Izlaz"
        ' Word for word the same as the bill group's LOG_EMPTY text.
        frmExt_Artikli_MsgBox_LOG_EMPTY = "XML text je prazan i snimanje je zaustavljeno!"
        frmExt_Artikli_MsgBox_ERROR_SAVING_FILE = "Greška u snimanju datoteke."
        frmExt_Artikli_MsgBox_DATOTEKA = "Datoteka"
        ' Ends in a full stop and starts in lower case, because it finishes the sentence that
        ' MsgBox_DATOTEKA begins.
        frmExt_Artikli_MsgBox_JE_USPJESNO_KREIRANA = "je uspješno kreirana."

        frmExt_Racuni_Headline = "LISTA RAČUNA ZA IZVOZ"
        frmExt_Racuni_Title_Grid = "LISTA RAČUNA U TABLICI"
        frmExt_Racuni_Title_XML = "LISTA RAČUNA U XML DOKUMENTU"
        ' First of the two bill hint lines: F4 view, F5 save XML, F9 show header.
        frmExt_Racuni_Lbl_Foptions_1 = "F4 - Prikaz    F5 - Snimi XML datoteku    F9 - Prikaz zaglavlja"
        ' Second hint line. "(+/-)" names the plus and minus keys as one hint for showing all
        ' details, and ENTER shows the details of the selected bill.
        frmExt_Racuni_Lbl_Foptions_2 = "ENTER - Prikaz detalja odabranog računa    (+/-) - Prikaz svih detalja    ESC - Izlaz"
        ' Same literal as the article group's text, kept in its own field.
        frmExt_Racuni_MsgBox_LOG_EMPTY = "XML text je prazan i snimanje je zaustavljeno!"
        frmExt_Racuni_MsgBox_ERROR_SAVING_FILE = "Greška u snimanju datoteke."
        frmExt_Racuni_MsgBox_DATOTEKA = "Datoteka"
        frmExt_Racuni_MsgBox_JE_USPJESNO_KREIRANA = "je uspješno kreirana."
    End Sub

    '########################################################################################
    '### Konobar forme
    '########################################################################################

    Public str_frmkonARTIKLIlist_Caption As String
    ''' <summary>
    ''' The grid-header hints name ENTER to choose an article, F11 to clear the search and ESC to
    ''' exit.
    ''' </summary>
    Public str_frmkonARTIKLIlist_GridHead_Foptions As String
    ''' <summary>
    ''' A prompt sentence asking for search text, shown apart from the hint strings and not joined
    ''' to them.
    ''' </summary>
    Public str_frmkonARTIKLIlist_KeyboardMsg As String

    '########################################################################################
    '#### Konobar - Financijski izvjestaj - Forma - "frmKon_FinIzvj.vb"
    '########################################################################################
    Public frm_Kon_FinIzvj_MainLabel As String
    ''' <summary>
    ''' "(+/-)" here means increase or decrease, then F7 print and ESC exit.
    ''' </summary>
    Public frm_Kon_FinIzvj_Foptions As String

    '########################################################################################
    '#### Konobar - Lista svih otvorenih računa - Forma - "frmKon_ListaRacuna.vb"
    '########################################################################################
    Public frm_Kon_ListaRacuna_Caption As String
    Public frm_Kon_ListaRacuna_MainLabel As String
    ''' <summary>
    ''' Each of the seven Fopt_ variants pairs "F1 - Pretraga" (search) with one action key: F4
    ''' cancel bill, F3 bill note, F6 person, F8 due date, F5 R1/R2 bill, F7 choose a cancelled
    ''' bill, F2 payment type. Fopt_DEFAULT holds F9, ENTER and ESC, which none of the seven repeat.
    ''' </summary>
    Public frm_Kon_ListaRacuna_Fopt_STORNIRANJE As String
    Public frm_Kon_ListaRacuna_Fopt_IZMJ_NAPOMENE As String
    Public frm_Kon_ListaRacuna_Fopt_IZMJ_PLACANJA_ZA_OSOBU As String
    Public frm_Kon_ListaRacuna_Fopt_IZMJ_DATUMA_DOSPIJECA As String
    Public frm_Kon_ListaRacuna_Fopt_IZDAVANJE_R1R2_RACUNA As String
    Public frm_Kon_ListaRacuna_Fopt_STORNO_TO_SELECT As String
    Public frm_Kon_ListaRacuna_Fopt_IZMJENA_PLACANJA As String
    Public frm_Kon_ListaRacuna_Fopt_DEFAULT As String
    ''' <summary>
    ''' A count label ending in a colon, like the other "Broj ... u listi:" labels in this module.
    ''' </summary>
    Public frm_Kon_ListaRacuna_NrOf As String
    ''' <summary>
    ''' The three FiskError texts cover different outcomes: STORNO reports a cancelled bill whose
    ''' fiscalization failed, while SERVER_ERROR and SYSTEM_ERROR are short phrases that can stand
    ''' alone or follow that sentence.
    ''' </summary>
    Public frm_Kon_ListaRacuna_FiskError_STORNO As String
    Public frm_Kon_ListaRacuna_FiskError_SERVER_ERROR As String
    Public frm_Kon_ListaRacuna_FiskError_SYSTEM_ERROR As String
    ''' <summary>
    ''' The success counterpart to FiskError_STORNO, a complete sentence.
    ''' </summary>
    Public frm_Kon_ListaRacuna_StornoOK As String

    '########################################################################################
    '#### Konobar - Forma - "frmKon_ChPayType.vb"
    '########################################################################################
    Public frmKon_ChPayType_MsgBox_BillCompanyOnStopList As String
    Public frmKon_ChPayType_MsgBox_RacunJeVecStorniran As String
    Public frmKon_ChPayType_MsgBox_StorniranjeStorniranogRacuna As String
    Public frmKon_ChPayType_MsgBox_Storno_ASK As String
    ''' <summary>
    ''' The text forbids issuing an R1 bill for a cancelled bill; RacunJeVecStorniran forbids
    ''' changing the payment type for one.
    ''' </summary>
    Public frmKon_ChPayType_MsgBox_R1NijeDozvoljen_STORNO As String

    '########################################################################################
    '#### Form - frmVisePlacanja
    '########################################################################################
    Public str_frmVisePlacanja_Caption As String
    Public str_frmVisePlacanja_LblMain As String
    Public str_frmVisePlacanja_LblDescription As String
    ''' <summary>
    ''' Payment slots are numbered 1 to 3 inside the texts themselves, each with a name label and an
    ''' amount label. A fourth slot would need a new pair of fields here and matching lines in
    ''' SetLanguage_CROATIAN_KONOBAR_FORMS.
    ''' </summary>
    Public str_frmVisePlacanja_LblStat_PlacanjeName_1 As String
    Public str_frmVisePlacanja_LblStat_PlacanjeIznos_1 As String
    Public str_frmVisePlacanja_LblStat_PlacanjeName_2 As String
    Public str_frmVisePlacanja_LblStat_PlacanjeIznos_2 As String
    Public str_frmVisePlacanja_LblStat_PlacanjeName_3 As String
    Public str_frmVisePlacanja_LblStat_PlacanjeIznos_3 As String
    ''' <summary>
    ''' Izracunaj ("Calculate") and Ukupno ("Total:") are labels for the calculated sum of the slot
    ''' amounts.
    ''' </summary>
    Public str_frmVisePlacanja_LblStat_Izracunaj As String
    Public str_frmVisePlacanja_LblStat_Ukupno As String
    ''' <summary>
    ''' Default_1.._3 and SelectPlacanje_1.._3 are two sets of three hint lines. They differ only in
    ''' their first line: F2 calculate total, or F4 choose payment types and BACK cancel a payment.
    ''' </summary>
    Public str_frmVisePlacanja_F_options_Default_1 As String
    Public str_frmVisePlacanja_F_options_Default_2 As String
    Public str_frmVisePlacanja_F_options_Default_3 As String
    Public str_frmVisePlacanja_F_options_SelectPlacanje_1 As String
    Public str_frmVisePlacanja_F_options_SelectPlacanje_2 As String
    Public str_frmVisePlacanja_F_options_SelectPlacanje_3 As String
    ''' <summary>
    ''' Prompt for typing the amount of one payment type; it ends in a colon, so the entered value
    ''' reads as following it.
    ''' </summary>
    Public str_frmVisePlacanja_Keyboard_TOTAL As String
    ''' <summary>
    ''' The error texts spell out the conditions for closing a split-payment bill: at least one
    ''' payment type, a valid amount in each slot (TotalError_1.._3), no amount without a type
    ''' (NoPayTypeName_WithTotal_1.._3), and slot amounts adding up to the bill total
    ''' (TotalDontMatch). For example, a bill of 100.00 with slots of 60.00 and 30.00 adds up to
    ''' 90.00, which is the mismatch case.
    ''' </summary>
    Public str_frmVisePlacanja_MsgBox_Error_NoPayTypes As String
    Public str_frmVisePlacanja_MsgBox_Error_PayTypesTotalError_1 As String
    Public str_frmVisePlacanja_MsgBox_Error_PayTypesTotalError_2 As String
    Public str_frmVisePlacanja_MsgBox_Error_PayTypesTotalError_3 As String
    Public str_frmVisePlacanja_MsgBox_Error_NoPayTypeName_WithTotal_1 As String
    Public str_frmVisePlacanja_MsgBox_Error_NoPayTypeName_WithTotal_2 As String
    Public str_frmVisePlacanja_MsgBox_Error_NoPayTypeName_WithTotal_3 As String
    Public str_frmVisePlacanja_MsgBox_Error_PayTypesTotalDontMatch As String
    ''' <summary>
    ''' A confirmation question asked before closing with the chosen payment types.
    ''' </summary>
    Public str_frmVisePlacanja_MsgBox_AskToStart As String

    '########################################################################################
    '### Konobar - Forma - "frmUserTools.vb"
    '########################################################################################
    Public str_frmUserTools_Caption As String
    ''' <summary>
    ''' Each Option_ field is one menu-entry caption for the waiter tools menu; their order here is
    ''' not an order any code relies on.
    ''' </summary>
    Public str_frmUserTools_Option_DayUserFinance As String
    Public str_frmUserTools_Option_RacunNapomena As String
    Public str_frmUserTools_Option_DayFinanceAccount As String
    Public str_frmUserTools_Option_DayTrafficByDays As String
    Public str_frmUserTools_Option_LoadDiscountPrices As String
    Public str_frmUserTools_Option_Rezervacije As String
    Public str_frmUserTools_Option_BillStorno As String
    Public str_frmUserTools_Option_PonistavanjeNarudzbe As String
    Public str_frmUserTools_Option_ChangeNapomena As String
    Public str_frmUserTools_Option_ChangePerson As String
    Public str_frmUserTools_Option_ViseRacunaZaStol As String
    Public str_frmUserTools_Option_PrebacivanjeArtikalaNaStol As String
    Public str_frmUserTools_Option_ChangeTable As String
    Public str_frmUserTools_Option_Skladiste_Primke As String
    Public str_frmUserTools_Option_Skladiste_Pregled As String
    Public str_frmUserTools_Option_IzmjenaDatumaDospijeca As String
    Public str_frmUserTools_Option_Fisk_ZakljucakParagonracuna As String
    Public str_frmUserTools_Option_Fisk_Status As String
    Public str_frmUserTools_Option_Fisk_DnevnaProdajaArtikala As String
    Public str_frmUserTools_Option_Zakljucak_VisePlacanja As String
    Public str_frmUserTools_Option_Skladiste_Dostupnost As String
    Public str_frmUserTools_Option_PorukaNarudzba As String
    Public str_frmUserTools_Option_IzmjenaVrstePlacanja As String
    Public str_frmUserTools_Option_Ponude As String
    Public str_frmUserTools_Option_PonovnoIzdavanjeNarudzbe As String
    Public str_frmUserTools_Option_NabavniNalozi As String
    Public str_frmUserTools_Option_Konzumacije As String
    ''' <summary>
    ''' Kalkulator and Kalendar lack the "_Option_" part of the other menu-entry names, so a search
    ''' on "str_frmUserTools_Option_" misses them.
    ''' </summary>
    Public str_frmUserTools_Kalkulator As String
    Public str_frmUserTools_Kalendar As String
    Public str_frmUserTools_Option_About As String
    ''' <summary>
    ''' A full sentence refusing an option for the current waiter; it carries no waiter name, so
    ''' nothing needs to be appended.
    ''' </summary>
    Public str_frmUserTools_MsgBox_OptionNotAllowed As String

    '########################################################################################
    '### Konobar - Polog dnevni info - formProgress.vb
    '########################################################################################
    Public str_Konobar_Polog_Info_LblStat_1 As String
    Public str_Konobar_Polog_Info_LblStat_2 As String
    Public str_Konobar_Polog_Info_LblStat_3 As String
    Public str_Konobar_Polog_Info_Foptions As String
    ''' <summary>
    ''' The description comes in two pairs of lines. The POLOG_PRISUTAN pair is for a daily cash
    ''' deposit that is defined for the working date, and the NIJE_PRISUTAN pair for one that is
    ''' not, so a screen picks one pair depending on that state.
    ''' </summary>
    Public str_Konobar_Polog_Info_Lbl_Desc_1_POLOG_PRISUTAN As String
    Public str_Konobar_Polog_Info_Lbl_Desc_2_POLOG_PRISUTAN As String
    Public str_Konobar_Polog_Info_Lbl_Desc_1_POLOG_NIJE_PRISUTAN As String
    Public str_Konobar_Polog_Info_Lbl_Desc_2_POLOG_NIJE_PRISUTAN As String

    '########################################################################################
    '### Konobar - Odabir stola TouchScreen
    '### Koristi se kod: IZMJENA STOLA ZA RACUN
    '### Koristi se kod: odabir stola za prebacivanje stavki
    '########################################################################################
    Public str_SelectStol_IZMJENA_STOLA_ZA_RACUN_Headline As String
    Public str_SelectStol_PREBACIVANJE_STAVKI_NA_STOL_Headline As String
    Public str_SelectStol_LblStat_1 As String
    Public str_SelectStol_LblStat_2 As String
    Public str_SelectStol_Foptions As String
    ''' <summary>
    ''' The five messages cover table-entry checks in increasing depth: nothing typed, not a number,
    ''' no such table in the database, table held by another waiter, and table already has an open
    ''' bill.
    ''' </summary>
    Public str_SelectStol_Msg_StolEmpty As String
    Public str_SelectStol_Msg_StolNotNumber As String
    Public str_SelectStol_Msg_WrongStol As String
    ''' <summary>
    ''' Ends in a colon, so a waiter identifier can follow it; it reads "The entered table is
    ''' already taken by waiter:".
    ''' </summary>
    Public str_SelectStol_Msg_StolTaken As String
    Public str_SelectStol_Msg_StolHaveBill As String

    '########################################################################################
    '### Konobar - Odabir stola Poznati radnici - koristi se kod: IZMJENA STOLA ZA RACUN
    '########################################################################################
    Public str_OdabirStola_Caption As String
    Public str_OdabirStola_Headline As String
    Public str_OdabirStola_Foptions As String
    ''' <summary>
    ''' Button caption repeating the F2 refresh hint of Foptions, for a screen that offers both a
    ''' key and a button.
    ''' </summary>
    Public str_OdabirStola_Btn_refresh As String
    Public str_OdabirStola_Msg_StolEmpty As String
    Public str_OdabirStola_Msg_StolNotNumber As String
    Public str_OdabirStola_Msg_WrongStol As String
    Public str_OdabirStola_Msg_StolTaken As String
    Public str_OdabirStola_Msg_StolHaveBill As String

    '########################################################################################
    '### Konobar - Forma za napomene pojedinog artikla u narudzbi - frm_kon_NapNar
    '########################################################################################
    Public frm_kon_NapNar_Caption As String
    Public frm_kon_NapNar_LblMain As String
    ''' <summary>
    ''' Despite the name gridCaption, the text is a count label ("Number of notes in the list:")
    ''' that a number follows.
    ''' </summary>
    Public frm_kon_NapNar_gridCaption As String
    Public frm_kon_NapNar_Foption_1 As String
    Public frm_kon_NapNar_Foption_2 As String

    '########################################################################################
    '### Konobar - MultiSelect lista stavki racuna - mod_FormMultiSelectStavkeRacuna_v2
    '########################################################################################
    Public str_MultiSelStavkeRacuna_PREB_STAVKI_NA_STOL_Caption As String
    ''' <summary>
    ''' Three caption/description pairs (moving items to a table, several bills for one table,
    ''' cancelling order items) share the hints, grid captions, empty-selection message and quantity
    ''' prompt that follow.
    ''' </summary>
    Public str_MultiSelStavkeRacuna_PREB_STAVKI_NA_STOL_Lbl_Description As String
    Public str_MultiSelStavkeRacuna_VISE_RACUNA_ZA_STOL_Caption As String
    Public str_MultiSelStavkeRacuna_VISE_RACUNA_ZA_STOL_Lbl_Description As String
    Public str_MultiSelStavkeRacuna_PONISTAVANJE_STAVKI_NARUDZBE_Caption As String
    Public str_MultiSelStavkeRacuna_PONISTAVANJE_STAVKI_NARUDZBE_Lbl_Description As String
    Public str_MultiSelStavkeRacuna_Foptions_1 As String
    Public str_MultiSelStavkeRacuna_Foptions_2 As String
    ''' <summary>
    ''' GridCaption_1 labels the total number of items and _2 the number selected; both end in
    ''' colons for a count.
    ''' </summary>
    Public str_MultiSelStavkeRacuna_GridCaption_1 As String
    Public str_MultiSelStavkeRacuna_GridCaption_2 As String
    ''' <summary>
    ''' The message text speaks of moving bill items, whichever of the three purposes the shared
    ''' text is shown for.
    ''' </summary>
    Public str_MultiSelStavkeRacuna_NoSelectedItem As String
    Public str_MultiSelStavkeRacuna_Keyboard As String

    '########################################################################################
    '### Konobar - Koliko je ostalo novaca - tipka za uzimanje novaca za kalkulaciju
    '### Forma frmKonOst_PC.vb - Za računala
    '### Forma frmKonOst_TOUCH.vb - Za TouchScreen
    '########################################################################################
    Public frm_KonOst_PC_Caption As String
    ''' <summary>
    ''' The PC and TOUCH groups carry the same caption, headline, description and labels. Only the
    ''' PC group has a Foptions hint line; the TOUCH group has no field for one.
    ''' </summary>
    Public frm_KonOst_PC_Headline As String
    Public frm_KonOst_PC_Description As String
    Public frm_KonOst_PC_LblStat_1 As String
    Public frm_KonOst_PC_LblStat_2 As String
    Public frm_KonOst_PC_Foptions As String

    Public frm_KonOst_TOUCH_Caption As String
    Public frm_KonOst_TOUCH_Headline As String
    Public frm_KonOst_TOUCH_Description As String
    Public frm_KonOst_TOUCH_LblStat_1 As String
    Public frm_KonOst_TOUCH_LblStat_2 As String

    '########################################################################################
    '### Poruke iz Touch screen prozora - Forma frmKonAction.vb
    '########################################################################################
    Public frmKonAction_Caption As String
    Public frmKonAction_Description As String
    ''' <summary>
    ''' One caption per action button; the texts are sentence case, unlike the capitalised headlines
    ''' elsewhere.
    ''' </summary>
    Public frmKonAction_Btn_napomena_racun As String
    Public frmKonAction_Btn_napomena_narudzba As String
    Public frmKonAction_Btn_zakljucak_R1 As String
    Public frmKonAction_Btn_zakljucak_nacini_placanja As String
    Public frmKonAction_Btn_kolicina_artikla As String
    Public frmKonAction_Btn_dodaj_artikal As String
    Public frmKonAction_Btn_unos_sifre As String
    Public frmKonAction_Btn_izmjena_cijene_artikla As String
    Public frmKonAction_Btn_popust_na_artikal As String
    Public frmKonAction_Btn_popust_na_racun As String

    ''' <summary>
    ''' Writes a fixed Croatian literal into every waiter-screen field declared between the end of
    ''' the export section and this Sub, group by group in the order they are declared. No input and
    ''' no branching, so the result is the same on every call.
    ''' </summary>
    Public Sub SetLanguage_CROATIAN_KONOBAR_FORMS()
        str_frmkonARTIKLIlist_Caption = "Lista artikala"
        str_frmkonARTIKLIlist_GridHead_Foptions = "ENTER - Odaberi artikal    F11 - Poništi pretragu    ESC - Izlaz"
        str_frmkonARTIKLIlist_KeyboardMsg = "Unesite tekst za pretragu artikla."

        frm_Kon_FinIzvj_MainLabel = "FINANCIJSKI IZVJEŠTAJ KONOBARA"
        ' Hint line for the waiter's financial report: "(+/-)" to increase or decrease, F7 print,
        ' ESC exit.
        frm_Kon_FinIzvj_Foptions = "(+/-) Povećaj/Smanji    F7 - Ispis    ESC - Izlaz"

        frm_Kon_ListaRacuna_Caption = "Lista računa za trenutni dan"
        frm_Kon_ListaRacuna_MainLabel = "DNEVNA LISTA RAČUNA"
        frm_Kon_ListaRacuna_Fopt_STORNIRANJE = "F1 - Pretraga    F4 - Storniranje računa"
        frm_Kon_ListaRacuna_Fopt_IZMJ_NAPOMENE = "F1 - Pretraga    F3 - Izmjena napomene računa"
        frm_Kon_ListaRacuna_Fopt_IZMJ_PLACANJA_ZA_OSOBU = "F1 - Pretraga    F6 - Def. osobe za račun"
        frm_Kon_ListaRacuna_Fopt_IZMJ_DATUMA_DOSPIJECA = "F1 - Pretraga    F8 - Datum dospijeća računa"
        frm_Kon_ListaRacuna_Fopt_IZDAVANJE_R1R2_RACUNA = "F1 - Pretraga    F5 - Izdavanje R1/R2 računa"
        frm_Kon_ListaRacuna_Fopt_STORNO_TO_SELECT = "F1 - Pretraga    F7 - Odaberi storno račun"
        frm_Kon_ListaRacuna_Fopt_IZMJENA_PLACANJA = "F1 - Pretraga    F2 - Izmjena vrste plaćanja"
        ' The DEFAULT hints are shown with one of the F1 variants above to make up a full hint
        ' set.
        frm_Kon_ListaRacuna_Fopt_DEFAULT = "F9 - Prikaz    ENTER - Pregled računa    ESC - Izlaz"
        frm_Kon_ListaRacuna_NrOf = "Broj računa u listi:"
        frm_Kon_ListaRacuna_FiskError_STORNO = "Račun je storniran ali fiskalizacija nije uspješna."
        frm_Kon_ListaRacuna_FiskError_SERVER_ERROR = "Server greška."
        frm_Kon_ListaRacuna_FiskError_SYSTEM_ERROR = "Sistemska greška"
        frm_Kon_ListaRacuna_StornoOK = "Račun je uspješno storniran."

        ' Phrased as "Company is on the stop list. Do you want to close the bill?", so it expects
        ' a yes/no answer.
        frmKon_ChPayType_MsgBox_BillCompanyOnStopList = "Tvrtka je na stop listi. Da li želite zaključiti račun?"
        frmKon_ChPayType_MsgBox_RacunJeVecStorniran = "Izmjena vrste plaćanja nije dozvoljena za stornirani račun!"
        frmKon_ChPayType_MsgBox_StorniranjeStorniranogRacuna = "Odabrani račun je već storniran!"
        frmKon_ChPayType_MsgBox_Storno_ASK = "STORNIRANJE ODABRANOG RAČUNA?"
        frmKon_ChPayType_MsgBox_R1NijeDozvoljen_STORNO = "Izdavanje R1 računa nije dozvoljen za stornirani račun!"

        str_frmVisePlacanja_Caption = "Više plaćanja za jedan račun"
        str_frmVisePlacanja_LblMain = "VIŠE VRSTA PLAĆANJA PO JEDNOM RAČUNU"
        ' The description states the closing rule in words: the bill cannot be closed unless the
        ' amounts of all payments add up to the bill total.
        str_frmVisePlacanja_LblDescription = "Blue POS pruža mogućnost zaključivanja računa sa više vrsta plaćanja po jednom računu. Unesite odgovarajuće vrste plaćanja te iznose za svako pojedino plaćanje. Blue POS neće dozvoliti zaključivanje računa ukoliko zbroj iznosa za svako plaćanje nije jednak ukupnom iznosu računa."
        str_frmVisePlacanja_LblStat_PlacanjeName_1 = "Vrsta plaćanja 1:"
        str_frmVisePlacanja_LblStat_PlacanjeIznos_1 = "Iznos plaćanja 1:"
        str_frmVisePlacanja_LblStat_PlacanjeName_2 = "Vrsta plaćanja 2:"
        str_frmVisePlacanja_LblStat_PlacanjeIznos_2 = "Iznos plaćanja 2:"
        str_frmVisePlacanja_LblStat_PlacanjeName_3 = "Vrsta plaćanja 3:"
        str_frmVisePlacanja_LblStat_PlacanjeIznos_3 = "Iznos plaćanja 3:"
        str_frmVisePlacanja_LblStat_Izracunaj = "Izračunaj"
        str_frmVisePlacanja_LblStat_Ukupno = "Ukupno:"
        str_frmVisePlacanja_F_options_Default_1 = "F2 - Izračunaj ukupnu vrijednost    F5 - Zaključak"
        str_frmVisePlacanja_F_options_Default_2 = "F7 - Zaključak (R1/R2)    F9 - Zaključak za osobu"
        str_frmVisePlacanja_F_options_Default_3 = "ENTER - Nastavak    ESC - Odustani"
        str_frmVisePlacanja_F_options_SelectPlacanje_1 = "F4 - Odaberi vrste plaćanja    BACK - Poništi plaćanje"
        str_frmVisePlacanja_F_options_SelectPlacanje_2 = "F5 - Zaključak    F7 - Zaključak (R1/R2)    F9 - Zaključak za osobu"
        str_frmVisePlacanja_F_options_SelectPlacanje_3 = "ENTER - Nastavak    ESC - Odustani"
        str_frmVisePlacanja_Keyboard_TOTAL = "Unesite vrijednost za vrstu plaćanja:"
        str_frmVisePlacanja_MsgBox_Error_NoPayTypes = "Zaključak računa nije dozvoljen. Definirajte barem jednu vrstu plaćanja."
        ' The three TotalError texts differ only in the slot number at the end, 1, 2 or 3,
        ' matching the numbered slot labels.
        str_frmVisePlacanja_MsgBox_Error_PayTypesTotalError_1 = "Zaključak računa nije dozvoljen. Greška u unosu ukupne vrijednosti za Plaćanje 1."
        str_frmVisePlacanja_MsgBox_Error_PayTypesTotalError_2 = "Zaključak računa nije dozvoljen. Greška u unosu ukupne vrijednosti za Plaćanje 2."
        str_frmVisePlacanja_MsgBox_Error_PayTypesTotalError_3 = "Zaključak računa nije dozvoljen. Greška u unosu ukupne vrijednosti za Plaćanje 3."
        ' "A total is defined but payment type N is not"; one text per slot, numbered like the
        ' labels.
        str_frmVisePlacanja_MsgBox_Error_NoPayTypeName_WithTotal_1 = "Zaključak računa nije dozvoljen. Definirana je ukupna vrijednost, a nije vrsta plaćanja 1."
        str_frmVisePlacanja_MsgBox_Error_NoPayTypeName_WithTotal_2 = "Zaključak računa nije dozvoljen. Definirana je ukupna vrijednost, a nije vrsta plaćanja 2."
        str_frmVisePlacanja_MsgBox_Error_NoPayTypeName_WithTotal_3 = "Zaključak računa nije dozvoljen. Definirana je ukupna vrijednost, a nije vrsta plaćanja 3."
        str_frmVisePlacanja_MsgBox_Error_PayTypesTotalDontMatch = "Zaključak računa nije dozvoljen. Ukupna vrijednost računa ne odgovara zbroju ukupnih vrijednosti odabranih vrsta plaćanja."
        str_frmVisePlacanja_MsgBox_AskToStart = "Zaključak računa sa odabranim vrstama plaćanja?"

        str_frmUserTools_Caption = "Izbornik konobara"
        str_frmUserTools_Option_DayUserFinance = "Dnevni izvještaj konobara"
        str_frmUserTools_Option_RacunNapomena = "Napomena za račun"
        str_frmUserTools_Option_DayFinanceAccount = "Dnevni financijski izvještaj"
        str_frmUserTools_Option_DayTrafficByDays = "Knjiga dnevnih prometa"
        str_frmUserTools_Option_LoadDiscountPrices = "Učitavanje popustnih cijena"
        str_frmUserTools_Option_Rezervacije = "Rezervacije stolova"
        str_frmUserTools_Option_BillStorno = "Storniranje računa"
        str_frmUserTools_Option_PonistavanjeNarudzbe = "Poništavanje narudžbe"
        str_frmUserTools_Option_ChangeNapomena = "Napomene izdanih računa"
        str_frmUserTools_Option_ChangePerson = "Def. osobe za račun"
        str_frmUserTools_Option_ViseRacunaZaStol = "Više računa za stol"
        str_frmUserTools_Option_PrebacivanjeArtikalaNaStol = "Prebacivanje stavki na drugi stol"
        str_frmUserTools_Option_ChangeTable = "Izmjena stola za račun"
        str_frmUserTools_Option_Skladiste_Primke = "Primke"
        str_frmUserTools_Option_Skladiste_Pregled = "Stanje skladišta"
        str_frmUserTools_Option_IzmjenaDatumaDospijeca = "Dospijeće Transak. računa"
        str_frmUserTools_Option_Fisk_ZakljucakParagonracuna = "Zaključak paragon računa"
        str_frmUserTools_Option_Fisk_Status = "Status fiskalizacije"
        str_frmUserTools_Option_Fisk_DnevnaProdajaArtikala = "Dnevna prodaja artikala"
        str_frmUserTools_Option_Zakljucak_VisePlacanja = "Zaključak sa više vrsta plaćanja"
        str_frmUserTools_Option_Skladiste_Dostupnost = "Dostupnost skladišta za račun"
        str_frmUserTools_Option_PorukaNarudzba = "Poruka narudžba"
        str_frmUserTools_Option_IzmjenaVrstePlacanja = "Izmjena vrste plaćanja"
        str_frmUserTools_Option_Ponude = "Ponude"
        str_frmUserTools_Option_PonovnoIzdavanjeNarudzbe = "Ponovno izdavanje narudžbe"
        str_frmUserTools_Option_NabavniNalozi = "Nabavni nalozi"
        str_frmUserTools_Option_Konzumacije = "Konzumacije"
        str_frmUserTools_Kalkulator = "Kalkulator"
        str_frmUserTools_Kalendar = "Kalendar"
        str_frmUserTools_Option_About = "O programu"
        ' The refusal text shown for a menu option the current waiter may not use.
        str_frmUserTools_MsgBox_OptionNotAllowed = "Odabrana opcija nije dozvoljena za trenutnog konobara!"

        str_Konobar_Polog_Info_LblStat_1 = "Informacija o dnevnom pologu novca"
        ' "Nadnevak rada:" labels the working date and LblStat_3 the deposit amount; both expect a
        ' value after the colon.
        str_Konobar_Polog_Info_LblStat_2 = "Nadnevak rada:"
        str_Konobar_Polog_Info_LblStat_3 = "Iznos pologa:"
        str_Konobar_Polog_Info_Foptions = "ENTER - Nastavak rada"
        str_Konobar_Polog_Info_Lbl_Desc_1_POLOG_PRISUTAN = "Dnevni polog novca je definiran za trenutni nadnevak rada."
        str_Konobar_Polog_Info_Lbl_Desc_2_POLOG_PRISUTAN = "Potvrdite nastavak rada Blue POS blagajne."
        str_Konobar_Polog_Info_Lbl_Desc_1_POLOG_NIJE_PRISUTAN = "Dnevni polog novca nije definiran za trenutni nadnevak rada!"
        ' Second line of the missing-deposit pair, recommending that a deposit be set or automatic
        ' daily deposits be used.
        str_Konobar_Polog_Info_Lbl_Desc_2_POLOG_NIJE_PRISUTAN = "Blue POS preporučava definiranje pologa za trenutni nadnevak ili korištenje opcije automatskih dnevnih pologa!"

        str_SelectStol_IZMJENA_STOLA_ZA_RACUN_Headline = "IZMJENA STOLA ZA TRENUTNI RAČUN"
        str_SelectStol_PREBACIVANJE_STAVKI_NA_STOL_Headline = "ODABIR STOLA ZA PREBACIVANJE STAVKI"
        str_SelectStol_LblStat_1 = "Oznaka trenutnog stola:"
        str_SelectStol_LblStat_2 = "Oznaka novog stola:"
        ' The table-selection hints name F2 refresh, F4 choose terrace, ENTER confirm the new
        ' table and ESC cancel.
        str_SelectStol_Foptions = "F2 - Osvježi podatke    F4 - Odabir terase    ENTER - Potvrdi novi stol    ESC - Odustani"
        str_SelectStol_Msg_StolEmpty = "Upišite oznaku stola!"
        str_SelectStol_Msg_StolNotNumber = "Oznaka stola mora biti broj!"
        str_SelectStol_Msg_WrongStol = "Uneseni stol ne postoji u bazi podataka stolova!"
        ' Same wording as the OdabirStola copy and likewise ends in a colon for the waiter who
        ' holds the table.
        str_SelectStol_Msg_StolTaken = "Uneseni stol je već zauzet od strane konobara:"
        str_SelectStol_Msg_StolHaveBill = "Uneseni stol već ima otvoreni račun!"

        str_OdabirStola_Caption = "Odabir stola"
        str_OdabirStola_Headline = "ODABIR STOLA"
        ' Differs from the SelectStol hint line only in the ENTER text: "Potvrdi unos stola"
        ' (confirm table entry) against "Potvrdi novi stol" (confirm new table).
        str_OdabirStola_Foptions = "F2 - Osvježi podatke    F4 - Odabir terase    ENTER - Potvrdi unos stola    ESC - Odustani"
        str_OdabirStola_Btn_refresh = "Osvježi podatke"
        str_OdabirStola_Msg_StolEmpty = "Upišite oznaku stola!"
        str_OdabirStola_Msg_StolNotNumber = "Oznaka stola mora biti broj!"
        str_OdabirStola_Msg_WrongStol = "Uneseni stol ne postoji u bazi podataka stolova!"
        str_OdabirStola_Msg_StolTaken = "Uneseni stol je već zauzet od strane konobara:"
        str_OdabirStola_Msg_StolHaveBill = "Uneseni stol već ima otvoreni račun!"

        frm_kon_NapNar_Caption = "Lista napomena za odabrani artikal"
        frm_kon_NapNar_LblMain = "LISTA NAPOMENA ZA ARTIKAL"
        frm_kon_NapNar_gridCaption = "Broj napomena u listi:"
        ' F4 allows manual entry and F12 cancels the note; the second line carries ENTER to choose
        ' a note and ESC to cancel.
        frm_kon_NapNar_Foption_1 = "F4 - Ručni unos    F12 - Poništi napomenu"
        frm_kon_NapNar_Foption_2 = "ENTER - Odaberi napomenu    ESC - Odustani"

        str_MultiSelStavkeRacuna_PREB_STAVKI_NA_STOL_Caption = "Prebacivanje artikala na stol"
        str_MultiSelStavkeRacuna_PREB_STAVKI_NA_STOL_Lbl_Description = "Odaberite stavke iz trenutnog računa koje želite prebaciti na drugi stol."
        str_MultiSelStavkeRacuna_VISE_RACUNA_ZA_STOL_Caption = "Više računa za stol"
        str_MultiSelStavkeRacuna_VISE_RACUNA_ZA_STOL_Lbl_Description = "Odaberite stavke iz trenutnog računa za koje želite izdati poseban račun."
        str_MultiSelStavkeRacuna_PONISTAVANJE_STAVKI_NARUDZBE_Caption = "PONIŠTAVANJE NARUDŽBE"
        str_MultiSelStavkeRacuna_PONISTAVANJE_STAVKI_NARUDZBE_Lbl_Description = "Blue POS pruža opciju poništavanja naručenih stavki. Iz donje liste naručenih stavki odaberite stavke i količine za koje želite poništiti narudžbu."
        ' First shared hint line: plus and minus change an item's quantity, F1 selects all.
        str_MultiSelStavkeRacuna_Foptions_1 = "(+) - Povećaj količinu artikla    (-) - Smanji količinu artikla    F1 - Odaberi sve"
        ' Second shared hint line: F3 clears all, F9 continues, ENTER sets a value and ESC
        ' cancels.
        str_MultiSelStavkeRacuna_Foptions_2 = "F3 - Poništi sve    F9 - Nastavak    ENTER - Vrijednost    ESC - Odustani"
        str_MultiSelStavkeRacuna_GridCaption_1 = "Broj stavki u listi:"
        str_MultiSelStavkeRacuna_GridCaption_2 = "Broj odabranih stavki:"
        str_MultiSelStavkeRacuna_NoSelectedItem = "Prebacivanje stavki računa je zaustavljeno. Nije odabrana ni jedna stavka u računu."
        ' Prompt for the quantity to move, with no trailing colon, unlike the labels.
        str_MultiSelStavkeRacuna_Keyboard = "Unesite količinu za prebacivanje"

        frm_KonOst_PC_Caption = "Računanje iznosa ostatka"
        frm_KonOst_PC_Headline = "OSTATAK ZA VRAĆANJE"
        ' Describes the change calculation: the amount received from the customer is entered and
        ' the change is worked out from it and the bill amount, e.g. a bill of 37.50 and 50.00
        ' received gives 12.50 back.
        frm_KonOst_PC_Description = "Unesite iznos koji ste dobili od kupca za plaćanje računa i Blue POS će automatski izračunati vrijednost ostatka kojeg trebate vratiti kupcu."
        frm_KonOst_PC_LblStat_1 = "Iznos računa:"
        frm_KonOst_PC_LblStat_2 = "Primljeni iznos:"
        frm_KonOst_PC_Foptions = "ENTER - Izačunaj povrat novca    ESC - izlaz"

        ' Same literals as the PC group; the two copies are kept apart and must be edited together
        ' to stay alike.
        frm_KonOst_TOUCH_Caption = "Računanje iznosa ostatka"
        frm_KonOst_TOUCH_Headline = "OSTATAK ZA VRAĆANJE"
        frm_KonOst_TOUCH_Description = "Unesite iznos koji ste dobili od kupca za plaćanje računa i Blue POS će automatski izračunati vrijednost ostatka kojeg trebate vratiti kupcu."
        frm_KonOst_TOUCH_LblStat_1 = "Iznos računa:"
        frm_KonOst_TOUCH_LblStat_2 = "Primljeni iznos:"

        frmKonAction_Caption = "Akcije konobara"
        frmKonAction_Description = "Odaberite akciju"
        frmKonAction_Btn_napomena_racun = "Napomena za račun"
        frmKonAction_Btn_napomena_narudzba = "Napomena artikla za narudžbu"
        frmKonAction_Btn_zakljucak_R1 = "Zaključak R1R2 racuna"
        frmKonAction_Btn_zakljucak_nacini_placanja = "Zaključak za način plaćanja"
        frmKonAction_Btn_kolicina_artikla = "Količina artikla"
        frmKonAction_Btn_dodaj_artikal = "Dodaj artikal u račun"
        frmKonAction_Btn_unos_sifre = "Unos šifre za dodavanje artikla"
        frmKonAction_Btn_izmjena_cijene_artikla = "Izmjena cijene artikla"
        frmKonAction_Btn_popust_na_artikal = "Popust na artikal"
        frmKonAction_Btn_popust_na_racun = "Popust na račun"
    End Sub

    '########################################################################################
    '#### Forma frmDbData_Consolidation.vb
    '########################################################################################
    Public str_frmDbExternal_Foptions_READ_ONLY As String
    Public str_frmDbExternal_Foptions_EDIT As String
    Public str_frmDbExternal_Keyboard_DB_ADRESA As String
    Public str_frmDbExternal_Keyboard_DB_NAME As String
    Public str_frmDbExternal_Keyboard_DB_USER As String
    Public str_frmDbExternal_Keyboard_DB_PASSWORD As String
    Public str_frmDbExternal_Keyboard_DB_INDEX As String
    Public str_frmDbExternal_Keyboard_DB_CONN_NAME As String
    Public str_frmDbExternal_Keyboard_DB_CONN_DESCRIPTION As String
    ''' <summary>
    ''' Refuses an action while any connection field is empty and asks for all of them to be filled
    ''' in.
    ''' </summary>
    Public str_frmDbExternal_MsgBox_Error_EMPTY_FIELDS As String

    ''' <summary>
    ''' Progress texts for running SQL scripts. LblStat_1 to _3 are count labels for total, done and
    ''' failed actions, and _4 labels the database name.
    ''' </summary>
    Public str_dbupdate_progress_Caption As String
    Public str_dbupdate_progress_LblMain As String
    Public str_dbupdate_progress_LblStat_1 As String
    Public str_dbupdate_progress_LblStat_2 As String
    Public str_dbupdate_progress_LblStat_3 As String
    Public str_dbupdate_progress_LblStat_4 As String
    Public str_dbupdate_progress_Gbox_Errors As String

    '########################################################################################
    '#### Forma frmDbBackupProgress.vb
    '########################################################################################
    Public dbback_Caption As String
    Public dbback_gbox_tijek_akcije As String
    Public dbback_gbox_info_poruke As String
    Public dbback_gbox_errors As String

    '########################################################################################
    '#### Class clsDbRestore.vb
    '########################################################################################
    Public str_cls_dbrestore_READING_RESTORE_FILE As String
    Public str_cls_dbrestore_CREATING_DATABASE As String
    Public str_cls_dbrestore_CREATING_DATABASE_DONE As String
    Public str_cls_dbrestore_CLEARING_DATABASE_DONE As String
    Public str_cls_dbrestore_Importing_TABLE_NAMES As String
    Public str_cls_dbrestore_Importing_SP_NAMES As String
    Public str_cls_dbrestore_Importing_DATA As String
    ''' <summary>
    ''' Ends in "Tablica:", so a table name follows when it is shown; the SQL error text has no
    ''' colon.
    ''' </summary>
    Public str_cls_dbrestore_ErrorImporting_DATA As String
    Public str_cls_dbrestore_ErrorExecuting_SQL As String
    Public str_cls_dbrestore_DROP_STORED_PROCEDURES As String
    Public str_cls_dbrestore_DROP_VIEWS As String
    Public str_cls_dbrestore_DROP_FUNCTIONS As String
    Public str_cls_dbrestore_DROP_FOREIGN_KEYS As String
    Public str_cls_dbrestore_DROP_PRIMARY_KEYS As String
    Public str_cls_dbrestore_DROP_TABLES As String

    '########################################################################################
    '#### Forma frmDbNotOK.vb
    '########################################################################################
    Public str_frmDbNotOK_Caption As String
    Public str_frmDbNotOK_Description_BLAGAJNA As String
    Public str_frmDbNotOK_Foptions As String
    Public str_frmDbNotOK_Foptions_OK As String
    Public str_frmDbNotOK_ActionInfo_ERROR As String
    Public str_frmDbNotOK_ActionInfo_OK As String
    Public str_frmDbNotOK_MsgBox_AskToExit As String
    Public str_frmDbNotOK_KeyBoardMsg_DB_ADDRESS As String
    Public str_frmDbNotOK_KeyBoardMsg_DB_USER As String
    Public str_frmDbNotOK_KeyBoardMsg_DB_PASSWORD As String

    '########################################################################################
    '#### Lista glavnih blagajni - Forma frmExtDBlist.vb
    '########################################################################################
    Public str_Ser_ExtDBlist_LblMain As String
    Public str_Ser_ExtDBlist_LblDescription As String
    Public str_Ser_ExtDBlist_Foption As String
    Public str_Ser_ExtDBlist_Msgbox_AskDelete As String
    Public str_Ser_ExtDBlist_Msgbox_AskTest As String
    Public str_Ser_ExtDBlist_Msgbox_OK As String
    Public str_Ser_ExtDBlist_Msgbox_DB_ERROR As String

    ''' <summary>
    ''' Writes a fixed Croatian literal into every database-screen field declared since the end of
    ''' the waiter section, covering the connection form, SQL progress, backup, the start-up
    ''' database check, restore and the external database list.
    ''' </summary>
    Public Sub SetLanguage_CROATIAN_DATABASE_FORMS()
        str_frmDbExternal_Foptions_READ_ONLY = "ESC - Izlaz"
        str_frmDbExternal_Foptions_EDIT = "ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Odustani"
        str_frmDbExternal_Keyboard_DB_ADRESA = "Unesite adresu baze podataka"
        str_frmDbExternal_Keyboard_DB_NAME = "Unesite naziv baze podataka"
        str_frmDbExternal_Keyboard_DB_USER = "Unesite korisnika baze podataka"
        str_frmDbExternal_Keyboard_DB_PASSWORD = "Unesite lozinku baze podataka"
        str_frmDbExternal_Keyboard_DB_INDEX = "Indeks prikaza baze podataka"
        str_frmDbExternal_Keyboard_DB_CONN_NAME = "Unesite naziv veze"
        str_frmDbExternal_Keyboard_DB_CONN_DESCRIPTION = "Unesite opis veze"
        str_frmDbExternal_MsgBox_Error_EMPTY_FIELDS = "Akcija je zaustavljena. Definirajte sva polja i pokušajte ponovno!"

        str_dbupdate_progress_Caption = "Akcija na bazu podataka"
        str_dbupdate_progress_LblMain = "Akcija izvršavanja SQL skripti na bazu podataka u tijeku, pričekajte trenutak..."
        str_dbupdate_progress_LblStat_1 = "Ukupan broj akcija:"
        str_dbupdate_progress_LblStat_2 = "Broj odrađenih akcija:"
        str_dbupdate_progress_LblStat_3 = "Ukupan broj grešaka:"
        str_dbupdate_progress_LblStat_4 = "Baza podataka:"
        str_dbupdate_progress_Gbox_Errors = "Greške"

        dbback_Caption = "Izrada sigurnosne kopije"
        dbback_gbox_tijek_akcije = "Tijek akcije"
        dbback_gbox_info_poruke = "Info poruke"
        dbback_gbox_errors = "Greške"

        str_frmDbNotOK_Caption = "Definicija baze podataka"
        ' Tells the user the database settings are invalid and to restart and try again, in
        ' capitals for emphasis.
        str_frmDbNotOK_Description_BLAGAJNA = "Podaci o bazi podataka koju koristi Blue POS program nisu valjani. RESTARTAJTE RAČUNALO I POKUŠAJTE PONOVNO."
        str_frmDbNotOK_Foptions = "F8 - Nastavak    ESC - Izlaz"
        str_frmDbNotOK_Foptions_OK = "ENTER- Nastavak učitavanja programa"
        ' ActionInfo_ERROR and _OK differ only in "NIJE" (not), so a screen can swap one for the
        ' other after a connection test.
        str_frmDbNotOK_ActionInfo_ERROR = "VEZA NA BAZU PODATAKA NIJE USPJEŠNA."
        str_frmDbNotOK_ActionInfo_OK = "VEZA NA BAZU PODATAKA USPJEŠNA."
        str_frmDbNotOK_MsgBox_AskToExit = "Izlaz iz programa bez konfiguriranja baze podataka?"
        str_frmDbNotOK_KeyBoardMsg_DB_ADDRESS = "Unesite adresu baze podataka."
        str_frmDbNotOK_KeyBoardMsg_DB_USER = "Unesite naziv korisnika baze podataka."
        str_frmDbNotOK_KeyBoardMsg_DB_PASSWORD = "Unesite lozinku baze podataka."

        str_cls_dbrestore_READING_RESTORE_FILE = "Čitanje datoteke u tijeku..."
        str_cls_dbrestore_CREATING_DATABASE = "Kreiranje baze podataka..."
        str_cls_dbrestore_CREATING_DATABASE_DONE = "Kreiranje baze podataka uspješno"
        str_cls_dbrestore_CLEARING_DATABASE_DONE = "Poništavanja baze podataka uspješno"
        str_cls_dbrestore_Importing_TABLE_NAMES = "Uvoz tablica u bazu podataka..."
        str_cls_dbrestore_Importing_SP_NAMES = "Uvoz procedura u bazu podataka..."
        str_cls_dbrestore_Importing_DATA = "Uvoz podataka u bazu podataka..."
        str_cls_dbrestore_ErrorImporting_DATA = "Greška u uvozu podataka. Tablica:"
        str_cls_dbrestore_ErrorExecuting_SQL = "Greška u izvođenju SQL procedure"
        str_cls_dbrestore_DROP_STORED_PROCEDURES = "Poništavanje SQL procedura završeno."
        str_cls_dbrestore_DROP_VIEWS = "Poništavanje Pogleda završeno."
        str_cls_dbrestore_DROP_FUNCTIONS = "Poništavanje Funkcija završeno."
        str_cls_dbrestore_DROP_FOREIGN_KEYS = "Poništavanje Stranih ključeva završeno."
        str_cls_dbrestore_DROP_PRIMARY_KEYS = "Poništavanje Primarnih ključeva završeno."
        str_cls_dbrestore_DROP_TABLES = "Poništavanje Tablica završeno."

        str_Ser_ExtDBlist_LblMain = "LISTA EKSTERNIH BLUE POS BAZA PODATAKA"
        ' The long description names the purpose of the list: automatic transfer of raw materials
        ' through automatically created issue and receipt notes.
        str_Ser_ExtDBlist_LblDescription = "Lista eksternih Blue POS baza podataka koje je moguće koristiti za automatsko prebacivanje sirovina u obliku automatskog kreiranja izdatnica i primki."
        str_Ser_ExtDBlist_Foption = "F5 - Unos    F6 - Izmjena    F8 - Briši    F12 - Test    ESC - Izlaz"
        str_Ser_ExtDBlist_Msgbox_AskDelete = "Brisanje eksterne baze podataka iz liste?"
        str_Ser_ExtDBlist_Msgbox_AskTest = "TEST VEZE SA ODABRANOM BAZOM PODATAKA?"
        ' Same meaning as the DbNotOK ActionInfo texts but with an exclamation mark, kept in their
        ' own fields.
        str_Ser_ExtDBlist_Msgbox_OK = "VEZA NA BAZU PODATAKA JE USPJEŠNA!"
        str_Ser_ExtDBlist_Msgbox_DB_ERROR = "VEZA NA BAZU PODATAKA NIJE USPJEŠNA!"
    End Sub

#End Region

    '########################################################################################
    '### DATABASE ERRORS HANDLING
    '########################################################################################
    Public DBaseError_N_O___C_O_N_N_E_C_T_I_O_N As String
    ''' <summary>
    ''' The spaced-out names are used as they stand, so code refers to them exactly as written.
    ''' </summary>
    Public DBaseError_R_E_F_E_R_E_N_C_E___C_O_N_S_T_R_A_I_N_T As String

    ''' <summary>
    ''' Many of these names end in "NameExits" or "SifraExits" while others end in "Exists", so a
    ''' search for one spelling does not find all the duplicate-value messages.
    ''' </summary>
    Public DBaseError_Admin_Osnovno_STOLOVI_NameExits As String
    Public DBaseError_Admin_Osnovno_NACINI_PLACANJA_NameExits As String
    Public DBaseError_Admin_Osnovno_GRUPE_PDV_NameExits As String
    Public DBaseError_Admin_Osnovno_GRUPE_PNP_NameExits As String
    Public DBaseError_Admin_Osnovno_GRUPE_ARTIKALA_NameExits As String
    Public DBaseError_Admin_Osnovno_GRUPE_SIROVINA_NameExits As String
    Public DBaseError_Admin_Osnovno_MJESTA_IZDAVANJA_NameExits As String
    Public DBaseError_Admin_Osnovno_MJESTA_OTPREME_NameExits As String
    Public DBaseError_Admin_Osnovno_ARTIKLI_NameExits As String
    Public DBaseError_Admin_Osnovno_ARTIKLI_SifraExits As String
    Public DBaseError_Admin_Osnovno_DOBAVLJACI_NameExits As String
    Public DBaseError_Admin_Osnovno_KONOBARI_NameExits As String
    Public DBaseError_Admin_Osnovno_KONOBARI_SifraExits As String
    Public DBaseError_Admin_Osnovno_KONOBARI_OznakaExits As String
    Public DBaseError_Admin_Osnovno_SIROVINE_NameExits As String
    Public DBaseError_Admin_Osnovno_SIROVINE_SifraExits As String
    Public DBaseError_Admin_Osnovno_NARUCITELJI_NameExits As String
    Public DBaseError_Admin_Osnovno_TVRTKE_NameExits As String
    Public DBaseError_Admin_Osnovno_TouchScreenGrupaExists As String
    Public DBaseError_Admin_Osnovno_TeraseExists As String
    Public DBaseError_Admin_Osnovno_NapomenaExists As String
    Public DBaseError_Admin_Servis_UpdatePasswordAlreadyExists As String
    Public DBaseError_Admin_Servis_UpdateKasaAlreadyExists As String
    Public DBaseError_Admin_Osnovno_SlijedNameExists As String
    Public DBaseError_Admin_Osnovno_SlijedOznakaExists As String

    ''' <summary>
    ''' Both texts report a failed save because an administrator with the same name or the same code
    ''' already exists.
    ''' </summary>
    Public DBaseError_Admin_DuplicateName As String
    Public DBaseError_Admin_DuplicatePassword As String

    ''' <summary>
    ''' A single message used when saving an open bill that no longer exists; the text says the bill
    ''' will be created again.
    ''' </summary>
    Public DBaseError_Kon_ExitRacun_Error_NotExists As String

    ''' <summary>
    ''' Writes a fixed Croatian literal into each of the 30 database-error fields. Like the other
    ''' setters, it has no input and no branches.
    ''' </summary>
    Public Sub SetLanguage_CROATIAN_DATABASE_ERRORS()
        DBaseError_N_O___C_O_N_N_E_C_T_I_O_N = "Greška u spajanju na bazu podataka."
        ' Tells the user the action is refused because it would break the database's consistency.
        DBaseError_R_E_F_E_R_E_N_C_E___C_O_N_S_T_R_A_I_N_T = "Trenutna akcija nije dozvoljena zbog narušavanja koegzistentnosti baze podataka."

        ' Each "already exists" message names what was duplicated (table label, payment type, VAT
        ' group and so on), so no value needs to be added to it.
        DBaseError_Admin_Osnovno_STOLOVI_NameExits = "Oznaka stola već postoji u bazi podataka."
        DBaseError_Admin_Osnovno_NACINI_PLACANJA_NameExits = "Unesena vrsta plaćanja već postoji u bazi podataka."
        DBaseError_Admin_Osnovno_GRUPE_PDV_NameExits = "Unesena PDV grupa već postoji u bazi podataka."
        DBaseError_Admin_Osnovno_GRUPE_PNP_NameExits = "Unesena PNP grupa već postoji u bazi podataka."
        DBaseError_Admin_Osnovno_GRUPE_ARTIKALA_NameExits = "Unesena Grupa artikala već postoji u bazi podataka."
        DBaseError_Admin_Osnovno_GRUPE_SIROVINA_NameExits = "Unesena grupa sirovina već postoji u bazi podataka."
        DBaseError_Admin_Osnovno_MJESTA_IZDAVANJA_NameExits = "Unesena lokacija isporuke već postoji u bazi podataka."
        DBaseError_Admin_Osnovno_MJESTA_OTPREME_NameExits = "Unesena udaljena lokacija već postoji u bazi podataka."
        DBaseError_Admin_Osnovno_ARTIKLI_NameExits = "Uneseni naziv artikla već postoji u bazi podataka."
        DBaseError_Admin_Osnovno_ARTIKLI_SifraExits = "Unesena šifra artikla već postoji u bazi podataka."
        DBaseError_Admin_Osnovno_DOBAVLJACI_NameExits = "Uneseno ime dobavljača već postoji u bazi podataka."
        DBaseError_Admin_Osnovno_KONOBARI_NameExits = "Uneseno ime konobara već postoji u bazi podataka."
        DBaseError_Admin_Osnovno_KONOBARI_SifraExits = "Unesena šifra konobara već postoji u bazi podataka."
        DBaseError_Admin_Osnovno_KONOBARI_OznakaExits = "Unesena oznaka konobara već postoji u bazi podataka."
        DBaseError_Admin_Osnovno_SIROVINE_NameExits = "Uneseni naziv sirovine već postoji u bazi podataka."
        DBaseError_Admin_Osnovno_SIROVINE_SifraExits = "Unesena šifra sirovine već postoji u bazi podataka."
        DBaseError_Admin_Osnovno_NARUCITELJI_NameExits = "Uneseno ime naručitelja već postoji u bazi podataka."
        DBaseError_Admin_Osnovno_TVRTKE_NameExits = "Uneseni naziv tvrtke već postoji u bazi podataka."
        DBaseError_Admin_Osnovno_TouchScreenGrupaExists = "Uneseni naziv Touch screen grupe već postoji u bazi podataka."
        DBaseError_Admin_Osnovno_TeraseExists = "Uneseni naziv Terase već postoji u bazi podataka."
        DBaseError_Admin_Osnovno_NapomenaExists = "Unesena napomena već postoji u bazi podataka."
        DBaseError_Admin_Servis_UpdatePasswordAlreadyExists = "Unesena lozinka za administratora već postoji u bazi podataka."
        DBaseError_Admin_Servis_UpdateKasaAlreadyExists = "Uneseni naziv kase već postoji u bazi podataka."
        DBaseError_Admin_Osnovno_SlijedNameExists = "Uneseni naziv slijeda već postoji u bazi podataka."
        DBaseError_Admin_Osnovno_SlijedOznakaExists = "Unesena oznaka slijeda već postoji u bazi podataka."

        DBaseError_Admin_DuplicateName = "Greška u snimanju podataka. Već postoji administrator sa unesenim imenom!"
        DBaseError_Admin_DuplicatePassword = "Greška u snimanju podataka. Već postoji administrator sa unesenom šifrom!"

        ' A full explanation to the user: the open bill was probably deleted from another place on
        ' the network and will be recreated.
        DBaseError_Kon_ExitRacun_Error_NotExists = "Greška u spremanju otvorenog računa koji ne postoji u sistemu (vjerojatno je izbrisan sa druge lokacije u mrežnom okruženju rada). Otvoreni račun će biti ponovno kreiran!"
    End Sub

End Module
