' Edits the header of one cls_sklad_PRIMKA_MAIN_Item in a modal dialog. SetData copies the item's
' numbers, Dobavljac name, three dates, four Iznos amounts and note into the controls.
' UpdateCurrentPrimkaZaglavlje writes the control values back into the same CurPrimkaObj when OK
' is chosen, either by button or by F9. The layout depends on the program type: in PC mode the
' touch buttons are hidden and F-key hint labels are shown; otherwise on-screen buttons open touch
' keyboards, the calendar drop-downs and the Dobavljac picker. Shared key, focus and validation
' handlers take care of navigation, focus colours and number formatting, and each method logs
' caught exceptions instead of letting them leave the form.
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Callers must call SetData before the form is shown. After an OK result, the edited values are
''' read from CurPrimkaObj, because the form writes into that object rather than returning a
''' separate result.
''' </summary>
Public Class frm_Skladiste_PRIMKA_MAIN_Zaglavlje

    ''' <summary>
    ''' The object being edited. SetData sets it, and three paths write to it:
    ''' UpdateCurrentPrimkaZaglavlje and the Dobavljac pick and clear code. While it is Nothing,
    ''' those writes throw, and the exception ends in the method's logging catch.
    ''' </summary>
    Public CurPrimkaObj As cls_sklad_PRIMKA_MAIN_Item

    ''' <summary>
    ''' Cache of the Dobavljac list. It is filled from the database on the first pick and reused for
    ''' every later pick during this form's lifetime.
    ''' </summary>
    Private DOBAVLJACIlist As cls_osn_DOBAVLJAC_List

    ' ***********************************************************************************************
    ' NEW SUB NEW                   GLAVNI KONSTRUCTOR
    ' ***********************************************************************************************
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Styling and visibility come from Display_GUI, and captions from SetAllStaticStrings.
            ' No item data is loaded here; that waits for SetData.
            Display_GUI()
            SetAllStaticStrings()

            ' The config flag decides whether the system number can be typed by hand. When it is
            ' False, the box still shows the value from SetData, and UpdateCurrentPrimkaZaglavlje
            ' still reads it back into the item.
            If varConfig_RAD_OSNOVNO.varConfig_SKLADISTE_PRIMKA_SISTEMSKI_BROJ_IZMJENA = True Then
                txt_sys_broj.Enabled = True
            Else : txt_sys_broj.Enabled = False
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340800" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' ***********************************************************************************************
    ' SUB Forma_KeyDown                             DRAG FORME I SREDITI KEYDOWN 
    ' ***********************************************************************************************
    Private Sub frm_Skladiste_Primka_Zaglavlje_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Form-level keys: F9 acts as the OK button, F10 and F11 open the shared calculator
            ' and calendar dialogs modally, and Escape cancels the dialog.
            Select Case e.KeyCode
                ' Passes Nothing for sender and arguments, which the OK handler does not use, so
                ' F9 runs exactly the same copy-back and close as the button.
                Case Keys.F9 : Me.UltraButton_OK_Click(Nothing, Nothing)
                Case Keys.F10 : memFrm_Calculator.ShowDialog()
                Case Keys.F11 : memFrm_Calendar.ShowDialog()
                Case Keys.Escape
                    ' Escape cancels only when none of the three date combos is dropped down, so
                    ' an Escape meant for an open calendar does not close the whole dialog.
                    ' Setting DialogResult on a modally shown form closes it.
                    If Me.UltraCalCombo_DatumPrimke.DroppedDown = False And Me.UltraCalCombo_DatumKnjizenja.DroppedDown = False And Me.UltraCalCombo_DatumDospijeca.DroppedDown = False Then
                        Me.DialogResult = Windows.Forms.DialogResult.Cancel
                        Exit Sub
                    End If
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340802" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' ***********************************************************************************************
    ' SUB SetData                       SET DATA OBJ -> FORMS 
    ' ***************************************************************
    Public Sub SetData(ByVal inObj As cls_sklad_PRIMKA_MAIN_Item)
        Try
            ' Keeps the passed object so later edits in this form go into it; every field below is
            ' read from it.
            CurPrimkaObj = inObj

            txt_sys_broj.Text = CurPrimkaObj.RedniBrojUSistemu
            txt_broj_primke.Text = CurPrimkaObj.Broj
            ' Dobavljac must not be Nothing here. Otherwise the exception is caught and logged,
            ' and the dates, amounts and note below stay unfilled.
            txt_dobavljac.Text = CurPrimkaObj.Dobavljac.Naziv
            ' Year 1 is the year of an unset Date (Date.MinValue), so such a date is shown as an
            ' empty combo through DBNull instead of as the first day of year 1. The same rule
            ' applies to the booking and due dates below.
            If CurPrimkaObj.Time.Year = 1 Then
                Me.UltraCalCombo_DatumPrimke.Value = System.DBNull.Value
            Else : Me.UltraCalCombo_DatumPrimke.Value = CurPrimkaObj.Time
            End If
            If CurPrimkaObj.Time_Knjizenja.Year = 1 Then
                Me.UltraCalCombo_DatumKnjizenja.Value = System.DBNull.Value
            Else : Me.UltraCalCombo_DatumKnjizenja.Value = CurPrimkaObj.Time_Knjizenja
            End If
            If CurPrimkaObj.Time_Dospijece.Year = 1 Then
                Me.UltraCalCombo_DatumDospijeca.Value = System.DBNull.Value
            Else : Me.UltraCalCombo_DatumDospijeca.Value = CurPrimkaObj.Time_Dospijece
            End If

            ' Amounts use the pattern ####,##0.00 with the current culture's separators. For
            ' example, 1234.5 shows as 1,234.50 and 0 shows as 0.00: always at least one integer
            ' digit and exactly two decimals.
            txt_pov_nak.Text = CurPrimkaObj.Iznos_PovratnaNaknada.ToString("####,##0.00")
            txt_osnovica.Text = CurPrimkaObj.Iznos_Netto.ToString("####,##0.00")
            txt_pdv.Text = CurPrimkaObj.Iznos_PDV.ToString("####,##0.00")
            txt_ukupno.Text = CurPrimkaObj.Iznos_Total.ToString("####,##0.00")
            txt_napomena.Text = CurPrimkaObj.Napomena

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340803" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' ***********************************************************************************************
    ' SUB SetAllStaticStrings               STATIC STRING
    ' ***********************************************************************************************
    Public Sub SetAllStaticStrings()
        Try
            ' Every caption comes from shared language strings. The hint labels start with the
            ' general texts, and the focus handlers later swap them per control.
            Me.Text = frm_Primka_Zaglavlje_Main
            lbl_main.Text = frm_Primka_Zaglavlje_Main
            lbl_Stat_1.Text = str_PT_SISTEMSKI_BROJ
            lbl_Stat_2.Text = str_PT_BROJ_PRIMKE
            lbl_Stat_3.Text = str_PT_NAZIV_DOBAVLJACA
            lbl_Stat_4.Text = str_PT_DATUM_PRIMKE
            lbl_Stat_5.Text = str_PT_DATUM_KNJIZENJA
            lbl_Stat_6.Text = str_PT_DATUM_DOSPIJECA
            lbl_Stat_7.Text = str_PT_IZNOS_OSNOVICE
            lbl_Stat_8.Text = str_PT_IZNOS_PDV
            lbl_Stat_9.Text = str_PT_UKUPNI_IZNOS
            lbl_Stat_11.Text = str_PT_NAPOMENA
            lbl_Stat_14.Text = str_PT_POV_NAKNADA

            lbl_F_options_1.Text = frm_Primka_Zaglavlje_Foptiopns_Rest_1
            lbl_F_options_2.Text = frm_Primka_Zaglavlje_Foptiopns_Rest_2

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340804" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' ***********************************************************************************************
    ' SUB UpdateCurrentPrimkaZaglavlje  
    ' ***********************************************************************************************
    Public Sub UpdateCurrentPrimkaZaglavlje()
        Try
            ' Reads every control back into CurPrimkaObj, using the mod_convert helpers for the
            ' numbers and combo values. If a step throws, the fields assigned before it keep their
            ' new values, and the catch below swallows the error, so the OK handler still closes
            ' with OK.
            CurPrimkaObj.Broj = txt_broj_primke.Text
            CurPrimkaObj.RedniBrojUSistemu = mod_convert_data_STRING_To_INTEGER(txt_sys_broj.Text)
            CurPrimkaObj.Time = mod_convert_data_DB_To_APP_Get_DATE(Me.UltraCalCombo_DatumPrimke.Value)
            CurPrimkaObj.Time_Knjizenja = mod_convert_data_DB_To_APP_Get_DATE(Me.UltraCalCombo_DatumKnjizenja.Value)
            CurPrimkaObj.Time_Dospijece = mod_convert_data_DB_To_APP_Get_DATE(Me.UltraCalCombo_DatumDospijeca.Value)
            CurPrimkaObj.Iznos_PovratnaNaknada = mod_convert_data_STRING_To_DOUBLE(txt_pov_nak.Text)
            CurPrimkaObj.Iznos_Netto = mod_convert_data_STRING_To_DOUBLE(txt_osnovica.Text)
            CurPrimkaObj.Iznos_PDV = mod_convert_data_STRING_To_DOUBLE(txt_pdv.Text)
            CurPrimkaObj.Iznos_Total = mod_convert_data_STRING_To_DOUBLE(txt_ukupno.Text)
            CurPrimkaObj.Napomena = txt_napomena.Text

            ' Ako je broj 0, postavi ga na 1
            If CurPrimkaObj.RedniBrojUSistemu < 1 Then CurPrimkaObj.RedniBrojUSistemu = 1

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340805" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ' ***********************************************************************************************
    ' SUB StartOption_SelectDobavljac              
    ' ***********************************************************************************************
    Public Sub StartOption_SelectDobavljac()
        Try
            ' Lazy load: the database is queried only on the first pick, and later picks reuse the
            ' same list object.
            If DOBAVLJACIlist Is Nothing Then
                DOBAVLJACIlist = var_DatabaseObject.DBase_Get_DOBAVLJACI_LISTA
            End If

            ' A new picker dialog is created on every call, given the cached list's Lista_DView,
            ' and shown modally.
            Dim MyFrmMEDIUM As New frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
            MyFrmMEDIUM.enum_FormSelectMediumEditData = Enum_SelectListMediumEdit.DOBAVLJACI
            MyFrmMEDIUM.SetData(DOBAVLJACIlist.Lista_DView)
            MyFrmMEDIUM.ShowDialog()
            ' Refresh and DoEvents let this form repaint the area the closed picker covered before
            ' the selection is copied.
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            ' Only OK changes anything. Any other result leaves the item's Dobavljac and the text
            ' box as they were.
            If MyFrmMEDIUM.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Copies ID, name and note from the chosen row's do_id_pk, do_name and do_biljeska
                ' cells. This writes straight into CurPrimkaObj, so the change stays even if the
                ' dialog is later cancelled. The text box gets the same name so the display
                ' matches the item.
                CurPrimkaObj.Dobavljac.ID = mod_convert_data_DB_To_APP_Get_INTEGER(MyFrmMEDIUM.sel_Row.Cells("do_id_pk").Value)
                CurPrimkaObj.Dobavljac.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(MyFrmMEDIUM.sel_Row.Cells("do_name").Value)
                CurPrimkaObj.Dobavljac.Zabiljeska = mod_convert_data_DB_To_APP_Get_TEXT(MyFrmMEDIUM.sel_Row.Cells("do_biljeska").Value)

                txt_dobavljac.Text = mod_convert_data_DB_To_APP_Get_TEXT(MyFrmMEDIUM.sel_Row.Cells("do_name").Value)
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340806" & vbNewLine & ex.ToString)
        End Try
    End Sub



