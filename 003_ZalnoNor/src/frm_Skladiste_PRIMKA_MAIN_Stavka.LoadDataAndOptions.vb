' Provides a modal dialog for viewing and editing one receipt line item, which is held in
' CurrentObject. A caller first hands the item to SetData, which shows each value in a label and,
' where it can be edited, in a text box. The caller then calls SetDisplayIndex to choose a
' read-only or editable layout, and UpdateCurrentObject later parses the edited text back into the
' same item. Captions come from the language module when the form loads, and function keys open
' the stock lookup, the calculator, the calendar or the OK action. Every method catches its own
' exceptions and logs them with a fixed numeric code instead of letting them propagate.
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frm_Skladiste_PRIMKA_MAIN_Stavka
    Inherits System.Windows.Forms.Form

#Region "Constructors"

    ''' <summary>
    ''' Display_GUI runs after InitializeComponent so that it can work on controls that already
    ''' exist; a failure is only logged, so the form can still be returned half set up.
    ''' </summary>
    Public Sub New()

        Try
            ' This call is required by the designer.
            InitializeComponent()
            Call Display_GUI()

            ' Add any initialization after the InitializeComponent() call.

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("744000" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region "GLOBALS"

    Private ValidationDbl As Double = 0

#End Region

#Region "frm Events - Keys"
    ''' <summary>
    ''' Captions are filled here rather than in the constructor, so they reflect whatever language
    ''' strings are current when the dialog is first shown.
    ''' </summary>
    Private Sub frm_primka_item_details_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            Call SetAllStaticStrings()
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("744001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_primka_item_details_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try


            ' F6, F7, F8 and any other key fall through with no action.
            Select Case e.KeyCode
                Case System.Windows.Forms.Keys.F5
                    ' The stock lookup is offered only in the editable modes; in read-only mode,
                    ' or before SetDisplayIndex has stored a mode, F5 does nothing.
                    If enum_FormMode = mod_CONSTANTS.Enum_DialogMode.VIEW_EDIT Or enum_FormMode = mod_CONSTANTS.Enum_DialogMode.VIEW_NEW Then
                        Call StartOption_SIROVINA_STANJE()
                    End If

                ' Calls the OK button handler directly with Nothing for sender and e, so that
                ' handler must not depend on either argument.
                Case System.Windows.Forms.Keys.F9 : Call Me.UltraButton_OK_Click(Nothing, Nothing)

                Case System.Windows.Forms.Keys.F10 '(KALKULATOR)
                    Call mod_STARTUP.memFrm_Calculator.ShowDialog()

                Case System.Windows.Forms.Keys.F11 '(KALENDAR)
                    Call mod_STARTUP.memFrm_Calendar.ShowDialog()

                ' Setting DialogResult on a modal form closes it, so Escape dismisses the dialog
                ' as Cancel.
                Case System.Windows.Forms.Keys.Escape : Me.DialogResult = DialogResult.Cancel

                Case System.Windows.Forms.Keys.F6

                Case System.Windows.Forms.Keys.F7

                Case System.Windows.Forms.Keys.F8

                Case Else


            End Select

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("744003" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "SET DATA"
    ''' <summary>
    ''' Stores a reference to the caller's item rather than a copy, so UpdateCurrentObject later
    ''' changes the caller's object in place.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_sklad_PRIMKA_MAIN_Stavka)
        Try
            CurrentObject = inObj

            lbl_sir_naziv.Text = CurrentObject.SirovinaObj.Naziv
            lbl_sir_JMJ.Text = CurrentObject.SirovinaObj.JMJ
            ' The "####,##0.00" pattern always gives at least one integer digit, group separators
            ' and two decimals, so 1234.5 shows as 1,234.50 in a culture that uses commas and
            ' dots.
            lbl_sir_pov_nak.Text = inObj.SirovinaObj.PovratnaNaknada.ToString("####,##0.00")
            lbl_sir_kategorija.Text = CurrentObject.SirovinaObj.Kategorija_Naziv

            'NABAVA
            lbl_osnovna_nab_cijena.Text = CurrentObject.NabavnaCijena_Osnovno.ToString("####,###0.0000")
            txt_osnovna_nab_cijena.Text = CurrentObject.NabavnaCijena_Osnovno.ToString("####,###0.0000")
            txt_kupljena_kolicina.Text = CurrentObject.Kolicina.ToString("####,###0.0000")
            lbl_kupljena_kolicina.Text = CurrentObject.Kolicina.ToString("####,###0.0000")

            'RABAT
            txt_kup_rabat_posto.Text = CurrentObject.Rabat_Postotak.ToString("####,##0.00")
            lbl_kup_rabat_posto.Text = CurrentObject.Rabat_Postotak.ToString("####,##0.00")
            lbl_kup_rabat_iznos.Text = CurrentObject.Rabat_Iznos.ToString("####,##0.00")

            'PDV GRUPA
            txt_kup_pdv_grupa.Text = CurrentObject.PDV_Grupa_Name

            ' The hidden labels keep the group name, ID and percentage so that UpdateCurrentObject
            ' can read them back; the ID and percentage are assigned without a format string and
            ' rely on implicit conversion to text.
            lbl_kup_pdv_grupa.Text = CurrentObject.PDV_Grupa_Name

            lbl_kup_pdv_ID.Text = CurrentObject.PDV_Grupa_ID

            lbl_kup_pdv_postotak.Text = CurrentObject.PDV_Grupa_Postotak


            'JEDINICNA CIJENA NABAVE
            lbl_jed_cijena_netto.Text = CurrentObject.jed_NabavnaCijena_Netto.ToString("####,##0.00")
            ' UpdateCurrentObject re-parses this two-decimal text, so a stored unit net price of
            ' 1.23456 comes back as 1.23 after an edit round trip.
            txt_jed_cijena_netto.Text = CurrentObject.jed_NabavnaCijena_Netto.ToString("####,##0.00")
            lbl_jed_cijena_pdv.Text = CurrentObject.jed_PDV_iznos.ToString("####,##0.00")
            lbl_jed_cijena_bruto.Text = CurrentObject.jed_NabavnaCijena_Bruto.ToString("####,##0.00")

            lbl_tot_pov_nak.Text = CurrentObject.Ukupno_POVRATNA_NAKNADA.ToString("####,##0.00")
            txt_tot_pov_nak.Text = CurrentObject.Ukupno_POVRATNA_NAKNADA.ToString("####,##0.00")


            'UKUPNO
            lbl_tot_rabat.Text = CurrentObject.Ukupno_RABAT.ToString("####,##0.00")
            txt_tot_osnovica.Text = CurrentObject.Ukupno_OSNOVICA.ToString("####,##0.00")
            lbl_tot_osnovica.Text = CurrentObject.Ukupno_OSNOVICA.ToString("####,##0.00")
            lbl_tot_pdv.Text = CurrentObject.Ukupno_PDV.ToString("####,##0.00")
            txt_tot_ukupno.Text = CurrentObject.Ukupno_BRUTO.ToString("####,##0.00")

            lbl_tot_ukupno.Text = CurrentObject.Ukupno_BRUTO.ToString("####,##0.00")

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("744004" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "SET DISPLAY INDEX"
    ''' <summary>
    ''' The mode is stored before the layout is chosen because the F5 key check reads it; NEW and
    ''' EDIT share the editable layout, and any other value leaves the layout unchanged.
    ''' </summary>
    Public Sub SetDisplayIndex(ByVal inIndex As mod_CONSTANTS.Enum_DialogMode)
        Try
            enum_FormMode = inIndex

            Select Case enum_FormMode
                Case mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY
                    Call Me.SetView_READ_ONLY()
                Case mod_CONSTANTS.Enum_DialogMode.VIEW_EDIT
                    Call Me.SetView_EDIT()
                Case mod_CONSTANTS.Enum_DialogMode.VIEW_NEW
                    Call Me.SetView_EDIT()

            End Select

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("744005" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "CALCULATIONS - AND TRANSFER TO CURRENT OBJECT"

    ''' <summary>
    ''' Reads values back from the controls through the shared conversion helpers; some come from
    ''' text boxes and some from labels that hold computed values, so the labels must be current
    ''' before this is called.
    ''' </summary>
    Public Sub UpdateCurrentObject()
        Try
            CurrentObject.NabavnaCijena_Osnovno = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(Me.txt_osnovna_nab_cijena.Text)
            CurrentObject.Kolicina = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(Me.txt_kupljena_kolicina.Text)
            CurrentObject.Rabat_Postotak = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(Me.txt_kup_rabat_posto.Text)
            CurrentObject.Rabat_Iznos = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(Me.lbl_kup_rabat_iznos.Text)

            ' A blank group box clears the group entirely, with ID -1 and percentage 0, whatever
            ' the hidden labels still hold.
            If Me.txt_kup_pdv_grupa.Text.Trim = "" Then
                CurrentObject.PDV_Grupa_Name = ""
                CurrentObject.PDV_Grupa_ID = -1
                CurrentObject.PDV_Grupa_Postotak = 0.00


            Else
                CurrentObject.PDV_Grupa_Name = Me.txt_kup_pdv_grupa.Text
                CurrentObject.PDV_Grupa_ID = mod_CONVERT_DATA.mod_convert_data_STRING_To_INTEGER(Me.lbl_kup_pdv_ID.Text)
                CurrentObject.PDV_Grupa_Postotak = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(Me.lbl_kup_pdv_postotak.Text)

            End If

            CurrentObject.jed_NabavnaCijena_Netto = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(Me.txt_jed_cijena_netto.Text)
            CurrentObject.jed_NabavnaCijena_Bruto = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(Me.lbl_jed_cijena_bruto.Text)

            CurrentObject.Ukupno_POVRATNA_NAKNADA = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(Me.txt_tot_pov_nak.Text)
            CurrentObject.Ukupno_RABAT = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(Me.lbl_tot_rabat.Text)
            CurrentObject.Ukupno_OSNOVICA = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(Me.txt_tot_osnovica.Text)

            ' The base total is rounded to two decimals by the shared helper after parsing, so
            ' extra digits typed into the box are not stored.
            CurrentObject.Ukupno_OSNOVICA = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(CurrentObject.Ukupno_OSNOVICA, 2)

            CurrentObject.Ukupno_PDV = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(Me.lbl_tot_pdv.Text)
            CurrentObject.Ukupno_BRUTO = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(Me.txt_tot_ukupno.Text)

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("744006" & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region

#Region "STATIC TEXT"

    ''' <summary>
    ''' Public so the captions can be refreshed again after the form has loaded.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            'Form Caption
            Me.Text = mod_LANGUAGE.str_frmPrimkaItem_Caption

            'GROUP BOXES
            GroupBox_Sirovina.Text = mod_LANGUAGE.str_frmPrimkaItem_GBox_SIROVINA
            GroupBox_Nabava.Text = mod_LANGUAGE.str_frmPrimkaItem_GBox_NABAVA
            GroupBox_Rabat.Text = mod_LANGUAGE.str_frmPrimkaItem_GBox_RABAT
            GroupBox_PDV_grupa.Text = mod_LANGUAGE.str_frmPrimkaItem_GBox_PDV_GRUPA
            GroupBox_JedCijene.Text = mod_LANGUAGE.str_frmPrimkaItem_GBox_JED_CIJENE
            GroupBox_Ukupno.Text = mod_LANGUAGE.str_frmPrimkaItem_GBox_UKUPNO

            'SIROVINA LABELS
            lblStat_1.Text = mod_LANGUAGE.str_PT_NAZIV_SIROVINE
            lblStat_2.Text = mod_LANGUAGE.str_PT_JMJ
            lblStat_3.Text = mod_LANGUAGE.str_PT_KATEGORIJA

            'NABAVA LABELS
            lblStat_5.Text = mod_LANGUAGE.str_PT_OSN_CIJENA
            lblStat_6.Text = mod_LANGUAGE.str_PT_KOLICINA

            'RABAT LABELS
            lblStat_7.Text = mod_LANGUAGE.str_PT_RABAT
            lblStat_8.Text = mod_LANGUAGE.str_PT_IZNOS_RABATA

            'PDV GRUPA LABELS
            lblStat_9.Text = mod_LANGUAGE.str_PT_PDV_GRUPA

            'JED KOLICINA LABELS
            lblStat_10.Text = mod_LANGUAGE.str_PT_JED_CIJENA_NETTO
            lblStat_11.Text = mod_LANGUAGE.str_PT_JED_PDV
            lblStat_12.Text = mod_LANGUAGE.str_PT_JED_CIJENA_BRUTO

            'UKUPNO LABELS
            lblStat_13.Text = mod_LANGUAGE.str_PT_OSNOVICA
            lblStat_14.Text = mod_LANGUAGE.str_PT_PDV
            lblStat_15.Text = mod_LANGUAGE.str_PT_UKUPNO
            lblStat_16.Text = mod_LANGUAGE.str_PT_UK_RABAT

            lblStat_18.Text = mod_LANGUAGE.str_PT_UK_POV_NAK
            lblStat_19.Text = mod_LANGUAGE.str_PT_POVRATNA_NAKNADA_PO_JMJ

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("744007" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "STARTUP OPTIONS"

    Private Sub StartOption_Select_PDV_Grupa()
        Try
            ' The Using block disposes the picker whether or not a row was chosen.
            Using frm As New frm_Pub_LIST_SELECT_SMALL
                frm.enum_CurFormSelectListSmall = mod_CONSTANTS.Enum_SelectListSmall.PDV_GRUPE

                ' The picker is filled from the class's table of VAT groups, and the selected row
                ' is read by the column names gpdv_id_pk, gpdv_name and gpdv_postotak.
                frm.SetData(Me.GRUPE_PDV_dtable)

                frm.ShowDialog()

                If frm.DialogResult = System.Windows.Forms.DialogResult.OK Then

                    ' The integer ID is held in a String so it can be put straight into the hidden
                    ' ID label.
                    Dim id_New As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(frm.sel_SortByRow.Cells("gpdv_id_pk").Value)
                    Dim Name_New As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_SortByRow.Cells("gpdv_name").Value)
                    Dim Postotak_New As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(frm.sel_SortByRow.Cells("gpdv_postotak").Value)

                    ' The group is compared by name only; choosing the group already shown changes
                    ' nothing and does not trigger a recalculation.
                    If lbl_kup_pdv_grupa.Text <> Name_New Then
                        lbl_kup_pdv_grupa.Text = Name_New
                        txt_kup_pdv_grupa.Text = Name_New
                        lbl_kup_pdv_ID.Text = id_New
                        lbl_kup_pdv_postotak.Text = Postotak_New

                        ' The group text box is passed as the source control for the
                        ' recalculation.
                        Call Recalculate_And_Reload_Data(Me.txt_kup_pdv_grupa)
                    End If
                End If
            End Using

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("744008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reached through F5 in the editable modes and shows the current stock of this item's raw
    ''' material in an information box.
    ''' </summary>
    Private Sub StartOption_SIROVINA_STANJE()

        Try
            Dim objSearchInfoBasic As New cls_sklad_REPORT_Sirovina_Info_Basic

            ' The wide date range spans any realistic record date, so the reported stock covers
            ' the whole history.
            objSearchInfoBasic.DateStart = New Date(2000, 1, 1)
            objSearchInfoBasic.DateEnd = New Date(2100, 1, 1)

            objSearchInfoBasic.Sirovina_ID = CurrentObject.SirovinaObj.ID
            objSearchInfoBasic.Sirovina_Name = CurrentObject.SirovinaObj.Naziv

            Dim objDataInfoBasic As cls_sklad_REPORT_Sirovina_Info_Basic
            objDataInfoBasic = mod_CONFIGURATION.var_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO_BASIC(objSearchInfoBasic)

            Dim strMSG As String = mod_LANGUAGE_NEW.str_PT_SIROVINA & " " & objDataInfoBasic.Sirovina_Name & vbNewLine

            ' Stock is shown with three decimals, for example 12.5 as 12.500.
            strMSG &= mod_LANGUAGE.str_PT_STANJE_SKLADISTA & " " & objDataInfoBasic.v_STANJE_SKLADISTA.ToString("####,##0.000")

            Dim frm As New frm_Pub_MESSAGEBOX(strMSG, mod_CONSTANTS.Enum_MessageBox.MSG_INFO)
            Call frm.ShowDialog()

        Catch ex As Exception
            ' Unlike the other methods, this one both shows the error text to the user and writes
            ' it to the log.
            Dim frm As New frm_Pub_MESSAGEBOX(ex.ToString, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            Call frm.ShowDialog()

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("744407" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region


End Class
