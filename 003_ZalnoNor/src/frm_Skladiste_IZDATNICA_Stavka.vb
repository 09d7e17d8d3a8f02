' Shows and edits one stock-issue line: the raw material's details, a VAT group, purchase-price
' info, unit price, quantity, and the net, VAT, return-fee and gross totals. The caller must call
' SetDisplayIndex and SetIzdatnicaItem before the form loads, because Load reads both the mode and
' CurrentObject. Each edit ends in Recalculate_And_Reload_Data, which writes the new figures into
' CurrentObject and then redraws every control through SetIzdatnicaItem, so CurrentObject holds
' the values on screen. The configured program type decides the input style: PC builds use F-key
' hints, and other builds use on-screen buttons and a touch number keyboard.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports System.ComponentModel

Public Class frm_Skladiste_IZDATNICA_Stavka

    ''' <summary>
    ''' Source list for the VAT group picker. It must be set before a group is chosen, and its rows
    ''' are read back by the columns gpdv_id_pk, gpdv_name and gpdv_postotak.
    ''' </summary>
    Public GRUPE_PDV_dtable As DataTable

    ''' <summary>
    ''' Assigned by SetIzdatnicaItem. Every recalculation writes into this object before the redraw,
    ''' so it is the model behind all shown values, and it keeps those changes even when the dialog
    ''' is cancelled.
    ''' </summary>
    Public CurrentObject As cls_sklad_IZDATNICA_Stavka

    ' ********************************************************************************************
    '
    ' this form can two diferent modes:
    '
    '       READ ONLY   : READ ONLY                                             - UltraButton_Cancel
    '       INSERT      : EDIT                                                  - UltraButton_Cancel, UltraButton_OK
    '
    ' ********************************************************************************************

    Private enum_FormMode As Enum_DialogMode

    'definition for Validate routine
    Private ValidationDbl As Double = 0
    ''' <summary>
    ''' Text of a box at the moment it gained focus. The LostFocus handler compares against it so
    ''' that an unchanged field triggers no recalculation.
    ''' </summary>
    Private OldText As String

    ''' <summary>
    ''' Return fee per unit of measure, parsed from lbl_sir_pov_nak at the start of each
    ''' recalculation. Only the quantity branch uses it.
    ''' </summary>
    Private v_JedPovNak As Double

    'this routine is call when object is created
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        Try
            InitializeComponent()
            ' Runs before the caller has set a mode, so the button visibility chosen here is only
            ' a starting point that SetView_READ_ONLY or SetView_EDIT later adjusts.
            Display_GUI()
        Catch ex As Exception
            ' Every handler in this form logs a fixed code plus the exception text and returns
            ' instead of rethrowing. A failure here therefore leaves the form only partly styled,
            ' but it still opens.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77812000" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Depends on the earlier calls: SetAllStaticStrings reads enum_FormMode set by
    ''' SetDisplayIndex, and the VIEW_NEW branch reads CurrentObject set by SetIzdatnicaItem.
    ''' Without them a null reference is caught and logged.
    ''' </summary>
    Private Sub frm_otpis_item_details_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'this code is executed AFTER call of NEW
        Try
            SetAllStaticStrings()
            If enum_FormMode = Enum_DialogMode.VIEW_NEW Then
                ' A new line starts at the average purchase price per unit, shown with two
                ' decimals and group separators (1234.5 becomes 1,234.50 in a culture using comma
                ' grouping).
                lbl_osnovna_cijena.Text = CurrentObject.NabInfo_Cijena_Prosjecna_Po_JMJ.ToString("####,##0.00")
                txt_osnovna_cijena.Text = CurrentObject.NabInfo_Cijena_Prosjecna_Po_JMJ.ToString("####,##0.00")

                ' For a new line the first recalculation runs as if the price had changed, so the net,
                ' VAT and gross are rebuilt from price times quantity. Existing lines keep their totals.
                Recalculate_And_Reload_Data(txt_osnovna_cijena)
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77812001" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' KeyDown
    ''' </summary>
    Private Sub frm_otpis_item_details_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        'THIS I OVERALL KEY-DOWN pressed buttom

        Try
            ' F9 runs the OK logic with a null sender, F10 and F11 open the shared calculator and
            ' calendar dialogs, and Escape closes as Cancel.
            Select Case e.KeyCode
                Case Keys.F9
                    UltraButton_OK_Click(Nothing, Nothing)
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77812003" & vbNewLine & ex.ToString)
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' Start Keyboard form for selecting PDV Grupa
    ''' </summary>
    Private Sub StartOption_Select_PDV_Grupa()

        Try

            ' A fresh picker is created on every call and disposed at the end, so no selection
            ' carries over between calls.
            Dim frm_Select_Small As New frm_Pub_LIST_SELECT_SMALL
            'posebna sifra jer u drugoj formi koja koristi fukciju SELECT veci izbor (npr. LIST SKLADISTE SIROVINA
            frm_Select_Small.enum_CurFormSelectListSmall = Enum_SelectListSmall.PDV_GRUPE
            frm_Select_Small.SetData(GRUPE_PDV_dtable)
            frm_Select_Small.ShowDialog()

            ' Only an OK result changes anything. The chosen row supplies the id, name and
            ' percentage through the conversion helpers.
            If frm_Select_Small.DialogResult = System.Windows.Forms.DialogResult.OK Then
                'proceed
                Dim New_ID As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(frm_Select_Small.sel_SortByRow.Cells("gpdv_id_pk").Value)
                Dim New_Name As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(frm_Select_Small.sel_SortByRow.Cells("gpdv_name").Value)
                Dim New_Postotak As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(frm_Select_Small.sel_SortByRow.Cells("gpdv_postotak").Value)

                ' The change test compares names only, so picking the group already shown leaves
                ' everything as it is and skips the recalculation.
                If lbl_pdv_grupa.Text <> New_Name Then
                    'changed, do the change
                    lbl_pdv_grupa.Text = New_Name
                    txt_pdv_grupa.Text = New_Name
                    ' The id and percentage labels act as storage. Recalculate_And_Reload_Data
                    ' parses them back into CurrentObject, so they must hold parseable numbers.
                    lbl_pdv_ID.Text = New_ID
                    lbl_pdv_postotak.Text = New_Postotak
                    ' Passing txt_pdv_grupa selects the price branch, so net is rebuilt from price
                    ' times quantity and VAT is recomputed at the new percentage.
                    Recalculate_And_Reload_Data(txt_pdv_grupa)
                End If

            End If
            frm_Select_Small.Dispose()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77812004" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub


    ''' <summary>
    ''' set all static strings
    ''' </summary>
    Public Sub SetAllStaticStrings()
        '------------------------------------------------------------------------
        ' NOTE: This is application version of statics
        '------------------------------------------------------------------------

        Try
            ' Captions come from global string variables, so the language is whatever those
            ' globals held when Load ran.
            Me.Text = str_frmIzdatnicaItem_Caption
            GroupBox_Sirovina.Text = str_frmIzdatnicaItem_GBox_SIROVINA
            GroupBox_PDV_grupa.Text = str_frmIzdatnicaItem_GBox_PDV_GRUPA
            GroupBox_NabavaInfo.Text = str_frmIzdatnicaItem_GBox_CJENIK_DOSADASNJA_NABAVA
            GroupBox_CijenaKolicina.Text = str_frmIzdatnicaItem_GBox_CJENIK_KOLICINA
            GroupBox_Ukupno.Text = str_frmIzdatnicaItem_GBox_UKUPNO

            lblStat_1.Text = str_PT_NAZIV_SIROVINE
            lblStat_2.Text = str_PT_JMJ
            lblStat_3.Text = str_PT_KATEGORIJA
            lblStat_4.Text = str_PT_PDV_GRUPA

            lblStat_6.Text = str_PT_PROSJECNA_NABAVNA_CIJENA_PO_KOLICINI
            lblStat_7.Text = str_PT_ZADNJA_NABAVNA_CIJENA

            lblStat_8.Text = str_PT_OSNOVNA_CIJENA_SIROVINE_ZA_IZDATNICU
            lblStat_9.Text = str_PT_KOLICINA_SIROVINE_U_JMJ

            lblStat_10.Text = str_PT_OSNOVICA_BEZ_PDV
            lblStat_11.Text = str_PT_PDV
            lblStat_12.Text = str_PT_UKUPNO_SA_PDV
            lblStat_13.Text = str_PT_POVRATNA_NAKNADA_PO_JMJ
            lblStat_14.Text = str_PT_POVRATNA_NAKNADA

            ' Runs at Load after SetDisplayIndex. In edit mode it replaces the hint texts that
            ' SetView_EDIT wrote. In VIEW_NEW neither case matches, so SetView_EDIT's texts
            ' remain.
            Select Case enum_FormMode
                Case Enum_DialogMode.VIEW_READONLY
                    lbl_F_options_1.Text = str_frmIzdatnicaItem_ReadOnly
                    lbl_F_options_2.Text = ""
                Case Enum_DialogMode.VIEW_EDIT
                    lbl_F_options_1.Text = str_frmIzdatnicaItem_Foptions_1
                    lbl_F_options_2.Text = str_frmIzdatnicaItem_Foptions_2
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77812005" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Set object
    ''' </summary>
    Public Sub SetIzdatnicaItem(ByVal InObj As cls_sklad_IZDATNICA_Stavka)

        Try

            ' Stores the object and then only writes to controls; nothing is read back from the
            ' screen here. Recalculate_And_Reload_Data relies on this to refresh the display after
            ' changing the object.
            CurrentObject = InObj

            ' SirovinaObj must be set. Otherwise the exception is logged and every control below
            ' keeps its previous text.
            lbl_sir_naziv.Text = InObj.SirovinaObj.Naziv
            lbl_sir_jmj.Text = InObj.SirovinaObj.JMJ
            lbl_sir_kategorija.Text = InObj.SirovinaObj.Kategorija_Naziv
            lbl_sir_pov_nak.Text = InObj.SirovinaObj.PovratnaNaknada.ToString("####,##0.00")

            lbl_pdv_grupa.Text = InObj.PDV_Grupa_Name

            txt_pdv_grupa.Text = InObj.PDV_Grupa_Name

            ' The numeric id and percentage are turned into label text by implicit conversion and
            ' parsed back later. A percentage of 25 becomes "25".
            lbl_pdv_ID.Text = InObj.PDV_Grupa_ID
            lbl_pdv_postotak.Text = InObj.PDV_Grupa_Postotak


            lbl_nab_cijena_pros_po_jmj.Text = InObj.NabInfo_Cijena_Prosjecna_Po_JMJ.ToString("####,##0.00")
            lbl_nab_cijena_zadnja.Text = InObj.NabInfo_Cijena_Zadnja.ToString("####,##0.00")

            ' Both the label and the text box of each editable value are filled, because the mode
            ' decides which of the two is visible.
            lbl_osnovna_cijena.Text = InObj.Cijena.ToString("####,##0.00")
            txt_osnovna_cijena.Text = InObj.Cijena.ToString("####,##0.00")
            ' Quantity uses four decimals, so 2.5 shows as 2.5000, while money values use two.
            lbl_kolicina.Text = InObj.Kolicina.ToString("####,###0.0000")
            txt_kolicina.Text = InObj.Kolicina.ToString("####,###0.0000")

            lbl_uk_osnovica.Text = InObj.Ukupno_OSNOVICA.ToString("####,##0.00")
            txt_uk_osnovica.Text = InObj.Ukupno_OSNOVICA.ToString("####,##0.00")

            lbl_uk_pdv.Text = InObj.Ukupno_PDV.ToString("####,##0.00")

            lbl_uk_total.Text = InObj.Ukupno_BRUTO.ToString("####,##0.00")
            txt_uk_total.Text = InObj.Ukupno_BRUTO.ToString("####,##0.00")


            ' The return-fee total is shown as stored. Only the quantity branch of the
            ' recalculation derives it from the per-unit fee.
            lbl_uk_pov_nak.Text = InObj.Ukupno_POV_NAK.ToString("####,##0.00")
            txt_uk_pov_nak.Text = InObj.Ukupno_POV_NAK.ToString("####,##0.00")

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77812006" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Select display form index
    ''' </summary>
    ''' <param name="inIndex"></param>
    Public Sub SetDisplayIndex(ByVal inIndex As Enum_DialogMode)
        Try
            ' The mode is stored before the layout is applied, because SetAllStaticStrings and
            ' Load check it later. VIEW_NEW shares the edit layout and differs only in what Load
            ' does.
            enum_FormMode = inIndex
            Select Case enum_FormMode
                Case Enum_DialogMode.VIEW_READONLY
                    SetView_READ_ONLY()
                Case Enum_DialogMode.VIEW_EDIT
                    SetView_EDIT()
                Case Enum_DialogMode.VIEW_NEW
                    SetView_EDIT()
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77812007" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Recalculate and reload data
    ''' </summary>
    ''' <param name="inObj"></param>
    Public Sub Recalculate_And_Reload_Data(ByVal inObj As TextBox)

        ' The name of the box passed in picks which value the user changed, and that choice fixes
        ' which totals are derived from which. Quantity and the VAT group are refreshed from the
        ' screen on every call. Any other name skips all branches and only redraws.
        Try

            ' Parsed from the formatted label text, so the conversion helper must accept the group
            ' separators that SetIzdatnicaItem wrote.
            v_JedPovNak = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(lbl_sir_pov_nak.Text)
            CurrentObject.PDV_Grupa_Name = txt_pdv_grupa.Text
            CurrentObject.PDV_Grupa_ID = mod_CONVERT_DATA.mod_convert_data_STRING_To_INTEGER(lbl_pdv_ID.Text)
            CurrentObject.PDV_Grupa_Postotak = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(lbl_pdv_postotak.Text)
            ' Quantity is taken from the text box in every branch, so even a net or gross edit
            ' uses the quantity currently on screen.
            CurrentObject.Kolicina = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(txt_kolicina.Text)

            'ako je mjenjana osnovna cijena ili PDV grupa, ne dozvoljava da se promjeni osnovica (a i nema potrebe)
            'if one of these two changes, automaticaly have to calculate new "osnovica" value by multiplaying OSNOVNA CIJENA and KOLICINA
            'in this case, "total" value cannot be change

            If (inObj.Name = "txt_osnovna_cijena") Or (inObj.Name = "txt_pdv_grupa") Or (inObj.Name = "txt_uk_pov_nak") Then
                ' Price branch: price and fee total are taken as typed. Example: price 10.00,
                ' quantity 3, VAT 25, fee total 0.60 gives net 30.00, VAT
                ' round(30.00*25/100)=7.50, and gross 30.00+7.50+0.60=38.10.
                CurrentObject.Cijena = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(txt_osnovna_cijena.Text)
                CurrentObject.Ukupno_POV_NAK = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(txt_uk_pov_nak.Text)
                CurrentObject.Ukupno_OSNOVICA = CurrentObject.Cijena * CurrentObject.Kolicina
                'round 2
                CurrentObject.Ukupno_OSNOVICA = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(CurrentObject.Ukupno_OSNOVICA, 2)
                CurrentObject.Ukupno_PDV = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE((CurrentObject.Ukupno_OSNOVICA * CurrentObject.PDV_Grupa_Postotak) / 100, 2)
                CurrentObject.Ukupno_BRUTO = CurrentObject.Ukupno_OSNOVICA + CurrentObject.Ukupno_PDV + CurrentObject.Ukupno_POV_NAK

            ElseIf inObj.Name = "txt_kolicina" Then
                'ako je promjenjena kolicina, ne dozvoljavamo da se promjeni ukupna osnovica niti ukupni total, ali dozvoljavamo da se promjeni osnovna cijena
                CurrentObject.Cijena = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(txt_osnovna_cijena.Text)
                ' Quantity branch: the fee total is rebuilt from the per-unit fee, overwriting any
                ' typed fee total. A unit fee of 0.20 times quantity 3 gives 0.60. Net, VAT and
                ' gross then follow as in the price branch.
                CurrentObject.Ukupno_POV_NAK = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(v_JedPovNak * CurrentObject.Kolicina, 2)
                CurrentObject.Ukupno_OSNOVICA = CurrentObject.Cijena * CurrentObject.Kolicina
                'round 2
                CurrentObject.Ukupno_OSNOVICA = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(CurrentObject.Ukupno_OSNOVICA, 2)
                CurrentObject.Ukupno_PDV = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE((CurrentObject.Ukupno_OSNOVICA * CurrentObject.PDV_Grupa_Postotak) / 100, 2)
                CurrentObject.Ukupno_BRUTO = CurrentObject.Ukupno_OSNOVICA + CurrentObject.Ukupno_PDV + CurrentObject.Ukupno_POV_NAK

            ElseIf inObj.Name = "txt_uk_osnovica" Then
                'ako je promjenjena ukupna osnovica, ne dozvoljavamo da se promjeni ukupni total
                'recalculate order: STEP 1: osnovica , STEP 2: pdv, STEP 3: total 
                CurrentObject.Ukupno_POV_NAK = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(txt_uk_pov_nak.Text)
                ' Net branch: the typed net is kept and VAT and gross are derived from it. The
                ' unit price is then back-computed, so net 30.00 over quantity 4 gives 7.50. A
                ' zero quantity leaves the price unchanged to avoid dividing by zero. The price is
                ' not rounded here; only its display is.
                CurrentObject.Ukupno_OSNOVICA = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(txt_uk_osnovica.Text)
                'round 2
                CurrentObject.Ukupno_OSNOVICA = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(CurrentObject.Ukupno_OSNOVICA, 2)
                CurrentObject.Ukupno_PDV = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE((CurrentObject.Ukupno_OSNOVICA * CurrentObject.PDV_Grupa_Postotak) / 100, 2)
                CurrentObject.Ukupno_BRUTO = CurrentObject.Ukupno_OSNOVICA + CurrentObject.Ukupno_PDV + CurrentObject.Ukupno_POV_NAK
                If CurrentObject.Kolicina <> 0 Then CurrentObject.Cijena = CurrentObject.Ukupno_OSNOVICA / CurrentObject.Kolicina
                If CurrentObject.Kolicina <> 0 Then CurrentObject.Cijena = CurrentObject.Ukupno_OSNOVICA / CurrentObject.Kolicina
            ElseIf inObj.Name = "txt_uk_total" Then
                'ako je promjenjen ukupni total, dozvoljava da promijeni i ukupna osnovica
                CurrentObject.Ukupno_POV_NAK = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(txt_uk_pov_nak.Text)
                ' Gross branch: VAT is extracted from gross minus fee as (gross-fee)*p/(100+p).
                ' With gross 38.10, fee 0.60 and p 25 that is 37.50*25/125=7.50, and net is
                ' 38.10-7.50-0.60=30.00. The unit price is not recomputed in this branch.
                CurrentObject.Ukupno_BRUTO = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(txt_uk_total.Text)
                CurrentObject.Ukupno_PDV = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(((CurrentObject.Ukupno_BRUTO - CurrentObject.Ukupno_POV_NAK) * CurrentObject.PDV_Grupa_Postotak) / (100 + CurrentObject.PDV_Grupa_Postotak), 2)
                CurrentObject.Ukupno_OSNOVICA = CurrentObject.Ukupno_BRUTO - CurrentObject.Ukupno_PDV - CurrentObject.Ukupno_POV_NAK
                'round 2
                CurrentObject.Ukupno_OSNOVICA = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(CurrentObject.Ukupno_OSNOVICA, 2)
            End If

            ' Redraws every field from CurrentObject, so typed values are replaced by their
            ' formatted and rounded results.
            SetIzdatnicaItem(CurrentObject)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77812008" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Display GUI
    ''' </summary>
    Private Sub Display_GUI()

        ' Applies the shared skin to labels, boxes and buttons, then picks the input style from
        ' the global program type read at construction.
        Try
            'MANDATORY - MAIN FORM BACKGROUND COLOR
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'label static
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lblStat_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lblStat_2)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lblStat_3)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lblStat_4)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lblStat_6)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lblStat_7)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lblStat_8)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lblStat_9)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lblStat_10)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lblStat_11)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lblStat_12)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lblStat_13)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lblStat_14)


            'label main
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_sir_naziv)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_sir_jmj)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_sir_kategorija)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_sir_pov_nak)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_pdv_grupa)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_nab_cijena_pros_po_jmj)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_nab_cijena_zadnja)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_osnovna_cijena)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_kolicina)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_uk_osnovica)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_uk_total)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_uk_pov_nak)


            'label description
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_uk_pdv)

            'label_F_options_1
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)

            'group box
            mod_GUI_MAIN.SET_GUI_FORMS_GROUPBOX(GroupBox_Sirovina)
            mod_GUI_MAIN.SET_GUI_FORMS_GROUPBOX(GroupBox_PDV_grupa)
            mod_GUI_MAIN.SET_GUI_FORMS_GROUPBOX(GroupBox_NabavaInfo)
            mod_GUI_MAIN.SET_GUI_FORMS_GROUPBOX(GroupBox_CijenaKolicina)
            mod_GUI_MAIN.SET_GUI_FORMS_GROUPBOX(GroupBox_Ukupno)

            'textbox
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_pdv_grupa)

            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_osnovna_cijena)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_kolicina)

            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_uk_osnovica)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_uk_total)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_uk_pov_nak)


            'buttons
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PDV_Select)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PDV_Clear)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            'if PROGRAM is DESKTOP based, do not display button in form
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_PDV_Select.Visible = False
                UltraButton_PDV_Clear.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                'misc.
                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True
            Else
                UltraButton_PDV_Select.Visible = True
                UltraButton_PDV_Clear.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                'misc.
                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77812009" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Set GUI read only
    ''' </summary>
    Public Sub SetView_READ_ONLY()

        Try

            ' Read-only layout: every value shows as a label and every text box is hidden, so no
            ' edit or recalculation handler can fire.
            lbl_sir_naziv.Visible = True
            lbl_sir_jmj.Visible = True
            lbl_sir_kategorija.Visible = True

            lbl_pdv_grupa.Visible = True
            txt_pdv_grupa.Visible = False
            lbl_nab_cijena_pros_po_jmj.Visible = True
            lbl_nab_cijena_zadnja.Visible = True
            lbl_osnovna_cijena.Visible = True
            txt_osnovna_cijena.Visible = False
            lbl_kolicina.Visible = True
            txt_kolicina.Visible = False
            lbl_uk_pov_nak.Visible = True
            txt_uk_pov_nak.Visible = False

            lbl_uk_osnovica.Visible = True
            txt_uk_osnovica.Visible = False
            lbl_uk_pdv.Visible = True
            lbl_uk_total.Visible = True
            txt_uk_total.Visible = False


            lbl_F_options_1.Text = str_frmIzdatnicaItem_ReadOnly
            lbl_F_options_2.Text = ""

            'if PROGRAM is DESKTOP based, do not display button in form
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                UltraButton_PDV_Select.Visible = False
                UltraButton_PDV_Clear.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = True
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
            End If

            ' Focus goes to a label, so that no hidden text box holds focus.
            lbl_pdv_grupa.Select()
            lbl_pdv_grupa.Focus()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77812011" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Set GUI edit
    ''' </summary>
    Public Sub SetView_EDIT()

        Try

            lbl_sir_naziv.Visible = True
            lbl_sir_jmj.Visible = True
            lbl_sir_kategorija.Visible = True

            ' Edit layout: VAT group, price, quantity, fee total, net and gross become text boxes.
            ' VAT amount and purchase info stay labels, because they are only ever derived or
            ' read.
            lbl_pdv_grupa.Visible = False
            txt_pdv_grupa.Visible = True

            lbl_nab_cijena_pros_po_jmj.Visible = True
            lbl_nab_cijena_zadnja.Visible = True

            lbl_osnovna_cijena.Visible = False
            txt_osnovna_cijena.Visible = True
            lbl_kolicina.Visible = False
            txt_kolicina.Visible = True
            lbl_uk_pov_nak.Visible = False
            txt_uk_pov_nak.Visible = True

            lbl_uk_osnovica.Visible = False
            txt_uk_osnovica.Visible = True

            lbl_uk_pdv.Visible = True

            lbl_uk_total.Visible = False
            txt_uk_total.Visible = True

            lbl_F_options_1.Text = str_frmIzdatnicaItem_Foptions_PDV_GRUPA_1
            lbl_F_options_2.Text = str_frmIzdatnicaItem_Foptions_PDV_GRUPA_2

            'if PROGRAM is DESKTOP based, do not display button in form
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                UltraButton_PDV_Select.Visible = True
                UltraButton_PDV_Clear.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
            End If

            ' Focusing the VAT box fires txt_ALL_GotFocus, which records OldText and sets the
            ' VAT-specific hints.
            txt_pdv_grupa.Select()
            txt_pdv_grupa.Focus()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77812012" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

#Region "TEXTBOX_ALL"
    'txt_pdv_grupa
    'txt_osnovna_cijena
    'txt_kolicina
    'txt_uk_osnovica
    'txt_uk_pov_nak
    'txt_uk_total

    ''' <summary>
    ''' TY_ALL_KeyDown
    ''' </summary>
    Private Sub txt_All_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_pdv_grupa.KeyDown, _
                                                                             txt_osnovna_cijena.KeyDown, txt_kolicina.KeyDown, _
                                                                             txt_uk_osnovica.KeyDown, txt_uk_total.KeyDown, txt_uk_pov_nak.KeyDown

        ' Enter and Down move forward through the tab order, and Up moves back, with wrap-around.
        ' Leaving a box this way fires its LostFocus recalculation.
        Try

            Dim CurrTextBox As TextBox = sender

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

            ElseIf e.KeyCode = Keys.F4 Then
                If CurrTextBox.Name = "txt_pdv_grupa" Then
                    StartOption_Select_PDV_Grupa()
                End If
            ElseIf e.KeyCode = Keys.Back Then
                ' Backspace in the VAT box clears the group to id -1 and 0 percent without
                ' recalculating. The recalculation follows on LostFocus, because the text then
                ' differs from OldText.
                If CurrTextBox.Name = "txt_pdv_grupa" Then
                    txt_pdv_grupa.Text = ""
                    lbl_pdv_grupa.Text = ""
                    lbl_pdv_ID.Text = "-1"
                    lbl_pdv_postotak.Text = "0"
                End If
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77812013" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' TY_ALL_Click
    ''' </summary>
    Private Sub txt_ALL_Click(sender As Object, e As EventArgs) Handles txt_pdv_grupa.Click, _
                                                                        txt_osnovna_cijena.Click, txt_kolicina.Click, _
                                                                        txt_uk_osnovica.Click, txt_uk_total.Click, txt_uk_pov_nak.Click

        ' Only non-PC builds react to a click. Each numeric box opens the shared touch keyboard
        ' preloaded with its value. -1 is the sentinel both ways: it is sent when the box is empty
        ' or unparseable, and read back as a cleared field.
        Try
            'check operating system: is it PC or TOUCH keyboard (BCU interface)
            'ALL PARAMETERS ARE ALREADY SETUP BEFORE THIS MODULE IS CALL
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                'if program type is desktop, do not touch
                'no desktop configuration for this form
            Else
                Dim CurrTextBox As TextBox = sender
                Dim NeedRecalculate As Boolean = False
                ' NeedRecalculate is raised only when the box text really changes. Cancelling the
                ' keyboard or re-entering the same formatted value leaves the totals untouched.
                Select Case CurrTextBox.Name

                    Case "txt_pdv_grupa"
                        'tu mi treba select html
                        StartOption_Select_PDV_Grupa()
                    ' Same pattern as the other cases below: read the current value, open the
                    ' keyboard with a field caption, then write back with two decimals.
                    Case "txt_osnovna_cijena"

                        Dim CurrValue As Double = -1
                        Try
                            If txt_osnovna_cijena.Text <> "" Then
                                CurrValue = CType(txt_osnovna_cijena.Text, Double)
                            End If
                        Catch ex As Exception
                            'mean - reset value
                        End Try

                        memFrm_Touch_Keyboard_NUMBER.SetData(CurrValue, str_frmIzdatnicaItem_Keyboard_OSNOVNA_CIJENA, False)
                        memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                        If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                            Dim iNewVal As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                            If iNewVal = -1 Then
                                If txt_osnovna_cijena.Text <> "" Then
                                    txt_osnovna_cijena.Text = ""
                                    NeedRecalculate = True
                                End If
                            Else
                                ' The comparison is against the formatted string, so typing 10
                                ' into a box that shows 10.00 counts as no change.
                                If txt_osnovna_cijena.Text <> iNewVal.ToString("####,##0.00") Then
                                    txt_osnovna_cijena.Text = iNewVal.ToString("####,##0.00")
                                    NeedRecalculate = True
                                End If
                            End If
                        End If

                    Case "txt_kolicina"

                        Dim CurrValue As Double = -1
                        Try
                            If txt_kolicina.Text <> "" Then
                                CurrValue = CType(txt_kolicina.Text, Double)
                            End If
                        Catch ex As Exception
                            'mean - reset value
                        End Try

                        memFrm_Touch_Keyboard_NUMBER.SetData(CurrValue, str_frmIzdatnicaItem_Keyboard_KOLICINA, False)
                        memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                        If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                            Dim iNewVal As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                            If iNewVal = -1 Then
                                If txt_kolicina.Text <> "" Then
                                    txt_kolicina.Text = ""
                                    NeedRecalculate = True
                                End If
                            Else
                                ' Quantity is written with four decimals, matching
                                ' SetIzdatnicaItem.
                                If txt_kolicina.Text <> iNewVal.ToString("####,###0.0000") Then
                                    txt_kolicina.Text = iNewVal.ToString("####,###0.0000")
                                    NeedRecalculate = True
                                End If
                            End If
                        End If

                    ' A net entered here goes through the net branch, which back-computes the unit
                    ' price.
                    Case "txt_uk_osnovica"

                        Dim CurrValue As Double = -1
                        Try
                            If txt_uk_osnovica.Text <> "" Then
                                CurrValue = CType(txt_uk_osnovica.Text, Double)
                            End If
                        Catch ex As Exception
                            'mean - reset value
                        End Try

                        memFrm_Touch_Keyboard_NUMBER.SetData(CurrValue, str_frmIzdatnicaItem_Keyboard_UKUPNO_OSNOVICA, False)
                        memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                        If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                            Dim iNewVal As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                            If iNewVal = -1 Then
                                If txt_uk_osnovica.Text <> "" Then
                                    txt_uk_osnovica.Text = ""
                                    NeedRecalculate = True
                                End If
                            Else
                                If txt_uk_osnovica.Text <> iNewVal.ToString("####,##0.00") Then
                                    txt_uk_osnovica.Text = iNewVal.ToString("####,##0.00")
                                    NeedRecalculate = True
                                End If
                            End If
                        End If
                    ' A fee total entered here is used as typed by the price branch, which
                    ' recomputes gross.
                    Case "txt_uk_pov_nak"

                        Dim CurrValue As Double = -1
                        Try
                            If txt_uk_pov_nak.Text <> "" Then
                                CurrValue = CType(txt_uk_pov_nak.Text, Double)
                            End If
                        Catch ex As Exception
                            'mean - reset value
                        End Try

                        memFrm_Touch_Keyboard_NUMBER.SetData(CurrValue, str_frmIzdatnicaItem_Keyboard_UKUPNO_POV_NAK, False)
                        memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                        If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                            Dim iNewVal As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                            If iNewVal = -1 Then
                                If txt_uk_pov_nak.Text <> "" Then
                                    txt_uk_pov_nak.Text = ""
                                    NeedRecalculate = True
                                End If
                            Else
                                If txt_uk_pov_nak.Text <> iNewVal.ToString("####,##0.00") Then
                                    txt_uk_pov_nak.Text = iNewVal.ToString("####,##0.00")
                                    NeedRecalculate = True
                                End If
                            End If
                        End If
                    ' A gross entered here goes through the gross branch, which splits it into VAT
                    ' and net.
                    Case "txt_uk_total"

                        Dim CurrValue As Double = -1
                        Try
                            If txt_uk_total.Text <> "" Then
                                CurrValue = CType(txt_uk_total.Text, Double)
                            End If
                        Catch ex As Exception
                            'mean - reset value
                        End Try
                        memFrm_Touch_Keyboard_NUMBER.SetData(CurrValue, str_frmIzdatnicaItem_Keyboard_UKUPNO_TOTAL, False)
                        memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                        If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                            Dim iNewVal As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                            If iNewVal = -1 Then
                                If txt_uk_total.Text <> "" Then
                                    txt_uk_total.Text = ""
                                    NeedRecalculate = True
                                End If
                            Else
                                If txt_uk_total.Text <> iNewVal.ToString("####,##0.00") Then
                                    txt_uk_total.Text = iNewVal.ToString("####,##0.00")
                                    NeedRecalculate = True
                                End If
                            End If
                        End If

                End Select

                'recalculate and reload vsechna data
                If NeedRecalculate Then
                    ' Passing the clicked box makes the recalculation take the branch for the
                    ' field the user just changed.
                    Recalculate_And_Reload_Data(CurrTextBox)
                End If

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77812014" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' TY_ALL_GotFocus
    ''' </summary>
    Private Sub txt_ALL_GotFocus(sender As Object, e As EventArgs) Handles txt_pdv_grupa.GotFocus, _
                                                                           txt_osnovna_cijena.GotFocus, txt_kolicina.GotFocus, _
                                                                           txt_uk_osnovica.GotFocus, txt_uk_total.GotFocus, txt_uk_pov_nak.GotFocus

        Try

            ' Restyles the box for focus and saves its text for the LostFocus comparison.
            Dim CurrTxtBox As TextBox = sender
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(CurrTxtBox)

            OldText = CurrTxtBox.Text

            Select Case CurrTxtBox.Name
                Case "txt_pdv_grupa"
                    lbl_F_options_1.Text = str_frmIzdatnicaItem_Foptions_PDV_GRUPA_1
                    lbl_F_options_2.Text = str_frmIzdatnicaItem_Foptions_PDV_GRUPA_2
                    ' The VAT box gets its value from the group picker, so on touch builds the
                    ' number keyboard button is hidden while it has focus and shown again for the
                    ' numeric boxes.
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = False

                Case Else

                    'default undefiend
                    lbl_F_options_1.Text = str_frmIzdatnicaItem_Foptions_1
                    lbl_F_options_2.Text = str_frmIzdatnicaItem_Foptions_2
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = True
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77812015" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' TY_ALL_LostFocus
    ''' </summary>
    Private Sub txt_ALL_LostFocus(sender As Object, e As EventArgs) Handles txt_pdv_grupa.LostFocus, _
                                                                           txt_osnovna_cijena.LostFocus, txt_kolicina.LostFocus, _
                                                                           txt_uk_osnovica.LostFocus, txt_uk_total.LostFocus, txt_uk_pov_nak.LostFocus

        Try
            ' Recalculates only when the text differs from what it was at GotFocus. Depending on
            ' how focus moves, Validating can reformat the text before or after this handler runs.
            Dim CurrTxtBox As TextBox = sender
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(CurrTxtBox)
            'if old and new is same, no need to recalculate
            If OldText <> CurrTxtBox.Text Then Recalculate_And_Reload_Data(CurrTxtBox)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77812016" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' TY_ALL_KeyPress
    ''' </summary>
    Private Sub txt_ALL_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_osnovna_cijena.KeyPress, txt_kolicina.KeyPress, _
                                                                                  txt_uk_osnovica.KeyPress, txt_uk_total.KeyPress, txt_uk_pov_nak.KeyPress

        Try
            ' Letters are swallowed, but digits, signs and separators pass. The VAT box is not
            ' wired here, so its text is unrestricted.
            If Char.IsLetter(e.KeyChar) Then
                e.Handled = True
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77812017" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' TXT_ALL_Validating
    ''' </summary>
    Private Sub txt_ALL_Validating(sender As Object, e As CancelEventArgs) Handles txt_osnovna_cijena.Validating, txt_kolicina.Validating, _
                                                                                   txt_uk_osnovica.Validating, txt_uk_total.Validating, txt_uk_pov_nak.Validating

        ' Normalises a numeric box on leave: unparseable text becomes 0 and a negative value
        ' becomes positive. -12 becomes 12.00, while in the quantity box it becomes 12.0000. The
        ' event is never cancelled, so focus always leaves.
        Try
            Dim CurrTxtBox As TextBox = sender
            Try
                If Not IsNumeric(CurrTxtBox.Text) Then
                    ValidationDbl = 0
                Else
                    ValidationDbl = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(CurrTxtBox.Text)
                End If
            Catch ex As Exception
                'error at conversion
                'return 0
                ValidationDbl = 0
            End Try

            'check to see if it is negative or positive value
            If ValidationDbl < 0 Then
                ValidationDbl = ValidationDbl * (-1)
            End If

            'format values
            If CurrTxtBox.Name = "txt_kolicina" Then
                CurrTxtBox.Text = ValidationDbl.ToString("####,##0.0000")
            Else
                CurrTxtBox.Text = ValidationDbl.ToString("####,##0.00")
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77812018" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub


#End Region

    ''' <summary>
    ''' OK button pressed
    ''' </summary>
    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click

        Try

            '1. kolicina mora biti veca od nule
            Dim tmp_Kolicina As Double = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(txt_kolicina.Text)
            ' A zero quantity blocks closing with an error box. The form stays open for
            ' correction.
            If tmp_Kolicina = 0 Then
                Dim iFrm As New frm_Pub_MESSAGEBOX(str_frmIzdatnicaItem_MsgBox_KolicinaNula, Enum_MessageBox.MSG_ERROR)
                iFrm.ShowDialog()
                Exit Sub
            End If

            ' Pulling focus away from the edited box and pumping messages lets its LostFocus
            ' recalculation and validation run before the result closes the form. This matters for
            ' the F9 path, where focus is still in a box.
            lbl_sir_naziv.Select()
            lbl_sir_naziv.Focus()
            System.Windows.Forms.Application.DoEvents()


            ' Setting DialogResult closes the modal dialog, and the caller then reads the edited
            ' CurrentObject.
            Me.DialogResult = DialogResult.OK

        Catch ex As Exception
            'get error message
            Dim tmpError As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim newFrm As New frm_Pub_MESSAGEBOX(tmpError, Enum_MessageBox.MSG_ERROR)
            newFrm.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77812019" & vbNewLine & ex.ToString)
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' Cancel button pressed
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click

        Try

            ' Only closes the dialog. Values already written into CurrentObject by earlier
            ' recalculations are not undone.
            Me.DialogResult = DialogResult.Cancel

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77812020" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' PDV button pressed
    ''' </summary>
    Private Sub UltraButton_PDV_Click(sender As Object, e As EventArgs) Handles UltraButton_PDV_Select.Click, _
                                                                                UltraButton_PDV_Clear.Click
        Try

            ' Handles both VAT buttons by name. Clear resets the group to id -1 and 0 percent and
            ' recalculates at once through the price branch, so VAT becomes 0 and gross becomes
            ' net plus fee.
            Dim CurrButton As Infragistics.Win.Misc.UltraButton = sender

            Select Case CurrButton.Name
                Case "UltraButton_PDV_Select"
                    StartOption_Select_PDV_Grupa()
                Case "UltraButton_PDV_Clear"
                    txt_pdv_grupa.Text = ""
                    lbl_pdv_grupa.Text = ""
                    lbl_pdv_ID.Text = "-1"
                    lbl_pdv_postotak.Text = "0"
                    Recalculate_And_Reload_Data(txt_pdv_grupa)
                Case Else

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77812021" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Keyboard button pressed
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(sender As Object, e As EventArgs) Handles UltraButton_Keyboard.Click

        Try

            ' Opens the number keyboard for whichever box is active by reusing the click handler.
            ' If the active control is not a TextBox, the cast throws and the exception is logged.
            Dim ctrFoc As Control = Me.ActiveControl
            Dim ctrFoc2 As TextBox = CType(ctrFoc, TextBox)
            txt_ALL_Click(ctrFoc2, Nothing)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77812022" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' down button pressed
    ''' </summary>
    Private Sub UltraButton_down_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click

        Try
            'THIS I OVERALL KEY-RETURN - MOVE down
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77812023" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' up button pressed
    ''' </summary>
    Private Sub UltraButton_up_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click

        Try
            'THIS I OVERALL KEY-RETURN - MOVE up
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77812024" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub

End Class