#Region " SUB AND FUN (GUI) "


    ' ***********************************************************************************************
    ' SUB Display_GUI                       DRAG GLOBAL SKIN
    ' ***********************************************************************************************
    Private Sub Display_GUI()
        Try
            ' Applies the shared skin colours and styles to the form, its labels, text boxes, date
            ' combos, calendar look and buttons.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_5)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_6)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_7)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_8)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_9)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_11)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_14)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)

            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_broj_primke)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_sys_broj)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_dobavljac)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_osnovica)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_pov_nak)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_pdv)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_ukupno)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_napomena)

            SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(Me.UltraCalCombo_DatumPrimke)
            SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(Me.UltraCalCombo_DatumKnjizenja)
            SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(Me.UltraCalCombo_DatumDospijeca)
            SET_GUI_FORMS_ULTRA_CALENDAR_LOOK(Me.UltraCalendarLookMain)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Dobavljac)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_DatumPrimke)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_DatumKnjizenja)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_DatumDospijeca)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Dobavljac_Clear)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_DatumPrimke_Clear)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_DatumKnjizenja_Clear)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_DatumDospijeca_Clear)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' PC mode is keyboard driven. The touch buttons, the on-screen keyboard button, and
            ' the OK, Cancel, up and down buttons are hidden, and the F-key hint labels are shown
            ' in their place. Touch mode is the reverse.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' Show no touch screen
                UltraButton_Select_Dobavljac.Visible = False
                UltraButton_Select_DatumPrimke.Visible = False
                UltraButton_Select_DatumKnjizenja.Visible = False
                UltraButton_Select_DatumDospijeca.Visible = False
                UltraButton_Select_Dobavljac_Clear.Visible = False
                UltraButton_Select_DatumPrimke_Clear.Visible = False
                UltraButton_Select_DatumKnjizenja_Clear.Visible = False
                UltraButton_Select_DatumDospijeca_Clear.Visible = False

                ' Kalkulator i tipkovnica ce biti dostupni samo preko funkcijskih tipki
                UltraButton_Keyboard.Visible = False

                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False

                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True
            Else
                ' Show touch screen
                UltraButton_Select_Dobavljac.Visible = True
                UltraButton_Select_DatumPrimke.Visible = True
                UltraButton_Select_DatumKnjizenja.Visible = True
                UltraButton_Select_DatumDospijeca.Visible = True
                UltraButton_Select_Dobavljac_Clear.Visible = True
                UltraButton_Select_DatumPrimke_Clear.Visible = True
                UltraButton_Select_DatumKnjizenja_Clear.Visible = True
                UltraButton_Select_DatumDospijeca_Clear.Visible = True

                UltraButton_Keyboard.Visible = True

                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True

                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340807" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' ***********************************************************************************************
    ' SUB textbox_KEY_EVENTS                                ALL KEY EVENTS
    ' ***********************************************************************************************
    Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
                                           Handles txt_sys_broj.KeyDown, _
                                           txt_broj_primke.KeyDown, _
                                           txt_dobavljac.KeyDown, _
                                           txt_osnovica.KeyDown, _
                                           txt_pov_nak.KeyDown, _
                                           txt_pdv.KeyDown, _
                                           txt_ukupno.KeyDown, _
                                           txt_napomena.KeyDown

        Try
            ' All eight text boxes share this handler. The sender identifies which one, and its
            ' Name selects the box-specific keys.
            Dim TextBoxProperty As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)

            ' Enter and Down move forward in tab order, and Up moves backward. The last two True
            ' arguments visit nested controls and wrap from the last control to the first.
            If e.KeyCode = Windows.Forms.Keys.Enter Or e.KeyCode = Windows.Forms.Keys.Down Then : Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Windows.Forms.Keys.Up Then : Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

            ElseIf e.KeyCode = Windows.Forms.Keys.F4 Then
                ' F4 does something only in txt_dobavljac, where it opens the Dobavljac picker.
                Select Case TextBoxProperty.Name
                    Case "txt_dobavljac" : StartOption_SelectDobavljac()
                End Select

            ElseIf e.KeyCode = Windows.Forms.Keys.Back Then
                ' Backspace in txt_dobavljac empties the whole box. It also marks the item as
                ' having no Dobavljac, with ID -1 and an empty name, as the clear button does.
                ' Zabiljeska is left as it was.
                Select Case TextBoxProperty.Name
                    Case "txt_dobavljac"
                        txt_dobavljac.Text = "" : CurPrimkaObj.Dobavljac.ID = -1 : CurPrimkaObj.Dobavljac.Naziv = ""
                End Select
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340809" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub txt_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                                                                        txt_sys_broj.Click, _
                                                                        txt_broj_primke.Click, _
                                                                        txt_dobavljac.Click, _
                                                                        txt_osnovica.Click, _
                                                                        txt_pov_nak.Click, _
                                                                        txt_pdv.Click, _
                                                                        txt_ukupno.Click, _
                                                                        txt_napomena.Click

        Try
            ' The touch keyboards open only outside PC mode; in PC mode a click just places the
            ' cursor.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Exit Sub
            End If

            ' Dispatch is by the sender's Name, so renaming a text box in the designer silently
            ' drops its case here and in the other Name-based handlers.
            Dim TxtSender As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
            Select Case TxtSender.Name

                Case "txt_sys_broj"
                    ' -1 seeds the numeric keyboard when the box is empty or its text makes CDbl
                    ' throw; the inner Try swallows that exception.
                    Dim mem_Value As Double = -1
                    Try : If txt_sys_broj.Text <> "" Then mem_Value = CDbl(txt_sys_broj.Text)
                    Catch ex As Exception
                    End Try
                    ' -------------------------------------------------------------------------------------------------------------------------
                    memFrm_Touch_Keyboard_NUMBER.SetData(mem_Value, mod_LANGUAGE_NEW.frm_Primka_Zaglavlje_Keyboard_SISTEMSKI_BROJ, True)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim memValue As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        ' A returned -1 is written as 1. Any other value is written with plain
                        ' ToString and no pattern, so 25 stays 25.
                        If memValue = -1 Then
                            txt_sys_broj.Text = "1"
                        Else : txt_sys_broj.Text = memValue.ToString
                        End If
                    End If

                ' The full keyboard gets the current text, the box's MaxLength and a caption.
                ' Focus returns to the box whether or not OK was chosen.
                Case "txt_broj_primke"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_broj_primke.Text, txt_broj_primke.MaxLength, frm_Primka_Zaglavlje_Keyboard_BROJ_PRIMKE)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then txt_broj_primke.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    txt_broj_primke.Select() : txt_broj_primke.Focus()

                ' Focus moves to the box before the picker opens, so its GotFocus handler has
                ' already switched the hint texts to the Dobavljac ones.
                Case "txt_dobavljac"
                    txt_dobavljac.Select() : txt_dobavljac.Focus()
                    StartOption_SelectDobavljac()


                Case "txt_pov_nak"

                    ' Same seed rule as the system number, but a returned -1 becomes 0. Other
                    ' values use the two-decimal pattern, so entering 12.5 gives 12.50.
                    Dim mem_Value2 As Double = -1
                    Try : If txt_pov_nak.Text <> "" Then mem_Value2 = CDbl(txt_pov_nak.Text)
                    Catch ex As Exception
                    End Try
                    ' -------------------------------------------------------------------------------------------------------------------------
                    memFrm_Touch_Keyboard_NUMBER.SetData(mem_Value2, frm_Primka_Zaglavlje_Keyboard_POVRATNA_NAKNADA, True)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim memValue As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If memValue = -1 Then
                            txt_pov_nak.Text = "0"
                        Else : txt_pov_nak.Text = memValue.ToString("####,##0.00")
                        End If
                    End If


                ' Same flow as txt_pov_nak, with the OSNOVICA keyboard caption.
                Case "txt_osnovica"

                    Dim mem_Value3 As Double = -1
                    Try : If txt_osnovica.Text <> "" Then mem_Value3 = CDbl(txt_osnovica.Text)
                    Catch ex As Exception
                    End Try
                    ' -------------------------------------------------------------------------------------------------------------------------
                    memFrm_Touch_Keyboard_NUMBER.SetData(mem_Value3, frm_Primka_Zaglavlje_Keyboard_OSNOVICA, True)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim memValue As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If memValue = -1 Then
                            txt_osnovica.Text = "0"
                        Else : txt_osnovica.Text = memValue.ToString("####,##0.00")
                        End If
                    End If


                ' Same flow for the PDV amount. This form does not recompute the total from
                ' osnovica and PDV; each amount is entered on its own.
                Case "txt_pdv"

                    Dim mem_Value4 As Double = -1
                    Try : If txt_pdv.Text <> "" Then mem_Value4 = CDbl(txt_pdv.Text)
                    Catch ex As Exception
                    End Try
                    ' -------------------------------------------------------------------------------------------------------------------------
                    memFrm_Touch_Keyboard_NUMBER.SetData(mem_Value4, frm_Primka_Zaglavlje_Keyboard_PDV, True)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim memValue As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If memValue = -1 Then
                            txt_pdv.Text = "0"
                        Else : txt_pdv.Text = memValue.ToString("####,##0.00")
                        End If
                    End If


                ' Same flow for the total, with the UKUPNO caption.
                Case "txt_ukupno"

                    Dim mem_Value5 As Double = -1
                    Try : If txt_ukupno.Text <> "" Then mem_Value5 = CDbl(txt_ukupno.Text)
                    Catch ex As Exception
                    End Try
                    ' -------------------------------------------------------------------------------------------------------------------------
                    memFrm_Touch_Keyboard_NUMBER.SetData(mem_Value5, frm_Primka_Zaglavlje_Keyboard_UKUPNO, True)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim memValue As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If memValue = -1 Then
                            txt_ukupno.Text = "0"
                        Else : txt_ukupno.Text = memValue.ToString("####,##0.00")
                        End If
                    End If


                ' The note uses the full keyboard like the receipt number, and focus is returned
                ' to the box either way.
                Case "txt_napomena"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_napomena.Text, txt_napomena.MaxLength, frm_Primka_Zaglavlje_Keyboard_NAPOMENA)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then txt_napomena.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    txt_napomena.Select() : txt_napomena.Focus()


            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340810" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' ***********************************************************************************************
    ' SUB textbox_MOUSE_EVENTS                              ALL TEXTBOX GLOBAL SKIN
    ' ***********************************************************************************************
    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                                       txt_sys_broj.GotFocus, _
                                       txt_broj_primke.GotFocus, _
                                       txt_dobavljac.GotFocus, _
                                       txt_osnovica.GotFocus, _
                                       txt_pov_nak.GotFocus, _
                                       txt_pdv.GotFocus, _
                                       txt_ukupno.GotFocus, _
                                       txt_napomena.GotFocus
        Try
            ' Applies the focus skin first, then adjusts the on-screen keyboard button and the
            ' hint labels to the box that gained focus.
            Dim th As System.Windows.Forms.TextBox = DirectCast(sender, System.Windows.Forms.TextBox)
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(th)
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' Nema tastature ni ako je stigao do ovog dijela, a nema ni Tab
            Else
                ' In touch mode, the keyboard button is hidden for txt_dobavljac, whose value
                ' comes from the picker, and shown for the other boxes.
                Select Case th.Name
                    Case "txt_dobavljac" : UltraButton_Keyboard.Visible = False
                    Case "txt_KnjigUlRac" : UltraButton_Keyboard.Visible = False
                    Case Else : UltraButton_Keyboard.Visible = True
                End Select
            End If
            ' The hint labels show the Dobavljac texts on that box and the general texts on every
            ' other box. In touch mode the labels are hidden but still updated.
            Select Case th.Name
                Case "txt_dobavljac"
                    lbl_F_options_1.Text = frm_Primka_Zaglavlje_Foptiopns_Dobavljac_1
                    lbl_F_options_2.Text = frm_Primka_Zaglavlje_Foptiopns_Dobavljac_2
                Case Else ' "ALL"
                    lbl_F_options_1.Text = frm_Primka_Zaglavlje_Foptiopns_Rest_1
                    lbl_F_options_2.Text = frm_Primka_Zaglavlje_Foptiopns_Rest_2
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340811" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                                        txt_sys_broj.LostFocus, _
                                        txt_broj_primke.LostFocus, _
                                        txt_dobavljac.LostFocus, _
                                        txt_osnovica.LostFocus, _
                                        txt_pov_nak.LostFocus, _
                                        txt_pdv.LostFocus, _
                                        txt_ukupno.LostFocus, _
                                        txt_napomena.LostFocus

        Try
            Dim th As System.Windows.Forms.TextBox = DirectCast(sender, System.Windows.Forms.TextBox)
            ' Restores the normal skin look, the same one Display_GUI gives every box at start.
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(th)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340812" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_Numbers_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_pov_nak.KeyPress, _
                                                                                                                        txt_osnovica.KeyPress, _
                                                                                                                        txt_pdv.KeyPress, _
                                                                                                                        txt_ukupno.KeyPress, _
                                                                                                                        txt_sys_broj.KeyPress
        Try
            ' Only letters are rejected. Digits, signs, separators and control keys pass, so the
            ' Validating handlers below still have to deal with text that is not a number.
            If Char.IsLetter(e.KeyChar) Then : e.Handled = True
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340815" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_Double_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_pov_nak.Validating, _
                                                                                                                        txt_osnovica.Validating, _
                                                                                                                        txt_pdv.Validating, _
                                                                                                                        txt_ukupno.Validating
        Try
            Dim th As System.Windows.Forms.TextBox = DirectCast(sender, System.Windows.Forms.TextBox)
            ' When focus leaves an amount box, the text is normalised: non-numeric text becomes
            ' 0.00, and a number is reformatted, so 1234.5 becomes 1,234.50 with comma grouping.
            Dim Broj As Double = 0
            If Not (IsNumeric(th.Text)) Then : Broj = 0
            Else
                Try
                    Broj = CDbl(th.Text)
                Catch ex As Exception
                End Try
            End If
            ' e.Cancel is never set, so focus always moves on, even when the typed text was
            ' replaced.
            th.Text = Broj.ToString("####,##0.00")
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340816" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_Integer_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_sys_broj.Validating
        Try
            Dim th As System.Windows.Forms.TextBox = DirectCast(sender, System.Windows.Forms.TextBox)
            Dim Broj As Double = 0
            ' For the system number, non-numeric text or a negative number becomes 1. Zero passes
            ' here and is raised to 1 only in UpdateCurrentPrimkaZaglavlje. The result is written
            ' without a pattern, so 3 stays 3.
            If Not (IsNumeric(th.Text)) Then : Broj = 1
            Else
                Try : Broj = CDbl(th.Text)
                    If Broj < 0 Then Broj = 1
                Catch ex As Exception
                End Try
            End If
            th.Text = Broj.ToString()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340816" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub UltraCalCombo_Datum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraCalCombo_DatumPrimke.KeyDown, UltraCalCombo_DatumKnjizenja.KeyDown, UltraCalCombo_DatumDospijeca.KeyDown
        Try

            Dim MYUltraCalendarCombo As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo = CType(sender, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)

            ' While the drop-down is open, the keys belong to the calendar, so nothing is done
            ' here.
            If MYUltraCalendarCombo.DroppedDown = True Then : Exit Sub
            End If

            Select Case e.KeyCode
                ' Enter and Down are marked handled so the combo does not act on them as well,
                ' then move forward in tab order.
                Case Windows.Forms.Keys.Enter : e.Handled = True : Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                Case Windows.Forms.Keys.Down : e.Handled = True : Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                ' Up follows a fixed chain instead of tab order: DatumPrimke goes to
                ' txt_dobavljac, DatumKnjizenja to DatumPrimke, and DatumDospijeca to
                ' DatumKnjizenja.
                Case Windows.Forms.Keys.Up : e.Handled = True
                    ' datum primke
                    If MYUltraCalendarCombo.Name = "UltraCalCombo_DatumPrimke" Then : txt_dobavljac.Select() : txt_dobavljac.Focus()
                        ' datum knjizenja
                    ElseIf MYUltraCalendarCombo.Name = "UltraCalCombo_DatumKnjizenja" Then : UltraCalCombo_DatumPrimke.Select() : UltraCalCombo_DatumPrimke.Focus()
                        ' datum dospijeca
                    ElseIf MYUltraCalendarCombo.Name = "UltraCalCombo_DatumDospijeca" Then : UltraCalCombo_DatumKnjizenja.Select() : UltraCalCombo_DatumKnjizenja.Focus()
                    End If
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340817" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraCalCombo_Datum_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraCalCombo_DatumPrimke.Enter, UltraCalCombo_DatumKnjizenja.Enter, UltraCalCombo_DatumDospijeca.Enter
        Try
            Dim MYUltraCalendarCombo As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo = CType(sender, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)

            ' Gives the date combos the same focus colours as the text boxes and shows the
            ' calendar hint texts. In touch mode it hides the keyboard button, because dates are
            ' chosen from the calendar.
            MYUltraCalendarCombo.Appearance.BackColor = ObjSkin_FORMS.TextBoxGotFocus_BackColor
            MYUltraCalendarCombo.Appearance.ForeColor = ObjSkin_FORMS.TextBoxGotFocus_ForeColor

            lbl_F_options_1.Text = frm_Primka_Zaglavlje_Foptiopns_Calendar_1
            lbl_F_options_2.Text = frm_Primka_Zaglavlje_Foptiopns_Calendar_2


            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' Nema tastature ni ako je stigao do ovog dijela, a nema ni Tab
            Else
                UltraButton_Keyboard.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340818" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraCalCombo_Datum_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraCalCombo_DatumPrimke.Leave, UltraCalCombo_DatumKnjizenja.Leave, UltraCalCombo_DatumDospijeca.Leave
        Try
            Dim MYUltraCalendarCombo As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo = CType(sender, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)

            ' Restores the lost-focus colours. The keyboard button comes back only when a text box
            ' other than txt_dobavljac gains focus.
            MYUltraCalendarCombo.Appearance.BackColor = ObjSkin_FORMS.TextBoxLostFocus_BackColor
            MYUltraCalendarCombo.Appearance.ForeColor = ObjSkin_FORMS.TextBoxLostFocus_ForeColor
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340819" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraCalendarInfoMain_BeforeSelectedDateRangeChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeSelectedDateRangeChangeEventArgs) Handles UltraCalendarInfo_DatumPrimke.BeforeSelectedDateRangeChange, UltraCalendarInfo_DatumKnjizenja.BeforeSelectedDateRangeChange, UltraCalendarInfo_DatumDospijeca.BeforeSelectedDateRangeChange
        Try
            ' Turns off the message the calendar info would show when a selection goes past its
            ' maximum number of selected days.
            e.DisplayMaxSelectedDaysErrorMsg = False
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340820" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click
        Try
            ' Copies the controls into CurPrimkaObj first, then sets OK, which closes the modal
            ' form. A caller therefore finds the edits in CurPrimkaObj once it sees the OK result.
            UpdateCurrentPrimkaZaglavlje()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340821" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            ' Cancel leaves CurPrimkaObj untouched except for Dobavljac changes already written by
            ' the picker, the clear button or Backspace.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340822" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' ***********************************************************************************************
    ' SUB UltraButton_Select_Date
    ' ***********************************************************************************************
    Private Sub UltraButton_Datum_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                                                Handles UltraButton_Select_DatumPrimke.Click, _
                                                        UltraButton_Select_DatumKnjizenja.Click, _
                                                        UltraButton_Select_DatumDospijeca.Click, _
                                                        UltraButton_Select_DatumPrimke_Clear.Click, _
                                                        UltraButton_Select_DatumKnjizenja_Clear.Click, _
                                                        UltraButton_Select_DatumDospijeca_Clear.Click

        Try
            Dim QueryButton As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            ' The Select buttons toggle their combo's drop-down. The Clear buttons empty the
            ' combo's value and move focus to it.
            Select Case QueryButton.Name
                Case "UltraButton_Select_DatumPrimke"
                    If UltraCalCombo_DatumPrimke.DroppedDown = True Then
                        UltraCalCombo_DatumPrimke.DroppedDown = False
                    Else : UltraCalCombo_DatumPrimke.DroppedDown = True
                    End If

                Case "UltraButton_Select_DatumKnjizenja"
                    If UltraCalCombo_DatumKnjizenja.DroppedDown = True Then
                        UltraCalCombo_DatumKnjizenja.DroppedDown = False
                    Else : UltraCalCombo_DatumKnjizenja.DroppedDown = True
                    End If

                Case "UltraButton_Select_DatumDospijeca"
                    If UltraCalCombo_DatumDospijeca.DroppedDown = True Then
                        UltraCalCombo_DatumDospijeca.DroppedDown = False
                    Else : UltraCalCombo_DatumDospijeca.DroppedDown = True
                    End If

                ' The emptied value is later converted by UpdateCurrentPrimkaZaglavlje like any
                ' other combo value.
                Case "UltraButton_Select_DatumPrimke_Clear" : UltraCalCombo_DatumPrimke.Value = Nothing : UltraCalCombo_DatumPrimke.Select() : UltraCalCombo_DatumPrimke.Focus()
                Case "UltraButton_Select_DatumKnjizenja_Clear" : UltraCalCombo_DatumKnjizenja.Value = Nothing : UltraCalCombo_DatumKnjizenja.Select() : UltraCalCombo_DatumKnjizenja.Focus()
                Case "UltraButton_Select_DatumDospijeca_Clear" : UltraCalCombo_DatumDospijeca.Value = Nothing : UltraCalCombo_DatumDospijeca.Select() : UltraCalCombo_DatumDospijeca.Focus()

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340823" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Dobavljac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Select_Dobavljac.Click, _
                                                                                                                UltraButton_Select_Dobavljac_Clear.Click
        Try
            Dim QueryButton As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            ' Pick opens the picker. Clear empties the box and sets ID -1 and an empty name, as
            ' Backspace in txt_dobavljac does. Focus goes to the box first so its hint texts are
            ' shown.
            Select Case QueryButton.Name
                Case "UltraButton_Select_Dobavljac"
                    txt_dobavljac.Select() : txt_dobavljac.Focus()
                    StartOption_SelectDobavljac()

                Case "UltraButton_Select_Dobavljac_Clear"
                    txt_dobavljac.Select() : txt_dobavljac.Focus()
                    txt_dobavljac.Text = ""

                    CurPrimkaObj.Dobavljac.ID = -1
                    CurPrimkaObj.Dobavljac.Naziv = ""
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340824" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub UltraButton_Keyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Keyboard.Click
        Try
            ' Sends the focused text box through the click handler so its touch keyboard opens. If
            ' the focused control is not a TextBox, CType throws and the error is logged. The
            ' button is hidden while a date combo or txt_dobavljac has focus.
            Dim memControl As System.Windows.Forms.Control = Me.ActiveControl
            Dim memThis As System.Windows.Forms.TextBox = CType(memControl, System.Windows.Forms.TextBox)
            txt_ALL_Click(memThis, Nothing) ' call function to call Virtual Keyboard
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340826" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click
        ' Moves forward in tab order, wrapping at the end, like Enter and Down in the text boxes.
        Try : Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340827" & vbNewLine & ex.ToString) : End Try
    End Sub

    Private Sub UltraButton_up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click
        Try
            ' When a date combo has focus, the active control is its embedded editor, recognised
            ' here by its full type name, and its Parent is the combo. For those editors the
            ' previous field is fixed: DatumPrimke goes to txt_broj_primke, DatumKnjizenja to
            ' DatumPrimke, and DatumDospijeca to DatumKnjizenja. Any other control steps backward
            ' in tab order.
            If Me.ActiveControl.GetType.ToString = "Infragistics.Win.EmbeddableTextBoxWithUIPermissions" Then
                Dim MyActiveText As Infragistics.Win.EmbeddableTextBoxWithUIPermissions = CType(Me.ActiveControl, Infragistics.Win.EmbeddableTextBoxWithUIPermissions)
                Select Case MyActiveText.Parent.Name

                    ' datum primke
                    Case "UltraCalCombo_DatumPrimke" : txt_broj_primke.Select() : txt_broj_primke.Focus()
                    Case "UltraCalCombo_DatumKnjizenja" : UltraCalCombo_DatumPrimke.Select() : UltraCalCombo_DatumPrimke.Focus()
                    Case "UltraCalCombo_DatumDospijeca" : UltraCalCombo_DatumKnjizenja.Select() : UltraCalCombo_DatumKnjizenja.Focus()

                End Select
            Else
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340828" & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region

End Class
