''' <summary>
''' Dialog for viewing or editing one write-off line of a stock item: it shows the item, its VAT
''' group, purchase price history, the write-off price and quantity, and the net, VAT, gross and
''' deposit totals. The caller hands it a line object through SetOtpisItem and a mode through
''' SetDisplayIndex before it loads, because the Load handler reads both. Every edit, whether typed,
''' entered on the touch keypad or picked from the VAT group list, ends in
''' Recalculate_And_Reload_Data. That method writes the new figures into CurrentObject and then
''' refills every label and box from it through SetOtpisItem. In PC mode the form is driven by
''' function keys and hint labels; otherwise on-screen buttons and a numeric keypad dialog take
''' their place.
''' </summary>
Public Class frm_Skladiste_OTPIS_Stavka

    ''' <summary>
    ''' Rows offered by the VAT group picker. The caller must fill this before the picker opens,
    ''' since StartOption_Select_PDV_Grupa passes it straight to the list dialog and reads the
    ''' columns gpdv_id_pk, gpdv_name and gpdv_postotak from the chosen row.
    ''' </summary>
    Public GRUPE_PDV_dtable As DataTable

    ''' <summary>
    ''' The line being shown and edited. Each recalculation writes its figures into this object, and
    ''' the boxes are then refilled from it, so it, not the text boxes, holds the current figures.
    ''' </summary>
    Public CurrentObject As cls_sklad_OTPIS_Stavka
    ''' <summary>
    ''' Set through SetDisplayIndex. The Load handler uses it to decide whether to seed a new line,
    ''' and SetAllStaticStrings uses it to pick the hint texts.
    ''' </summary>
    Public enum_FormMode As Enum_DialogMode


    ''' <summary>
    ''' Runs when the form is first shown, after the caller has set the line and the mode, so both
    ''' CurrentObject and enum_FormMode must already be set.
    ''' </summary>
    Private Sub frm_otpis_item_details_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SetAllStaticStrings()

            ' cijena prosjecna
            ' cijena kalkulirana ako je svjež unos
            If enum_FormMode = Enum_DialogMode.VIEW_NEW Then
                ' A new line starts from the average purchase price per unit. Both the read-only
                ' label and the edit box get it, so the recalculation below reads it from the box.
                Me.lbl_osnovna_cijena.Text = CurrentObject.NabInfo_Cijena_Prosjecna_Po_JMJ.ToString("####,##0.00")
                Me.txt_osnovna_cijena.Text = CurrentObject.NabInfo_Cijena_Prosjecna_Po_JMJ.ToString("####,##0.00")

                ' For a new item this rewrites the object's net, VAT and gross from price ×
                ' quantity. The deposit total is kept as it stands in its box. Existing items keep
                ' their totals.
                Call Recalculate_And_Reload_Data(txt_osnovna_cijena)
            End If

        Catch ex As Exception
            ' Errors here are only written to the error log; the form still opens with whatever
            ' was filled before the failure.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43902001" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shortcut keys for the whole form: F9 confirms, F10 and F11 open the shared calculator and
    ''' calendar dialogs, and Escape cancels.
    ''' </summary>
    Private Sub frm_otpis_item_details_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try

            Select Case e.KeyCode
                Case Keys.F9
                    ' F9 reuses the OK button's handler, so the keyboard path and the touch path
                    ' close the dialog the same way.
                    Call UltraButton_OK_Click(Nothing, Nothing)
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.Escape
                    ' Setting DialogResult on a modal form closes it, and the caller sees Cancel.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43902002" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ' ##################################################################################################
    ' ##################################################################################################
    ' #########################                 PUBLIC FUNCTIONS                  ######################
    ' ##################################################################################################
    ' ##################################################################################################

    Sub New()

        ' The constructor builds the designer controls, then applies the skin colours and
        ' visibility rules. A failure is logged and construction still completes, so a partly
        ' styled form can still appear.
        Try
            Call InitializeComponent()

            ' Display_GUI must follow InitializeComponent, because it styles and hides controls
            ' that only exist after that call.
            Call Me.Display_GUI()

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43902000" + vbNewLine + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the caption, group box titles and field labels from the shared string table. The two
    ''' hint labels change with the form mode.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_frmOtpisItem_Caption

            Me.GroupBox_Sirovina.Text = str_frmOtpisItem_GBox_SIROVINA
            Me.GroupBox_PDV_grupa.Text = str_frmOtpisItem_GBox_PDV_GRUPA
            Me.GroupBox_NabavaInfo.Text = str_frmOtpisItem_GBox_CJENIK_DOSADASNJA_NABAVA
            Me.GroupBox_CijenaKolicina.Text = str_frmOtpisItem_GBox_CJENIK_KOLICINA
            Me.GroupBox_Ukupno.Text = str_frmOtpisItem_GBox_UKUPNO

            Me.lblStat_1.Text = str_PT_NAZIV_SIROVINE
            Me.lblStat_2.Text = str_PT_JMJ
            Me.lblStat_3.Text = str_PT_KATEGORIJA
            Me.lblStat_4.Text = str_PT_PDV_GRUPA

            Me.lblStat_6.Text = str_PT_PROSJECNA_NABAVNA_CIJENA_PO_KOLICINI
            Me.lblStat_7.Text = str_PT_ZADNJA_NABAVNA_CIJENA


            Me.lblStat_8.Text = str_PT_OSNOVNA_CIJENA_SIROVINE_ZA_OTPIS
            Me.lblStat_9.Text = str_PT_OTPISANA_KOLICINA_SIROVINE_U_JMJ

            Me.lblStat_10.Text = str_PT_OSNOVICA_BEZ_PDV
            Me.lblStat_11.Text = str_PT_PDV
            Me.lblStat_12.Text = str_PT_UKUPNO_SA_PDV
            Me.lblStat_13.Text = str_PT_POVRATNA_NAKNADA_PO_JMJ
            Me.lblStat_14.Text = str_PT_POVRATNA_NAKNADA

            ' VIEW_NEW has no case here, so the hint labels keep the texts SetView_EDIT already
            ' wrote when the mode was set.
            Select Case enum_FormMode

                Case Enum_DialogMode.VIEW_READONLY
                    Me.lbl_F_options_1.Text = str_frmOtpisItem_ReadOnly
                    Me.lbl_F_options_2.Text = ""

                Case Enum_DialogMode.VIEW_EDIT
                    Me.lbl_F_options_1.Text = str_frmOtpisItem_Foptions_1
                    Me.lbl_F_options_2.Text = str_frmOtpisItem_Foptions_2

            End Select


        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43902003" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the line and copies every value into both its label and its edit box. Whichever set
    ''' SetView_READ_ONLY or SetView_EDIT makes visible then shows the same figures.
    ''' Recalculate_And_Reload_Data calls this last to refresh the whole form.
    ''' </summary>
    Public Sub SetOtpisItem(ByVal InObj As cls_sklad_OTPIS_Stavka)
        Try

            Me.CurrentObject = InObj

            Me.lbl_sir_naziv.Text = InObj.SirovinaObj.Naziv
            Me.lbl_sir_jmj.Text = InObj.SirovinaObj.JMJ
            Me.lbl_sir_kategorija.Text = InObj.SirovinaObj.Kategorija_Naziv
            ' This formatted per-unit deposit is what Recalculate_And_Reload_Data parses back into
            ' v_JedPovNak. The deposit used in calculations is therefore the value rounded to two
            ' decimals.
            Me.lbl_sir_pov_nak.Text = InObj.SirovinaObj.PovratnaNaknada.ToString("####,##0.00")

            Me.lbl_pdv_grupa.Text = InObj.PDV_Grupa_Name
            Me.txt_pdv_grupa.Text = InObj.PDV_Grupa_Name
            ' The VAT group ID and percent are kept only as label text. The picker, the clear
            ' button and the Back key all write them there, and the recalculation parses them
            ' back.
            Me.lbl_pdv_ID.Text = InObj.PDV_Grupa_ID
            Me.lbl_pdv_postotak.Text = InObj.PDV_Grupa_Postotak

            Me.lbl_nab_cijena_pros_po_jmj.Text = InObj.NabInfo_Cijena_Prosjecna_Po_JMJ.ToString("####,##0.00")
            Me.lbl_nab_cijena_zadnja.Text = InObj.NabInfo_Cijena_Zadnja.ToString("####,##0.00")

            Me.lbl_osnovna_cijena.Text = InObj.Cijena.ToString("####,##0.00")
            Me.txt_osnovna_cijena.Text = InObj.Cijena.ToString("####,##0.00")
            ' The quantity is shown with four decimals while money fields use two, so a quantity
            ' such as 1.2345 survives the round trip through the box.
            Me.lbl_kolicina.Text = InObj.Kolicina.ToString("####,###0.0000")
            Me.txt_kolicina.Text = InObj.Kolicina.ToString("####,###0.0000")

            ' The total boxes are overwritten from the object here, so any typed total that the
            ' last recalculation did not use is replaced by the computed one.
            Me.lbl_uk_osnovica.Text = InObj.Ukupno_OSNOVICA.ToString("####,##0.00")
            Me.txt_uk_osnovica.Text = InObj.Ukupno_OSNOVICA.ToString("####,##0.00")
            Me.lbl_uk_pdv.Text = InObj.Ukupno_PDV.ToString("####,##0.00")
            Me.lbl_uk_total.Text = InObj.Ukupno_BRUTO.ToString("####,##0.00")
            Me.txt_uk_total.Text = InObj.Ukupno_BRUTO.ToString("####,##0.00")

            Me.lbl_uk_pov_nak.Text = InObj.Ukupno_POV_NAK.ToString("####,##0.00")
            Me.txt_uk_pov_nak.Text = InObj.Ukupno_POV_NAK.ToString("####,##0.00")


        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43902004" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the mode and switches the controls between the label set and the edit-box set. A mode
    ''' outside the three listed cases only stores the value and changes no visibility.
    ''' </summary>
    Public Sub SetDisplayIndex(ByVal inIndex As Enum_DialogMode)
        Try

            Me.enum_FormMode = inIndex

            Select Case Me.enum_FormMode

                Case Enum_DialogMode.VIEW_READONLY
                    Call Me.SetView_READ_ONLY()

                Case Enum_DialogMode.VIEW_EDIT
                    Call Me.SetView_EDIT()

                ' A new line uses the same editable layout as an edited one; the only difference
                ' is the seeding done in the Load handler.
                Case Enum_DialogMode.VIEW_NEW
                    Call Me.SetView_EDIT()

            End Select

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43902005" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Per-unit deposit for the item, refreshed at the start of every recalculation. Only the
    ''' quantity branch uses it.
    ''' </summary>
    Dim v_JedPovNak As Double

    ''' <summary>
    ''' Recomputes the line from the box named by inObj and the values already on the form. The
    ''' quantity and VAT group are always taken first. The branch is then chosen by the control's
    ''' Name string, so renaming a text box silently stops its recalculation. Each branch treats the
    ''' named box as the given figure and derives the rest. The result is written back to every
    ''' control through SetOtpisItem.
    ''' </summary>
    Public Sub Recalculate_And_Reload_Data(ByVal inObj As Windows.Forms.TextBox)
        Try

            ' Parsed from the label text that SetOtpisItem formatted, not from the item object, so
            ' it carries at most two decimals.
            v_JedPovNak = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(Me.lbl_sir_pov_nak.Text)

            ' osnovno
            Me.CurrentObject.PDV_Grupa_Name = txt_pdv_grupa.Text
            ' The VAT group fields are copied before any branch runs, so a group chosen or cleared
            ' in the picker takes effect whichever box triggered the recalculation.
            Me.CurrentObject.PDV_Grupa_ID = mod_CONVERT_DATA.mod_convert_data_STRING_To_INTEGER(Me.lbl_pdv_ID.Text)
            Me.CurrentObject.PDV_Grupa_Postotak = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(Me.lbl_pdv_postotak.Text)

            ' Quantity is read from its box in every branch, including the ones started by the
            ' price or total boxes.
            Me.CurrentObject.Kolicina = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(txt_kolicina.Text)

            ' x changed sum
            ' [pdv grupa]
            ' [osnovica]
            ' ==================================
            If inObj.Name = "txt_osnovna_cijena" Or inObj.Name = "txt_pdv_grupa" Or inObj.Name = "txt_uk_pov_nak" Then

                ' cijena je glavni krivac
                Me.CurrentObject.Cijena = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(Me.txt_osnovna_cijena.Text)
                ' Here the deposit total is taken as typed, not derived from quantity. A price or
                ' VAT change therefore keeps a deposit the user entered by hand.
                Me.CurrentObject.Ukupno_POV_NAK = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(Me.txt_uk_pov_nak.Text)

                ' Net = price × quantity. For example, price 2.50 × quantity 4 = 10.00.
                Me.CurrentObject.Ukupno_OSNOVICA = Me.CurrentObject.Cijena * Me.CurrentObject.Kolicina
                ' Round to 2 decimals
                Me.CurrentObject.Ukupno_OSNOVICA = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Me.CurrentObject.Ukupno_OSNOVICA, 2)

                ' VAT is rounded on its own to two decimals before it is added, so net + VAT
                ' always equals the shown figures. For example, 10.00 at 25% gives 2.50.
                Me.CurrentObject.Ukupno_PDV = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Me.CurrentObject.Ukupno_OSNOVICA * Me.CurrentObject.PDV_Grupa_Postotak / 100, 2)
                ' Gross includes the deposit. With net 10.00, VAT 2.50 and deposit 2.00, gross is
                ' 14.50.
                Me.CurrentObject.Ukupno_BRUTO = Me.CurrentObject.Ukupno_OSNOVICA + Me.CurrentObject.Ukupno_PDV + Me.CurrentObject.Ukupno_POV_NAK


                ' x changed kolicina
                ' kolicina je glavni krivac
                ' cijena je glavni krivac
                ' [osnovica]
                ' ==================================
            ElseIf inObj.Name = "txt_kolicina" Then

                ' cijena je glavni krivac
                Me.CurrentObject.Cijena = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(Me.txt_osnovna_cijena.Text)
                ' Only a quantity change derives the deposit, e.g. 0.50 per unit × 4 = 2.00. The
                ' product is rounded to the two decimals the box shows.
                Me.CurrentObject.Ukupno_POV_NAK = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(v_JedPovNak * Me.CurrentObject.Kolicina, 2)

                ' The same net, VAT and gross steps as the price branch follow, but they use the
                ' deposit just derived from quantity. With price 2.50, quantity 4, 25% VAT and
                ' deposit 0.50 per unit, the result is net 10.00, VAT 2.50, deposit 2.00 and gross
                ' 14.50.
                Me.CurrentObject.Ukupno_OSNOVICA = Me.CurrentObject.Cijena * Me.CurrentObject.Kolicina
                ' Round to 2 decimals
                Me.CurrentObject.Ukupno_OSNOVICA = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Me.CurrentObject.Ukupno_OSNOVICA, 2)

                Me.CurrentObject.Ukupno_PDV = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Me.CurrentObject.Ukupno_OSNOVICA * Me.CurrentObject.PDV_Grupa_Postotak / 100, 2)
                ' Gross is the sum of the three rounded parts, so it needs no rounding of its own.
                Me.CurrentObject.Ukupno_BRUTO = Me.CurrentObject.Ukupno_OSNOVICA + Me.CurrentObject.Ukupno_PDV + Me.CurrentObject.Ukupno_POV_NAK


                ' x changed sum
                ' pdv grupa je glavni krivac
                ' cijena is promjenjena
                ' [osnovica]
                ' ==================================
            ElseIf inObj.Name = "txt_uk_osnovica" Then

                ' x define independent variable
                Me.CurrentObject.Ukupno_POV_NAK = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(Me.txt_uk_pov_nak.Text)
                ' A typed net total drives this branch: VAT and gross follow from it, and the
                ' price is derived back as net ÷ quantity.
                Me.CurrentObject.Ukupno_OSNOVICA = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(Me.txt_uk_osnovica.Text)
                ' Round to 2 decimals
                Me.CurrentObject.Ukupno_OSNOVICA = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Me.CurrentObject.Ukupno_OSNOVICA, 2)

                ' x recalculate dependent variables
                Me.CurrentObject.Ukupno_PDV = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Me.CurrentObject.Ukupno_OSNOVICA * Me.CurrentObject.PDV_Grupa_Postotak / 100, 2)
                ' For example, net 10.00 at 25% with deposit 2.00 gives VAT 2.50 and gross 14.50.
                ' With quantity 4, the price then becomes 2.50.
                Me.CurrentObject.Ukupno_BRUTO = Me.CurrentObject.Ukupno_OSNOVICA + Me.CurrentObject.Ukupno_PDV + Me.CurrentObject.Ukupno_POV_NAK

                ' With a zero quantity the division is skipped, and the price keeps the value the
                ' object already held.
                If Me.CurrentObject.Kolicina <> 0 Then
                    Me.CurrentObject.Cijena = Me.CurrentObject.Ukupno_OSNOVICA / Me.CurrentObject.Kolicina
                End If
                If Me.CurrentObject.Kolicina <> 0 Then
                    Me.CurrentObject.Cijena = Me.CurrentObject.Ukupno_OSNOVICA / Me.CurrentObject.Kolicina
                End If


                ' x changed sum
                ' pdv grupa je glavni krivac
                ' cijena is promjenjena
                ' [osnovica]
                ' ==================================
            ElseIf inObj.Name = "txt_uk_total" Then

                ' x define independent variable
                Me.CurrentObject.Ukupno_POV_NAK = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(Me.txt_uk_pov_nak.Text)
                ' A typed gross total is split back into its parts. The deposit is taken off
                ' first, then VAT is extracted at rate ÷ (100 + rate). For example, gross 14.50,
                ' deposit 2.00 and 25% give VAT 12.50 × 25 ÷ 125 = 2.50 and net 14.50 − 2.50 −
                ' 2.00 = 10.00. Price is not rederived in this branch.
                Me.CurrentObject.Ukupno_BRUTO = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(Me.txt_uk_total.Text)

                ' x recalculate dependent variables
                Me.CurrentObject.Ukupno_PDV = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE((Me.CurrentObject.Ukupno_BRUTO - Me.CurrentObject.Ukupno_POV_NAK) * Me.CurrentObject.PDV_Grupa_Postotak / (100 + Me.CurrentObject.PDV_Grupa_Postotak), 2)
                ' Net is the remainder after VAT and deposit, so the three parts add up exactly to
                ' the typed gross before the final rounding.
                Me.CurrentObject.Ukupno_OSNOVICA = Me.CurrentObject.Ukupno_BRUTO - Me.CurrentObject.Ukupno_PDV - Me.CurrentObject.Ukupno_POV_NAK
                ' Round to 2 decimals
                Me.CurrentObject.Ukupno_OSNOVICA = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Me.CurrentObject.Ukupno_OSNOVICA, 2)

            End If

            ' FINAL SUPERSET
            Call Me.SetOtpisItem(Me.CurrentObject)

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43902006" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the VAT group list as a modal dialog. Only an OK result with a group whose name
    ''' differs from the shown one changes the form, and that change is followed by a recalculation.
    ''' </summary>
    Private Sub StartOption_Select_PDV_Grupa()
        Try

            ' x FORM init
            Dim NextForm As New frm_Pub_LIST_SELECT_SMALL()

            ' x FORM Set Data
            NextForm.enum_CurFormSelectListSmall = Enum_SelectListSmall.PDV_GRUPE
            ' The small list dialog is told it shows VAT groups before it gets its data.
            ' GRUPE_PDV_dtable must already be set by the caller.
            NextForm.SetData(GRUPE_PDV_dtable)

            ' x FORM show MODAL
            NextForm.ShowDialog()

            ' x FORM DONE
            ' 1. click on ROW
            If NextForm.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim v_gpdv_id As String
                Dim v_gpdv_name As String
                Dim v_gpdv_postotak As Double

                ' Each value is read from the selected row through the database-to-application
                ' converters. A row missing one of these columns would throw, and the error would
                ' be logged with nothing changed.
                v_gpdv_id = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(NextForm.sel_SortByRow.Cells("gpdv_id_pk").Value)
                v_gpdv_name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(NextForm.sel_SortByRow.Cells("gpdv_name").Value)
                v_gpdv_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(NextForm.sel_SortByRow.Cells("gpdv_postotak").Value)

                ' Only the name is compared, so picking a group with the shown name but a
                ' different percent does not trigger a recalculation.
                If Me.lbl_pdv_grupa.Text <> v_gpdv_name Then

                    Me.lbl_pdv_grupa.Text = v_gpdv_name
                    Me.txt_pdv_grupa.Text = v_gpdv_name
                    Me.lbl_pdv_ID.Text = v_gpdv_id
                    ' The picked values are written to the labels first, because
                    ' Recalculate_And_Reload_Data reads the group from these controls, not from
                    ' the picker.
                    Me.lbl_pdv_postotak.Text = v_gpdv_postotak

                    ' reload data from OBJECT
                    ' recalculate
                    Call Me.Recalculate_And_Reload_Data(txt_pdv_grupa)

                End If

            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43902007" + vbNewLine + ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Applies the shared skin to every label, box, group box and button, then picks the input
    ''' style. PC mode gets keyboard hint labels, and other modes get the on-screen buttons.
    ''' SetView_READ_ONLY and SetView_EDIT later adjust the buttons further per mode.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_1)
            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_2)
            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_3)
            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_4)

            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_6)
            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_7)

            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_8)
            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_9)

            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_10)
            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_11)
            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_12)
            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_13)
            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_14)


            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_sir_naziv)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_sir_jmj)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_sir_kategorija)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_pdv_grupa)

            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_nab_cijena_pros_po_jmj)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_nab_cijena_zadnja)

            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_osnovna_cijena)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_kolicina)

            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_uk_pov_nak)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_uk_osnovica)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_uk_total)

            ' Only the VAT total uses the description style. It has no edit box and is always
            ' computed, never typed.
            SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_uk_pdv)


            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options_2)


            ' Edit boxes start in their unfocused style; the focus handlers swap the style as the
            ' cursor moves.
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_pdv_grupa)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_osnovna_cijena)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_kolicina)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_uk_pov_nak)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_uk_osnovica)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_uk_total)

            SET_GUI_FORMS_GROUPBOX(Me.GroupBox_Sirovina)
            SET_GUI_FORMS_GROUPBOX(Me.GroupBox_PDV_grupa)
            SET_GUI_FORMS_GROUPBOX(Me.GroupBox_NabavaInfo)
            SET_GUI_FORMS_GROUPBOX(Me.GroupBox_CijenaKolicina)
            SET_GUI_FORMS_GROUPBOX(Me.GroupBox_Ukupno)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_PDV_Select)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_PDV_Clear)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            ' In PC mode no touch buttons are shown, so all actions go through the form's function
            ' keys and the hint labels explain them.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_PDV_Select.Visible = False
                Me.UltraButton_PDV_Clear.Visible = False
                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_Keyboard.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_up.Visible = False
                Me.lbl_F_options_1.Visible = True
                Me.lbl_F_options_2.Visible = True


            Else
                Me.UltraButton_PDV_Select.Visible = True
                Me.UltraButton_PDV_Clear.Visible = True
                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_Keyboard.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_up.Visible = True
                Me.lbl_F_options_1.Visible = False
                Me.lbl_F_options_2.Visible = False


            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43902008" + vbNewLine + ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Shows only labels, so nothing can be typed. Focus goes to a label so no edit box starts
    ''' active.
    ''' </summary>
    Public Sub SetView_READ_ONLY()
        Try

            Me.lbl_sir_naziv.Visible = True
            Me.lbl_sir_jmj.Visible = True
            Me.lbl_sir_kategorija.Visible = True

            Me.lbl_pdv_grupa.Visible = True
            Me.txt_pdv_grupa.Visible = False

            Me.lbl_nab_cijena_pros_po_jmj.Visible = True
            Me.lbl_nab_cijena_zadnja.Visible = True

            Me.lbl_osnovna_cijena.Visible = True
            Me.txt_osnovna_cijena.Visible = False

            Me.lbl_kolicina.Visible = True
            Me.txt_kolicina.Visible = False

            Me.lbl_uk_osnovica.Visible = True
            Me.txt_uk_osnovica.Visible = False

            Me.lbl_uk_pov_nak.Visible = True
            Me.txt_uk_pov_nak.Visible = False

            Me.lbl_uk_pdv.Visible = True

            Me.lbl_uk_total.Visible = True
            Me.txt_uk_total.Visible = False


            Me.lbl_F_options_1.Text = str_frmOtpisItem_ReadOnly
            Me.lbl_F_options_2.Text = ""

            ' On touch layouts, a read-only view keeps only the Cancel button, since there is
            ' nothing to confirm, pick or type.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then

                Me.UltraButton_PDV_Select.Visible = False
                Me.UltraButton_PDV_Clear.Visible = False
                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_Keyboard.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_up.Visible = False

            End If

            ' Focus is placed here because no edit box is visible to take it.
            Me.lbl_pdv_grupa.Select()
            Me.lbl_pdv_grupa.Focus()

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43902010" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the value labels and shows the edit boxes, except the VAT amount, which stays a label
    ''' because it is always derived.
    ''' </summary>
    Public Sub SetView_EDIT()
        Try

            Me.lbl_sir_naziv.Visible = True
            Me.lbl_sir_jmj.Visible = True
            Me.lbl_sir_kategorija.Visible = True

            Me.lbl_pdv_grupa.Visible = False
            Me.txt_pdv_grupa.Visible = True

            Me.lbl_nab_cijena_pros_po_jmj.Visible = True
            Me.lbl_nab_cijena_zadnja.Visible = True

            Me.lbl_osnovna_cijena.Visible = False
            Me.txt_osnovna_cijena.Visible = True

            Me.lbl_kolicina.Visible = False
            Me.txt_kolicina.Visible = True

            Me.lbl_uk_osnovica.Visible = False
            Me.txt_uk_osnovica.Visible = True
            Me.lbl_uk_pov_nak.Visible = False
            Me.txt_uk_pov_nak.Visible = True
            Me.lbl_uk_pdv.Visible = True

            Me.lbl_uk_total.Visible = False
            Me.txt_uk_total.Visible = True


            Me.lbl_F_options_1.Text = str_frmOtpisItem_Foptions_1
            Me.lbl_F_options_2.Text = str_frmOtpisItem_Foptions_2

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_PDV_Select.Visible = True
                Me.UltraButton_PDV_Clear.Visible = True
                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_Keyboard.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_up.Visible = True
            End If

            ' The cursor starts in the VAT group box, the first field in the form's input order.
            Me.txt_pdv_grupa.Select()
            Me.txt_pdv_grupa.Focus()

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43902011" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ' ##################################################################################################
    ' ##################################################################################################
    ' #########################                 GUI FUNCTIONS                     ######################
    ' ##################################################################################################
    ' ##################################################################################################

    Private Sub txt_All_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_pdv_grupa.KeyDown, txt_osnovna_cijena.KeyDown, txt_kolicina.KeyDown, txt_uk_pov_nak.KeyDown, txt_uk_osnovica.KeyDown, txt_uk_total.KeyDown
        ' Keyboard navigation shared by all edit boxes. Enter and Down move forward and Up moves
        ' back. F4 and Back act only on the VAT group box.
        Try
            Dim tmp_SENDER As Windows.Forms.TextBox = CType(sender, Windows.Forms.TextBox)

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                ' Arguments: forward, tab stops only, nested controls included, wrap from last to
                ' first.
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

            ElseIf e.KeyCode = Keys.F4 Then

                ' SPECIJALNO ZA txt_pdv_grupa
                If tmp_SENDER.Name = "txt_pdv_grupa" Then
                    ' F4 in the VAT group box opens the same picker as a click or the select
                    ' button.
                    Call StartOption_Select_PDV_Grupa()
                End If

            ElseIf e.KeyCode = Keys.Back Then

                ' SPECIJALNO ZA txt_pdv_grupa
                If tmp_SENDER.Name = "txt_pdv_grupa" Then
                    ' Back empties the VAT group and sets ID −1 and percent 0 without
                    ' recalculating here. The recalculation follows when the box loses focus,
                    ' because its text no longer matches the text recorded on focus.
                    Me.txt_pdv_grupa.Text = ""
                    Me.lbl_pdv_grupa.Text = ""
                    Me.lbl_pdv_ID.Text = "-1"
                    Me.lbl_pdv_postotak.Text = "0"
                End If

            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43902012" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' On touch layouts, a click on a numeric box opens the on-screen number keypad seeded with the
    ''' box's value. A click on the VAT box opens the group picker. A recalculation follows only
    ''' when the value actually changed.
    ''' </summary>
    Private Sub txt_ALL_Click(sender As Object, e As EventArgs) Handles txt_pdv_grupa.Click, txt_osnovna_cijena.Click, txt_kolicina.Click, txt_uk_pov_nak.Click, txt_uk_osnovica.Click, txt_uk_total.Click
        Try

            ' In PC mode a click only places the cursor, because values are typed directly.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Exit Sub
            End If

            Dim tmp_SENDER As Windows.Forms.TextBox = CType(sender, Windows.Forms.TextBox)


            ' Tip widgeta
            ' 1. NUMBER
            ' 2. TEXT
            ' 3. LIST


            ' VALIDACIJA
            ' 1. ono sto upisem
            ' 2. ono sto se prikazuje -> 2 brojke iza decimale
            ' 3. AKO JE OK -> zamijeni te nove vrijednosti na FUNKCIJAMA - ne pravim nikakvu PROVJERU - vec napravljeno NA FUNKCIJAMA


            Dim triggerSomethingChanged As Boolean = False

            ' The case labels must match the control names exactly; an unmatched name opens
            ' nothing and changes nothing.
            Select Case tmp_SENDER.Name

                Case "txt_pdv_grupa"

                    Call StartOption_Select_PDV_Grupa()

                Case "txt_osnovna_cijena"

                    ' NUMERIC KEYPAD DIALOG
                    Dim tmp_vr_SourceValue As Double = -1
                    ' The box text is converted implicitly to Double. An empty or unconvertible
                    ' text leaves −1, which the keypad receives as having no starting value.
                    Try
                        If txt_osnovna_cijena.Text <> "" Then
                            tmp_vr_SourceValue = txt_osnovna_cijena.Text
                        End If
                    Catch ex As Exception
                    End Try

                    ' The keypad is a shared dialog instance, so SetData must run before each
                    ' ShowDialog to replace the previous field's value and title.
                    memFrm_Touch_Keyboard_NUMBER.SetData(tmp_vr_SourceValue, str_frmOtpisItem_Keyboard_OSNOVNA_CIJENA, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()


                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim tmp_vr_DestinationValue As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value

                        ' x BACKSPACE - delete all characters
                        If tmp_vr_DestinationValue = -1 Then
                            '  A ako ima neka vrijednost - PROMJENI ju
                            If Me.txt_osnovna_cijena.Text <> "" Then
                                ' A keypad result of −1 means everything was deleted, so the box
                                ' is emptied. This counts as a change only if the box had text.
                                Me.txt_osnovna_cijena.Text = ""
                                triggerSomethingChanged = True
                            End If
                        Else
                            ' ako je vrijednost razliciuta od one prije prikaz
                            If Me.txt_osnovna_cijena.Text <> tmp_vr_DestinationValue.ToString("####,##0.00") Then
                                ' The new value is compared in its displayed format. Keying 2.5
                                ' into a box showing 2.50 counts as no change and triggers no
                                ' recalculation.
                                Me.txt_osnovna_cijena.Text = tmp_vr_DestinationValue.ToString("####,##0.00")
                                triggerSomethingChanged = True
                            End If

                        End If
                    End If

                ' The quantity case follows the same pattern as price but uses the four-decimal
                ' quantity format for both comparison and display.
                Case "txt_kolicina"

                    ' NUMERIC KEYPAD DIALOG
                    Dim tmp_vr_SourceValue As Double = -1
                    Try
                        If txt_kolicina.Text <> "" Then
                            tmp_vr_SourceValue = txt_kolicina.Text
                        End If
                    Catch ex As Exception
                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(tmp_vr_SourceValue, str_frmOtpisItem_Keyboard_KOLICINA, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()


                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim tmp_vr_DestinationValue As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value

                        ' x BACKSPACE - delete all characters
                        If tmp_vr_DestinationValue = -1 Then
                            '  A ako ima neka vrijednost - PROMJENI ju
                            If Me.txt_kolicina.Text <> "" Then
                                Me.txt_kolicina.Text = ""
                                triggerSomethingChanged = True
                            End If
                        Else
                            ' ako je vrijednost razliciuta od one prije prikaz
                            If Me.txt_kolicina.Text <> tmp_vr_DestinationValue.ToString("####,###0.0000") Then
                                Me.txt_kolicina.Text = tmp_vr_DestinationValue.ToString("####,###0.0000")
                                triggerSomethingChanged = True
                            End If

                        End If
                    End If

                ' The net total case works the same way. Its change routes the recalculation to
                ' the branch that derives price from net.
                Case "txt_uk_osnovica"
                    ' NUMERIC KEYPAD DIALOG
                    Dim tmp_vr_SourceValue As Double = -1
                    Try
                        If txt_uk_osnovica.Text <> "" Then
                            tmp_vr_SourceValue = txt_uk_osnovica.Text
                        End If
                    Catch ex As Exception
                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(tmp_vr_SourceValue, str_frmOtpisItem_Keyboard_UK_OSNOVICA, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()


                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim tmp_vr_DestinationValue As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value

                        ' x BACKSPACE - delete all characters
                        If tmp_vr_DestinationValue = -1 Then
                            '  A ako ima neka vrijednost - PROMJENI ju
                            If Me.txt_uk_osnovica.Text <> "" Then
                                Me.txt_uk_osnovica.Text = ""
                                triggerSomethingChanged = True
                            End If
                        Else
                            ' ako je vrijednost razliciuta od one prije prikaz
                            If Me.txt_uk_osnovica.Text <> tmp_vr_DestinationValue.ToString("####,##0.00") Then
                                Me.txt_uk_osnovica.Text = tmp_vr_DestinationValue.ToString("####,##0.00")
                                triggerSomethingChanged = True
                            End If

                        End If
                    End If

                ' The deposit total case works the same way. Its change routes the recalculation
                ' to the price branch, which takes the deposit as typed.
                Case "txt_uk_pov_nak"
                    ' NUMERIC KEYPAD DIALOG
                    Dim tmp_vr_SourceValue As Double = -1
                    Try
                        If txt_uk_pov_nak.Text <> "" Then
                            tmp_vr_SourceValue = txt_uk_pov_nak.Text
                        End If
                    Catch ex As Exception
                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(tmp_vr_SourceValue, str_frmOtpisItem_Keyboard_UK_POV_NAK, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()


                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim tmp_vr_DestinationValue As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value

                        ' x BACKSPACE - delete all characters
                        If tmp_vr_DestinationValue = -1 Then
                            '  A ako ima neka vrijednost - PROMJENI ju
                            If Me.txt_uk_pov_nak.Text <> "" Then
                                Me.txt_uk_pov_nak.Text = ""
                                triggerSomethingChanged = True
                            End If
                        Else
                            ' ako je vrijednost razliciuta od one prije prikaz
                            If Me.txt_uk_pov_nak.Text <> tmp_vr_DestinationValue.ToString("####,##0.00") Then
                                Me.txt_uk_pov_nak.Text = tmp_vr_DestinationValue.ToString("####,##0.00")
                                triggerSomethingChanged = True
                            End If

                        End If
                    End If

                ' The gross total case works the same way. Its change routes the recalculation to
                ' the branch that splits gross into net, VAT and deposit.
                Case "txt_uk_total"
                    ' NUMERIC KEYPAD DIALOG
                    Dim tmp_vr_SourceValue As Double = -1
                    Try
                        If txt_uk_total.Text <> "" Then
                            tmp_vr_SourceValue = txt_uk_total.Text
                        End If
                    Catch ex As Exception
                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(tmp_vr_SourceValue, str_frmOtpisItem_Keyboard_UK_TOTAL, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()


                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim tmp_vr_DestinationValue As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value

                        ' x BACKSPACE - delete all characters
                        If tmp_vr_DestinationValue = -1 Then
                            '  A ako ima neka vrijednost - PROMJENI ju
                            If Me.txt_uk_total.Text <> "" Then
                                Me.txt_uk_total.Text = ""
                                triggerSomethingChanged = True
                            End If
                        Else
                            ' ako je vrijednost razliciuta od one prije prikaz
                            If Me.txt_uk_total.Text <> tmp_vr_DestinationValue.ToString("####,##0.00") Then
                                Me.txt_uk_total.Text = tmp_vr_DestinationValue.ToString("####,##0.00")
                                triggerSomethingChanged = True
                            End If

                        End If
                    End If


            End Select

            ' The clicked box is passed on so Recalculate_And_Reload_Data picks the branch by its
            ' name.
            If triggerSomethingChanged = True Then
                Call Recalculate_And_Reload_Data(tmp_SENDER)
            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43902013" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Text of the box that last got focus. LostFocus compares against it to decide whether to
    ''' recalculate. One field serves all boxes, since only one holds focus at a time.
    ''' </summary>
    Dim OldText As String

    ''' <summary>
    ''' Highlights the focused box, records its starting text and swaps the hint labels. The VAT
    ''' group box gets picker hints instead of number hints.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(sender As Object, e As EventArgs) Handles txt_pdv_grupa.GotFocus, txt_osnovna_cijena.GotFocus, txt_kolicina.GotFocus, txt_uk_pov_nak.GotFocus, txt_uk_osnovica.GotFocus, txt_uk_total.GotFocus
        Try
            Dim tmp_SENDER As Windows.Forms.TextBox = CType(sender, Windows.Forms.TextBox)
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(tmp_SENDER)

            ' Recorded after the focus style is applied and before any typing, so it matches the
            ' value shown on entry.
            OldText = tmp_SENDER.Text


            ' F opcije

            Select Case tmp_SENDER.Name


                Case "txt_pdv_grupa"
                    Me.lbl_F_options_1.Text = str_frmOtpisItem_Foptions_PDV_GRUPA_1
                    Me.lbl_F_options_2.Text = str_frmOtpisItem_Foptions_PDV_GRUPA_2

                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        ' On touch layouts the keypad button is hidden for the VAT box, because a
                        ' group is picked from a list, not typed.
                        Me.UltraButton_Keyboard.Visible = False
                    End If


                Case Else

                    Me.lbl_F_options_1.Text = str_frmOtpisItem_Foptions_1
                    Me.lbl_F_options_2.Text = str_frmOtpisItem_Foptions_2
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        Me.UltraButton_Keyboard.Visible = True
                    End If


            End Select


        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43902014" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the unfocused style and recalculates only when the text differs from the text
    ''' recorded on focus. When focus moves by keyboard, WinForms raises Validating before
    ''' LostFocus, so the comparison then sees the reformatted text. Retyping 2.5 over 2.50 is
    ''' therefore not a change.
    ''' </summary>
    Private Sub txt_ALL_LostFocus(sender As Object, e As EventArgs) Handles txt_pdv_grupa.LostFocus, txt_osnovna_cijena.LostFocus, txt_kolicina.LostFocus, txt_uk_pov_nak.LostFocus, txt_uk_osnovica.LostFocus, txt_uk_total.LostFocus
        Try
            Dim tmp_SENDER As Windows.Forms.TextBox = CType(sender, Windows.Forms.TextBox)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(tmp_SENDER)

            ' The leaving box is passed on so the recalculation treats it as the given value.
            If OldText <> tmp_SENDER.Text Then
                Call Me.Recalculate_And_Reload_Data(tmp_SENDER)
            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43902015" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Blocks letters in the numeric boxes. Digits, separators and the minus sign still pass, and
    ''' Validating deals with them.
    ''' </summary>
    Private Sub txt_ALL_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_osnovna_cijena.KeyPress, txt_kolicina.KeyPress, txt_uk_pov_nak.KeyPress, txt_uk_osnovica.KeyPress, txt_uk_total.KeyPress
        Try
            If Char.IsLetter(e.KeyChar) Then
                e.Handled = True
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43902016" + vbNewLine + ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Scratch value for Validating only, kept between calls but rewritten on every use.
    ''' </summary>
    Dim ValidationDbl As Double = 0

    ''' <summary>
    ''' Normalises a numeric box as it is left: non-numeric text becomes 0, a negative value becomes
    ''' positive, and the text is rewritten in the display format. For example, −3 becomes 3.00 and
    ''' abc becomes 0.00. The event is never cancelled, so focus always moves on.
    ''' </summary>
    Private Sub txt_ALL_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txt_osnovna_cijena.Validating, txt_kolicina.Validating, txt_uk_pov_nak.Validating, txt_uk_osnovica.Validating, txt_uk_total.Validating
        Try
            Dim tmp_SENDER As Windows.Forms.TextBox = CType(sender, Windows.Forms.TextBox)

            Try
                ' IsNumeric is checked first so text the converter cannot handle falls to 0
                ' instead of reaching it. Any conversion error also falls to 0.
                If Not IsNumeric(tmp_SENDER.Text) Then
                    ValidationDbl = 0
                Else
                    ValidationDbl = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(tmp_SENDER.Text)
                End If
            Catch ex As Exception
                ValidationDbl = 0
            End Try


            ' x ako je broj negativan
            If ValidationDbl < 0 Then ValidationDbl = ValidationDbl * (-1)

            ' Quantity keeps four decimals and every other box keeps two, matching the formats
            ' used by SetOtpisItem.
            If tmp_SENDER.Name = "txt_kolicina" Then
                tmp_SENDER.Text = ValidationDbl.ToString("####,##0.0000")
            Else
                tmp_SENDER.Text = ValidationDbl.ToString("####,##0.00")
            End If


        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43902017" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Confirms the dialog, from the OK button or from F9 with no sender. Focus is first moved away
    ''' from the edit box, and pending window messages are processed before DialogResult is set and
    ''' the modal form closes.
    ''' </summary>
    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click
        Try

            ' x remove active focus
            Me.lbl_sir_naziv.Select()
            Me.lbl_sir_naziv.Focus()

            ' 1. Touch round SELECT
            ' 1.1. DELETE ONE
            ' 1.2. EDIT ONE
            ' 2. try ANSWER
            ' 3. FINAL ANSWER

            System.Windows.Forms.Application.DoEvents()


            ' Setting DialogResult closes the modal form with OK; CurrentObject holds the figures
            ' of the last recalculation.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception

            ' On failure, the user sees a message built from the exception text, the error is
            ' logged, and the dialog stays open.
            Dim DB_ErrorMessage As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim tmp_Message_dialog As New frm_Pub_MESSAGEBOX(DB_ErrorMessage, Enum_MessageBox.MSG_ERROR)
            tmp_Message_dialog.ShowDialog()

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43902018" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Closes with Cancel. This does not undo changes already written into CurrentObject by earlier
    ''' recalculations.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43902019" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ' Common GUI Button PDV
    Private Sub UltraButton_PDV_Click(sender As Object, e As EventArgs) Handles UltraButton_PDV_Select.Click, UltraButton_PDV_Clear.Click
        ' One handler serves both VAT buttons and tells them apart by control name.
        Try
            Dim SenderButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case SenderButton.Name

                Case "UltraButton_PDV_Select"

                    Call StartOption_Select_PDV_Grupa()

                ' The clear button empties the group like the Back key. Unlike the key, it
                ' recalculates at once, so VAT drops to 0 immediately.
                Case "UltraButton_PDV_Clear"
                    Me.txt_pdv_grupa.Text = ""
                    Me.lbl_pdv_grupa.Text = ""
                    Me.lbl_pdv_ID.Text = "-1"
                    Me.lbl_pdv_postotak.Text = "0"
                    ' reload data from OBJECT
                    ' recalculate
                    Call Me.Recalculate_And_Reload_Data(txt_pdv_grupa)
            End Select

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43902020" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reuses the click handler on whichever box holds focus, so the keypad opens for the current
    ''' field.
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(sender As Object, e As EventArgs) Handles UltraButton_Keyboard.Click
        Try
            Dim tmp_sender As Windows.Forms.Control = Me.ActiveControl
            ' If the focused control is not a TextBox, the cast throws, the error is logged, and
            ' nothing opens.
            Dim tmp_txt_box As Windows.Forms.TextBox = CType(tmp_sender, Windows.Forms.TextBox)
            Call txt_ALL_Click(tmp_txt_box, Nothing)

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("55323022" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' On-screen Down button; it moves focus the same way as the Enter and Down keys in the edit
    ''' boxes.
    ''' </summary>
    Private Sub UltraButton_down_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("55323023" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' On-screen Up button; it moves focus backwards with wrap-around, the same way as the Up key.
    ''' </summary>
    Private Sub UltraButton_up_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("55323024" + vbNewLine + ex.ToString)
        End Try
    End Sub

End Class
