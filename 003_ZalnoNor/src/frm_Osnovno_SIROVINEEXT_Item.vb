''' <summary>
''' A modal dialog for viewing, editing or creating one external raw-material record (CurObj), with
''' an optional link to an internal raw material and a type that decides which panels are shown. The
''' caller must call SetData before showing the form, because SetData stores the mode that the Load
''' handler and SetAllStaticStrings read. Edits stay in the textboxes until StartOptions_OK
''' validates them, copies them into CurObj and calls the database update or insert. The exception
''' is the internal-material picker, which writes into CurObj as soon as a row is chosen. Hidden
''' labels hold shared state: lbl_ext_sir_tip_id holds the chosen type index and lbl_sir_orig_id
''' holds the linked material ID, with "-1" meaning none.
''' </summary>
Public Class frm_Osnovno_SIROVINEEXT_Item

#Region "CONSTRUCTOR & DECLARATIONS"
    ''' <summary>
    ''' The record being shown; SetData points it at the caller's object,
    ''' StartOptions_SELECT_SIROVINA_ORIG and StartOptions_OK write into it, and after an insert it
    ''' is replaced by the object the database call returns.
    ''' </summary>
    Public CurObj As cls_osn_SIROVINAEXT_Item
    ''' <summary>
    ''' Set only by SetData; it decides the headline, the initial focus, whether F9 may save, and
    ''' whether OK updates or inserts.
    ''' </summary>
    Dim enum_FormMode As Enum_DialogMode

    ''' <summary>
    ''' Units-of-measure table, loaded on the first JMJ lookup and reused for the rest of this
    ''' form's life.
    ''' </summary>
    Dim JMJ_dtable As DataTable

    ''' <summary>
    ''' Active raw-material list for the original-material picker, loaded once per form instance on
    ''' first use.
    ''' </summary>
    Dim Sirovine_LIST As cls_osn_SIROVINA_List

    ''' <summary>
    ''' External raw-material type table, cached after the first type lookup in the same way as the
    ''' other lists.
    ''' </summary>
    Dim ExtSir_Tip_DTable As DataTable


    ''' <summary>
    ''' Styling and touch-versus-keyboard layout are applied once here; texts and field visibility
    ''' depend on the mode and come later from SetData and Load.
    ''' </summary>
    Sub New()
        Try
            InitializeComponent()
            Display_GUI()
        Catch ex As Exception
            ' Each handler logs its own numeric code ahead of the exception text, so a log entry
            ' can be traced back to the method that wrote it.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630700" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "FORM LOAD & KEY EVENTS"

    ''' <summary>
    ''' Runs when the form is first shown, by which time SetData must already have set
    ''' enum_FormMode; otherwise the default mode value drives the headline and the focus.
    ''' </summary>
    Private Sub frm_Osnovno_Sirovine_External_Item_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetAllStaticStrings()

            ' Read-only mode puts focus on a label because the textboxes are hidden; the edit and
            ' new modes start on the code field.
            Select Case enum_FormMode
                Case Enum_DialogMode.VIEW_READONLY
                    lbl_naziv.Select()
                    lbl_naziv.Focus()
                Case Enum_DialogMode.VIEW_EDIT
                    txt_sifra.Select()
                    txt_sifra.Focus()
                Case Enum_DialogMode.VIEW_NEW
                    txt_sifra.Select()
                    txt_sifra.Focus()
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630701" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Escape cancels, F10 and F11 open the shared calculator and calendar dialogs, and F9 saves
    ''' except in read-only mode.
    ''' </summary>
    Private Sub frm_Osnovno_Sirovine_External_Item_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then
                ' Setting DialogResult on a form shown modally closes it, so no explicit Close
                ' call is needed.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F10 Then
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.F9 Then
                ' Without this check F9 could save from the read-only view, which has no visible
                ' OK button.
                If enum_FormMode <> Enum_DialogMode.VIEW_READONLY Then
                    StartOptions_OK()
                End If
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630702" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "FORM DISPLAY SUBS & FUNCTIONS"
    ''' <summary>
    ''' Fills the captions from the global string variables and chooses the window title, headline
    ''' and F-key hint by mode; in every mode the first hint label starts empty.
    ''' </summary>
    Sub SetAllStaticStrings()
        Try
            gbox_externa_sirovina_main.Text = str_frm_SirExt_Det_GBox_ExtSir_Main
            gbox_externa_sirovina_kol_paket.Text = str_frm_SirExt_Det_GBox_ExtSir_Pakovanje
            gbox_sirovina_main.Text = str_frm_SirExt_Det_GBox_OrigSirovina
            gbox_externa_sirovina_tip.Text = str_frm_SirExt_Det_GBox_TipSirovine

            lbl_Stat_1.Text = str_PT_SIFRA_SIROVINE
            lbl_Stat_2.Text = str_PT_EAN_KOD
            lbl_Stat_3.Text = str_PT_NAZIV_SIROVINE
            lbl_Stat_4.Text = str_PT_JMJ
            lbl_Stat_5.Text = str_PT_GRUPA
            lbl_Stat_6.Text = str_PT_KOLICINA_PAKETA
            lbl_Stat_7.Text = str_PT_NAPOMENA
            lbl_Stat_8.Text = str_PT_NAZIV_SIROVINE
            lbl_Stat_9.Text = str_PT_TIP_SIROVINE

            ' MODE VIEWING
            Select Case enum_FormMode
                Case Enum_DialogMode.VIEW_READONLY
                    Me.Text = str_frm_SirExt_Det_Heaadline_READ_ONLY
                    lbl_headline.Text = str_frm_SirExt_Det_Heaadline_READ_ONLY
                    lab_F_options1.Text = ""
                    lab_F_options2.Text = str_frm_SirExt_Det_F_options_ReadOnly
                Case Enum_DialogMode.VIEW_EDIT
                    Me.Text = str_frm_SirExt_Det_Heaadline_READ_EDIT
                    lbl_headline.Text = str_frm_SirExt_Det_Heaadline_READ_EDIT
                    lab_F_options1.Text = ""
                    lab_F_options2.Text = str_frm_SirExt_Det_F_options_Default
                Case Enum_DialogMode.VIEW_NEW
                    Me.Text = str_frm_SirExt_Det_Heaadline_READ_NEW
                    lbl_headline.Text = str_frm_SirExt_Det_Heaadline_READ_NEW
                    lab_F_options1.Text = ""
                    lab_F_options2.Text = str_frm_SirExt_Det_F_options_Default

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630703" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Stores the mode, switches textboxes or labels into view, then copies every field of inObj
    ''' into both the textbox and the label, so that either view shows the same data.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_osn_SIROVINAEXT_Item, ByVal ViewInfo As Enum_DialogMode)
        Try
            ' The mode is stored first so that the view switch below and the later Load handler
            ' both see it.
            enum_FormMode = ViewInfo

            If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                SetView_READONLY()
            Else
                SetView_EDIT()
            End If

            CurObj = inObj
            ' INFO SIROVINE
            txt_sifra.Text = CurObj.Sifra
            lbl_sifra.Text = CurObj.Sifra
            txt_ean.Text = CurObj.BarCode_EAN
            lbl_ean.Text = CurObj.BarCode_EAN
            txt_naziv.Text = CurObj.Naziv
            lbl_naziv.Text = CurObj.Naziv
            txt_JMJ.Text = CurObj.JMJ
            lbl_JMJ.Text = CurObj.JMJ
            ' The package quantity is shown with three decimals here; the touch keypad and the
            ' Validating handler later rewrite it with two.
            txt_KolPaketa.Text = CurObj.JMJ_Paket_Kol.ToString("####,##0.000")
            lbl_KolPaketa.Text = CurObj.JMJ_Paket_Kol.ToString("####,##0.000")
            txt_grupa.Text = CurObj.Grupa
            lbl_grupa.Text = CurObj.Grupa
            txt_napomena.Text = CurObj.Napomena
            lbl_napomena.Text = CurObj.Napomena

            lbl_ext_sir_tip.Text = CurObj.Type_Name
            txt_ext_sir_tip.Text = CurObj.Type_Name

            ' The type index is kept as text in a hidden label; Redisplay_GUI_Based_On_TYPE and
            ' StartOptions_OK both read the type from this label, not from CurObj.
            lbl_ext_sir_tip_id.Text = CurObj.Type_Enum

            ' If Sirovina_Orig_obj is Nothing, the exception stops the copy here, so the remaining
            ' labels stay unfilled and the error is only logged.
            lbl_sir_orig_id.Text = CurObj.Sirovina_Orig_obj.ID
            lbl_naziv_orig.Text = CurObj.Sirovina_Orig_obj.Naziv
            txt_naziv_orig.Text = CurObj.Sirovina_Orig_obj.Naziv
            lbl_jmj_orig.Text = CurObj.Sirovina_Orig_obj.JMJ
            lbl_sifra_orig.Text = CurObj.Sirovina_Orig_obj.Sifra

            lbl_grupa_orig.Text = CurObj.Sirovina_Orig_obj.GrupaSir_Naziv
            lbl_Kategorija_orig.Text = CurObj.Sirovina_Orig_obj.Kategorija_Naziv


            ' Runs last because it reads the type label that was written just above.
            Redisplay_GUI_Based_On_TYPE()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630704" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Clears every field for a fresh entry: the quantity goes to one and the linked-material ID to
    ''' "-1", the value StartOptions_OK treats as no material chosen.
    ''' </summary>
    Public Sub ResetAllTextBoxesAndlabels()
        Try
            ' INFO SIROVINE
            txt_sifra.Text = ""
            lbl_sifra.Text = ""
            txt_ean.Text = ""
            lbl_ean.Text = ""
            txt_JMJ.Text = ""
            lbl_JMJ.Text = ""
            txt_naziv.Text = ""
            lbl_naziv.Text = ""
            txt_KolPaketa.Text = 1.ToString("####,##0.000")
            lbl_KolPaketa.Text = 1.ToString("####,##0.000")
            txt_grupa.Text = ""
            lbl_grupa.Text = ""
            txt_napomena.Text = ""
            lbl_napomena.Text = ""

            lbl_sir_orig_id.Text = -1
            lbl_naziv_orig.Text = ""
            txt_naziv_orig.Text = ""

            lbl_sir_orig_id.Text = -1
            lbl_ext_sir_tip.Text = ""
            txt_ext_sir_tip.Text = ""

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630705" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' A type index of "0" shows the package-quantity and original-material panels; any other text,
    ''' including an empty label, hides them.
    ''' </summary>
    Public Sub Redisplay_GUI_Based_On_TYPE()
        Try

            Dim TmpExtSir_Tip_str As String = lbl_ext_sir_tip_id.Text.Trim

            ' The comparison is on trimmed text, so " 0 " counts as 0, but "00" does not.
            If TmpExtSir_Tip_str = CStr(0) Then
                gbox_externa_sirovina_kol_paket.Visible = True
                gbox_sirovina_main.Visible = True
            Else
                gbox_externa_sirovina_kol_paket.Visible = False
                gbox_sirovina_main.Visible = False
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630455" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the skin colours and styles to every control, then chooses the layout: on PC the
    ''' on-screen buttons are hidden and F-key hints are shown, and on touch installs it is the
    ''' other way round.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            ' FORMS DISPLAY
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            ' GBOX FORMS Textboxes


            SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            SET_GUI_FORMS_GROUPBOX(gbox_externa_sirovina_main)
            SET_GUI_FORMS_GROUPBOX(gbox_externa_sirovina_tip)
            SET_GUI_FORMS_GROUPBOX(gbox_externa_sirovina_kol_paket)
            SET_GUI_FORMS_GROUPBOX(gbox_sirovina_main)

            ' FORMS Labels
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_5)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_6)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_7)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_8)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_9)

            SET_GUI_FORMS_LABEL_STATIC2(lbl_sifra_orig)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_grupa_orig)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_Kategorija_orig)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_jmj_orig)

            SET_GUI_FORMS_LABEL_MAIN(lbl_naziv)
            SET_GUI_FORMS_LABEL_MAIN(lbl_sifra)
            SET_GUI_FORMS_LABEL_MAIN(lbl_JMJ)
            SET_GUI_FORMS_LABEL_MAIN(lbl_KolPaketa)
            SET_GUI_FORMS_LABEL_MAIN(lbl_ean)
            SET_GUI_FORMS_LABEL_MAIN(lbl_grupa)
            SET_GUI_FORMS_LABEL_MAIN(lbl_napomena)
            SET_GUI_FORMS_LABEL_MAIN(lbl_naziv_orig)
            SET_GUI_FORMS_LABEL_MAIN(lbl_ext_sir_tip)
            SET_GUI_FORMS_LABEL_MAIN(lbl_sir_orig_id)

            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_ean)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_grupa)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_sifra)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_naziv)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_JMJ)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_KolPaketa)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_napomena)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_naziv_orig)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_ext_sir_tip)

            ' FORMS LABELS F_OPTIONS
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options2)


            ' FORMS ULTRA BUTTONS MAIN
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_JMJ)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_SIROVINA)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_EXT_SIROVINA_TIP)
            ' FORMS ULTRA BUTTONS DIALOG
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' GUI_TYPE CONTROL 
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Select_SIROVINA.Visible = False
                UltraButton_Select_EXT_SIROVINA_TIP.Visible = False
                UltraButton_Select_JMJ.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                lab_F_options1.Visible = True
                lab_F_options2.Visible = True
            Else
                UltraButton_Select_SIROVINA.Visible = True
                UltraButton_Select_EXT_SIROVINA_TIP.Visible = True
                UltraButton_Select_JMJ.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                lab_F_options1.Visible = False
                lab_F_options2.Visible = False
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630706" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Hides each editable textbox and shows its matching label, so values cannot be typed; on
    ''' touch installs only Cancel stays available.
    ''' </summary>
    Public Sub SetView_READONLY()
        Try


            txt_sifra.Visible = False
            lbl_sifra.Visible = True
            txt_naziv.Visible = False
            lbl_naziv.Visible = True
            txt_JMJ.Visible = False
            lbl_JMJ.Visible = True
            txt_KolPaketa.Visible = False
            lbl_KolPaketa.Visible = True
            txt_ean.Visible = False
            lbl_ean.Visible = True
            txt_grupa.Visible = False
            lbl_grupa.Visible = True
            txt_napomena.Visible = False
            lbl_napomena.Visible = True
            txt_naziv_orig.Visible = False
            lbl_naziv_orig.Visible = True

            txt_ext_sir_tip.Visible = False
            lbl_ext_sir_tip.Visible = True

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

            Else
                UltraButton_Select_SIROVINA.Visible = False
                UltraButton_Select_EXT_SIROVINA_TIP.Visible = False
                UltraButton_Select_JMJ.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                UltraButton_Cancel.Visible = True

            End If

            lbl_naziv.Select()
            lbl_naziv.Focus()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630707" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of SetView_READONLY: shows the textboxes, hides the labels and, on touch installs,
    ''' brings back the lookup, navigation and OK buttons.
    ''' </summary>
    Public Sub SetView_EDIT()
        Try
            txt_sifra.Visible = True
            lbl_sifra.Visible = False
            txt_naziv.Visible = True
            lbl_naziv.Visible = False
            txt_JMJ.Visible = True
            lbl_JMJ.Visible = False
            txt_KolPaketa.Visible = True
            lbl_KolPaketa.Visible = False
            txt_ean.Visible = True
            lbl_ean.Visible = False
            txt_grupa.Visible = True
            lbl_grupa.Visible = False
            txt_napomena.Visible = True
            lbl_napomena.Visible = False
            txt_naziv_orig.Visible = True
            lbl_naziv_orig.Visible = False

            txt_ext_sir_tip.Visible = True
            lbl_ext_sir_tip.Visible = False

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

            Else
                UltraButton_Select_SIROVINA.Visible = True
                UltraButton_Select_EXT_SIROVINA_TIP.Visible = True
                UltraButton_Select_JMJ.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_OK.Visible = True
            End If

            txt_sifra.Select()
            txt_sifra.Focus()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630708" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Locks the code, EAN, name, unit, group and note fields to labels while leaving quantity,
    ''' type and original material editable. SetData always calls SetView_EDIT or SetView_READONLY,
    ''' which would undo this, so call this method after SetData.
    ''' </summary>
    Public Sub SetView_EDIT_FROM_EXTERNAL_PRIMKA()
        Try
            txt_sifra.Visible = False
            txt_ean.Visible = False
            txt_naziv.Visible = False
            txt_JMJ.Visible = False
            txt_grupa.Visible = False
            txt_napomena.Visible = False

            lbl_sifra.Visible = True
            lbl_ean.Visible = True
            lbl_naziv.Visible = True
            lbl_JMJ.Visible = True
            lbl_grupa.Visible = True
            lbl_napomena.Visible = True

            UltraButton_Select_JMJ.Visible = False


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630709" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shared keyboard handler: Enter and Down move focus forward, Up moves it back, and F4 opens
    ''' the lookup for the three fields that are chosen from lists.
    ''' </summary>
    Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_sifra.KeyDown, txt_naziv.KeyDown, txt_JMJ.KeyDown, txt_KolPaketa.KeyDown, txt_ean.KeyDown, txt_grupa.KeyDown, txt_napomena.KeyDown, txt_ext_sir_tip.KeyDown, txt_naziv_orig.KeyDown
        Try
            Dim my_textbox As TextBox = CType(sender, TextBox)

            ' SelectNextControl with wrap enabled goes from the last tab stop back to the first,
            ' so repeated Enter presses cycle through the fields.
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            ElseIf e.KeyCode = Keys.F4 Then
                '1. SELECT JMJ
                If my_textbox.Name = "txt_JMJ" Then
                    StartOptions_SELECT_JMJ()
                ElseIf my_textbox.Name = "txt_naziv_orig" Then
                    StartOptions_SELECT_SIROVINA_ORIG()
                ElseIf my_textbox.Name = "txt_ext_sir_tip" Then
                    StartOptions_SELECT_SIROVINA_TIP()
                End If

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630710" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' On touch installs, a tap on a field opens the on-screen keyboard or a lookup; on PC it does
    ''' nothing, so normal typing is left alone.
    ''' </summary>
    Private Sub txt_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_sifra.Click, txt_naziv.Click, txt_JMJ.Click, txt_KolPaketa.Click, txt_ean.Click, txt_grupa.Click, txt_napomena.Click, txt_ext_sir_tip.Click, txt_naziv_orig.Click
        Try
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Exit Sub
            End If
            Dim my_textbox As TextBox = CType(sender, TextBox)

            Select Case my_textbox.Name
                Case "txt_sifra"
                    ' The keyboard is given the current text and the textbox MaxLength; the text
                    ' is replaced only when the keyboard returns OK, so a cancel keeps the old
                    ' value.
                    memFrm_Touch_Keyboard_FULL.SetData(txt_sifra.Text, txt_sifra.MaxLength, str_frm_SirExt_Det_Keyboard_SIFRA)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_sifra.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_sifra.Select()
                    txt_sifra.Focus()

                Case "txt_ean"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_ean.Text, txt_ean.MaxLength, str_frm_SirExt_Det_Keyboard_EAN)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_ean.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_ean.Select()
                    txt_ean.Focus()

                Case "txt_naziv"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_naziv.Text, txt_naziv.MaxLength, str_frm_SirExt_Det_Keyboard_NAME)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_naziv.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_naziv.Select()
                    txt_naziv.Focus()

                Case "txt_JMJ"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_JMJ.Text, txt_JMJ.MaxLength, str_frm_SirExt_Det_Keyboard_JMJ)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_JMJ.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_JMJ.Select()
                    txt_JMJ.Focus()

                Case "txt_napomena"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_napomena.Text, txt_napomena.MaxLength, str_frm_SirExt_Det_Keyboard_NAPOMENA)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_napomena.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_napomena.Select()
                    txt_napomena.Focus()

                Case "txt_grupa"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_grupa.Text, txt_grupa.MaxLength, str_frm_SirExt_Det_Keyboard_GRUPA)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_grupa.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_grupa.Select()
                    txt_grupa.Focus()

                Case "txt_KolPaketa"

                    ' A value of -1 is passed to the keypad when the text is empty or cannot be
                    ' converted; the empty Catch swallows the failed implicit String-to-Double
                    ' conversion.
                    Dim TmpKolPaketa As Double = -1
                    Try
                        If Not txt_KolPaketa.Text = "" Then
                            TmpKolPaketa = txt_KolPaketa.Text
                        End If

                    Catch ex As Exception

                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(TmpKolPaketa, str_frm_SirExt_Det_Keyboard_JMJ_PAKET_KOLICINA, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim TmpOutput As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        ' If the keypad hands back -1 the field falls back to one; any other value
                        ' is written back with two decimals.
                        If TmpOutput = -1 Then
                            txt_KolPaketa.Text = "1,00"
                        Else
                            txt_KolPaketa.Text = TmpOutput.ToString("####,##0.00")
                        End If
                    End If
                    txt_KolPaketa.Select()
                    txt_KolPaketa.Focus()

                ' These two fields are never typed into; a tap goes straight to their picker.
                Case "txt_naziv_orig"
                    StartOptions_SELECT_SIROVINA_ORIG()
                Case "txt_ext_sir_tip"
                    StartOptions_SELECT_SIROVINA_TIP()
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630711" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Applies the focused style and changes the hint line: the lookup fields show the F4 hint, and
    ''' on touch installs the keyboard button is hidden for type and original material, since those
    ''' come only from pickers.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_sifra.GotFocus, txt_naziv.GotFocus, txt_JMJ.GotFocus, txt_KolPaketa.GotFocus, txt_ean.GotFocus, txt_grupa.GotFocus, txt_napomena.GotFocus, txt_ext_sir_tip.GotFocus, txt_naziv_orig.GotFocus
        Try
            Dim my_textbox As TextBox = CType(sender, TextBox)
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(my_textbox)


            Select Case my_textbox.Name
                Case "txt_naziv_orig"
                    lab_F_options1.Text = str_frm_SirExt_Det_F_options_Choose_F4_1
                    lab_F_options2.Text = str_frm_SirExt_Det_F_options_Choose_F4_2

                    If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                        UltraButton_Keyboard.Visible = False
                    End If

                Case "txt_ext_sir_tip"

                    lab_F_options1.Text = str_frm_SirExt_Det_F_options_Choose_F4_1
                    lab_F_options2.Text = str_frm_SirExt_Det_F_options_Choose_F4_2

                    If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                        UltraButton_Keyboard.Visible = False
                    End If

                ' The unit field can be either picked or typed, so it gets the F4 hint but keeps
                ' the keyboard button.
                Case "txt_JMJ"
                    lab_F_options1.Text = str_frm_SirExt_Det_F_options_Choose_F4_1
                    lab_F_options2.Text = str_frm_SirExt_Det_F_options_Choose_F4_2

                    If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                        UltraButton_Keyboard.Visible = True
                    End If

                Case Else
                    lab_F_options1.Text = ""
                    lab_F_options2.Text = str_frm_SirExt_Det_F_options_Default

                    If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                        UltraButton_Keyboard.Visible = True
                    End If


            End Select


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630712" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub txt_ALL_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_sifra.LostFocus, txt_naziv.LostFocus, txt_JMJ.LostFocus, txt_KolPaketa.LostFocus, txt_ean.LostFocus, txt_grupa.LostFocus, txt_napomena.LostFocus, txt_ext_sir_tip.LostFocus, txt_naziv_orig.LostFocus
        Try
            Dim my_textbox As TextBox = CType(sender, TextBox)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(my_textbox)


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630713" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Blocks only letters in the package-quantity field; digits, separators, signs and control
    ''' keys pass, and Validating deals with anything else that gets through.
    ''' </summary>
    Private Sub txt_ALL_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_KolPaketa.KeyPress
        Try

            If Char.IsLetter(e.KeyChar) Then
                e.Handled = True
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630714" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Normalises the package quantity when focus leaves it: text that is not numeric becomes 1,
    ''' values at or below 0 become 1, values above 10000 become 10000, and the result gets two
    ''' decimals. For example, "0" becomes 1 and "25000" becomes 10000.
    ''' </summary>
    Private Sub txt_ALL_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_KolPaketa.Validating
        Dim my_textbox As TextBox = CType(sender, TextBox)

        Try
            Select Case my_textbox.Name

                Case "txt_KolPaketa"

                    Dim temp_double As Double = 1.0

                    ' When IsNumeric fails, temp_double keeps its starting value of 1.0, so the
                    ' field is rewritten as one.
                    If Not IsNumeric(my_textbox.Text) Then
                        ' corrupt data - set default
                    Else
                        temp_double = CType(my_textbox.Text, Double)
                        If temp_double <= 0 Then
                            temp_double = 1
                        ElseIf temp_double > 10000 Then
                            temp_double = 10000
                        End If
                    End If
                    ' The format uses the current culture's separators, so in a period-decimal
                    ' culture 2.5 is shown as "2.50".
                    my_textbox.Text = temp_double.ToString("####,##0.00")
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630715" & vbNewLine & ex.ToString)
            ' If the conversion throws, the field is reset to a fixed one-with-two-decimals text
            ' after the error is logged.
            my_textbox.Text = "1,00"
        End Try
    End Sub
    ''' <summary>
    ''' Handler for every on-screen button, dispatched by control name; apart from Cancel, each
    ''' branch reuses the same method as the matching keyboard path.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click, UltraButton_OK.Click, UltraButton_down.Click, UltraButton_up.Click, UltraButton_Keyboard.Click, UltraButton_Select_JMJ.Click, UltraButton_Select_SIROVINA.Click, UltraButton_Select_EXT_SIROVINA_TIP.Click
        Try
            Dim my_Button As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case my_Button.Name
                Case "UltraButton_Keyboard"
                    Dim my_control As Control = Me.ActiveControl
                    ' The Keyboard button works on whichever control has focus; if that is not a
                    ' TextBox, the cast throws and the error is only logged.
                    Dim def_textbox As TextBox = CType(my_control, TextBox)
                    ' Passing Nothing for the event args is safe because txt_ALL_Click uses only
                    ' the sender.
                    txt_ALL_Click(def_textbox, Nothing)

                Case "UltraButton_down"
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                Case "UltraButton_up"
                    Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

                Case "UltraButton_Select_EXT_SIROVINA_TIP"
                    StartOptions_SELECT_SIROVINA_TIP()

                Case "UltraButton_Select_SIROVINA"
                    StartOptions_SELECT_SIROVINA_ORIG()

                Case "UltraButton_Select_JMJ"
                    StartOptions_SELECT_JMJ()

                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel


                Case "UltraButton_OK"
                    StartOptions_OK()

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630716" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "FUNCTIONS DIALOG LIST SELECT VALUE"

    ''' <summary>
    ''' Opens the small list picker over the cached unit table and, on OK, copies the selected row's
    ''' "sy_jmj_name" value into the unit textbox.
    ''' </summary>
    Public Sub StartOptions_SELECT_JMJ()
        Try

            If JMJ_dtable Is Nothing Then
                JMJ_dtable = var_DatabaseObject.DBase_Get_SYS_JMJ()
            End If
            Dim my_frm_select As New frm_Pub_LIST_SELECT_SMALL()
            my_frm_select.enum_CurFormSelectListSmall = Enum_SelectListSmall.LISTA_JMJ
            my_frm_select.SetData(JMJ_dtable)
            my_frm_select.ShowDialog()

            ' Repaints this form straight after the modal picker closes, so no area of the form is
            ' left unpainted while the rest of the handler runs.
            Me.Refresh()
            Application.DoEvents()

            If my_frm_select.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim Tmp_jmj As String = CType(my_frm_select.sel_SortByRow.Cells.Item("sy_jmj_name").Value, String)
                txt_JMJ.Text = Tmp_jmj
                txt_JMJ.Select()
                txt_JMJ.Focus()
            End If
            ' The picker is created fresh on each call, so it is disposed here whether or not a
            ' row was chosen.
            my_frm_select.Dispose()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630717" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' On OK, the picker's "Index" column goes into the hidden type label and "Name" goes into the
    ''' visible fields, and then the panels are re-evaluated for the new type.
    ''' </summary>
    Public Sub StartOptions_SELECT_SIROVINA_TIP()
        Try
            If ExtSir_Tip_DTable Is Nothing Then
                ExtSir_Tip_DTable = mod_datatables_get_EXTERNA_SIROVINA_TIP()
            End If

            Dim my_frmSelect_List As New frm_Pub_LIST_SELECT_SMALL()
            my_frmSelect_List.enum_CurFormSelectListSmall = Enum_SelectListSmall.EXTERNAL_SIROVINA_TIP
            my_frmSelect_List.SetData(ExtSir_Tip_DTable)
            my_frmSelect_List.ShowDialog()

            Me.Refresh()
            Application.DoEvents()

            If my_frmSelect_List.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim Cur_tip_name As String = CType(my_frmSelect_List.sel_SortByRow.Cells.Item("Name").Value, String)
                Dim Cur_tip_enum As String = CType(my_frmSelect_List.sel_SortByRow.Cells.Item("Index").Value, String)
                lbl_ext_sir_tip_id.Text = Cur_tip_enum
                lbl_ext_sir_tip.Text = Cur_tip_name
                txt_ext_sir_tip.Text = Cur_tip_name

                txt_ext_sir_tip.Select()
                txt_ext_sir_tip.Focus()
                ' Without this call, switching to or from type index 0 would leave the package and
                ' original-material panels in their old visibility.
                Redisplay_GUI_Based_On_TYPE()
            End If

        Catch ex As Exception
            Dim TmpOutput As String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
            Dim MyForm_MSGBOX_Info As New frm_Pub_MESSAGEBOX(TmpOutput, Enum_MessageBox.MSG_ERROR)
            MyForm_MSGBOX_Info.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630718" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the active raw-material list once (Query_IS_ACTIVE = 1), lets the user pick a row and
    ''' copies that row into CurObj.Sirovina_Orig_obj and the display labels.
    ''' </summary>
    Public Sub StartOptions_SELECT_SIROVINA_ORIG()
        Try

            If Sirovine_LIST Is Nothing Then

                Sirovine_LIST = New cls_osn_SIROVINA_List()

                Sirovine_LIST.Query_IS_ACTIVE = 1

                ' The list object carries the query filter into the database call, and the object
                ' returned replaces it, so the cache holds the filled list.
                Sirovine_LIST = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(Sirovine_LIST)
            End If

            Dim my_MED_frm As New frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
            my_MED_frm.enum_FormSelectMediumEditData = Enum_SelectListMediumEdit.SIROVINE
            my_MED_frm.SetData(Sirovine_LIST.Lista_DView)
            my_MED_frm.ShowDialog()

            If my_MED_frm.DialogResult = Windows.Forms.DialogResult.OK Then

                ' These values go into CurObj straight away, not when OK is pressed, so the link
                ' is already changed even if the dialog is then cancelled.
                CurObj.Sirovina_Orig_obj.ID = mod_convert_data_DB_To_APP_Get_INTEGER(my_MED_frm.sel_Row.Cells.Item("si_id_pk").Value)
                CurObj.Sirovina_Orig_obj.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(my_MED_frm.sel_Row.Cells.Item("si_ime").Value)
                CurObj.Sirovina_Orig_obj.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(my_MED_frm.sel_Row.Cells.Item("si_jmj").Value)
                ' The code column is read as an integer and then turned into text, so a null or
                ' non-numeric value becomes whatever the integer converter returns rather than the
                ' raw cell.
                CurObj.Sirovina_Orig_obj.Sifra = CType(mod_convert_data_DB_To_APP_Get_INTEGER(my_MED_frm.sel_Row.Cells.Item("si_sifra").Value), String)

                CurObj.Sirovina_Orig_obj.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(my_MED_frm.sel_Row.Cells.Item("si_kategorija_fk").Value)
                CurObj.Sirovina_Orig_obj.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(my_MED_frm.sel_Row.Cells.Item("sysk_name").Value)

                CurObj.Sirovina_Orig_obj.GrupaSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(my_MED_frm.sel_Row.Cells.Item("si_grupa_fk").Value)
                CurObj.Sirovina_Orig_obj.GrupaSir_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(my_MED_frm.sel_Row.Cells.Item("gs_name").Value)

                ' This label is what StartOptions_OK checks for "-1", so it must be updated along
                ' with the object.
                lbl_sir_orig_id.Text = CurObj.Sirovina_Orig_obj.ID

                txt_naziv_orig.Text = CurObj.Sirovina_Orig_obj.Naziv
                lbl_naziv_orig.Text = CurObj.Sirovina_Orig_obj.Naziv

                lbl_sifra_orig.Text = CurObj.Sirovina_Orig_obj.Sifra

                lbl_grupa_orig.Text = CurObj.Sirovina_Orig_obj.GrupaSir_Naziv
                lbl_Kategorija_orig.Text = CurObj.Sirovina_Orig_obj.Kategorija_Naziv

                lbl_jmj_orig.Text = CurObj.Sirovina_Orig_obj.JMJ


                txt_naziv_orig.Select()
                txt_naziv_orig.Focus()


            End If

        Catch ex As Exception
            Dim TmpOutput As String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
            Dim MyForm_MSGBOX_Info As New frm_Pub_MESSAGEBOX(TmpOutput, Enum_MessageBox.MSG_ERROR)
            MyForm_MSGBOX_Info.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630718" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the dialog: it commits the focused field, checks the required fields, copies the
    ''' textboxes into CurObj, requires a linked material for the SIROVINA type, then updates or
    ''' inserts by mode and closes with OK.
    ''' </summary>
    Public Sub StartOptions_OK()
        Try


            ' Moving focus away first makes the current field raise Validating and LostFocus, so
            ' the package quantity is clamped before it is read below.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            Me.Refresh()
            Application.DoEvents()

            ' At least one of code or EAN is required; for example, an empty code with EAN "123"
            ' passes this check, and then the name is checked.
            If txt_sifra.Text.Trim = "" And txt_ean.Text.Trim = "" Then
                Dim MyForm_MSGBOX As New frm_Pub_MESSAGEBOX(str_frm_SirExt_Det_MsgBox_Error_EmptySifra_Or_EanCode, Enum_MessageBox.MSG_ERROR)
                MyForm_MSGBOX.ShowDialog()
                MyForm_MSGBOX.Dispose()
                Exit Sub
            ElseIf txt_naziv.Text.Trim = "" Then

                Dim MyForm_MSGBOX As New frm_Pub_MESSAGEBOX(str_frm_SirExt_Det_MsgBox_Error_EmptyName, Enum_MessageBox.MSG_ERROR)
                MyForm_MSGBOX.ShowDialog()
                MyForm_MSGBOX.Dispose()
                Exit Sub
            Else

                ' UPIT ZA INSERT ILI UPDATE 
                CurObj.Sifra = txt_sifra.Text.Trim
                CurObj.Naziv = txt_naziv.Text.Trim
                CurObj.JMJ = txt_JMJ.Text.Trim
                CurObj.BarCode_EAN = txt_ean.Text.Trim
                CurObj.Grupa = txt_grupa.Text.Trim
                CurObj.Napomena = txt_napomena.Text.Trim
                ' The quantity is read from the formatted text through the shared string-to-double
                ' converter, so its parsing must accept the grouping and decimal format written by
                ' Validating.
                CurObj.JMJ_Paket_Kol = mod_convert_data_STRING_To_DOUBLE(txt_KolPaketa.Text.Trim)

                CurObj.Type_Name = txt_ext_sir_tip.Text.Trim
                ' The type comes from the hidden label, which was set either by SetData or by the
                ' type picker.
                CurObj.Type_Enum = mod_convert_data_STRING_To_INTEGER(lbl_ext_sir_tip_id.Text.Trim)

                ' Any type other than 0 discards the linked material by giving CurObj a new, empty
                ' one, so only type 0 records keep their link.
                If CurObj.Type_Enum <> 0 Then
                    CurObj.Sirovina_Orig_obj = New cls_osn_SIROVINA_Item
                End If

                ' The check reads the label, not the object replaced above, so a label still
                ' holding an earlier ID satisfies it even after the link has been cleared.
                If lbl_sir_orig_id.Text.Trim = "-1" Then
                    If CurObj.Type_Enum = Enum_EXTERNAL_SIROVINA_TYPE.SIROVINA Then

                        Dim MyForm_MSGBOX As New frm_Pub_MESSAGEBOX(str_frm_SirExt_Det_MsgBox_Error_EmptyOrigSirovina, Enum_MessageBox.MSG_ERROR)
                        MyForm_MSGBOX.ShowDialog()
                        MyForm_MSGBOX.Dispose()
                        Exit Sub
                    End If
                End If

                ' Edit mode updates in place; New mode takes the object returned by the insert, so
                ' the caller reads the result from CurObj. No database call is made in read-only
                ' mode.
                If enum_FormMode = Enum_DialogMode.VIEW_EDIT Then
                    var_DatabaseObject.DBase_Update_SIROVINA_EXTERNAL(CurObj)
                ElseIf enum_FormMode = Enum_DialogMode.VIEW_NEW Then
                    CurObj = var_DatabaseObject.DBase_Insert_SIROVINA_EXTERNAL(CurObj)

                End If

                ' OK is set only after the database call succeeds; if that call throws, the Catch
                ' shows the error and the dialog stays open with the user's edits intact.
                Me.DialogResult = Windows.Forms.DialogResult.OK

            End If

        Catch ex As Exception
            Dim TmpOutput As String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
            Dim MyForm_MSGBOX_Info As New frm_Pub_MESSAGEBOX(TmpOutput, Enum_MessageBox.MSG_ERROR)
            MyForm_MSGBOX_Info.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630719" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
