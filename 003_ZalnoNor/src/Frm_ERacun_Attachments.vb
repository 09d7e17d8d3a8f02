' Lets the user edit the extra e-invoice data on an invoice object: a business process code, a
' customer business unit code, an order number and up to three PDF attachment paths. The
' constructor styles and clears the form, setData then copies the invoice's six fields into six
' text boxes, and StartOption_OK trims the boxes, writes them back into the same invoice object
' and closes the dialog with OK. Escape or the Cancel button closes it without writing anything.
' The work mode decides the input style: PC mode uses function keys and shows a key hint label,
' while the other mode shows buttons and opens a touch keyboard or picker on click. setData must
' run before the dialog is shown, because StartOption_OK writes into CurRacun.
Imports BluePOS.mod_CONFIGURATION
Imports BluePOS.mod_CONSTANTS

Public Class Frm_ERacun_Attachments

    'FORM DECLARATION
    Private PoslProcesi_DTable As DataTable

    'GLOBAL VARIABLE DECLARATIONS
    Public CurRacun As cls_main_RACUN

    'STATIC TEXT
    Public str_PT_POSLOVNI_PROCES As String = "Poslovni proces:"
    Public str_PT_DATUM_ISPORUKE As String = "Datum isporuke:"
    Public str_PT_SIFRA_POSLOVNE_JEDINICE_KUPCA As String = "Šifra poslovne jedinice kupca:"
    Public str_PT_BROJ_NARUDZBENICE As String = "Broj Narudžbenice:"
    Public str_PT_DOKUMENT As String = "Dokument:"

    'DYNAMIC TEXT
    Public frm_ERacun_Dodatno_Lbl_Main As String = "DODATNE INFORMACIJE VEZANE UZ SLANJE ERAČUNA"
    Public frm_ERacun_Dodatno_Lbl_Descriptions As String = "Dodatni dokumenti uz eRačun su prateća dokumentacija (poput primke, otpremnice, ugovora, narudžbenice ili specifikacije) koja se u strukturiranom XML formatu prilaže uz osnovni eRačun. Oni služe za detaljnije obrazloženje stavki, potvrdu primitka robe ili usluge te se šalju putem informacijskog posrednika kako bi se osigurala cjelovitost dokumentacije."
    Public frm_ERacun_Dodatno_F_Options_NORMAL As String = "F9 - Prihvati    ESC - Odustani"
    Public frm_ERacun_Dodatno_F_Options_SELECT As String = "F4 - Odaberi    F9 - Prihvati    ESC - Odustani"

    'KEYBOARD CONST
    Public frm_ERacun_Dodatno_Keyboard_BROJ_NARUDZBENICE As String = "Broj narudžbenice"
    Public frm_ERacun_Dodatno_Keyboard_SIFRA_POSLOVNE_JEDINICE As String = "Šifra poslovne jedinice"

#Region "BASE_CONTROL_EVENTS"
    'BASE FORM LOAD AND ESCAPE
    Public Sub New()
        Try
            'Inicijalizira sve komponente forme
            Me.InitializeComponent()

            'Layout definition (Boje, Ikone, Dimenzije)
            Display_GUI()

            'Definira static text na formi
            SetAllStaticStrings()

            'Clear data
            ClearData()

            ' One file dialog serves all three document slots, and this filter limits each of them
            ' to PDF files.
            OpenFileDialog_DOC.Filter = "PDF files (*.pdf)|*.pdf"

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("68560300" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Form-level keys: F9 saves exactly as the OK button does, F10 and F11 open shared calculator
    ''' and calendar dialogs, and Escape closes without writing to the invoice. Setting DialogResult
    ''' on a modal form closes it.
    ''' </summary>
    Private Sub Frm_ERacun_Attachments_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            'Select form key
            Select Case e.KeyCode
                Case Keys.F9
                    StartOption_OK()
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("68560301" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "SEND_DATA_FNC"
    ''' <summary>
    ''' Loads the three text fields and the three document slots from the invoice.
    ''' </summary>
    Public Sub setData(inObj As cls_main_RACUN)
        Try
            ' The reference is kept so that StartOption_OK later writes into the same object whose
            ' values are loaded here.
            CurRacun = inObj

            txt_poslovni_proces.Text = CurRacun.Fisk2_POSLOVNI_PROCES
            txt_sifra_poslovne_jedinice.Text = CurRacun.Fisk2_SIFRA_POSLOVNE_JEDINICE
            txt_broj_narudzbenice.Text = CurRacun.Fisk2_BROJ_NARUDZBENICE
            txt_link_DOC1.Text = CurRacun.Fisk2_Add_Doc_PDF_Link_1
            txt_link_DOC2.Text = CurRacun.Fisk2_Add_Doc_PDF_Link_2
            txt_link_DOC3.Text = CurRacun.Fisk2_Add_Doc_PDF_Link_3

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("68560302" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Empties only the text boxes; CurRacun and the invoice object are left unchanged.
    ''' </summary>
    Public Sub ClearData()
        Try
            txt_link_DOC1.Text = ""
            txt_link_DOC2.Text = ""
            txt_link_DOC3.Text = ""
            txt_poslovni_proces.Text = ""
            txt_sifra_poslovne_jedinice.Text = ""
            txt_broj_narudzbenice.Text = ""

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("68560303" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' All three document rows get the same caption, so the slots are told apart only by their
    ''' position on the form.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            'Form Lbl Text
            Me.Text = frm_ERacun_Dodatno_Lbl_Main
            lbl_main.Text = frm_ERacun_Dodatno_Lbl_Main
            lbl_description.Text = frm_ERacun_Dodatno_Lbl_Descriptions

            'Form F Options
            lab_opt_F_Option.Text = frm_ERacun_Dodatno_F_Options_NORMAL

            'Lbl stat
            lbl_stat1.Text = str_PT_DOKUMENT
            lbl_stat2.Text = str_PT_DOKUMENT
            lbl_stat3.Text = str_PT_DOKUMENT
            lbl_stat4.Text = str_PT_POSLOVNI_PROCES
            lbl_stat7.Text = str_PT_SIFRA_POSLOVNE_JEDINICE_KUPCA
            lbl_stat8.Text = str_PT_BROJ_NARUDZBENICE

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("68560304" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "DISPLAY"
    ''' <summary>
    ''' Applies the shared skin to every control. Text boxes start in the lost-focus style, and the
    ''' focus handlers switch them between styles later.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            'Form background
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'Form Lbl
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)

            'Form Lbl static
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat7)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat8)

            'Form txt
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_poslovni_proces)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_link_DOC1)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_link_DOC2)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_link_DOC3)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_sifra_poslovne_jedinice)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_broj_narudzbenice)

            'Form F options
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_opt_F_Option)

            'Form button
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_POSLOVNI_PROCES)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_DOC1_Select)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_DOC2_Select)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_DOC3_Select)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_DOC1_Clear)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_DOC2_Clear)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_DOC3_Clear)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)


            'PROGRAM ORIENTATION
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                'Buttons
                UltraButton_POSLOVNI_PROCES.Visible = False
                UltraButton_DOC1_Select.Visible = False
                UltraButton_DOC2_Select.Visible = False
                UltraButton_DOC3_Select.Visible = False
                UltraButton_DOC1_Clear.Visible = False
                UltraButton_DOC2_Clear.Visible = False
                UltraButton_DOC3_Clear.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False

                'F_Options
                lab_opt_F_Option.Visible = True
            Else
                'Buttons
                UltraButton_POSLOVNI_PROCES.Visible = True
                UltraButton_DOC1_Select.Visible = True
                UltraButton_DOC2_Select.Visible = True
                UltraButton_DOC3_Select.Visible = True
                UltraButton_DOC1_Clear.Visible = True
                UltraButton_DOC2_Clear.Visible = True
                UltraButton_DOC3_Clear.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True

                'F_Options
                lab_opt_F_Option.Visible = False
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("68560304" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "INPUT_CONTROL_EVENTS"

    'TEXTMODULE
    Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_sifra_poslovne_jedinice.KeyDown, txt_poslovni_proces.KeyDown, txt_link_DOC1.KeyDown, txt_link_DOC2.KeyDown, txt_link_DOC3.KeyDown, txt_broj_narudzbenice.KeyDown
        Try
            'Read module var
            Dim Active_Textbox As TextBox = CType(sender, TextBox)

            'Validate
            If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down) Then
                ' The last argument turns on wrapping, so Enter or Down on the last control in tab
                ' order moves focus back to the first one.
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

            ElseIf (e.KeyCode = Keys.Up) Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

            ElseIf (e.KeyCode = Keys.F4) Then

                'Find Textbox Function
                Select Case Active_Textbox.Name
                    Case "txt_poslovni_proces"
                        StartOption_POSLOVNI_PROCES()

                    Case "txt_link_DOC1"
                        StartOption_DOC_1_SELECT()

                    Case "txt_link_DOC2"
                        StartOption_DOC_2_SELECT()

                    Case "txt_link_DOC3"
                        StartOption_DOC_3_SELECT()

                End Select

            ElseIf (e.KeyCode = Keys.Back) Then
                'Find Textbox Function
                Select Case Active_Textbox.Name
                    Case "txt_link_DOC1"
                        StartOption_DOC_1_CLEAR()

                    Case "txt_link_DOC2"
                        StartOption_DOC_2_CLEAR()

                    Case "txt_link_DOC3"
                        StartOption_DOC_3_CLEAR()
                End Select

            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("68560305" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Click handling is for touch use only; in PC mode a click just places the caret as usual.
    ''' </summary>
    Private Sub txt_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_sifra_poslovne_jedinice.Click, txt_link_DOC1.Click, txt_link_DOC2.Click, txt_link_DOC3.Click, txt_broj_narudzbenice.Click, txt_poslovni_proces.Click
        Try
            'PC MODE
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                Exit Sub
            End If

            'Read module var
            Dim Active_Textbox As TextBox = CType(sender, TextBox)

            'Find button function
            Select Case Active_Textbox.Name

                Case "txt_broj_narudzbenice"
                    ' The keyboard gets the current text and the box's MaxLength, so input can't
                    ' exceed the field limit; the text is only replaced when the keyboard returns
                    ' OK.
                    memFrm_Touch_Keyboard_FULL.SetData(txt_broj_narudzbenice.Text, txt_broj_narudzbenice.MaxLength, frm_ERacun_Dodatno_Keyboard_BROJ_NARUDZBENICE)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If (memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK) Then
                        txt_broj_narudzbenice.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    'Set Focus
                    txt_broj_narudzbenice.Select()
                    txt_broj_narudzbenice.Focus()

                Case "txt_sifra_poslovne_jedinice"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_sifra_poslovne_jedinice.Text, txt_sifra_poslovne_jedinice.MaxLength, frm_ERacun_Dodatno_Keyboard_SIFRA_POSLOVNE_JEDINICE)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If (memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK) Then
                        txt_sifra_poslovne_jedinice.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    'Set Focus
                    txt_sifra_poslovne_jedinice.Select()
                    txt_sifra_poslovne_jedinice.Focus()

                ' The picker fields open their selector on click, so on a touch screen they need
                ' no typing at all.
                Case "txt_poslovni_proces"
                    StartOption_POSLOVNI_PROCES()


                Case "txt_link_DOC1"
                    StartOption_DOC_1_SELECT()

                Case "txt_link_DOC2"
                    StartOption_DOC_2_SELECT()

                Case "txt_link_DOC3"
                    StartOption_DOC_3_SELECT()


            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("68560306" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Highlights the focused box and updates the hint label to match it. For example, entering
    ''' txt_link_DOC2 shows the F4 option, and moving on to txt_broj_narudzbenice hides it again.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_sifra_poslovne_jedinice.GotFocus, txt_link_DOC1.GotFocus, txt_link_DOC2.GotFocus, txt_link_DOC3.GotFocus, txt_broj_narudzbenice.GotFocus, txt_poslovni_proces.GotFocus
        Try
            'Read module var
            Dim Active_Textbox As TextBox = CType(sender, TextBox)

            'Display TextBox
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(Active_Textbox)

            'Find textbox function - F OPTIONS
            Select Case Active_Textbox.Name

                Case "txt_link_DOC1"
                    lab_opt_F_Option.Text = frm_ERacun_Dodatno_F_Options_SELECT

                Case "txt_link_DOC2"
                    lab_opt_F_Option.Text = frm_ERacun_Dodatno_F_Options_SELECT

                Case "txt_link_DOC3"
                    lab_opt_F_Option.Text = frm_ERacun_Dodatno_F_Options_SELECT

                Case "txt_poslovni_proces"
                    lab_opt_F_Option.Text = frm_ERacun_Dodatno_F_Options_SELECT

                Case "txt_sifra_poslovne_jedinice"
                    lab_opt_F_Option.Text = frm_ERacun_Dodatno_F_Options_NORMAL

                Case "txt_broj_narudzbenice"
                    lab_opt_F_Option.Text = frm_ERacun_Dodatno_F_Options_NORMAL

                Case Else
                    lab_opt_F_Option.Text = frm_ERacun_Dodatno_F_Options_NORMAL
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("68560307" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the normal style when a box loses focus, which pairs with the highlight set in
    ''' txt_ALL_GotFocus.
    ''' </summary>
    Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_sifra_poslovne_jedinice.LostFocus, txt_link_DOC1.LostFocus, txt_link_DOC2.LostFocus, txt_link_DOC3.LostFocus, txt_broj_narudzbenice.LostFocus, txt_poslovni_proces.LostFocus
        Try
            'Read module var
            Dim Active_Textbox As TextBox = CType(sender, TextBox)

            'Display TextBox
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Active_Textbox)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("56340812" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'BUTTON MODULE
    Private Sub UltraButton_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click, UltraButton_OK.Click, UltraButton_DOC1_Select.Click, UltraButton_DOC1_Clear.Click, UltraButton_DOC2_Select.Click, UltraButton_DOC2_Clear.Click, UltraButton_DOC3_Select.Click, UltraButton_DOC3_Clear.Click, UltraButton_POSLOVNI_PROCES.Click
        Try
            'Read module var
            Dim Active_Button As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            'Find button function
            Select Case Active_Button.Name
                Case "UltraButton_POSLOVNI_PROCES"
                    StartOption_POSLOVNI_PROCES()

                Case "UltraButton_DOC1_Select"
                    StartOption_DOC_1_SELECT()
                Case "UltraButton_DOC1_Clear"
                    StartOption_DOC_1_CLEAR()

                Case "UltraButton_DOC2_Select"
                    StartOption_DOC_2_SELECT()
                Case "UltraButton_DOC2_Clear"
                    StartOption_DOC_2_CLEAR()

                Case "UltraButton_DOC3_Select"
                    StartOption_DOC_3_SELECT()
                Case "UltraButton_DOC3_Clear"
                    StartOption_DOC_3_CLEAR()

                Case "UltraButton_OK"
                    StartOption_OK()
                Case "UltraButton_Cancel"
                    'Set form return values
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("14452505" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Shows the business process list in the shared medium list selector and, on OK, puts the
    ''' selected row's "Oznaka" value into the text box after passing it through the DB-to-app text
    ''' conversion.
    ''' </summary>
    Sub StartOption_POSLOVNI_PROCES()
        Try
            'Get data
            PoslProcesi_DTable = mod_datatables_get_ERACUN_POSLOVNI_PROCESI()

            ' ##### CREATE FORM FRM_SELECT - Posebno kreiran za svaki slučaj
            Dim ListFRM As New frm_Pub_LIST_SELECT_MEDIUM
            ListFRM.enum_FormSelectMedData = Enum_SelectListMedium.POSLOVNI_PROCESI
            ListFRM.SetData(PoslProcesi_DTable.DefaultView)
            ListFRM.ShowDialog()
            '##########################################################

            'Get result
            If (ListFRM.DialogResult = Windows.Forms.DialogResult.OK) Then
                'Assign new data
                txt_poslovni_proces.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ListFRM.sel_Row.Cells("Oznaka").Value)

                'On screen display changes
                txt_poslovni_proces.Select()
                txt_poslovni_proces.Focus()

            Else

            End If
            ListFRM.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Stores the full path returned by the file dialog; cancelling the dialog keeps whatever path
    ''' the slot already held.
    ''' </summary>
    Sub StartOption_DOC_1_SELECT()
        Try
            If (OpenFileDialog_DOC.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                'Assign new data
                txt_link_DOC1.Text = OpenFileDialog_DOC.FileName

                'On screen display changes
                txt_link_DOC1.Select()
                txt_link_DOC1.Focus()
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("14452506" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing leaves an empty string, and StartOption_OK writes that empty string into the
    ''' invoice's link field for this slot.
    ''' </summary>
    Sub StartOption_DOC_1_CLEAR()
        Try
            'Assign new data
            txt_link_DOC1.Text = ""

            'On screen display changes
            txt_link_DOC1.Select()
            txt_link_DOC1.Focus()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("14452506" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as slot 1, but for slot 2. The shared dialog can remember the folder from
    ''' the last selection, so slot 2 may start wherever slot 1 left off.
    ''' </summary>
    Sub StartOption_DOC_2_SELECT()
        Try
            If (OpenFileDialog_DOC.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                'Assign new data
                txt_link_DOC2.Text = OpenFileDialog_DOC.FileName

                'On screen display changes
                txt_link_DOC2.Select()
                txt_link_DOC2.Focus()
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("14452506" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_DOC_2_CLEAR()
        Try
            'Assign new data
            txt_link_DOC2.Text = ""

            'On screen display changes
            txt_link_DOC2.Select()
            txt_link_DOC2.Focus()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("14452506" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as slot 1, but for slot 3.
    ''' </summary>
    Sub StartOption_DOC_3_SELECT()
        Try
            If (OpenFileDialog_DOC.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                'Assign new data
                txt_link_DOC3.Text = OpenFileDialog_DOC.FileName

                'On screen display changes
                txt_link_DOC3.Select()
                txt_link_DOC3.Focus()
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("14452506" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_DOC_3_CLEAR()
        Try
            'Assign new data
            txt_link_DOC3.Text = ""

            'On screen display changes
            txt_link_DOC3.Select()
            txt_link_DOC3.Focus()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("14452506" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Copies the six trimmed values into CurRacun, so text made only of spaces is saved as an
    ''' empty string. DialogResult is set only after every assignment has succeeded.
    ''' </summary>
    Sub StartOption_OK()
        Try
            'Assign new data
            CurRacun.Fisk2_POSLOVNI_PROCES = txt_poslovni_proces.Text.Trim()

            CurRacun.Fisk2_SIFRA_POSLOVNE_JEDINICE = txt_sifra_poslovne_jedinice.Text.Trim()

            CurRacun.Fisk2_BROJ_NARUDZBENICE = txt_broj_narudzbenice.Text.Trim()

            CurRacun.Fisk2_Add_Doc_PDF_Link_1 = txt_link_DOC1.Text.Trim()
            CurRacun.Fisk2_Add_Doc_PDF_Link_2 = txt_link_DOC2.Text.Trim()
            CurRacun.Fisk2_Add_Doc_PDF_Link_3 = txt_link_DOC3.Text.Trim()


            'Set form return values
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
